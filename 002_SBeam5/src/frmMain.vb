' Startup and data-binding code for the main beam-check form. On load it gathers the numbered
' designer controls into indexable arrays, sets up the file dialogs and the RCS8 helper, and
' resets controls and data. If a file path arrives on the command line, it loads that file and
' rebuilds the title list. InitControl returns the input and result controls to their defaults,
' and ControlToData later reads those same controls back into the dati, datf1, datf2 and title
' fields. Both routines reach the controls only through lblResf, txtDatf1 and txtDatf2, so the
' Load handler must fill those arrays before either one is called.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents txtDatf21 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf20 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMM0 As System.Windows.Forms.Label
    Friend WithEvents LabelX03 As System.Windows.Forms.Label
    Friend WithEvents LabelX02 As System.Windows.Forms.Label
    Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatf2 As System.Windows.Forms.Label
    Friend WithEvents lblDatf0 As System.Windows.Forms.Label
    Friend WithEvents txtDatf10 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDatf1 As System.Windows.Forms.Label
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboKubun2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboKubun1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDatf14 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf15 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf13 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboSteelMat As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LabelGosei As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents LabelLoad2 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
#End Region
    ' --------------------------------------------------------
    ' イベント用のサブルーチン等
    ' --------------------------------------------------------
    ' メインフォームのイベント(Load)
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ラベル類の添字更新
        lblResf(0) = lblResf0
        ' InitControl clears every result slot from 0 to A_LBL_RESF, so each slot up to that
        ' constant must be filled here; the last slot takes lblResf13.
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7
        lblResf(8) = lblResf8
        lblResf(9) = lblResf9
        lblResf(10) = lblResf10
        lblResf(11) = lblResf11
        lblResf(12) = lblResf12
        lblResf(A_LBL_RESF) = lblResf13
        '' 添字構造の初期化
        txtDatf1(0) = txtDatf10
        ' txtDatf1 holds six inputs (indexes 0 to 5) and txtDatf2 holds four (0 to 3), matching
        ' the loop bounds in InitControl and ControlToData.
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf1(4) = txtDatf14
        txtDatf1(5) = txtDatf15
        txtDatf2(0) = txtDatf20
        txtDatf2(1) = txtDatf21
        txtDatf2(2) = txtDatf22
        txtDatf2(3) = txtDatf23
        ' ヒントの設定
        ToolTip1.SetToolTip(lblDatf0, "スパン長")
        ToolTip1.SetToolTip(lblDatf1, "横補剛の区間長さ")
        ToolTip1.SetToolTip(lblDatf2, "横座屈長さ「klb」の「lb」に対する比")
        ' ダイアログの初期化
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' Both dialogs get the same filter, built from the XML root and the two job IDs.
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        ' RCS8.dllにXMLルートを教える
        RCS8.pr_caption = XML_ROOT
        ' 計算書のバックカラー
        PanelResult.BackColor = RCS8.GetBackColor()
        ' ラベルの反映先の更新
        RCS8.pr_xw = 80
        RCS8.pr_yw = 13
        ' 形状データ取得
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)
        ' コントロールの初期化
        InitControl()
        ' データの初期化
        InitData(0)
        ' タイトルバーの設定
        SetTitleBar()
        ' コントロールの使用／不使用設定
        SetControl()
        ' ステータス設定
        SetStatus()
        ' データの変更状態（0=無、1=有）
        DataChanged = 0
        ' タイトルの表示
        cboTitle.Tag = 0
        ' Tag stays 0 only while the list is refilled and its selection set, then goes back to 1;
        ' the command-line reload below uses the same bracket.
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        ' コマンドラインチェック
        Dim cmd As String = RCS8.GetCmdLine
        ' An empty command line skips loading. A load counts only when FileToData returns a
        ' positive value, so a failed or empty read leaves the single TITLE_NEW entry in place.
        If cmd <> "" Then
            If FileToData(cmd) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                ' The list gets one entry per loaded record plus TITLE_NEW at the end. With
                ' Counter = 3, items 0 to 2 are titles, item 3 is the new-entry slot that gets
                ' selected, and CurData becomes 4.
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                ' コントロールの初期化
                InitControl()
                ' データ個数の更新
                UpdateDataNum()
                ' コントロールの使用／不使用設定
                SetStatus()
                ' 読み込み時にタイトルを変更
                If RCS8.IsXml(cmd) = False Then
                    ' For an XML file the current path and name stay unchanged. Any other file
                    ' becomes the current document, so a file named beam.dat gives CurName "beam".
                    CurPath = cmd
                    CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                End If
                ' タイトル設定
                SetTitleBar()
                ' RCS8.dllにXMLルートを教える
                RCS8.pr_caption = XML_ROOT
                ' タイトルのコレクション先頭へ
                cboTitle.SelectedIndex = 0
            End If
        End If
    End Sub
    ' --------------------------------------------------------
    ' 初期化用のサブルーチン等
    ' --------------------------------------------------------
    ' コントロールの初期化
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' 入力
        Dim i As Integer
        ' A nonzero nHold resets everything except the steel material selection; only when nHold
        ' is 0 does cboSteelMat go back to its first entry.
        For i = 0 To 5
            txtDatf1(i).Text = ""
        Next i
        For i = 0 To 3
            txtDatf2(i).Text = ""
        Next i
        cboKubun1.SelectedIndex = 0
        cboKubun2.SelectedIndex = 0
        ' After the clear, the third primary input gets a default of 0.75, while every other text
        ' box stays empty.
        txtDatf1(2).Text = "0.75"

        cboShape.SelectedIndex = 0
        cboMemb.SelectedIndex = 0
        ' タイトル
        txtTitle.Text = ""
        ' 計算結果
        For i = 0 To A_LBL_RESF
            ' The result labels and the warning are blanked so no earlier output stays visible
            ' after a reset.
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""
        ' 材料番号（基本）
        If nHold = 0 Then
            cboSteelMat.SelectedIndex = 0
        End If
        Exit Sub
    End Sub
    ' コントロールに格納されたものをデータに書き出し
    Private Sub ControlToData()
        Dim i As Integer
        ' 文字列→数値
        For i = 0 To 5
            ' All six primary text boxes are converted with RCS8.StrToFloat, whatever shape is
            ' selected.
            datf1(i) = RCS8.StrToFloat(txtDatf1(i).Text)
        Next i

        ' データ格納 --- DATI[], DATF[i]
        dati(0) = cboShape.SelectedIndex
        ' The member index counts within the chosen shape, so GetGlobalIndex combines it with the
        ' shape index. The result is the row that later indexes shape_list.
        dati(1) = GetGlobalIndex(dati(0), cboMemb.SelectedIndex)
        dati(2) = cboKubun1.SelectedIndex
        dati(3) = cboKubun2.SelectedIndex
        dati(4) = cboSteelMat.SelectedIndex
        ' All five datf2 slots are zeroed first, so shapes other than 3 and 4 store zeros. Shape 3
        ' reads only four boxes, so it leaves datf2(4) at 0.
        For i = 0 To 4
            datf2(i) = 0.0
        Next i
        If dati(0) = 3 Then
            For i = 0 To 3
                datf2(i) = RCS8.StrToFloat(txtDatf2(i).Text)
            Next i
        ElseIf dati(0) = 4 Then
            For i = 0 To 4
                ' For shape 4 the five values come from the shape_list row picked by dati(1)
                ' rather than from the text boxes.
                datf2(i) = shape_list(dati(1), i)
            Next i
        End If
        ' タイトル
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so the saved title is never an empty string.
        If title = "" Then
            title = TITLE_NONE
        End If
        Exit Sub
    End Sub

End Class
