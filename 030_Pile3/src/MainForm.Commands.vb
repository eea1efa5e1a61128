Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrnStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PanelPile As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnCalc1 As System.Windows.Forms.Button
    Friend WithEvents LinkClearData As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDeleteData As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkUpdateData As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkAddData As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDatq0 As System.Windows.Forms.Label
    Friend WithEvents lblDatq1 As System.Windows.Forms.Label
    Friend WithEvents lblDatq2 As System.Windows.Forms.Label
    Friend WithEvents lblDatq3 As System.Windows.Forms.Label
    Friend WithEvents txtDatq0 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatq3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDatq4 As System.Windows.Forms.Label
    Friend WithEvents txtDatq4 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatq5 As System.Windows.Forms.Label
    Friend WithEvents txtDatq5 As System.Windows.Forms.TextBox
    Friend WithEvents lblDatq10 As System.Windows.Forms.Label
    Friend WithEvents txtDatq10 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label

    Private Const XML_ROOT As String = JOB_NAME

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    '旧版 (ID 1907) の形式でファイルに書き込む : OldFileToData の逆
    Private Function DataToOldFile(ByVal aPath As String) As Integer
        ' pile_num 10 : the old layout without the single-pile block and the string
        Dim I, J As Integer, sid As Short, pile_num As Byte = 10, val0 As Single = 0
        ' Writes the layout that OldFileToData reads back: two Shorts, the Byte pile count, 12
        ' datq Singles, 16 x 2 datf Singles, 2 res1 Singles, 16 x 12 res2 Singles, 16 x 3 dati
        ' Shorts, 5 opt Shorts, one packed opt Short and 48 herf Singles. Every Double is narrowed
        ' to Single. FileToData reads the second Short, 1907, as oID_3, which sends the file to
        ' OldFileToData.
        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            sid = 1
            FilePut(1, sid)
            sid = 1907
            FilePut(1, sid)
            FilePut(1, pile_num)
            ' Only datq(0)-datq(11) fit this layout. datq(12) is not stored, and OldFileToData
            ' sets it back to 80 on reading.
            For I = 0 To 11                'datq
                FilePut(1, CSng(datq(I)))
            Next I
            For I = 0 To 15             'datf
                For J = 0 To 1
                    FilePut(1, CSng(datf(I, J)))
                Next J
            Next I
            For I = 0 To 1                  'res1
                FilePut(1, CSng(res1(I)))
            Next I
            For I = 0 To 15                  'res2
                For J = 0 To 11
                    FilePut(1, CSng(res2(I, J)))
                Next J
            Next I
            ' 杭の本数を超える行は 0 (読込時は dati(I, 0) > 0 の行を数える)。鋼管杭の X, Y は dati の 0, 1 列
            For I = 0 To 15             'dati
                For J = 0 To 2
                    sid = 0
                    If I < opt(7) Then sid = dati(I, J)
                    ' In short-pile mode, X and Y come from datf columns 3 and 4 and are converted
                    ' to whole-number Shorts. OldFileToData moves them back from dati columns 0
                    ' and 1.
                    If I < opt(7) And opt(2) = 2 And J < 2 Then sid = datf(I, 3 + J)
                    FilePut(1, sid)
                Next J
            Next I
            For I = 0 To 4              'opt(0) - opt(4)
                FilePut(1, CShort(opt(I)))
            Next I
            ' opt(5) is the units digit and opt(6) the tens digit. Example: opt(5) = 1 and opt(6)
            ' = 1 give 11, and OldFileToData splits 11 back with Mod 10 and \ 10.
            FilePut(1, CShort(opt(5) + 10 * opt(6)))
            ' The herf block is zero-filled. OldFileToData reads these 16 x 3 Singles and discards
            ' them.
            For I = 0 To 47             'herf
                FilePut(1, val0)
            Next I
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes the declaration, opens the root element, lets WriteXml fill the body and then closes
    ''' the root. Returns 1 on success. On failure it shows error 8 itself, so DataToFile only needs
    ''' to return 0.
    ''' </summary>
    Private Function DataToXml(ByVal aPath As String) As Integer
        Try
            ' The Using block closes the writer even when writing throws. False overwrites any
            ' existing file, and the text is UTF-8.
            Using sw As New IO.StreamWriter(aPath, False, System.Text.Encoding.UTF8)
                XmlMod.PutDeclare(sw)
                XmlMod.PutTagOpen(sw, XML_ROOT, "", -1)
                WriteXml(sw)
                XmlMod.PutTagClose(sw, XML_ROOT, -1)
            End Using
            Return 1
        Catch
            ShowError(8)
            Return 0
        End Try
    End Function

    ' XML は入力だけを持つ : OldFileToData と同じく消去してから読み、datq(12) を既定値に戻して計算し直す
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim res As Integer = 0
        ' Everything is cleared first, so any value the XML does not contain reads as zero. That
        ' includes the results, which DoCalc rebuilds.
        Array.Clear(datq, 0, datq.Length)
        Array.Clear(opt, 0, opt.Length)
        Array.Clear(dati, 0, dati.Length)
        Array.Clear(datf, 0, datf.Length)
        Array.Clear(res1, 0, res1.Length)
        Array.Clear(res2, 0, res2.Length)
        Try
            Dim reader As New System.Xml.XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities named in the
            ' file.
            reader.XmlResolver = Nothing
            ' ReadXml returns above 0 on success. If it throws, res stays 0 and no calculation
            ' runs below.
            res = ReadXml(reader)
            reader.Close()
        Catch
            ShowError(1)
        End Try
        datq(12) = 80                   '最大計算高さをデフォルトに戻す
        If res > 0 Then DoCalc()
        Return res
    End Function

#Region " メニューコマンド "
    ''' <summary>
    ''' The file is chosen first and only then are unsaved changes confirmed: ShowConfirm(2)
    ''' returning 0 cancels the open. InitControl runs before ShowData, and CurPath, the title and
    ''' the display change only when FileToData returns above 0.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then Exit Sub
            End If
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                InitControl()
                CurPath = OpenFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                ShowData()
                ShowResult()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save As. CurPath and the title change only if DataToFile returns 1, which it does not when
    ''' err_num is set.
    ''' </summary>
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            If DataToFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        ' A plain save writes in place only for a binary current file. An empty path or an XML
        ' path goes through the Save As dialog instead.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            ' An empty path tells DataToFile to reuse CurPath.
            DataToFile("")
        End If
    End Sub

    ''' <summary>
    ''' Saves in the old binary layout. XML names are refused with error 10 because this layout is
    ''' binary only. On success CurPath points at the old-format file, so a later plain Save
    ''' overwrites it in the current binary format through DataToFile.
    ''' </summary>
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            If IsXml(SaveFileDialog1.FileName) Then
                ShowError(10)
                Exit Sub
            End If
            If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
                CurPath = SaveFileDialog1.FileName
                CurName = IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, btnPrint.Click
        ShowError(20)
    End Sub

    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim ret As Integer = 0

        ' A preview is refused while the calculation has an error, matching the check in
        ' DataToFile.
        If err_num <> 0 Then
            ShowWarning(6)
            Exit Sub
        End If
        Dim frm As New frmPreview
        ' Both counters are set to 1 each time, because PrintPage clears pr_page_count after
        ' drawing. Without this, a second preview would draw nothing.
        pr_page_count = 1
        pr_data_count = 1
        ' The document name falls back to 無題 when no file is named, as in SetTitleBar.
        If CurName = "" Then
            PrintDocument1.DocumentName = "無題"
        Else
            PrintDocument1.DocumentName = CurName
        End If
        frm.PrintPreviewControl1.Document = PrintDocument1
        ' The preview form is disposed before the print handler runs, and printing follows only
        ' when the preview closes with OK.
        If frm.ShowDialog = DialogResult.OK Then ret = 1
        frm.Dispose()
        If ret > 0 Then mnuPrint_Click(sender, e)
    End Sub

    ' 1 ページ : 最初に PrintInit、続いて PrintData
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' A zero counter means nothing is left to draw, so the page ends empty with HasMorePages
        ' at its default of False.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
        If pr_page_count = 1 Then
            ' The layout is set up from the page size only for the first page. If PrintInit leaves
            ' pr_xn or pr_yn at 0, both counters are cleared and printing stops.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        PrintData(e.Graphics)
        ' Output is always one page: the page counter is cleared and no further page is requested.
        pr_page_count = 0
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' The order matters: the controls go into the arrays (which also counts changes in
    ''' DataChanged), then the calculation runs, then the results are written into the list cells.
    ''' </summary>
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click, btnCalc.Click, btnCalc1.Click
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    ''' <summary>
    ''' One handler serves every control that changes which inputs, panels and column headers are
    ''' active.
    ''' </summary>
    Private Sub cboOpt0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOpt0.SelectedIndexChanged, cboOpt2.SelectedIndexChanged, cboKh.SelectedIndexChanged, chkOpt1.CheckedChanged, chkOpt6.CheckedChanged
        SetControl()
    End Sub

    Private Sub LinkYoung_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkYoung.LinkClicked
        Dim frm As New frmDefaultE
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub
#End Region

#Region " 杭データ "
    '杭の種類で表示するリスト
    Private Function PileList() As ListView
        ' Index 0 gives lvPile1, 1 gives lvPile2, and any other index, including -1 for no
        ' selection, gives lvPile3. This matches the panel that SetControl makes visible.
        Select Case cboOpt2.SelectedIndex
            Case 0 : Return lvPile1
            Case 1 : Return lvPile2
        End Select
        Return lvPile3
    End Function

    Private Sub LinkAddData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAddData.LinkClicked
        Dim lv As ListView = PileList()
        ' The list is capped at MAX_PILE. Separately, ControlToData reads at most 15 rows.
        If lv.Items.Count >= MAX_PILE Then
            ShowWarning(3)
            Exit Sub
        End If
        ' nMode 0 asks frmPileData for a new row, which is appended only if the dialog returns OK.
        Dim frm As New frmPileData(lv)
        frm.nMode = 0
        If frm.ShowDialog(Me) = DialogResult.OK Then lv.Items.Add(frm.Row())
        frm.Dispose()
    End Sub

    Private Sub LinkUpdateData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUpdateData.LinkClicked
        Dim lv As ListView = PileList()
        If lv.SelectedIndices.Count = 0 Then
            ShowError(3)
            Exit Sub
        End If
        ' Only the first selected row is edited. Its index is taken before the dialog opens, and
        ' the same slot is replaced on OK.
        Dim ix As Integer = lv.SelectedIndices(0)
        Dim frm As New frmPileData(lv)
        frm.nMode = 1
        If frm.ShowDialog(Me) = DialogResult.OK Then lv.Items(ix) = frm.Row()
        frm.Dispose()
    End Sub

    Private Sub LinkDeleteData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDeleteData.LinkClicked
        Dim lv As ListView = PileList()
        If lv.SelectedIndices.Count = 0 Then
            ShowError(3)
            Exit Sub
        End If
        ' The row is deleted only when ShowConfirm(3) returns 1.
        If ShowConfirm(3) <> 1 Then Exit Sub
        lv.Items.RemoveAt(lv.SelectedIndices(0))
    End Sub

    Private Sub LinkClearData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkClearData.LinkClicked
        If ShowConfirm(6) <> 1 Then Exit Sub
        ' Only the list for the current pile shape is emptied, and the other two keep their rows.
        ' The arrays and DataChanged are not updated until ControlToData runs.
        PileList().Items.Clear()
    End Sub
#End Region

End Class
