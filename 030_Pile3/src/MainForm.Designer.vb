Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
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
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PanelPile = New System.Windows.Forms.Panel
        Me.PanelPile3 = New System.Windows.Forms.Panel
        Me.lvPile3 = New System.Windows.Forms.ListView
        Me.ColumnHeader301 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader302 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader303 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader304 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader305 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader306 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader307 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader308 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader309 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader310 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader311 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.PanelPile2 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lvPile2 = New System.Windows.Forms.ListView
        Me.ColumnHeader201 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader202 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader203 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader204 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader205 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader206 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader207 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader208 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader209 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader210 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader211 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.PanelPile1 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lvPile1 = New System.Windows.Forms.ListView
        Me.ColumnHeader101 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader102 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader103 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader104 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader105 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader106 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader107 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader108 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader109 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader110 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label84 = New System.Windows.Forms.Label
        Me.lblRes12 = New System.Windows.Forms.Label
        Me.lblRes11 = New System.Windows.Forms.Label
        Me.lblRes10 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnCalc1 = New System.Windows.Forms.Button
        Me.LinkClearData = New System.Windows.Forms.LinkLabel
        Me.LinkDeleteData = New System.Windows.Forms.LinkLabel
        Me.LinkUpdateData = New System.Windows.Forms.LinkLabel
        Me.LinkAddData = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkOpt1 = New System.Windows.Forms.CheckBox
        Me.lblDatq0 = New System.Windows.Forms.Label
        Me.lblDatq1 = New System.Windows.Forms.Label
        Me.lblDatq2 = New System.Windows.Forms.Label
        Me.lblDatq3 = New System.Windows.Forms.Label
        Me.txtDatq0 = New System.Windows.Forms.TextBox
        Me.txtDatq1 = New System.Windows.Forms.TextBox
        Me.txtDatq2 = New System.Windows.Forms.TextBox
        Me.txtDatq3 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDatq4 = New System.Windows.Forms.Label
        Me.txtDatq4 = New System.Windows.Forms.TextBox
        Me.lblDatq5 = New System.Windows.Forms.Label
        Me.txtDatq5 = New System.Windows.Forms.TextBox
        Me.lblDatq10 = New System.Windows.Forms.Label
        Me.txtDatq10 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboOpt0 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDatq12 = New System.Windows.Forms.TextBox
        Me.lblDatq12 = New System.Windows.Forms.Label
        Me.txtDatq7 = New System.Windows.Forms.TextBox
        Me.txtDatq8 = New System.Windows.Forms.TextBox
        Me.lblDatq7 = New System.Windows.Forms.Label
        Me.lblDatq8 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboKh = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LinkYoung = New System.Windows.Forms.LinkLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkOpt6 = New System.Windows.Forms.CheckBox
        Me.cboOpt4 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboOpt3 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtDatq9 = New System.Windows.Forms.TextBox
        Me.txtDatq11 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblDatq6 = New System.Windows.Forms.Label
        Me.txtDatq6 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblDatq11 = New System.Windows.Forms.Label
        Me.lblDatq9 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboOpt2 = New System.Windows.Forms.ComboBox
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelPile.SuspendLayout()
        Me.PanelPile3.SuspendLayout()
        Me.PanelPile2.SuspendLayout()
        Me.PanelPile1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuRun})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuName, Me.mnuSave, Me.mnuNameOld, Me.ToolStripSeparator4, Me.mnuPrnStyle, Me.mnuPrint, Me.mnuPreview, Me.ToolStripSeparator1, Me.mnuExit})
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
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalc})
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
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.btnPrint, Me.btnPreview, Me.ToolStripSeparator3, Me.btnCalc})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'btnCalc
        '
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(53, 24)
        Me.btnCalc.Text = "計算"
        '
        'PanelPile
        '
        Me.PanelPile.Controls.Add(Me.PanelPile3)
        Me.PanelPile.Controls.Add(Me.PanelPile2)
        Me.PanelPile.Controls.Add(Me.PanelPile1)
        Me.PanelPile.Controls.Add(Me.Label84)
        Me.PanelPile.Controls.Add(Me.lblRes12)
        Me.PanelPile.Controls.Add(Me.lblRes11)
        Me.PanelPile.Controls.Add(Me.lblRes10)
        Me.PanelPile.Controls.Add(Me.Label27)
        Me.PanelPile.Controls.Add(Me.Label35)
        Me.PanelPile.Controls.Add(Me.Label34)
        Me.PanelPile.Controls.Add(Me.Label25)
        Me.PanelPile.Controls.Add(Me.Label23)
        Me.PanelPile.Controls.Add(Me.lblWarning)
        Me.PanelPile.Controls.Add(Me.Label24)
        Me.PanelPile.Controls.Add(Me.btnCalc1)
        Me.PanelPile.Controls.Add(Me.LinkClearData)
        Me.PanelPile.Controls.Add(Me.LinkDeleteData)
        Me.PanelPile.Controls.Add(Me.LinkUpdateData)
        Me.PanelPile.Controls.Add(Me.LinkAddData)
        Me.PanelPile.Location = New System.Drawing.Point(8, 336)
        Me.PanelPile.Name = "PanelPile"
        Me.PanelPile.Size = New System.Drawing.Size(716, 220)
        Me.PanelPile.TabIndex = 4
        '
        'PanelPile3
        '
        Me.PanelPile3.Controls.Add(Me.lvPile3)
        Me.PanelPile3.Controls.Add(Me.Label67)
        Me.PanelPile3.Controls.Add(Me.Label68)
        Me.PanelPile3.Controls.Add(Me.Label69)
        Me.PanelPile3.Controls.Add(Me.Label70)
        Me.PanelPile3.Controls.Add(Me.Label71)
        Me.PanelPile3.Controls.Add(Me.Label72)
        Me.PanelPile3.Controls.Add(Me.Label73)
        Me.PanelPile3.Controls.Add(Me.Label74)
        Me.PanelPile3.Controls.Add(Me.Label75)
        Me.PanelPile3.Controls.Add(Me.Label76)
        Me.PanelPile3.Controls.Add(Me.Label77)
        Me.PanelPile3.Controls.Add(Me.Label78)
        Me.PanelPile3.Controls.Add(Me.Label79)
        Me.PanelPile3.Controls.Add(Me.Label80)
        Me.PanelPile3.Controls.Add(Me.Label81)
        Me.PanelPile3.Controls.Add(Me.Label82)
        Me.PanelPile3.Controls.Add(Me.Label83)
        Me.PanelPile3.Location = New System.Drawing.Point(460, 0)
        Me.PanelPile3.Name = "PanelPile3"
        Me.PanelPile3.Size = New System.Drawing.Size(232, 156)
        Me.PanelPile3.TabIndex = 2
        '
        'lvPile3
        '
        Me.lvPile3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader301, Me.ColumnHeader302, Me.ColumnHeader303, Me.ColumnHeader304, Me.ColumnHeader305, Me.ColumnHeader306, Me.ColumnHeader307, Me.ColumnHeader308, Me.ColumnHeader309, Me.ColumnHeader310, Me.ColumnHeader311})
        Me.lvPile3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile3.FullRowSelect = True
        Me.lvPile3.GridLines = True
        Me.lvPile3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile3.HideSelection = False
        Me.lvPile3.Location = New System.Drawing.Point(8, 28)
        Me.lvPile3.MultiSelect = False
        Me.lvPile3.Name = "lvPile3"
        Me.lvPile3.Size = New System.Drawing.Size(600, 120)
        Me.lvPile3.TabIndex = 2
        Me.lvPile3.UseCompatibleStateImageBehavior = False
        Me.lvPile3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader301
        '
        Me.ColumnHeader301.Text = "* 外径"
        Me.ColumnHeader301.Width = 55
        '
        'ColumnHeader302
        '
        Me.ColumnHeader302.Text = "* 板厚"
        Me.ColumnHeader302.Width = 55
        '
        'ColumnHeader303
        '
        Me.ColumnHeader303.Text = "* 本数"
        Me.ColumnHeader303.Width = 55
        '
        'ColumnHeader304
        '
        Me.ColumnHeader304.Text = "* 杭長"
        Me.ColumnHeader304.Width = 55
        '
        'ColumnHeader305
        '
        Me.ColumnHeader305.Text = "  kh"
        Me.ColumnHeader305.Width = 54
        '
        'ColumnHeader306
        '
        Me.ColumnHeader306.Text = "  Q"
        Me.ColumnHeader306.Width = 50
        '
        'ColumnHeader307
        '
        Me.ColumnHeader307.Text = " βL"
        Me.ColumnHeader307.Width = 50
        '
        'ColumnHeader308
        '
        Me.ColumnHeader308.Text = "  τ"
        Me.ColumnHeader308.Width = 50
        '
        'ColumnHeader309
        '
        Me.ColumnHeader309.Text = " Mo"
        Me.ColumnHeader309.Width = 50
        '
        'ColumnHeader310
        '
        Me.ColumnHeader310.Text = "Mmax"
        Me.ColumnHeader310.Width = 52
        '
        'ColumnHeader311
        '
        Me.ColumnHeader311.Text = "  lm"
        Me.ColumnHeader311.Width = 50
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(616, 96)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(13, 14)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "τ"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(616, 136)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 14)
        Me.Label68.TabIndex = 16
        Me.Label68.Text = "lm"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(616, 116)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 14)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "Mo, Mmax"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(684, 76)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(16, 14)
        Me.Label70.TabIndex = 19
        Me.Label70.Text = "Q"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(680, 118)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(33, 12)
        Me.Label71.TabIndex = 17
        Me.Label71.Text = "kN･m"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Gray
        Me.Label72.Location = New System.Drawing.Point(700, 78)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(19, 12)
        Me.Label72.TabIndex = 18
        Me.Label72.Text = "kN"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Gray
        Me.Label73.Location = New System.Drawing.Point(636, 138)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(14, 12)
        Me.Label73.TabIndex = 12
        Me.Label73.Text = "m"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Gray
        Me.Label74.Location = New System.Drawing.Point(648, 56)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(14, 12)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "m"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Gray
        Me.Label75.Location = New System.Drawing.Point(636, 98)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(43, 12)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "N/mm2"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(636, 78)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 12)
        Me.Label76.TabIndex = 4
        Me.Label76.Text = "kN/m3"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(680, 36)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(23, 12)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "mm"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(616, 76)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(20, 14)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "kh"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(616, 56)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 12)
        Me.Label79.TabIndex = 11
        Me.Label79.Text = "杭長"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(616, 36)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 12)
        Me.Label80.TabIndex = 8
        Me.Label80.Text = "外径, 板厚"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(616, 16)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(31, 12)
        Me.Label81.TabIndex = 9
        Me.Label81.Text = "単位"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 8)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(116, 12)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "鋼管杭の入力と計算"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(132, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(302, 13)
        Me.Label83.TabIndex = 1
        Me.Label83.Text = "* のある項目が入力値を表わす.  ( 入力可能なデータ数 ： 15 )"
        '
        'PanelPile2
        '
        Me.PanelPile2.Controls.Add(Me.Label50)
        Me.PanelPile2.Controls.Add(Me.Label51)
        Me.PanelPile2.Controls.Add(Me.Label52)
        Me.PanelPile2.Controls.Add(Me.Label53)
        Me.PanelPile2.Controls.Add(Me.Label54)
        Me.PanelPile2.Controls.Add(Me.Label55)
        Me.PanelPile2.Controls.Add(Me.Label56)
        Me.PanelPile2.Controls.Add(Me.Label57)
        Me.PanelPile2.Controls.Add(Me.Label58)
        Me.PanelPile2.Controls.Add(Me.Label59)
        Me.PanelPile2.Controls.Add(Me.Label60)
        Me.PanelPile2.Controls.Add(Me.Label61)
        Me.PanelPile2.Controls.Add(Me.Label62)
        Me.PanelPile2.Controls.Add(Me.Label63)
        Me.PanelPile2.Controls.Add(Me.Label64)
        Me.PanelPile2.Controls.Add(Me.lvPile2)
        Me.PanelPile2.Controls.Add(Me.Label65)
        Me.PanelPile2.Controls.Add(Me.Label66)
        Me.PanelPile2.Location = New System.Drawing.Point(232, 0)
        Me.PanelPile2.Name = "PanelPile2"
        Me.PanelPile2.Size = New System.Drawing.Size(220, 156)
        Me.PanelPile2.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(616, 96)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 14)
        Me.Label50.TabIndex = 15
        Me.Label50.Text = "τ"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(616, 136)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 14)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "lm"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(616, 116)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 14)
        Me.Label52.TabIndex = 13
        Me.Label52.Text = "Mo, Mmax"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(680, 76)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 14)
        Me.Label53.TabIndex = 19
        Me.Label53.Text = "Q"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(680, 118)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(33, 12)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "kN･m"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Gray
        Me.Label55.Location = New System.Drawing.Point(696, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 12)
        Me.Label55.TabIndex = 18
        Me.Label55.Text = "kN"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(636, 138)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(14, 12)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "m"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(648, 56)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(14, 12)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "m"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(636, 98)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 12)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "N/mm2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Gray
        Me.Label59.Location = New System.Drawing.Point(636, 78)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 12)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "kN/m3"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(680, 36)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(23, 12)
        Me.Label60.TabIndex = 5
        Me.Label60.Text = "mm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(616, 76)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(20, 14)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "kh"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(616, 56)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "杭長"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(616, 36)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 12)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "外径, 肉厚"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(616, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(31, 12)
        Me.Label64.TabIndex = 9
        Me.Label64.Text = "単位"
        '
        'lvPile2
        '
        Me.lvPile2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader201, Me.ColumnHeader202, Me.ColumnHeader203, Me.ColumnHeader204, Me.ColumnHeader205, Me.ColumnHeader206, Me.ColumnHeader207, Me.ColumnHeader208, Me.ColumnHeader209, Me.ColumnHeader210, Me.ColumnHeader211})
        Me.lvPile2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile2.FullRowSelect = True
        Me.lvPile2.GridLines = True
        Me.lvPile2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile2.HideSelection = False
        Me.lvPile2.Location = New System.Drawing.Point(8, 28)
        Me.lvPile2.MultiSelect = False
        Me.lvPile2.Name = "lvPile2"
        Me.lvPile2.Size = New System.Drawing.Size(600, 120)
        Me.lvPile2.TabIndex = 2
        Me.lvPile2.UseCompatibleStateImageBehavior = False
        Me.lvPile2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader201
        '
        Me.ColumnHeader201.Text = "* 外径"
        Me.ColumnHeader201.Width = 55
        '
        'ColumnHeader202
        '
        Me.ColumnHeader202.Text = "* 肉厚"
        Me.ColumnHeader202.Width = 55
        '
        'ColumnHeader203
        '
        Me.ColumnHeader203.Text = "* 本数"
        Me.ColumnHeader203.Width = 55
        '
        'ColumnHeader204
        '
        Me.ColumnHeader204.Text = "* 杭長"
        Me.ColumnHeader204.Width = 55
        '
        'ColumnHeader205
        '
        Me.ColumnHeader205.Text = "  kh"
        Me.ColumnHeader205.Width = 50
        '
        'ColumnHeader206
        '
        Me.ColumnHeader206.Text = "  Q"
        Me.ColumnHeader206.Width = 50
        '
        'ColumnHeader207
        '
        Me.ColumnHeader207.Text = " βL"
        Me.ColumnHeader207.Width = 50
        '
        'ColumnHeader208
        '
        Me.ColumnHeader208.Text = "  τ"
        Me.ColumnHeader208.Width = 50
        '
        'ColumnHeader209
        '
        Me.ColumnHeader209.Text = " Mo"
        Me.ColumnHeader209.Width = 52
        '
        'ColumnHeader210
        '
        Me.ColumnHeader210.Text = "Mmax"
        Me.ColumnHeader210.Width = 52
        '
        'ColumnHeader211
        '
        Me.ColumnHeader211.Text = "  lm"
        Me.ColumnHeader211.Width = 50
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(8, 8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(172, 12)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "既製コンクリート杭の入力と計算"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Gray
        Me.Label66.Location = New System.Drawing.Point(188, 8)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(302, 13)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "* のある項目が入力値を表わす.  ( 入力可能なデータ数 ： 15 )"
        '
        'PanelPile1
        '
        Me.PanelPile1.Controls.Add(Me.Label26)
        Me.PanelPile1.Controls.Add(Me.Label28)
        Me.PanelPile1.Controls.Add(Me.Label29)
        Me.PanelPile1.Controls.Add(Me.Label31)
        Me.PanelPile1.Controls.Add(Me.Label32)
        Me.PanelPile1.Controls.Add(Me.Label33)
        Me.PanelPile1.Controls.Add(Me.Label36)
        Me.PanelPile1.Controls.Add(Me.Label37)
        Me.PanelPile1.Controls.Add(Me.Label39)
        Me.PanelPile1.Controls.Add(Me.Label40)
        Me.PanelPile1.Controls.Add(Me.Label41)
        Me.PanelPile1.Controls.Add(Me.Label42)
        Me.PanelPile1.Controls.Add(Me.Label43)
        Me.PanelPile1.Controls.Add(Me.Label44)
        Me.PanelPile1.Controls.Add(Me.Label45)
        Me.PanelPile1.Controls.Add(Me.Label46)
        Me.PanelPile1.Controls.Add(Me.Label47)
        Me.PanelPile1.Controls.Add(Me.Label48)
        Me.PanelPile1.Controls.Add(Me.Label49)
        Me.PanelPile1.Controls.Add(Me.lvPile1)
        Me.PanelPile1.Location = New System.Drawing.Point(4, 4)
        Me.PanelPile1.Name = "PanelPile1"
        Me.PanelPile1.Size = New System.Drawing.Size(220, 156)
        Me.PanelPile1.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(564, 92)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 14)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "τ"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(644, 112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 14)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "lm"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(632, 92)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 14)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Mo"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(564, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 14)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Mmax"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(632, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 14)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Q"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Gray
        Me.Label33.Location = New System.Drawing.Point(604, 114)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "kN･m"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(656, 94)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 12)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "kN･m"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(652, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "kN"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(664, 114)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 12)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "m"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(660, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 12)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "m"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(584, 94)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 12)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "N/mm2"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Gray
        Me.Label42.Location = New System.Drawing.Point(584, 74)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 12)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "kN/m3"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(596, 52)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "mm"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(564, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 14)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "kh"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(628, 52)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "杭長"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(564, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "杭径"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(564, 32)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 12)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "単位"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(156, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(302, 13)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "* のある項目が入力値を表わす.  ( 入力可能なデータ数 ： 15 )"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(139, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "場所打ち杭の入力と計算"
        '
        'lvPile1
        '
        Me.lvPile1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader107, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader110})
        Me.lvPile1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvPile1.FullRowSelect = True
        Me.lvPile1.GridLines = True
        Me.lvPile1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPile1.HideSelection = False
        Me.lvPile1.Location = New System.Drawing.Point(8, 28)
        Me.lvPile1.MultiSelect = False
        Me.lvPile1.Name = "lvPile1"
        Me.lvPile1.Size = New System.Drawing.Size(548, 120)
        Me.lvPile1.TabIndex = 2
        Me.lvPile1.UseCompatibleStateImageBehavior = False
        Me.lvPile1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "* 杭径"
        Me.ColumnHeader101.Width = 55
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "* 本数"
        Me.ColumnHeader102.Width = 55
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Text = "* 杭長"
        Me.ColumnHeader103.Width = 55
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = "  kh"
        Me.ColumnHeader104.Width = 50
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = "  Q"
        Me.ColumnHeader105.Width = 50
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = " βL"
        Me.ColumnHeader106.Width = 50
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "  τ"
        Me.ColumnHeader107.Width = 50
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = " Mo"
        Me.ColumnHeader108.Width = 50
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = "Mmax"
        Me.ColumnHeader109.Width = 54
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = " lm"
        Me.ColumnHeader110.Width = 54
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(680, 158)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(12, 14)
        Me.Label84.TabIndex = 17
        Me.Label84.Text = ")"
        '
        'lblRes12
        '
        Me.lblRes12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRes12.Location = New System.Drawing.Point(544, 182)
        Me.lblRes12.Name = "lblRes12"
        Me.lblRes12.Size = New System.Drawing.Size(52, 16)
        Me.lblRes12.TabIndex = 13
        Me.lblRes12.Text = "Res12"
        '
        'lblRes11
        '
        Me.lblRes11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRes11.Location = New System.Drawing.Point(636, 158)
        Me.lblRes11.Name = "lblRes11"
        Me.lblRes11.Size = New System.Drawing.Size(44, 16)
        Me.lblRes11.TabIndex = 12
        Me.lblRes11.Text = "Res11"
        '
        'lblRes10
        '
        Me.lblRes10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRes10.Location = New System.Drawing.Point(544, 158)
        Me.lblRes10.Name = "lblRes10"
        Me.lblRes10.Size = New System.Drawing.Size(52, 16)
        Me.lblRes10.TabIndex = 11
        Me.lblRes10.Text = "Res10"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(460, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "杭頭変位"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Gray
        Me.Label35.Location = New System.Drawing.Point(516, 184)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 12)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "mm"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(516, 160)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 12)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "kN"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(596, 158)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 14)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "( α ="
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(460, 160)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "設計外力"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblWarning.Location = New System.Drawing.Point(148, 184)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(296, 20)
        Me.lblWarning.TabIndex = 9
        Me.lblWarning.Text = "Warning"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(108, 184)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 14)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "情報"
        '
        'btnCalc1
        '
        Me.btnCalc1.Location = New System.Drawing.Point(12, 180)
        Me.btnCalc1.Name = "btnCalc1"
        Me.btnCalc1.Size = New System.Drawing.Size(84, 24)
        Me.btnCalc1.TabIndex = 7
        Me.btnCalc1.Text = "計算"
        Me.btnCalc1.UseVisualStyleBackColor = True
        '
        'LinkClearData
        '
        Me.LinkClearData.AutoSize = True
        Me.LinkClearData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkClearData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkClearData.Location = New System.Drawing.Point(344, 160)
        Me.LinkClearData.Name = "LinkClearData"
        Me.LinkClearData.Size = New System.Drawing.Size(79, 12)
        Me.LinkClearData.TabIndex = 6
        Me.LinkClearData.TabStop = True
        Me.LinkClearData.Text = "全データの削除"
        '
        'LinkDeleteData
        '
        Me.LinkDeleteData.AutoSize = True
        Me.LinkDeleteData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDeleteData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkDeleteData.Location = New System.Drawing.Point(220, 160)
        Me.LinkDeleteData.Name = "LinkDeleteData"
        Me.LinkDeleteData.Size = New System.Drawing.Size(109, 12)
        Me.LinkDeleteData.TabIndex = 5
        Me.LinkDeleteData.TabStop = True
        Me.LinkDeleteData.Text = "選択したデータの削除"
        '
        'LinkUpdateData
        '
        Me.LinkUpdateData.AutoSize = True
        Me.LinkUpdateData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdateData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkUpdateData.Location = New System.Drawing.Point(96, 160)
        Me.LinkUpdateData.Name = "LinkUpdateData"
        Me.LinkUpdateData.Size = New System.Drawing.Size(109, 12)
        Me.LinkUpdateData.TabIndex = 4
        Me.LinkUpdateData.TabStop = True
        Me.LinkUpdateData.Text = "選択したデータの修正"
        '
        'LinkAddData
        '
        Me.LinkAddData.AutoSize = True
        Me.LinkAddData.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAddData.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkAddData.Location = New System.Drawing.Point(16, 160)
        Me.LinkAddData.Name = "LinkAddData"
        Me.LinkAddData.Size = New System.Drawing.Size(67, 12)
        Me.LinkAddData.TabIndex = 3
        Me.LinkAddData.TabStop = True
        Me.LinkAddData.Text = "データの追加"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkOpt1)
        Me.Panel1.Controls.Add(Me.lblDatq0)
        Me.Panel1.Controls.Add(Me.lblDatq1)
        Me.Panel1.Controls.Add(Me.lblDatq2)
        Me.Panel1.Controls.Add(Me.lblDatq3)
        Me.Panel1.Controls.Add(Me.txtDatq0)
        Me.Panel1.Controls.Add(Me.txtDatq1)
        Me.Panel1.Controls.Add(Me.txtDatq2)
        Me.Panel1.Controls.Add(Me.txtDatq3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(192, 164)
        Me.Panel1.TabIndex = 0
        '
        'chkOpt1
        '
        Me.chkOpt1.AutoSize = True
        Me.chkOpt1.Location = New System.Drawing.Point(16, 136)
        Me.chkOpt1.Name = "chkOpt1"
        Me.chkOpt1.Size = New System.Drawing.Size(167, 16)
        Me.chkOpt1.TabIndex = 12
        Me.chkOpt1.Text = "杭の負担力を個別に入力する"
        '
        'lblDatq0
        '
        Me.lblDatq0.AutoSize = True
        Me.lblDatq0.Location = New System.Drawing.Point(8, 28)
        Me.lblDatq0.Name = "lblDatq0"
        Me.lblDatq0.Size = New System.Drawing.Size(87, 12)
        Me.lblDatq0.TabIndex = 1
        Me.lblDatq0.Text = "直上階の地震力"
        '
        'lblDatq1
        '
        Me.lblDatq1.AutoSize = True
        Me.lblDatq1.Location = New System.Drawing.Point(8, 56)
        Me.lblDatq1.Name = "lblDatq1"
        Me.lblDatq1.Size = New System.Drawing.Size(87, 12)
        Me.lblDatq1.TabIndex = 4
        Me.lblDatq1.Text = "最下階床の重量"
        '
        'lblDatq2
        '
        Me.lblDatq2.AutoSize = True
        Me.lblDatq2.Location = New System.Drawing.Point(8, 84)
        Me.lblDatq2.Name = "lblDatq2"
        Me.lblDatq2.Size = New System.Drawing.Size(63, 12)
        Me.lblDatq2.TabIndex = 7
        Me.lblDatq2.Text = "基礎の重量"
        '
        'lblDatq3
        '
        Me.lblDatq3.AutoSize = True
        Me.lblDatq3.Location = New System.Drawing.Point(8, 112)
        Me.lblDatq3.Name = "lblDatq3"
        Me.lblDatq3.Size = New System.Drawing.Size(53, 12)
        Me.lblDatq3.TabIndex = 10
        Me.lblDatq3.Text = "設計震度"
        '
        'txtDatq0
        '
        Me.txtDatq0.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq0.Location = New System.Drawing.Point(104, 24)
        Me.txtDatq0.Name = "txtDatq0"
        Me.txtDatq0.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq0.TabIndex = 2
        Me.txtDatq0.Text = "Datq0"
        Me.txtDatq0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq1
        '
        Me.txtDatq1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq1.Location = New System.Drawing.Point(104, 52)
        Me.txtDatq1.Name = "txtDatq1"
        Me.txtDatq1.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq1.TabIndex = 5
        Me.txtDatq1.Text = "Datq1"
        Me.txtDatq1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq2
        '
        Me.txtDatq2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq2.Location = New System.Drawing.Point(104, 80)
        Me.txtDatq2.Name = "txtDatq2"
        Me.txtDatq2.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq2.TabIndex = 8
        Me.txtDatq2.Text = "Datq2"
        Me.txtDatq2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq3
        '
        Me.txtDatq3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq3.Location = New System.Drawing.Point(104, 108)
        Me.txtDatq3.Name = "txtDatq3"
        Me.txtDatq3.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq3.TabIndex = 11
        Me.txtDatq3.Text = "Datq3"
        Me.txtDatq3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(160, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "kN"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(160, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "kN"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(160, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "kN"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "地震力の計算"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblDatq4)
        Me.Panel2.Controls.Add(Me.txtDatq4)
        Me.Panel2.Controls.Add(Me.lblDatq5)
        Me.Panel2.Controls.Add(Me.txtDatq5)
        Me.Panel2.Controls.Add(Me.lblDatq10)
        Me.Panel2.Controls.Add(Me.txtDatq10)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.cboOpt0)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(216, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 160)
        Me.Panel2.TabIndex = 1
        '
        'lblDatq4
        '
        Me.lblDatq4.AutoSize = True
        Me.lblDatq4.Location = New System.Drawing.Point(8, 60)
        Me.lblDatq4.Name = "lblDatq4"
        Me.lblDatq4.Size = New System.Drawing.Size(52, 12)
        Me.lblDatq4.TabIndex = 3
        Me.lblDatq4.Text = "根入れ長"
        '
        'txtDatq4
        '
        Me.txtDatq4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq4.Location = New System.Drawing.Point(112, 56)
        Me.txtDatq4.Name = "txtDatq4"
        Me.txtDatq4.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq4.TabIndex = 4
        Me.txtDatq4.Text = "Datq4"
        Me.txtDatq4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq5
        '
        Me.lblDatq5.AutoSize = True
        Me.lblDatq5.Location = New System.Drawing.Point(8, 88)
        Me.lblDatq5.Name = "lblDatq5"
        Me.lblDatq5.Size = New System.Drawing.Size(59, 12)
        Me.lblDatq5.TabIndex = 6
        Me.lblDatq5.Text = "建物の高さ"
        '
        'txtDatq5
        '
        Me.txtDatq5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq5.Location = New System.Drawing.Point(112, 84)
        Me.txtDatq5.Name = "txtDatq5"
        Me.txtDatq5.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq5.TabIndex = 7
        Me.txtDatq5.Text = "Datq5"
        Me.txtDatq5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq10
        '
        Me.lblDatq10.AutoSize = True
        Me.lblDatq10.Location = New System.Drawing.Point(8, 116)
        Me.lblDatq10.Name = "lblDatq10"
        Me.lblDatq10.Size = New System.Drawing.Size(98, 12)
        Me.lblDatq10.TabIndex = 9
        Me.lblDatq10.Text = "根入れ部の負担率"
        '
        'txtDatq10
        '
        Me.txtDatq10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq10.Location = New System.Drawing.Point(112, 112)
        Me.txtDatq10.Name = "txtDatq10"
        Me.txtDatq10.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq10.TabIndex = 10
        Me.txtDatq10.Text = "Datq10"
        Me.txtDatq10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(164, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "m"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(164, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 12)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "m"
        '
        'cboOpt0
        '
        Me.cboOpt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt0.FormattingEnabled = True
        Me.cboOpt0.Items.AddRange(New Object() {"低減しない", "自動計算", "負担率の直接入力"})
        Me.cboOpt0.Location = New System.Drawing.Point(68, 24)
        Me.cboOpt0.Name = "cboOpt0"
        Me.cboOpt0.Size = New System.Drawing.Size(124, 20)
        Me.cboOpt0.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "計算方法"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "根入れ低減値の計算"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.txtDatq12)
        Me.Panel3.Controls.Add(Me.lblDatq12)
        Me.Panel3.Controls.Add(Me.txtDatq7)
        Me.Panel3.Controls.Add(Me.txtDatq8)
        Me.Panel3.Controls.Add(Me.lblDatq7)
        Me.Panel3.Controls.Add(Me.lblDatq8)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.cboKh)
        Me.Panel3.Location = New System.Drawing.Point(436, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(272, 160)
        Me.Panel3.TabIndex = 2
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(228, 108)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 11)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "-1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(216, 112)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 12)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "m"
        '
        'txtDatq12
        '
        Me.txtDatq12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq12.Location = New System.Drawing.Point(164, 108)
        Me.txtDatq12.Name = "txtDatq12"
        Me.txtDatq12.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq12.TabIndex = 9
        Me.txtDatq12.Text = "Datq12"
        Me.txtDatq12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq12
        '
        Me.lblDatq12.AutoSize = True
        Me.lblDatq12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq12.Location = New System.Drawing.Point(8, 112)
        Me.lblDatq12.Name = "lblDatq12"
        Me.lblDatq12.Size = New System.Drawing.Size(145, 13)
        Me.lblDatq12.TabIndex = 8
        Me.lblDatq12.Text = "kh 算出時の α の値 ( ≦ 80 )"
        '
        'txtDatq7
        '
        Me.txtDatq7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq7.Location = New System.Drawing.Point(72, 52)
        Me.txtDatq7.Name = "txtDatq7"
        Me.txtDatq7.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq7.TabIndex = 4
        Me.txtDatq7.Text = "Datq7"
        Me.txtDatq7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq8
        '
        Me.txtDatq8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq8.Location = New System.Drawing.Point(72, 80)
        Me.txtDatq8.Name = "txtDatq8"
        Me.txtDatq8.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq8.TabIndex = 7
        Me.txtDatq8.Text = "Datq8"
        Me.txtDatq8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatq7
        '
        Me.lblDatq7.AutoSize = True
        Me.lblDatq7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq7.Location = New System.Drawing.Point(8, 56)
        Me.lblDatq7.Name = "lblDatq7"
        Me.lblDatq7.Size = New System.Drawing.Size(21, 14)
        Me.lblDatq7.TabIndex = 3
        Me.lblDatq7.Text = "E0"
        '
        'lblDatq8
        '
        Me.lblDatq8.AutoSize = True
        Me.lblDatq8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatq8.Location = New System.Drawing.Point(8, 84)
        Me.lblDatq8.Name = "lblDatq8"
        Me.lblDatq8.Size = New System.Drawing.Size(56, 13)
        Me.lblDatq8.TabIndex = 6
        Me.lblDatq8.Text = "平均 N 値"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(124, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 12)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "kN/m2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "水平地盤反力係数 kh の計算"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "計算方法"
        '
        'cboKh
        '
        Me.cboKh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKh.FormattingEnabled = True
        Me.cboKh.Items.AddRange(New Object() {"E0 から計算", "平均 N 値から計算", "個別に入力"})
        Me.cboKh.Location = New System.Drawing.Point(72, 24)
        Me.cboKh.Name = "cboKh"
        Me.cboKh.Size = New System.Drawing.Size(140, 21)
        Me.cboKh.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkYoung)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.chkOpt6)
        Me.Panel4.Controls.Add(Me.cboOpt4)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.cboOpt3)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txtDatq9)
        Me.Panel4.Controls.Add(Me.txtDatq11)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.lblDatq6)
        Me.Panel4.Controls.Add(Me.txtDatq6)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.lblDatq11)
        Me.Panel4.Controls.Add(Me.lblDatq9)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.cboOpt2)
        Me.Panel4.Location = New System.Drawing.Point(12, 224)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(692, 108)
        Me.Panel4.TabIndex = 3
        '
        'LinkYoung
        '
        Me.LinkYoung.AutoSize = True
        Me.LinkYoung.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkYoung.LinkColor = System.Drawing.Color.DarkBlue
        Me.LinkYoung.Location = New System.Drawing.Point(476, 84)
        Me.LinkYoung.Name = "LinkYoung"
        Me.LinkYoung.Size = New System.Drawing.Size(155, 12)
        Me.LinkYoung.TabIndex = 21
        Me.LinkYoung.TabStop = True
        Me.LinkYoung.Text = "ヤング係数の既定値を変更する"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(372, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 12)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "x 10000 N/mm2"
        '
        'chkOpt6
        '
        Me.chkOpt6.AutoSize = True
        Me.chkOpt6.Location = New System.Drawing.Point(16, 82)
        Me.chkOpt6.Name = "chkOpt6"
        Me.chkOpt6.Size = New System.Drawing.Size(237, 16)
        Me.chkOpt6.TabIndex = 17
        Me.chkOpt6.Text = "杭材のヤング係数はつねに既定値を使用する"
        '
        'cboOpt4
        '
        Me.cboOpt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt4.Items.AddRange(New Object() {"固定", "ピン", "自由"})
        Me.cboOpt4.Location = New System.Drawing.Point(320, 52)
        Me.cboOpt4.Name = "cboOpt4"
        Me.cboOpt4.Size = New System.Drawing.Size(76, 20)
        Me.cboOpt4.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(216, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 12)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "短杭の場合"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(284, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "先端"
        '
        'cboOpt3
        '
        Me.cboOpt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt3.Items.AddRange(New Object() {"固定", "ピン"})
        Me.cboOpt3.Location = New System.Drawing.Point(128, 52)
        Me.cboOpt3.Name = "cboOpt3"
        Me.cboOpt3.Size = New System.Drawing.Size(76, 20)
        Me.cboOpt3.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 12)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "杭の境界条件"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(644, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 12)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "m"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(436, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "m"
        '
        'txtDatq9
        '
        Me.txtDatq9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq9.Location = New System.Drawing.Point(320, 80)
        Me.txtDatq9.Name = "txtDatq9"
        Me.txtDatq9.Size = New System.Drawing.Size(48, 22)
        Me.txtDatq9.TabIndex = 19
        Me.txtDatq9.Text = "Datq9"
        Me.txtDatq9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatq11
        '
        Me.txtDatq11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq11.Location = New System.Drawing.Point(588, 24)
        Me.txtDatq11.Name = "txtDatq11"
        Me.txtDatq11.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq11.TabIndex = 9
        Me.txtDatq11.Text = "Datq11"
        Me.txtDatq11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(292, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 12)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "( 個別入力可 )"
        '
        'lblDatq6
        '
        Me.lblDatq6.AutoSize = True
        Me.lblDatq6.Location = New System.Drawing.Point(216, 28)
        Me.lblDatq6.Name = "lblDatq6"
        Me.lblDatq6.Size = New System.Drawing.Size(75, 12)
        Me.lblDatq6.TabIndex = 3
        Me.lblDatq6.Text = "杭長の初期値"
        '
        'txtDatq6
        '
        Me.txtDatq6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatq6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDatq6.Location = New System.Drawing.Point(380, 24)
        Me.txtDatq6.Name = "txtDatq6"
        Me.txtDatq6.Size = New System.Drawing.Size(52, 22)
        Me.txtDatq6.TabIndex = 5
        Me.txtDatq6.Text = "Datq6"
        Me.txtDatq6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(460, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 12)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "突出杭の場合"
        '
        'lblDatq11
        '
        Me.lblDatq11.AutoSize = True
        Me.lblDatq11.Location = New System.Drawing.Point(540, 28)
        Me.lblDatq11.Name = "lblDatq11"
        Me.lblDatq11.Size = New System.Drawing.Size(41, 12)
        Me.lblDatq11.TabIndex = 8
        Me.lblDatq11.Text = "突出長"
        '
        'lblDatq9
        '
        Me.lblDatq9.AutoSize = True
        Me.lblDatq9.Location = New System.Drawing.Point(260, 84)
        Me.lblDatq9.Name = "lblDatq9"
        Me.lblDatq9.Size = New System.Drawing.Size(57, 12)
        Me.lblDatq9.TabIndex = 18
        Me.lblDatq9.Text = "ヤング係数"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(92, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "杭頭"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "杭の種類"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "杭の条件"
        '
        'cboOpt2
        '
        Me.cboOpt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpt2.FormattingEnabled = True
        Me.cboOpt2.Items.AddRange(New Object() {"場所打ち杭", "既製コンクリート杭", "鋼管杭"})
        Me.cboOpt2.Location = New System.Drawing.Point(68, 24)
        Me.cboOpt2.Name = "cboOpt2"
        Me.cboOpt2.Size = New System.Drawing.Size(136, 20)
        Me.cboOpt2.TabIndex = 2
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(732, 564)
        Me.Controls.Add(Me.PanelPile)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = XML_ROOT
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelPile.ResumeLayout(False)
        Me.PanelPile.PerformLayout()
        Me.PanelPile3.ResumeLayout(False)
        Me.PanelPile3.PerformLayout()
        Me.PanelPile2.ResumeLayout(False)
        Me.PanelPile2.PerformLayout()
        Me.PanelPile1.ResumeLayout(False)
        Me.PanelPile1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
