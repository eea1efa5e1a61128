' Runs once when the main form loads and leaves it ready for input. It fills the indexed
' result-label array, sets tooltips on the design-value labels, gives both file dialogs the same
' filter and fixes the result-drawing values. It then resets data and controls and seeds the title
' combo with only the new-entry item. If the command line names a file that loads with a positive
' return, the combo is rebuilt from the loaded records and the first record is selected.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain

	Inherits System.Windows.Forms.Form

	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents txtTitle As System.Windows.Forms.TextBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents LinkDelete As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkSelect As System.Windows.Forms.LinkLabel
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents lvPileList As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents txtDatf3 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf2 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf4 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf5 As System.Windows.Forms.TextBox
	Friend WithEvents lblDatw3 As System.Windows.Forms.Label
	Friend WithEvents lblDatw2 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents lblDatf4 As System.Windows.Forms.Label
	Friend WithEvents lblDatf5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents cboPile As System.Windows.Forms.ComboBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtDatf0 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf1 As System.Windows.Forms.TextBox
	Friend WithEvents lblDatw0 As System.Windows.Forms.Label
	Friend WithEvents lblDatw1 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents lblDatf9 As System.Windows.Forms.Label
	Friend WithEvents lblDatf8 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents txtDatf9 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf8 As System.Windows.Forms.TextBox
	Friend WithEvents lblDatf6 As System.Windows.Forms.Label
	Friend WithEvents lblDatf7 As System.Windows.Forms.Label
	Friend WithEvents txtDatf6 As System.Windows.Forms.TextBox
	Friend WithEvents txtDatf7 As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents picGraph As System.Windows.Forms.PictureBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents LinkRegist As System.Windows.Forms.LinkLabel
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents mnuNameOld As ToolStripMenuItem


	Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Fills indices 0 to 8 of lblResf from the nine separate labels, so code that reaches
		' result labels by index only works after this runs.
		lblResf(0) = lblResf0
		lblResf(1) = lblResf1
		lblResf(2) = lblResf2
		lblResf(3) = lblResf3
		lblResf(4) = lblResf4
		lblResf(5) = lblResf5
		lblResf(6) = lblResf6
		lblResf(7) = lblResf7
		lblResf(8) = lblResf8

		' The tooltips name what lblDatf4 to lblDatf9 show: converted section area and second
		' moment, design axial force maximum and minimum, design bending moment and design shear
		' force.
		ToolTip1.SetToolTip(lblDatf4, "コンクリート換算断面積")
		ToolTip1.SetToolTip(lblDatf5, "コンクリート換算二次モーメント")

		ToolTip1.SetToolTip(lblDatf6, "設計軸力の最大値")
		ToolTip1.SetToolTip(lblDatf7, "設計軸力の最小値")
		ToolTip1.SetToolTip(lblDatf8, "設計曲げモーメント")
		ToolTip1.SetToolTip(lblDatf9, "設計せん断力")

		'ファイルダイアログの設定

		OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
		' Both dialogs get the filter built from the same three constants, so files that can be
		' opened and saved match.
		SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
		' The print caption is set here and set again after a command-line load.
		pr_caption = XML_ROOT

		'結果出力部の設定
		PanelResult.BackColor = GetBackColor()
		pr_xw = 92
		pr_yw = 10
		pic_scale = 0.86!

		'保存データの初期化
		InitControl(0)
		' Controls and data are reset to mode 0 before the title bar, mode controls and status bar
		' are drawn, so those show the empty state.
		InitData(0)

		'Titleバーに現在のファイル名を表示する
		SetTitleBar()


		'現在のモードのコントロールの初期化
		SetControl()
		'ステータスバーに状態を表示
		SetStatus()

		' DataChanged is cleared only after every setup call above, so the form starts with no
		' pending change.
		DataChanged = 0

		'タイトルリスト用コントロールの初期化
		cboTitle.Tag = 0
		' Tag is 0 while the items change and goes back to 1 afterwards; the same bracket is used
		' when the list is rebuilt below.
		cboTitle.Items.Clear()
		cboTitle.Items.Add(TITLE_NEW)
		cboTitle.SelectedIndex = 0
		cboTitle.Tag = 1

		' The pile-list flag is cleared before the list is shown.
		PileListChanged = 0
		ShowPileList()


		Dim q_file As String

		q_file = GetCmdLine()
		' An empty command line skips loading, leaving the empty state set up above.
		If q_file <> "" Then
			' Only a positive result from FileToData rebuilds the form; zero or less leaves the
			' new-entry state.
			If FileToData(q_file) > 0 Then
				cboTitle.Tag = 0
				cboTitle.Items.Clear()
				' For example, with Counter 3 the items are the titles of records 0 to 2 and then
				' TITLE_NEW at index 3, which SelectedIndex = Counter selects.
				For i As Integer = 0 To Counter - 1
					cboTitle.Items.Add(Data(i).title)
				Next i
				cboTitle.Items.Add(TITLE_NEW)
				cboTitle.SelectedIndex = Counter
				cboTitle.Tag = 1

				CurMode = 0
				' With Counter 3, CurData becomes 4.
				CurData = Counter + 1


				InitControl(0)

				'データ数の更新
				UpdateDataNum()

				'ステータスバーに状態を表示
				SetStatus()

				'Titleバーに現在のファイル名を表示する
				If Not IsXml(q_file) Then
					' CurPath and CurName change only for input that IsXml rejects; XML input
					' leaves them as they were.
					CurPath = q_file
					CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
				End If
				' The title bar is redrawn either way, so it shows whichever path and name are
				' current.
				SetTitleBar()

				'判定書出力用キャプション設定
				pr_caption = XML_ROOT

				'現在のデータをContrrolsに表示
				cboTitle.SelectedIndex = 0

			End If

		End If

	End Sub

End Class
