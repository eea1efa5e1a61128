''' <summary>
''' Dialog for editing print-layout settings. On load it fetches the stored values through
''' RCS8.GetPrnStyle and RCS8's pr_ members and shows them in the controls. SetControl then enables
''' or disables the dependent inputs, and it runs again whenever one of the three governing check
''' boxes changes. The reset link fills the controls with fixed defaults without saving anything.
''' Only btnOK reads the controls back, writes the results through RCS8.PutPrnStyle and the RCS8 pr_
''' fields, and returns DialogResult.OK.
''' </summary>
Public Class frmPrnStyle

    Private pr_fname As Integer      'フォント名
    Private pr_fsize1 As Integer       'フォントサイズ (通常の文字)
    Private pr_fsize2 As Integer       'フォントサイズ (図中の文字)
    Private top_margin As Integer          '上余白
    Private left_margin As Integer         '左余白
    Private right_margin As Integer        '右余白
    Private bottom_margin As Integer       '下余白
    Private section_style As Integer       '段組/単組
    Private section_space As Integer       '段組時の間隔
    Private centering As Integer           'センタリング
    Private page_pos As Integer            'ページ位置
    Private line_space As Integer          '行間
    Private page_num As Integer            'ページ数
    Private page_print As Integer          'ページ番号を出力するか
    Private caption_style As Integer       '表題のスタイル
    Private line_width As Integer          '罫線の幅

    Private cybebex_form As Integer            '荷重形図の数値表示

    ''' <summary>
    ''' The caller must set this before the form loads, because the default of -1 hides the option
    ''' and btnOK then passes -1 through to PutPrnStyle unchanged.
    ''' </summary>
    Public new_page As Integer = -1      '改ページの設定(" -1 "=非表示 / " 0 "=改ページしない / " 1 "=改ページする)
    '　→ テーブルにこの設定がない場合は、この項目に関する関する設定を表示しないための ”制御コード”

    Private Sub frmPrnStyle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The sample panel starts hidden at the form's top-left corner, so LinkSample can overlay
        ' it on the settings.
        PanelSample.Visible = False
        PanelSample.Left = 12
        PanelSample.Top = 12

        RCS8.GetPrnStyle(pr_fname, pr_fsize1, pr_fsize2, left_margin, right_margin, top_margin, bottom_margin, centering, section_style, section_space, page_print, page_pos, line_space, caption_style, line_width)
        ' The stored values are list positions, not texts, so each must fall within its combo
        ' box's item range or setting SelectedIndex throws.
        cboFontName.SelectedIndex = pr_fname
        cboFont0.SelectedIndex = pr_fsize1
        cboFont1.SelectedIndex = pr_fsize2
        cboLineSpace.SelectedIndex = line_space

        txtDati0.Value = left_margin
        txtDati1.Value = right_margin
        txtDati2.Value = top_margin
        txtDati3.Value = bottom_margin
        txtDati4.Value = section_space
        txtDati5.Value = RCS8.pr_page_num
        txtDati6.Value = RCS8.pr_gap_def

        ' Setting these check boxes can fire their CheckedChanged handlers before the explicit
        ' SetControl call below, which harmlessly runs SetControl more than once.
        chkCentering.Checked = RCS8.IntToBool(centering)
        chkSection.Checked = RCS8.IntToBool(section_style)
        chkPage.Checked = RCS8.IntToBool(page_print)
        cboPagePos.SelectedIndex = page_pos
        txtCaption.Text = RCS8.pr_caption
        chkCapStyle.Checked = RCS8.IntToBool(caption_style)

        cboLineWidth.SelectedIndex = line_width

        cboCybebexForm.SelectedIndex = RCS8.pr_cybebex_form

        ' Only a value other than -1 shows the page-break option; 0 leaves it unchecked and 1
        ' checks it.
        If new_page = -1 Then
            '-------------------
            '新設項目(未適用)-->非表示
            '-------------------
            LabelOpt.Visible = False
            chkOpt.Visible = False
        Else
            LabelOpt.Visible = True
            chkOpt.Visible = True
            chkOpt.Checked = RCS8.IntToBool(new_page)
        End If

        Call SetControl()

    End Sub

    '■ 設定のコントロール --------------------------------------------------------------------------

    Private Sub SetControl()
        ' Centering disables the left and right margin inputs, so they are editable only when
        ' centering is off. The page-number fields depend on chkPage and the column gap depends on
        ' chkSection.
        Dim bln As Boolean

        bln = chkPage.Checked
        lblPage0.Enabled = bln
        lblPage1.Enabled = bln
        txtDati5.Enabled = bln
        cboPagePos.Enabled = bln

        bln = Not chkCentering.Checked
        lblMargin0.Enabled = bln
        lblMargin1.Enabled = bln
        txtDati0.Enabled = bln
        txtDati1.Enabled = bln

        bln = chkSection.Checked
        lblMargin4.Enabled = bln
        txtDati4.Enabled = bln

    End Sub


    ''' <summary>
    ''' The three handlers below rerun SetControl so the dependent inputs follow each check box at
    ''' once.
    ''' </summary>
    Private Sub chkCentering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCentering.CheckedChanged
        Call SetControl()
    End Sub

    Private Sub chkPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPage.CheckedChanged
        Call SetControl()
    End Sub

    Private Sub chkSection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSection.CheckedChanged
        Call SetControl()
    End Sub

    '■ ［ 完 了 ］ボタンがクリックされた時 
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        pr_fname = cboFontName.SelectedIndex
        pr_fsize1 = cboFont0.SelectedIndex
        pr_fsize2 = cboFont1.SelectedIndex
        line_space = cboLineSpace.SelectedIndex

        left_margin = txtDati0.Value
        right_margin = txtDati1.Value
        top_margin = txtDati2.Value
        bottom_margin = txtDati3.Value

        centering = RCS8.BoolToInt(chkCentering.Checked)
        section_style = RCS8.BoolToInt(chkSection.Checked)
        section_space = txtDati4.Value
        page_print = RCS8.BoolToInt(chkPage.Checked)
        page_pos = cboPagePos.SelectedIndex
        caption_style = RCS8.BoolToInt(chkCapStyle.Checked)

        RCS8.pr_page_num = txtDati5.Value
        line_width = cboLineWidth.SelectedIndex

        ' The page position, page-print flag and caption style are written both to these RCS8
        ' fields and as arguments to PutPrnStyle below.
        RCS8.pr_page_pos = page_pos
        RCS8.pr_page_print = page_print

        RCS8.pr_caption = txtCaption.Text
        RCS8.pr_caption_style = caption_style

        RCS8.pr_gap_def = txtDati6.Value

        cybebex_form = cboCybebexForm.SelectedIndex

        ' The check box is read only when it was shown, so the -1 value survives and the option
        ' stays hidden next time.
        If new_page <> -1 Then
            new_page = RCS8.BoolToInt(chkOpt.Checked)
        End If

        RCS8.PutPrnStyle(pr_fname, pr_fsize1, pr_fsize2, left_margin, right_margin, top_margin, bottom_margin, centering, section_style, section_space, page_print, page_pos, line_space, caption_style, line_width, cybebex_form, new_page)

        ' Setting DialogResult on a modal form closes it, so this must come after every value has
        ' been saved.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Resets only the controls; nothing reaches RCS8 unless OK is clicked afterwards. For example,
    ''' the gap box gets 2 while RCS8.pr_gap_def keeps its value.
    ''' </summary>
    Private Sub LinkReset_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkReset.LinkClicked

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
        Dim gap_def As Integer = 2
        cybebex_form = 0

        cboFontName.SelectedIndex = pr_fname
        cboFont0.SelectedIndex = pr_fsize1
        cboFont1.SelectedIndex = pr_fsize2
        cboLineSpace.SelectedIndex = line_space
        txtDati0.Value = left_margin
        txtDati1.Value = right_margin
        txtDati2.Value = top_margin
        txtDati3.Value = bottom_margin
        txtDati4.Value = section_space
        ' The page number and caption are not reset; they are reloaded from the current RCS8
        ' values.
        txtDati5.Value = RCS8.pr_page_num
        txtDati6.Value = gap_def

        chkCentering.Checked = RCS8.IntToBool(centering)
        chkSection.Checked = RCS8.IntToBool(section_style)
        chkPage.Checked = RCS8.IntToBool(page_print)
        cboPagePos.SelectedIndex = page_pos
        txtCaption.Text = RCS8.pr_caption
        chkCapStyle.Checked = RCS8.IntToBool(caption_style)

        cboLineWidth.SelectedIndex = line_width

        cboCybebexForm.SelectedIndex = cybebex_form
        ' This explicit call covers the case where no check box changed state, so no
        ' CheckedChanged handler ran. The page-break check box is left as it was.
        Call SetControl()

    End Sub

    Private Sub LinkSample_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSample.LinkClicked
        ' Closing the sample only hides the panel, so it can be shown again without being rebuilt.
        PanelSample.Visible = True
    End Sub

    Private Sub LinkClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkClose.LinkClicked
        PanelSample.Visible = False
    End Sub
End Class
