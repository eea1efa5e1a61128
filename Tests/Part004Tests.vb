Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SCol3

' 004_SCol3 (柱の構造区分) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part004Tests
    Implements IDisposable

    ' The forms a test opened are closed after it, not left to the finalizer.
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' MessageAnswer is shared by every test, so it is set back to OK before the forms of this test
    ''' are disposed, and the next test starts from the default answer. Each form in opened is
    ''' disposed here, whether or not the test closed it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window; cmdDir, when given, is the current folder while the
    ' window loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        ' The Assert stops the test at once if the user setup for this part's job IDs fails,
        ' before any form is built on top of it.
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' The folder in use is kept so that the Finally can put it back. The folder is changed
        ' only when cmdDir is given.
        Dim old As String = Environment.CurrentDirectory
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            ' The form is added to opened before Show, so Dispose frees it even if Show throws.
            ' Show runs the form's load, where the command-line file is read, so cmdDir must still
            ' be the current folder here.
            Dim f As New frmMain
            opened.Add(f)
            f.Show()
            Return f
        Finally
            ' The Finally restores the folder only after Show has returned or failed, so a later
            ' test never runs in the temporary folder.
            Environment.CurrentDirectory = old
        End Try
    End Function

    ' H-300x150x6.5x9 (H-細幅, item 10), lc 4 m, lb 2 m, M 100 / -200 kN･m, NL 300 + Nm 200 kN.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal nl As String = "300")
        ' By the messages in EachBadInputShowsItsMessage, txtDatf10 to txtDatf15 are lc, klc/lc,
        ' lb, klb/lb and the two end moments. The nl argument changes only txtDatf16, while
        ' txtDatf17 keeps 200.
        f.txtTitle.Text = t : f.cboShape.SelectedIndex = 0 : f.cboMemb.SelectedIndex = 10 : f.cboSteelMat.SelectedIndex = 0
        f.txtDatf10.Text = "4" : f.txtDatf11.Text = "1" : f.txtDatf12.Text = "2" : f.txtDatf13.Text = "0.75"
        f.txtDatf14.Text = "100" : f.txtDatf15.Text = "-200"
        f.txtDatf16.Text = nl : f.txtDatf17.Text = "200"
    End Sub

    ''' <summary>
    ''' Each title gets NL = 100 x its length, so "A" stores 100, "BB" 200 and "CCC" 300. The tests
    ''' later read txtDatf16 back to tell which case is shown.
    ''' </summary>
    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' lblResf0 .. lblResf17.
    Private Function R(ByVal f As frmMain) As String
        ' Controls.Find searches nested containers, and (0) takes the first match. The 18 label
        ' texts are joined by "|", so a form with no results gives 17 bars and nothing else.
        Return String.Join("|", Enumerable.Range(0, 18).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        ' The list ends with the "新しいデータ" entry, which the tests always expect after the stored
        ' cases.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' b/tf = 75/9, d/tw = 282/6.5 (ny 0.455 > web share 0.404), 8.33²/206 + 43.4²/2085 = 1.24;
    ' Ny = 46.78 cm2 x 23.5, λc = √(1099/9117), Nc = (1 - 0.5(0.347 - 0.15)/1.141) Ny;
    ' ny･λc² = 0.455 x 0.347²; Mp = Mc = 235 Zp (with the fillets).
    Private Const RESULT As String = "8.3|43.4|1.24 > 1.0|→ 区分P-Ⅰ-1 に適合しない|0.353|0.525|0.455|0.347|ny < 0.75|" &
        "λb < 0.75･pλb|ny･fλc･fλc = 0.055 < 0.25|→ 区分C-Ⅰ に適合する|1004|1099|127|127|3.78|1.14"

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        ' PreviewPrintController keeps each page as an image instead of sending it to a printer,
        ' so the drawn page can be measured.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both print counters are set to 1 before each Print, so two calls start from the same
        ' state and their counts can be compared.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Every second pixel in each direction is read, which is a quarter of the page. Pixels
        ' with brightness under 0.5 count as ink. The number only means something when compared
        ' with another call.
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndRefusesTheRunnersFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱の構造区分", f.Text)
        Assert.StartsWith("柱の構造区分(*.S18)|*.S18|", f.OpenFileDialog1.Filter)
        Assert.Equal("新しいデータ", Titles(f))
        ' Joined here are the default shape and member, the size count of 24 with item 23, the
        ' default classes and steel, and the klc/lc and klb/lb defaults.
        Assert.Equal("H-細幅|指定なし|24|H- 612 x 202 x 13 x 23|P-Ⅰ-1|C-Ⅰ|SN400|1|0.75", String.Join("|", f.cboShape.Text, f.cboMemb.Text,
                     f.cboMemb.Items.Count, f.cboMemb.Items(23), f.cboKubun1.Text, f.cboKubun2.Text, f.cboSteelMat.Text, f.txtDatf11.Text, f.txtDatf13.Text))
        ' Seventeen bars with nothing between them means all 18 result labels are empty.
        Assert.Equal(New String("|"c, 17), R(f))
        ' Or joins the three flags, so the assert holds only if save, preview and back are all
        ' disabled on a fresh start.
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled)
        ' The command line names Tests.dll, which the part cannot read.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub SectionChoiceListsSizesOrOpensTheTypedOnes()
        Dim f = StartMain()
        ' Each triple holds a shape index, the expected member count and how many of the four
        ' typed-dimension boxes are enabled. Shapes 1 and 2 list 26 sizes with no boxes, and
        ' shapes 3 to 6 list one entry. The loop ends on shape 5, whose state the next two asserts
        ' check.
        For Each c In {({1, 26, 0}), ({2, 26, 0}), ({6, 1, 0}), ({3, 1, 4}), ({4, 1, 4}), ({5, 1, 2})}
            f.cboShape.SelectedIndex = c(0)
            Assert.Equal({c(1), c(2)}, {f.cboMemb.Items.Count, {f.txtDatf20, f.txtDatf21, f.txtDatf22, f.txtDatf23}.Count(Function(t) t.Enabled)})
        Next
        Assert.Equal("直径 x 板厚|直接入力による", f.lblSection.Text & "|" & f.cboMemb.Text)
        ' The round section disables lb, the second moment and the cold-formed check together.
        Assert.False(f.txtDatf12.Enabled Or f.txtDatf15.Enabled Or f.chkReikan.Enabled)
        ' Back on the box shape, a fourth dimension r is added and chkReikan is enabled, while
        ' klb/lb is turned off.
        f.cboShape.SelectedIndex = 4
        Assert.Equal("せい x 幅 x 板厚 x ｒ", f.lblSection.Text)
        Assert.True(f.chkReikan.Enabled And Not f.txtDatf13.Enabled)
    End Sub

    <Fact>
    Public Sub CalcShowsTheClassesTheStrengthsAndTheFailures()
        Dim f = StartMain()
        Fill(f, "C1")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' The failed P-Ⅰ-1 verdict (label 3) turns OrangeRed, while the passing C-Ⅰ verdict and
        ' its last check stay black.
        Assert.Equal({Color.OrangeRed, Color.Black, Color.Black}, {f.lblResf3.ForeColor, f.lblResf10.ForeColor, f.lblResf11.ForeColor})
        ' P-Ⅱ: 8.33²/436 + 43.4²/4515; C-Ⅱ checks N/fNc = 500/1004 and λb < pλb.
        f.cboKubun1.SelectedIndex = 2 : f.cboKubun2.SelectedIndex = 1 : f.mnuCalc.PerformClick()
        ' Only the first 12 labels are compared. P-Ⅱ and C-Ⅱ leave some of them empty, which shows
        ' as adjacent bars.
        Assert.Equal("8.3|43.4|0.58 < 1.0|→ 区分P-Ⅱ に適合する|||0.455|0.347|λb < pλb||N/fNc = 0.498 < 1.0|→ 区分C-Ⅱ に適合する",
                     String.Join("|", R(f).Split("|"c).Take(12)))
        ' NL 2000: ny = 2200/1099 > 0.75, so C-Ⅰ fails.
        f.cboKubun2.SelectedIndex = 0 : f.txtDatf16.Text = "2000" : f.btnCalc.PerformClick()
        Assert.Equal("ny > 0.75|λb < 0.75･pλb|ny･fλc･fλc = 0.241 < 0.25|→ 区分C-Ⅰ に適合しない", String.Join("|", R(f).Split("|"c).Skip(8).Take(4)))
        ' Both the failed check (label 8) and the verdict (label 11) turn OrangeRed.
        Assert.Equal({Color.OrangeRed, Color.OrangeRed}, {f.lblResf8.ForeColor, f.lblResf11.ForeColor})
    End Sub

    <Fact>
    Public Sub TubesUseTheirOwnLimitsAndSteels()
        Dim f = StartMain()
        Fill(f, "B")
        ' This is a 300 x 300 box with walls of 12, so B/t = 300/12 = 25. That is under 500/√235 =
        ' 32.6.
        f.cboShape.SelectedIndex = 4 : f.txtDatf20.Text = "300" : f.txtDatf21.Text = "300" : f.txtDatf22.Text = "12"
        f.btnCalc.PerformClick()
        ' B/t 25 < 500/√235; SN400 hot-formed: no lb, no Mc.
        Assert.StartsWith("25.0|||→ 区分P-Ⅰ-1 に適合する|||0.", R(f))
        ' Labels 14 and 15 are blank for the hot-formed box.
        Assert.Equal("", f.lblResf14.Text & f.lblResf15.Text)
        ' BCP235 is for the cold-formed box only; cold-formed P-Ⅰ-1 needs B/t < 24.
        f.cboSteelMat.SelectedIndex = 3 : f.btnCalc.PerformClick()
        ' Steel index 3 with chkReikan unchecked is refused before any result is shown.
        Assert.Equal("使用鋼材に誤りがある", f.lblWarning.Text)
        ' Once the box is cold-formed, the same steel is accepted, and B/t 25 is not under 24, so
        ' P-Ⅰ-1 fails.
        f.chkReikan.Checked = True : f.btnCalc.PerformClick()
        Assert.Equal("→ 区分P-Ⅰ-1 に適合しない", f.lblResf3.Text)
        ' Round: D/t 300/9 = 33.3 < 36 (P-Ⅰ-1), 360/9 = 40 is not.
        f.cboShape.SelectedIndex = 5 : f.cboSteelMat.SelectedIndex = 0 : f.txtDatf20.Text = "300" : f.txtDatf21.Text = "9"
        f.btnCalc.PerformClick()
        Assert.Equal("33.3 → 区分P-Ⅰ-1 に適合する", f.lblResf0.Text & " " & f.lblResf3.Text)
        f.txtDatf20.Text = "360" : f.btnCalc.PerformClick()
        Assert.Equal("→ 区分P-Ⅰ-1 に適合しない", f.lblResf3.Text)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each key is the warning expected after the action in its value spoils one input.
        Dim bad As New Dictionary(Of String, Action) From {
            {"部材が指定されていない", Sub() f.cboMemb.SelectedIndex = 0},
            {"部材寸法に誤りがある", Sub() f.cboShape.SelectedIndex = 3},
            {"lcの値に誤りがある", Sub() f.txtDatf10.Text = ""},
            {"klc/lcの値に誤りがある", Sub() f.txtDatf11.Text = "0"},
            {"lbの値に誤りがある", Sub() f.txtDatf12.Text = ""},
            {"klb/lbの値に誤りがある", Sub() f.txtDatf13.Text = ""},
            {"限界状態時の曲げモーメントの値に誤りがある", Sub()
                                                              ' The moment case sets M1 to 0 and empties M2 in the
                                                              ' same action.
                                                              f.txtDatf14.Text = "0"
                                                              f.txtDatf15.Text = ""
                                                          End Sub},
            {"使用鋼材に誤りがある", Sub() f.cboSteelMat.SelectedIndex = 4}}
        For Each c In bad
            ' Fill is called again each round, so the input spoiled in the previous round is set
            ' back and only one fault is present at a time.
            Fill(f, "E")
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            ' A refused calculation leaves all 18 result labels empty.
            Assert.Equal(New String("|"c, 17), R(f))
        Next
        ' A box of 300 with 150-thick walls has no inside.
        Fill(f, "E") : f.cboShape.SelectedIndex = 4 : f.txtDatf20.Text = "300" : f.txtDatf21.Text = "300" : f.txtDatf22.Text = "150"
        f.mnuCalc.PerformClick()
        ' A wall of 150 on each side of a 300 box leaves 300 - 2 x 150 = 0 inside, which is
        ' refused as a size error.
        Assert.Equal("部材寸法に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedAndDuplicated()
        Dim f = StartMain()
        ' A case whose calculation fails is not stored. The list, the counter "1 / 0" and the
        ' warning all show this.
        Fill(f, "X") : f.txtDatf10.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|lcの値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        Put(f, "A", "BB")
        ' The counter reads as position / stored cases. After two puts the form stands on the
        ' empty third slot, so the title is blank.
        Assert.Equal("A,BB,新しいデータ|3 / 2|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick()
        ' BB comes back with its NL 200.
        Assert.Equal("BB|200|2 / 2", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblDataNum.Text)
        f.mnuBeforeData.PerformClick()
        ' The menu item steps back like the button, and A shows its stored result 8.3 without a
        ' new calculation.
        Assert.Equal("A|100|8.3", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblResf0.Text)
        ' The edited title is kept when leaving the case, so the list shows A2.
        f.txtTitle.Text = "A2" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ", Titles(f))
        ' On the last stored case (BB, 2 / 2), Next is disabled.
        Assert.False(f.btnNext.Enabled)
        f.btnNewData.PerformClick()
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        Assert.True(f.btnPutData.Enabled And f.btnDuplicate.Enabled)
        ' Duplicate fills the new slot with BB's inputs, section included.
        f.btnDuplicate.PerformClick()
        Assert.Equal("BB|200|H- 300 x 150 x 6.5 x 9", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.cboMemb.Text)
    End Sub

    <Fact>
    Public Sub CopyDeleteAndSortChangeTheList()
        Dim f = StartMain()
        Put(f, "A", "BB", "CCC")
        ' WhenShown registers the action before the menu click opens the modal dialog, which lets
        ' the action drive it. Index 1 is BB.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnOk.PerformClick()
                                  End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("BB|200", f.txtTitle.Text & "|" & f.txtDatf16.Text)
        ' Yes confirms the deletion question.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Only BB (index 1) is ticked, so A and CCC remain.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' After the deletion the list is A, CCC. Moving index 1
                                      ' (CCC) up gives CCC, A.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("CCC,A,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        ' Choosing the first entry loads CCC, with NL 300 and its stored ny of 0.455.
        Assert.Equal("CCC|300|0.455", f.txtTitle.Text & "|" & f.txtDatf16.Text & "|" & f.lblResf6.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        ' The test uses a folder of its own. Files left by an earlier run are deleted so that
        ' every assert reads this run's output.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p004")).FullName
        Dim bin = Path.Combine(dir, "a.S18"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.S18")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The window title takes the file name without its extension, and the Int16 at byte offset
        ' 2 of the binary file is compared with 6018.
        Assert.Equal("a - 柱の構造区分|6018", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        ' The saved path must be among the values under KEY_FILES in the current user's registry.
        Using k = Registry.CurrentUser.OpenSubKey(KEY_FILES)
            Assert.Contains(bin, k.GetValueNames().Select(Function(n) CStr(k.GetValue(n))))
        End Using
        ' Save-as with an .xml name writes XML, and the results are included (b_tf 8.3).
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<b_tf>8.3</b_tf>", File.ReadAllText(xml))
        ' The old-format command refuses an .xml name with a message.
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old format writes 2718 at offset 2 instead.
        Assert.Equal(2718, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        Assert.Empty(Messages)
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            Messages.Clear()
            ' Each file is opened in a fresh main window. The XML file is opened through the menu
            ' and the others through the button, so both paths are covered.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' The first case 甲 is shown after the open, with NL 100 and its section.
            Assert.Equal("甲,乙乙,新しいデータ|甲|100|H- 300 x 150 x 6.5 x 9", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf16.Text, g.cboMemb.Text))
            ' The binary file keeps the results, the old one is recalculated, XML keeps the inputs.
            Assert.Equal(If(p = xml, "", "8.3"), g.lblResf0.Text)
            Assert.Empty(Messages)
        Next
        ' A change saved over the binary file is read back.
        Dim h = StartMain()
        ' mnuSave writes to the file that was opened, with no dialog, and a fresh window opening
        ' it again shows the new title.
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.mnuOpen)
        Assert.Equal("丙,乙乙,新しいデータ", Titles(h))
    End Sub

    <Fact>
    Public Sub CommandLineFileIsOpenedAtStart()
        ' GetCmdLine gives the path to Tests.dll that the runner passed, and it must be relative
        ' for this test to work.
        Dim cmd As String = GetCmdLine()
        Assert.False(Path.IsPathRooted(cmd))
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p004cmd")
        ' The folders of the relative path are created under dir, so dir combined with cmd is a
        ' place where the file can be written.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        Dim f = StartMain()
        Put(f, "A", "BB")
        ' The cases are saved under the name the command line gives. With dir as the current
        ' folder, that name leads to this file.
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, cmd), f.mnuName)
        Dim g = StartMain(dir)
        ' The window title comes from the file name "Tests".
        Assert.Equal("A,BB,新しいデータ|A|1 / 2|Tests - 柱の構造区分", String.Join("|", Titles(g), g.txtTitle.Text, g.lblDataNum.Text, g.Text))
        ' The stored result 8.3 is shown straight after start.
        Assert.Equal("8.3", g.lblResf0.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredThePreviewDrawsTheCasesAndPrintingIsRefused()
        Dim v(14) As Integer
        GetPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Dim f = StartMain()
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 21
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Dim w(14) As Integer
        GetPrnStyle(w(0), w(1), w(2), w(3), w(4), w(5), w(6), w(7), w(8), w(9), w(10), w(11), w(12), w(13), w(14))
        ' The old style is restored before the assert, so a failed assert does not leave the
        ' setting changed.
        PutPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Assert.Equal(21, w(3))

        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        ' Each PrintPage event adds one, so this counts the pages the preview draws.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets the preview draw before its print button is
                                     ' pressed.
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Two cases fit on one page.
        Assert.Equal(1, pages)
        Dim two As Integer = Ink(f)
        ' Case 2 (BB) loses its lc and is left with the back button. After that it no longer
        ' calculates, and the report leaves its block out.
        f.cboTitle.SelectedIndex = 1 : f.txtDatf10.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        ' The count with one case must be over 500 and under 70% of the count with two, so the
        ' page still carries one case's block.
        Assert.True(one > 500 And one < two * 0.7, one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals are expected: one from the preview's print button and three from the print
        ' commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p004exit.S18")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A")
        ' No to the discard question keeps case A.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        ' Yes clears the cases and resets the counter and the window title.
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 柱の構造区分", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text)
        Put(f, "A")
        ' An XML file broken partway keeps the cases, and they stay unsaved.
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p004bad.xml")
        ' The file holds one complete record, then a cut-off start tag.
        File.WriteAllText(bad, "<柱の構造区分><Record><Name>X</Name></Record><Rec")
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' The error is reported, and case A is kept without the X record.
        Assert.Equal("ファイルの読み込み時にエラーが発生しました|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Cancel
        ' Cancel answers the exit question, and the window stays visible.
        f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
        ' No, then the save-as dialog cancelled: the window stays open with the cases.
        MessageAnswer = DialogResult.No
        ' No leads to the save-as dialog, and cancelling that dialog keeps the window open.
        CancelFileDialog(f.SaveFileDialog1, f.mnuExit)
        Assert.Equal("False|A,新しいデータ", f.IsDisposed & "|" & Titles(f))
        ' No: saved first (through the save-as dialog), then closed.
        MessageAnswer = DialogResult.No
        ' No, then a file name in the dialog, saves the cases to p and closes the window.
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
        ' Yes: closed as it is.
        Dim g = StartMain()
        Put(g, "B")
        MessageAnswer = DialogResult.Yes
        ' Yes closes without saving.
        g.mnuExit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub

End Class
