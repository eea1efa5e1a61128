''' <summary>
''' A modal dialog for editing print layout: font and size choices, line spacing, margins, centring,
''' two-column layout, page numbering, caption and rule width. Load reads the stored style through
''' RCS8.GetPrnStyle into the form's fields, and a few shared variables (page number start, gap,
''' caption), then copies them into the controls. SetControl keeps dependent inputs enabled only
''' while their controlling check box allows them, and each check box change reruns it. OK reads
''' every control back, updates the shared variables, saves through RCS8.PutPrnStyle and closes the
''' dialog. The reset link only refills the fields and controls with defaults, so nothing is saved
''' unless OK follows.
''' </summary>
Public Class frmPrnStyle
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '***************************************************
    '*  共通変数
    '***************************************************
    Dim pr_fname As Integer                 '印刷時書体番号
    Dim pr_fsize1 As Integer                '印刷時文字サイズ（小）
    Dim pr_fsize2 As Integer                '印刷時文字サイズ（大）
    Dim top_margin As Integer               '上マージン
    Dim left_margin As Integer              '左マージン
    Dim right_margin As Integer             '右マージン
    Dim bottom_margin As Integer            '下マージン
    Dim section_style As Integer            '印刷時段抜けスタイル
    Dim section_space As Integer            '印刷時段抜けスペース
    Dim centering As Integer                '印刷時位置揃えスタイル
    Dim page_pos As Integer                 'ページ番号位置
    Dim line_space As Integer               '行間設定
    Dim page_num As Integer                 'ページ番号（初期値）
    Dim page_print As Integer               'ページ番号出力
    Dim caption_style As Integer            '表題の文字修飾
    Dim line_width As Integer               '罫線太さ

    '***************************************************
    '*  フォーム呼出時の処理
    '***************************************************
    Private Sub frmPrnStyle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '印刷時書式の取得
        RCS8.GetPrnStyle(pr_fname, pr_fsize1, pr_fsize2, left_margin, right_margin, top_margin, bottom_margin, centering, section_style, section_space, page_print, page_pos, line_space, caption_style, line_width)
        '書体
        cboFontName.SelectedIndex = pr_fname
        '文字サイズ
        cboFont0.SelectedIndex = pr_fsize1
        ' Font, size, spacing, page position and rule width are kept as combo list positions, so
        ' each stored integer is an item index and reordering a combo's items changes what saved
        ' values mean.
        cboFont1.SelectedIndex = pr_fsize2
        '行間
        cboLineSpace.SelectedIndex = line_space
        '余白
        txtDati0.Value = left_margin
        txtDati1.Value = right_margin
        txtDati2.Value = top_margin
        txtDati3.Value = bottom_margin
        '段組間隔
        txtDati4.Value = section_space
        'ページ番号初期値
        txtDati5.Value = pr_page_num
        '罫線と文字の間隔
        txtDati6.Value = pr_gap_def
        '左右中央揃え
        chkCentering.Checked = IntToBool(centering)
        '段組
        chkSection.Checked = IntToBool(section_style)
        'ページ番号出力
        chkPage.Checked = IntToBool(page_print)
        cboPagePos.SelectedIndex = page_pos
        '表題
        txtCaption.Text = pr_caption
        ' Setting Checked on these boxes raises CheckedChanged, which already runs SetControl, but
        ' a box whose state does not change fires no event, so the explicit call below still
        ' brings the enabled states into line.
        chkCapStyle.Checked = IntToBool(caption_style)
        '罫線太さ
        cboLineWidth.SelectedIndex = line_width

        'コントロールの位置を調整する
        Call SetControl()

    End Sub

    '***************************************************
    '*  コントロールの配置制御
    '***************************************************
    Private Sub SetControl()
        '「ページ番号を出力」にチェックある場合
        If chkPage.Checked = True Then
            ' The label, start value and position are switched as one group, so they are usable
            ' only while page numbers will be printed.
            lblPage0.Enabled = True
            lblPage1.Enabled = True
            txtDati5.Enabled = True
            cboPagePos.Enabled = True
        Else
            lblPage0.Enabled = False
            lblPage1.Enabled = False
            txtDati5.Enabled = False
            cboPagePos.Enabled = False
        End If

        '「左右方向は用紙中央に出力」にチェックある場合
        If chkCentering.Checked = True Then
            ' When output is centred, the horizontal position comes from the paper's centre, so
            ' the left and right margin inputs are disabled; their values are kept and still saved
            ' on OK.
            lblMargin0.Enabled = False
            lblMargin1.Enabled = False
            txtDati0.Enabled = False
            txtDati1.Enabled = False
        Else
            lblMargin0.Enabled = True
            lblMargin1.Enabled = True
            txtDati0.Enabled = True
            txtDati1.Enabled = True
        End If

        '「左右二段に段組出力」にチェックある場合
        If chkSection.Checked = True Then
            ' The column spacing matters only for two-column output, so it is editable only while
            ' that box is checked.
            lblMargin4.Enabled = True
            txtDati4.Enabled = True
        Else
            lblMargin4.Enabled = False
            txtDati4.Enabled = False
        End If

    End Sub

    '***************************************************
    '*  コントロールの操作検出
    '***************************************************
    '左右方向は用紙中央に出力
    Private Sub chkCentering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCentering.CheckedChanged
        ' Each handler reruns the whole of SetControl, so all three groups are re-evaluated
        ' whichever box changed.
        Call SetControl()
    End Sub

    'ページ番号を出力
    Private Sub chkPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPage.CheckedChanged
        Call SetControl()
    End Sub

    '左右二段に段組出力
    Private Sub chkSection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSection.CheckedChanged
        Call SetControl()
    End Sub

    '***************************************************
    '*  「完了」ボタン押下処理
    '***************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '編集域からの取得
        pr_fname = cboFontName.SelectedIndex       '印刷時書体番号
        ' Values are read even from disabled controls, so a margin hidden by centring is saved
        ' with whatever value it last held.
        pr_fsize1 = cboFont0.SelectedIndex         '印刷時文字サイズ（小）
        pr_fsize2 = cboFont1.SelectedIndex         '印刷時文字サイズ（大）
        line_space = cboLineSpace.SelectedIndex    '行間設定
        left_margin = txtDati0.Value               '左マージン
        right_margin = txtDati1.Value              '右マージン
        top_margin = txtDati2.Value                '上マージン
        bottom_margin = txtDati3.Value             '下マージン
        centering = BoolToInt(chkCentering.Checked)
        section_style = BoolToInt(chkSection.Checked)
        section_space = txtDati4.Value
        page_print = BoolToInt(chkPage.Checked)
        page_pos = cboPagePos.SelectedIndex
        caption_style = BoolToInt(chkCapStyle.Checked)
        '公用実体への反映
        pr_page_num = txtDati5.Value
        ' The page number start, page settings, caption and gap are also copied into shared
        ' variables, so code that reads those variables sees the new values.
        line_width = cboLineWidth.SelectedIndex
        pr_page_pos = page_pos
        pr_page_print = page_print
        pr_caption = txtCaption.Text
        pr_caption_style = caption_style
        ' Load fills txtDati6 from pr_gap_def, so the value stored here is what the dialog shows
        ' next time.
        pr_gap_def = txtDati6.Value

        '印刷時書式の反映
        RCS8.PutPrnStyle(pr_fname, pr_fsize1, pr_fsize2, left_margin, right_margin, top_margin, bottom_margin, centering, section_style, section_space, page_print, page_pos, line_space, caption_style, line_width, -1, -1)

        'ダイアログをOKで閉じる
        Me.DialogResult = DialogResult.OK
    End Sub

    '***************************************************
    '*  初期設定値に戻す処理
    '***************************************************
    Private Sub LinkReset_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkReset.LinkClicked
        ' Defaults, for example 15 for every margin, 10 for column spacing and page output on at
        ' position index 0, go only into the fields and controls; the page number start and
        ' caption text keep their current shared values.
        pr_fname = 0
        pr_fsize1 = 1
        pr_fsize2 = 1
        left_margin = 15
        right_margin = 15
        top_margin = 15
        bottom_margin = 15
        centering = 0
        section_style = 0
        section_space = 10
        page_print = 1
        page_pos = 0
        line_space = 1
        caption_style = 1
        line_width = 1
        ' The default gap goes into pr_gap and then into txtDati6, and it reaches pr_gap_def only
        ' when OK copies txtDati6.
        pr_gap = 2

        '書体
        cboFontName.SelectedIndex = pr_fname
        '文字サイズ
        cboFont0.SelectedIndex = pr_fsize1
        cboFont1.SelectedIndex = pr_fsize2
        '行間
        cboLineSpace.SelectedIndex = line_space
        '余白
        txtDati0.Value = left_margin
        txtDati1.Value = right_margin
        txtDati2.Value = top_margin
        txtDati3.Value = bottom_margin
        '段組間隔
        txtDati4.Value = section_space
        'ページ番号初期値
        txtDati5.Value = pr_page_num
        '罫線と文字の間隔
        txtDati6.Value = pr_gap
        '左右中央揃え
        chkCentering.Checked = IntToBool(centering)
        '段組
        chkSection.Checked = IntToBool(section_style)
        'ページ番号出力
        chkPage.Checked = IntToBool(page_print)
        ' With page_print reset to 1, chkPage becomes checked, so the SetControl call that follows
        ' enables the page-number inputs.
        cboPagePos.SelectedIndex = page_pos
        '表題
        txtCaption.Text = pr_caption
        chkCapStyle.Checked = IntToBool(caption_style)
        '罫線太さ
        cboLineWidth.SelectedIndex = line_width

        'コントロールの位置を調整する
        Call SetControl()
    End Sub

End Class
