' Sets up the main window when it opens and resets its input controls to defaults. On load it
' gathers the numbered input text boxes and labels into the txtDatq and lblDatq arrays, lines up
' the three pile panels, and sets filters on the file dialogs. It reads three default values from
' the current user's registry, falling back to fixed values. It then resets the screen with
' InitControl and, when a path is passed on the command line, loads it through FileToData and
' shows its data and results. InitControl clears the inputs, restores default options and empties
' the three pile lists.
#Region "インポート"
Imports System.IO
Imports Microsoft.Win32

#End Region
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナのサポートに必要です "

    ''' <summary>
    ''' Labels, list views and column headers for the second and third pile areas, declared
    ''' WithEvents so Handles clauses can bind their events.
    ''' </summary>
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents lvPile2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader201 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader202 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader203 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader204 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader205 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader206 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader207 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader208 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader209 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader210 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader211 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PanelPile3 As System.Windows.Forms.Panel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Public WithEvents lvPile3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader301 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader302 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader303 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader304 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader305 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader306 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader307 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader308 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader309 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader310 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader311 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
#End Region

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CmdLine As String

        ' Each array index matches the control's number suffix, so code can reach a field by
        ' index. Both arrays need at least 13 slots, 0 to 12.
        txtDatq(0) = txtDatq0
        txtDatq(1) = txtDatq1
        txtDatq(2) = txtDatq2
        txtDatq(3) = txtDatq3
        txtDatq(4) = txtDatq4
        txtDatq(5) = txtDatq5
        txtDatq(6) = txtDatq6
        txtDatq(7) = txtDatq7
        txtDatq(8) = txtDatq8
        txtDatq(9) = txtDatq9
        txtDatq(10) = txtDatq10
        txtDatq(11) = txtDatq11
        txtDatq(12) = txtDatq12

        lblDatq(0) = lblDatq0
        lblDatq(1) = lblDatq1
        lblDatq(2) = lblDatq2
        lblDatq(3) = lblDatq3
        lblDatq(4) = lblDatq4
        lblDatq(5) = lblDatq5
        lblDatq(6) = lblDatq6
        lblDatq(7) = lblDatq7
        lblDatq(8) = lblDatq8
        lblDatq(9) = lblDatq9
        lblDatq(10) = lblDatq10
        lblDatq(11) = lblDatq11
        lblDatq(12) = lblDatq12

        '杭1描画エリアの調整
        PanelPile1.Width = PanelPile.Width
        ' All three pile panels take PanelPile's width and sit at the same origin (0,0), so they
        ' share one spot.
        PanelPile1.Left = 0
        PanelPile1.Top = 0

        '杭2描画エリアの調整
        PanelPile2.Width = PanelPile.Width
        PanelPile2.Left = 0
        PanelPile2.Top = 0

        '杭3描画エリアの調整
        PanelPile3.Width = PanelPile.Width
        PanelPile3.Left = 0
        PanelPile3.Top = 0

        ToolTip1.SetToolTip(lblDatq7, "地盤の変形係数")

        ' Both dialogs get the same filter, so opening and saving offer the same file types.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT
        RCS8.pr_xw = 82
        RCS8.pr_yw = 0
        ' If the key is missing, OpenSubKey returns Nothing and the first GetValue throws. A
        ' stored value that can't be converted to e_def's element type throws too. Either way the
        ' Catch sets all three values, even ones already read, to the same fallbacks GetValue
        ' uses. Site.Close is skipped on that path.
        Try
            Dim Site As RegistryKey
            'KEY取得
            Site = Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\Startup", True)
            e_def(0) = Site.GetValue("DefPile1", 2.1)
            e_def(1) = Site.GetValue("DefPile2", 4.0)
            e_def(2) = Site.GetValue("DefPile3", 20.5)
            Site.Close()
        Catch
            e_def(0) = 2.1 : e_def(1) = 4.0 : e_def(2) = 20.5
        End Try


        ' InitControl runs before SetTitleBar and SetControl, so both are called while the
        ' controls hold their defaults.
        Call InitControl() '画面を初期化する

        Call SetTitleBar()

        Call SetControl()

        ' Cleared only after the setup calls, so anything they set in it is dropped before the
        ' user edits.
        DataChanged = 0


        CmdLine = RCS8.GetCmdLine

        ' An empty command line skips loading. A FileToData result of zero or less leaves the form
        ' at its defaults.
        If CmdLine <> "" Then
            If FileToData(CmdLine) > 0 Then
                ' The screen is reset again after a good load, before ShowData fills it, so no
                ' earlier values remain.
                Call InitControl()       '画面を初期化する
                ' For an XML file CurPath and CurName are not changed, so the title bar keeps
                ' whatever name they already held.
                If RCS8.IsXml(CmdLine) = False Then
                    CurPath = CmdLine
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                Call ShowData() ' データを表示する
                Call ShowResult()
                ' pr_caption is set back to XML_ROOT after the load, matching the value given
                ' before the registry read.
                RCS8.pr_caption = XML_ROOT
            End If
        End If

    End Sub
    '画面を初期化する
    Private Sub InitControl()

        '変数の初期設定
        txtDatq0.Text = ""
        txtDatq1.Text = ""
        txtDatq2.Text = ""
        ' txtDatq3 ("0.1") and txtDatq12 ("80") are the only text boxes that get non-empty
        ' defaults. The three result labels below are blanked.
        txtDatq3.Text = "0.1"
        txtDatq4.Text = ""
        txtDatq5.Text = ""
        txtDatq6.Text = ""
        txtDatq7.Text = ""
        txtDatq8.Text = ""
        txtDatq9.Text = ""
        txtDatq10.Text = ""
        txtDatq11.Text = ""
        txtDatq12.Text = "80"
        lblRes10.Text = ""
        lblRes11.Text = ""
        lblRes12.Text = ""

        chkOpt1.Checked = False 'オプションの入力状態
        ' Setting SelectedIndex throws if a combo box has fewer items than the index. cboOpt0 and
        ' cboKh need at least two items, the others at least one.
        cboOpt0.SelectedIndex = 1
        cboOpt2.SelectedIndex = 0 'E0
        cboKh.SelectedIndex = 1 '設計静水平抵抗
        cboOpt3.SelectedIndex = 0 'E0
        cboOpt4.SelectedIndex = 0 'E0
        chkOpt6.Checked = True

        ' The warning and all three pile lists are emptied, so after a reset no earlier output
        ' shows.
        lblWarning.Text = ""
        lvPile1.Items.Clear()
        lvPile2.Items.Clear()
        lvPile3.Items.Clear()

    End Sub '画面を初期化する

End Class
