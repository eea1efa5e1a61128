Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports SCol2

' 051_SCol2 (柱の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part051Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets any answer a test left (such as Cancel or No) before the windows are disposed.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window; cmdDir is the current folder while it loads.
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        ' The folder is changed only while the window is built and shown, which is when Load reads
        ' the command-line file; Finally restores it even if this throws.
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            Dim f As New frmMain
            opened.Add(f)
            f.Show()
            Return f
        Finally
            Environment.CurrentDirectory = old
        End Try
    End Function

    ' H-300x150x6.5x9 (H-細幅, item 10), lkx = lky = 4 m, lb 2 m; X: NL 300, NE 100, ML 50/40,
    ' ME 80/80, QL 20, QE 40 (kN, kN･m); Y: NL 300, NE 50, M 5 .. 10, Q 5 / 10.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal nl As String = "300")
        f.txtTitle.Text = t : f.cboShape.SelectedIndex = 0 : f.cboMemb.SelectedIndex = 10 : f.cboSteelMat.SelectedIndex = 0
        ' The names come from "txtDatf1" & i: i 0 to 9 gives txtDatf10 to txtDatf19, and i 10 to
        ' 18 gives txtDatf110 to txtDatf118. So nl fills txtDatf13 and txtDatf14.
        Dim v() As String = {"4", "4", "2", nl, nl, "100", "50", "50", "5", "40", "5", "80", "10", "80", "10", "20", "5", "40", "10"}
        For i As Integer = 0 To 18
            f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i)
        Next
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' NL is 100 times the title length: A gives 100, BB and 乙乙 give 200.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' lblResf0 .. lblResf22.
    Private Function R(ByVal f As frmMain) As String
        ' Find throws if a label name is missing; 23 blank labels join to 22 bars.
        Return String.Join("|", Enumerable.Range(0, 23).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' λ 400/12.4, 400/3.29 (fc 63.3 from the larger); NL 300 / A 46.78 cm2 / fc = 1.01; b/t, d/t rank FA / FB.
    Private Const RESULT As String = "1.01|1.01|2.24|2.24|0.12|0.03|0.90|0.79|2.56|2.25|0.45|0.56|2.11|2.02|0.24|0.06|" &
        "63.272|63.272|137.381|156.667|32.2|121.5|FA / FB"

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndTheSectionLists()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱の設計|基本入力|その他の設定", f.Text & "|" & f.TabPage1.Text & "|" & f.TabPage2.Text)
        Assert.StartsWith("柱の設計(*.S07)|*.S07|", f.OpenFileDialog1.Filter)
        Assert.Equal("新しいデータ", Titles(f))
        ' Default shape, member, size count, the last size, steel, axis, Fc and factor, joined
        ' into one string.
        Assert.Equal("H-細幅|指定なし|24|H- 612 x 202 x 13 x 23|SS400|X方向が強軸|21|1", String.Join("|", f.cboShape.Text, f.cboMemb.Text,
                     f.cboMemb.Items.Count, f.cboMemb.Items(23), f.cboSteelMat.Text, f.cboAxis.Text, f.txtFc.Text, f.txtSvf11.Text))
        Assert.Equal(New String("|"c, 22), R(f))
        ' The command line names Tests.dll, which the part cannot read.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub SectionChoiceListsSizesAndSetsTheEnabledInputs()
        Dim f = StartMain()
        ' Each triple is a shape index, its member count and how many of txtDatf20 to txtDatf23
        ' are enabled. The loop ends on shape 4, so the checks that follow are about that shape.
        For Each c In {({1, 26, 0}), ({2, 26, 0}), ({6, 20, 0}), ({7, 1, 0}), ({3, 1, 4}), ({5, 1, 2}), ({4, 1, 4})}
            f.cboShape.SelectedIndex = c(0)
            Assert.Equal({c(1), c(2)}, {f.cboMemb.Items.Count, {f.txtDatf20, f.txtDatf21, f.txtDatf22, f.txtDatf23}.Count(Function(t) t.Enabled)})
        Next
        ' □: fill and cold-forming offered, Fc and the factor only once ticked; no axis or lb.
        Assert.Equal("せい x 幅 x 板厚 x ｒ|直接入力による", f.lblSection.Text & "|" & f.cboMemb.Text)
        Assert.True(f.chkCon.Enabled And f.chkReikan.Enabled And Not (f.cboAxis.Enabled Or f.txtDatf12.Enabled Or f.txtFc.Enabled Or f.txtSvf12.Enabled))
        f.chkCon.Checked = True : f.chkReikan.Checked = True
        Assert.True(f.txtFc.Enabled And f.LabelFc1.Enabled And f.txtSvf12.Enabled)
        f.cboShape.SelectedIndex = 6
        ' Shape 6 brings back the axis and txtDati0 and turns off the fill options.
        Assert.True(f.txtDati0.Enabled And f.cboAxis.Enabled And Not (f.chkCon.Enabled Or f.txtFc.Enabled Or f.chkWeb.Enabled))
    End Sub

    <Fact>
    Public Sub CalcShowsTheRatiosAndTheRank()
        Dim f = StartMain()
        Fill(f, "C1") : f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' 300 kN over 46.78 cm2 is 300000 / 4678 = 64.1 N/mm2, and 64.1 / 63.272 gives the 1.01 in
        ' the first two labels.
        Assert.Equal(RESULT, R(f))
        ' Only the first ratio is drawn in red.
        Assert.Equal({Color.OrangeRed, Color.Black, Color.Black}, {f.lblResf0.ForeColor, f.lblResf4.ForeColor, f.lblResf22.ForeColor})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each entry maps a warning to the one change made after Fill. The second entry asks for a
        ' 300 x 300 x 12 cold-formed tube with factor 0.9.
        Dim bad As New Dictionary(Of String, Action) From {
            {"座屈長の値に誤りがある", Sub() f.txtDatf11.Text = ""},
            {"冷間成形鋼管の応力割増率の値に誤りがある", Sub()
                                                        f.cboShape.SelectedIndex = 4 : f.txtDatf20.Text = "300" : f.txtDatf21.Text = "300"
                                                        f.txtDatf22.Text = "12" : f.chkReikan.Checked = True : f.txtSvf12.Text = "0.9"
                                                    End Sub},
            {"使用鋼材にBCPまたはBCRが指定されている", Sub() f.cboSteelMat.SelectedIndex = 6},
            {"部材が指定されていない", Sub() f.cboMemb.SelectedIndex = 0},
            {"部材寸法の値に誤りがある", Sub() f.cboShape.SelectedIndex = 3}}
        For Each c In bad
            Fill(f, "E") : c.Value.Invoke() : f.mnuCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            ' A rejected input leaves every label blank.
            Assert.Equal(New String("|"c, 22), R(f))
        Next
    End Sub

    <Fact>
    Public Sub GraphRedrawsByDirectionAndLoadAndCopies()
        Dim f = StartMain() : Fill(f, "G") : f.btnCalc.PerformClick()
        Dim ink As New List(Of Integer), copied As Boolean
        ' Sums x * 7 + y * 3 over the dark pixels, so moving the drawing changes the sum even when
        ' the count of dark pixels stays the same.
        Dim count = Function(p As PictureBox)
                        Dim b As New Bitmap(p.Width, p.Height)
                        p.DrawToBitmap(b, New Rectangle(0, 0, p.Width, p.Height))
                        Return (From y In Enumerable.Range(0, b.Height) From x In Enumerable.Range(0, b.Width)
                                Where b.GetPixel(x, y).GetBrightness() < 0.5 Select x * 7 + y * 3).Sum()
                    End Function
        WhenShown(Of frmShowGraph)(Sub(d)
                                       ' The first count is the graph as it opens, before any
                                       ' change.
                                       ink.Add(count(d.picGraph))
                                       d.radDir1.Checked = True : ClickLink(d.LinkDraw) : ink.Add(count(d.picGraph))
                                       d.radLoad0.Checked = True : ClickLink(d.LinkDraw) : ink.Add(count(d.picGraph))
                                       ' The copy link has to leave a Bitmap on the clipboard,
                                       ' which is cleared first.
                                       Clipboard.Clear() : ClickLink(d.LinkCopy) : copied = Clipboard.GetDataObject() IsNot Nothing AndAlso Clipboard.GetDataObject().GetDataPresent(GetType(Bitmap))
                                       d.btnClose.PerformClick()
                                   End Sub)
        ClickLink(f.LinkShowGraph)
        ' Three different sums mean each redraw changed the picture.
        Assert.Equal(3, ink.Distinct().Count())
                Assert.True(copied)
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedDuplicatedCopiedDeletedAndSorted()
        Dim f = StartMain() : Put(f, "A", "BB")
        ' After two puts the counter reads 3 of 2 and the title is blank.
        Assert.Equal("A,BB,新しいデータ|3 / 2|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("BB|200|2 / 2", f.txtTitle.Text & "|" & f.txtDatf13.Text & "|" & f.lblDataNum.Text)
        ' The title edited in place is written back on moving to the next case.
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "A2" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ", Titles(f))
        ' Duplicate from the new slot copies BB, including its section.
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        Assert.Equal("BB|200|H- 300 x 150 x 6.5 x 9", f.txtTitle.Text & "|" & f.txtDatf13.Text & "|" & f.cboMemb.Text)
        ' CCC keeps BB's NL of 200.
        f.txtTitle.Text = "CCC" : f.mnuPutData.PerformClick()
        ' Copying item 0 loads A2's inputs (NL 100) into the shown case.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A2|100", f.txtTitle.Text & "|" & f.txtDatf13.Text)
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        ' Checking item 1 deletes BB.
        f.mnuDeleteData.PerformClick()
        Assert.Equal("A2,CCC,新しいデータ", Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("CCC,A2,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        ' Showing CCC recalculates it: 200000 / 4678 / 63.272 = 0.68.
        Assert.Equal("CCC|200|0.68", f.txtTitle.Text & "|" & f.txtDatf13.Text & "|" & f.lblResf0.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormatAndImported()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p051")).FullName
        Dim bin = Path.Combine(dir, "a.S07"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.S07"), txt = Path.Combine(dir, "i.txt")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain() : Put(f, "甲", "乙乙")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' Bytes 2 and 3 of the binary file, read as Int16, hold GetDataID(2, 7).
        Assert.Equal("a - 柱の設計|" & GetDataID(2, 7), f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML file writes lkx with two decimals.
        Assert.Contains("<lkx>4.00</lkx>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format save puts 2707 at the same offset.
        Assert.Equal(2707, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        Assert.Empty(Messages)
        For Each p In {bin, xml, old}
            Dim g = StartMain() : Messages.Clear()
            ' The XML file is opened through the menu and the others through the button.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,新しいデータ|甲|100|H- 300 x 150 x 6.5 x 9", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf13.Text, g.cboMemb.Text))
            Assert.Empty(Messages)
        Next
        ' Code page 932 text: a title line, then two lines of 8 numbers per case. The empty fourth
        ' line is the second case's title, which comes in as 無題.
        File.WriteAllLines(txt, {"T1", "1 2 3 4 5 6 7 8", "9 10 11 12 13 14 15 16", "", "1 1 1 1 1 1 1 1", "2 2 2 2 2 2 2 2"}, Text.Encoding.GetEncoding(932))
        Dim h = StartMain() : FileDialog(h.OpenFileDialog2, txt, h.mnuImportText)
        Assert.Equal("T1,無題,新しいデータ|無題 - 柱の設計", Titles(h) & "|" & h.Text)
        h.cboTitle.SelectedIndex = 0
        ' The first line fills the boxes in pairs: 1 and 5 go to txtDatf13 and 14, 2 and 6 to
        ' txtDatf17 and 18. From the second line, 9 and 13 go to txtDatf15 and 16.
        Assert.Equal("1|5|2|6|3|7|4|8|9|13", String.Join("|", {3, 4, 7, 8, 9, 10, 15, 16, 5, 6}.Select(Function(i) h.Controls.Find("txtDatf1" & i, True)(0).Text)))
        FileDialog(h.OpenFileDialog2, xml, h.mnuImportXml)
        ' The XML import replaces the list but leaves the caption at 無題.
        Assert.Equal("甲,乙乙,新しいデータ|無題 - 柱の設計", Titles(h) & "|" & h.Text)
    End Sub

    ' A text file whose last case lacks its second line: the import fails and leaves an empty
    ' list, not the old titles over no cases. A broken XML file before it keeps the cases unsaved.
    <Fact>
    Public Sub FailedTextImportLeavesNoStaleCases()
        Dim txt = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p051bad")).FullName, "b.txt")
        ' T2 has only one line of numbers, so its case is incomplete.
        File.WriteAllLines(txt, {"T1", "1 2 3 4 5 6 7 8", "9 10 11 12 13 14 15 16", "T2", "1 1 1 1 1 1 1 1"}, Text.Encoding.GetEncoding(932))
        Dim bad = Path.Combine(Path.GetDirectoryName(txt), "b.xml")
        File.WriteAllText(bad, "<?xml version=""1.0""?><柱の設計><Record><Name>Z</Name></Record><X a=1/></柱の設計>")
        Dim f = StartMain() : Put(f, "A", "BB")
        MessageAnswer = DialogResult.Yes
        ' The open fails and the cases stay on screen.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' Cancel on the exit question keeps the window; the question itself shows the cases are
        ' still unsaved.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick() : MessageAnswer = DialogResult.Yes
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|A,BB,新しいデータ|True", Messages.Last() & "|" & Titles(f) & "|" & f.Visible)
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        ' The failed import leaves an empty list: position 1 of 0 stored.
        Assert.Equal("ファイルの読み込み時にエラーが発生しました|新しいデータ|1 / 0", Messages.Last() & "|" & Titles(f) & "|" & f.lblDataNum.Text)
    End Sub

    ' The shown case's edit goes into the old-format file too.
    <Fact>
    Public Sub OldFormatSaveKeepsTheEditOfTheShownCase()
        Dim old = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p051old")).FullName, "o.S07")
        File.Delete(old)
        Dim f = StartMain() : Put(f, "A", "BB")
        ' The edit is not put, only left showing, when the old-format save runs.
        f.cboTitle.SelectedIndex = 0 : f.txtDatf13.Text = "250"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain() : FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        Assert.Equal("A|250", g.txtTitle.Text & "|" & g.txtDatf13.Text)
    End Sub

    <Fact>
    Public Sub CommandLineFileIsOpenedAtStart()
        Dim cmd As String = GetCmdLine()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p051cmd")
        ' The path from GetCmdLine may include folders, so they are created under dir first.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        Dim f = StartMain() : Put(f, "A", "BB")
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, cmd), f.mnuName)
        ' Built with dir as the current folder, so the command-line path finds the saved file.
        Dim g = StartMain(dir)
        ' A (NL 100) gives 100000 / 4678 / 63.272 = 0.34; the caption comes from the file's name.
        Assert.Equal("A,BB,新しいデータ|A|1 / 2|Tests - 柱の設計|0.34", String.Join("|", Titles(g), g.txtTitle.Text, g.lblDataNum.Text, g.Text, g.lblResf0.Text))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PrintStyleOpensThePreviewDrawsAndPrintingIsRefused()
        Dim f = StartMain(), style As Boolean
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      style = True
                                      ' The dialog is closed directly, not through its buttons.
                                      d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick() : Assert.True(style)
        Put(f, "A", "BB")
        Dim pages As Integer
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents() : d.Close()
                                 End Sub)
        f.btnPreview.PerformClick() : Assert.True(pages >= 1)
        ' Messages are cleared after the preview, which closed without printing, so only these
        ' three refusals count.
        Messages.Clear() : f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 3), Messages)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p051exit.S07")
        File.Delete(p)
        Dim f = StartMain() : Put(f, "A")
        ' No keeps the stored case.
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        Assert.Equal("A,新しいデータ", Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|無題 - 柱の設計", Titles(f) & "|" & f.Text)
        Put(f, "A")
        ' Cancel on exit keeps the window open.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.True(f.Visible)
        MessageAnswer = DialogResult.No
        ' No to the exit question opens the save dialog; after saving to p the window closes and
        ' is disposed.
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
    End Sub

End Class
