Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports SRWall

' 029_SRWall (耐震壁の設計) driven from its start: Sub Main's setup, then the real frmMain.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part029Tests
    Implements IDisposable

    ''' <summary>
    ''' Each form a test opens is kept here for Dispose. Several tests open a second form to read
    ''' back a file.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms are freed, and MessageAnswer returns to OK, because the delete and exit tests set
        ' Yes, No or Cancel.
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    ' Sub Main's setup and the main window; cmdDir is the current folder while it loads.
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        ' Each call first resets the bar material key, so a material chosen in
        ' BarMaterialReachesTheWallBars does not leak into later results.
        UiTestHelper.Start()
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        ' The folder is changed only for the duration of the form's construction and Show, which
        ' is when the command-line file is looked up.
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            Dim f As New frmMain
            opened.Add(f) : f.Show()
            Return f
        Finally
            ' Finally restores the test runner's folder even if building the form throws, so later
            ' tests and file paths are unaffected.
            Environment.CurrentDirectory = old
        End Try
    End Function

    ' t 180, L 6 m, H 3.5 m, Hd 3 m, no opening; both columns 600 x 600 with H-400x200x8x13,
    ' b 0, HOOP D13@100 (default); QE 500 kN x 1.5; wall 2-D10@200 (default); Fc 21, SS400.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal qe As String = "500")
        f.txtTitle.Text = t
        ' The 17 values go to txtDatf10 .. txtDatf116 in order. Index 4 and 5 are left empty for
        ' no opening, index 10 takes qe and index 16 takes "1".
        Dim v() As String = {"180", "6", "3.5", "3", "", "", "600", "600", "600", "600", qe, "1.5", "", "", "", "", "1"}
        For i As Integer = 0 To 16 : Box("txtDatf1" & i, f).Text = v(i) : Next
        ' Boxes txtDatf20 .. txtDatf29: for i below 8, i Mod 4 repeats the H-section for both
        ' columns. For example, i = 5 gives "200" for txtDatf25, while i = 8 and 9 get "".
        For i As Integer = 0 To 9 : Box("txtDatf2" & i, f).Text = {"400", "200", "8", "13", ""}(If(i < 8, i Mod 4, 4)) : Next
    End Sub

    ''' <summary>
    ''' Find searches all nested tab pages and matches the whole name, so "lblResf1" never returns
    ''' lblResf10. A name that does not exist throws on the (0) index.
    ''' </summary>
    Private ReadOnly Box As Func(Of String, frmMain, Control) = Function(n, f) f.Controls.Find(n, True)(0)
    ''' <summary>
    ''' Twenty-three labels, so an empty panel gives 22 bars (NONE).
    ''' </summary>
    Private ReadOnly R As Func(Of frmMain, String) = Function(f) String.Join("|", Enumerable.Range(0, 23).Select(Function(i) Box("lblResf" & i, f).Text))
    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))

    ''' <summary>
    ''' Runs the actions in the given order, which lets a dialog handler set a value and then click
    ''' in one expression.
    ''' </summary>
    Private Sub Run(ParamArray ByVal steps() As Action)
        Array.ForEach(steps, Sub(a) a())
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' qe is 100 times the title length, so "BB" stores 200 in txtDatf110. Tests later read
            ' that value back to tell cases apart.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' l 6600, le 5400; wp 2·71/(180·200); wQa1 = 180·6600·1.05; wQ = wp·295·180·5400;
    ' cQ = (400-26)·8·235/√3 + 600·472.5·(1.575 + wp·295/2) each; no opening: r = 1.
    Private Const RESULT As String = "6600|5400|0.39 >  0.25|1247|3190|0.00|1131|0|1029|1029|3190|1.00|1.00|1.00|1.00|3190| >  750||||||"
    Private ReadOnly NONE As New String("|"c, 22)

    <Fact>
    Public Sub StartShowsAnEmptyCaseWithTheLists()
        Dim f = StartMain()
        Assert.Equal("無題 - 耐震壁の設計|基本入力|内蔵鉄骨と開口|新しいデータ|1 / 0",
                     String.Join("|", f.Text, f.TabPageInp1.Text, f.TabPageInp2.Text, Titles(f), f.lblDataNum.Text))
        ' The open dialog's filter begins with this part's own extension.
        Assert.StartsWith("耐震壁の設計(*.P06)|*.P06|", f.OpenFileDialog1.Filter)
        ' List sizes and default picks. They match the inputs Fill leaves alone, such as wall bars
        ' D10@200, hoops D13@100 and Fc 21.
        Assert.Equal("9 D10 11 D13 D13 9 SS400 SS400 Q1 と Q2 の大きい方 200 100 100 1.5 1 21",
                     String.Join(" ", f.cboBar1.Items.Count, f.cboBar1.Text.Trim(), f.cboBar20.Items.Count, f.cboBar20.Text, f.cboBar23.Text,
                                 f.cboSteelMat1.Items.Count, f.cboSteelMat0.Text, f.cboSteelMat1.Text, f.cboMethod.Text, f.txtDati0.Value,
                                 f.txtDati3.Value, f.txtDati4.Value, f.txtDatf111.Text, f.txtDatf116.Text, f.txtFc.Text))
        ' Nothing has been calculated yet, so all 23 labels are empty.
        Assert.Equal(NONE, R(f))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsTheCapacityAgainstQdAndMarksTheFailures()
        Dim f = StartMain()
        Fill(f, "W1") : f.btnCalc.PerformClick()
        ' The leading bar stands for the empty warning.
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        ' Brace 20 cm2 (SS400) or plate 6 mm (SM520): β and wsQa join in, and wQa takes 0.8 of itself.
        For Each c In {({"20", "", "0", "1280|3596|0.03|1537|406|2877"}), ({"", "6", "4", "1871|9831|0.50|7772|6641|7865"})}
            f.txtDatf112.Text = c(0) : f.txtDatf113.Text = c(1) : f.cboSteelMat1.SelectedIndex = CInt(c(2)) : f.btnCalc.PerformClick()
            Assert.Equal(c(3), String.Join("|", {3, 4, 5, 6, 7, 10}.Select(Function(i) Box("lblResf" & i, f).Text)))
        Next
        ' t 300 with D10@300: wp 0.16 %; Qd 3000 x 1.5 over r·wQa.
        Fill(f, "W2", "3000") : f.txtDatf10.Text = "300" : f.txtDati0.Value = 300 : f.mnuCalc.PerformClick()
        Assert.Equal("0.16 <  0.25| <  4500", f.lblResf2.Text & "|" & f.lblResf16.Text)
        ' OrangeRed marks the failed wall ratio (label 2) and capacity check (label 15), while
        ' labels 0 and 3 stay Black.
        Assert.Equal({Color.Black, Color.OrangeRed, Color.OrangeRed, Color.Black}, {f.lblResf0.ForeColor, f.lblResf2.ForeColor, f.lblResf15.ForeColor, f.lblResf3.ForeColor})
    End Sub

    <Fact>
    Public Sub OpeningReducesTheCapacityAndItsBarsAreChecked()
        Dim f = StartMain() : Fill(f, "O")
        ' The 1.2 x 2 opening and the Σh inputs of the next line feed r1, r2 and r3.
        f.txtDatf14.Text = "1.2" : f.txtDatf15.Text = "2" : f.chkR3.Checked = True : f.chkOpen.Checked = True
        f.txtDatf114.Text = "2" : f.txtDatf115.Text = "3.5"
        f.btnCalc.PerformClick()
        ' r1 = 1 - 1.1·1.2/6.6, r2 = 1 - 1.1·√(1.2·2/(6.6·3.5)), r3 = 1 - 2/3.5; 2-D13 each way and diagonal.
        Assert.Equal("0.43|0.80|0.65|0.43|1367| >  750|181| >  129|691| <  750|192| <  239",
                     String.Join("|", Enumerable.Range(11, 12).Select(Function(i) Box("lblResf" & i, f).Text)))
        ' Label 17 passes, while labels 19 and 21 fail their checks.
        Assert.Equal({Color.Black, Color.OrangeRed, Color.OrangeRed}, {f.lblResf17.ForeColor, f.lblResf19.ForeColor, f.lblResf21.ForeColor})
        ' Without r3 the smaller of r1 and r2 stands; without the bars check the opening rows stay empty.
        f.chkR3.Checked = False : f.chkOpen.Checked = False : f.btnCalc.PerformClick()
        ' With chkR3 and chkOpen cleared, r falls back to 0.65, the smaller of r1 and r2, and
        ' labels 17 to 22 come out empty.
        Assert.Equal("0.65|0.80|0.65|1.00|2059| >  750||||||", String.Join("|", Enumerable.Range(11, 12).Select(Function(i) Box("lblResf" & i, f).Text)))
    End Sub

    <Fact>
    Public Sub CheckBoxesEnableTheirInputsAndTheRightColumnFollowsTheLeft()
        Dim f = StartMain()
        ' These inputs of the right column are the ones chkSameCol disables.
        Dim right As Control() = {f.txtDatf18, f.txtDatf19, f.txtDatf24, f.txtDatf25, f.txtDatf26, f.txtDatf27, f.txtDatf29}
        ' The groups are the Σh inputs under chkR3, the opening bars under chkOpen, and the right
        ' column with its hoop bar and spacing.
        Dim groups As Control()() = {New Control() {f.txtDatf114, f.txtDatf115, f.txtDatf116},
            New Control() {f.txtDati1, f.txtDati2, f.txtDati5, f.cboBar20, f.cboBar21, f.cboBar24}, right.Concat({f.cboBar23, f.txtDati4}).ToArray()}
        ' A group counts as enabled only if every control in it is.
        Dim state = Function() groups.Select(Function(g) g.All(Function(c) c.Enabled)).ToArray()
        ' At start, both opening groups are off and the right column is on.
        Assert.Equal({False, False, True}, state())
        f.chkR3.Checked = True : f.chkOpen.Checked = True : f.chkSameCol.Checked = True
        Assert.Equal({True, True, False}, state())
        ' The right column's own inputs are left out of the calculation.
        f.chkR3.Checked = False : f.chkOpen.Checked = False
        ' With chkSameCol checked, empty right column boxes still give RESULT, so the calculation
        ' takes its right column from the left one.
        Fill(f, "S") : Array.ForEach(right, Sub(c) c.Text = "") : f.btnCalc.PerformClick()
        Assert.Equal(RESULT, R(f))
        f.chkSameCol.Checked = False : f.btnCalc.PerformClick()
        ' Once the right column is used again, its empty depth is refused.
        Assert.Equal("柱の寸法に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub TheSpanCheckTakesTheRightColumnAsTheLeftWhenTheyAreTheSame()
        Dim f = StartMain() : Fill(f, "S") : f.chkSameCol.Checked = True
        ' Two 600 deep columns fit a 1.4 m span, whatever the unused right depth says...
        f.txtDatf11.Text = "1.4" : f.txtDatf19.Text = "900" : f.btnCalc.PerformClick()
        ' 600 + 600 = 1200 fits 1400 mm. Had the right depth 900 counted, 600 + 900 = 1500 would
        ' not fit. The Boolean joins as "True" when label 0 holds a result.
        Assert.Equal("|True", f.lblWarning.Text & "|" & (f.lblResf0.Text <> ""))
        ' ...and do not fit 1 m, even with the right depth left empty.
        f.txtDatf11.Text = "1" : f.txtDatf19.Text = "" : f.btnCalc.PerformClick()
        ' 1200 exceeds 1000, so the case is refused and all labels stay empty.
        Assert.Equal("柱せいの合計がスパン長を超える|" & NONE, f.lblWarning.Text & "|" & R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New Dictionary(Of String, Action) From {
            {"壁厚の値に誤りがある", Sub() f.txtDatf10.Text = ""},
            {"スパン長の値に誤りがある", Sub() f.txtDatf11.Text = "0"},
            {"階高の値に誤りがある", Sub() f.txtDatf12.Text = ""},
            {"柱の寸法に誤りがある", Sub() f.txtDatf17.Text = "50"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = "0"},
            {"柱せいの合計がスパン長を超える", Sub() f.txtDatf11.Text = "1"},
            {"直交方向の柱鉄骨のせいが柱幅より大きい", Sub() f.txtDatf29.Text = "700"},
            {"開口寸法に誤りがある", Sub() f.txtDatf14.Text = "6"},
            {"内蔵ブレースと内蔵鉄板が同時に指定されている", Sub()
                                                           ' Giving a brace and a plate together is the case
                                                           ' refused, since either one alone calculates in the
                                                           ' previous test.
                                                           f.txtDatf112.Text = "20" : f.txtDatf113.Text = "6"
                                                       End Sub},
            {"ΣhまたはΣh0の値に誤りがある", Sub() f.chkR3.Checked = True}}
        For Each c In bad
            ' Fill undoes each entry's text change, and Fc and chkR3 are reset because Fill does
            ' not touch them, so no entry depends on the order it runs in.
            Fill(f, "E") : f.txtFc.Text = "21" : f.chkR3.Checked = False : c.Value.Invoke() : f.mnuCalc.PerformClick()
            Assert.Equal(c.Key & "|" & NONE, f.lblWarning.Text & "|" & R(f))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedDuplicatedCopiedDeletedAndSorted()
        Dim f = StartMain() : Put(f, "A", "BB")
        ' After two puts the blank case is position 3 of 2, with an empty title.
        Assert.Equal("A,BB,新しいデータ|3 / 2|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick()
        ' BB comes back with qe 200 and its stored result in label 0.
        Assert.Equal("BB|200|2 / 2|6600", String.Join("|", f.txtTitle.Text, f.txtDatf110.Text, f.lblDataNum.Text, f.lblResf0.Text))
        ' The rename of A is kept when moving on with Next.
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "A2" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ", Titles(f))
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        ' Duplicate fills the new case with BB's inputs.
        Assert.Equal("BB|200", f.txtTitle.Text & "|" & f.txtDatf110.Text)
        f.txtTitle.Text = "CCC" : f.mnuPutData.PerformClick()
        ' The copy dialog's first title, A2, supplies the inputs shown.
        WhenShown(Of Base3.frmCopyData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 0, AddressOf d.btnOk.PerformClick))
        f.mnuCopyData.PerformClick()
        Assert.Equal("A2|100", f.txtTitle.Text & "|" & f.txtDatf110.Text)
        ' The delete's confirmation is answered Yes.
        MessageAnswer = DialogResult.Yes
        ' Item 1 of A2, BB, CCC is BB, so BB is the case removed.
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(1, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("A2,CCC,新しいデータ", Titles(f))
        ' Moving CCC up puts it before A2.
        WhenShown(Of frmSortData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnUp.PerformClick, AddressOf d.btnOK.PerformClick))
        f.mnuSortData.PerformClick()
        Assert.Equal("CCC,A2,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        ' Selecting the first entry loads CCC with its stored qe and result.
        Assert.Equal("CCC|200|6600", f.txtTitle.Text & "|" & f.txtDatf110.Text & "|" & f.lblResf0.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p029")).FullName
        Dim bin = Path.Combine(dir, "a.P06"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.P06")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain() : Put(f, "甲", "乙乙")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' Bytes 2 and 3 of the binary file must equal GetDataID(3, 6), while the older format
        ' below writes 3706 there.
        Assert.Equal("a - 耐震壁の設計|" & GetDataID(3, 6), f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML writes the H-section as one string built from the four steel boxes.
        Assert.Contains("<鉄骨>H-400x200x8x13</鉄骨>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Assert.Equal(3706, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        Assert.Empty(Messages)
        ' Binary keeps the results; after XML or the older format Calc gives them again.
        For Each p In {bin, xml, old}
            ' Messages is cleared after StartMain because the start itself reports the runner's
            ' unreadable command-line file.
            Dim g = StartMain() : Messages.Clear()
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' Only the binary file keeps results, so the XML and older formats are recalculated
            ' here.
            If p <> bin Then g.btnCalc.PerformClick()
            Assert.Equal("甲,乙乙,新しいデータ|甲|100|400|13|   D10|200|D13|100", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf110.Text,
                         g.txtDatf24.Text, g.txtDatf27.Text, g.cboBar1.Text, g.txtDati0.Value, g.cboBar23.Text, g.txtDati4.Value))
            ' The first case 甲 has a one-letter title, so qe is 100 and Qd is 100 x 1.5 = 150
            ' instead of Fill's 500 x 1.5 = 750.
            Assert.Equal(RESULT.Replace("750", "150"), R(g))
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub OldFormatSaveKeepsTheEditOfTheCaseOnScreen()
        Dim old As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p029")).FullName, "edit.P06")
        File.Delete(old) : Dim f = StartMain() : Put(f, "A", "BB")
        ' The title is edited on screen without a put, and the older-format save must still carry
        ' "C".
        f.cboTitle.SelectedIndex = 0 : f.txtTitle.Text = "C"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain() : FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        Assert.Equal("C,BB,新しいデータ", Titles(g))
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeldBefore()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p029")).FullName
        Dim xml = Path.Combine(dir, "whole.xml"), bad = Path.Combine(dir, "bad.xml")
        File.Delete(xml) : Dim f = StartMain() : Put(f, "A", "BB")
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The first record is whole; the file breaks after it.
        Dim text As String = File.ReadAllText(xml)
        ' "</Record>" has 9 characters, so the first record stays whole and an unmatched closing
        ' tag breaks the XML.
        File.WriteAllText(bad, text.Substring(0, text.IndexOf("</Record>") + 9) & "</wrong>")
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        ' Case BB with qe 200 survives the failed read.
        Assert.Equal("A,BB,新しいデータ|BB|200", Titles(f) & "|" & f.txtTitle.Text & "|" & f.txtDatf110.Text)
    End Sub

    <Fact>
    Public Sub XmlKeepsTheOpeningBarsCheck()
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p029")).FullName, "open.xml")
        File.Delete(xml) : Dim f = StartMain() : Fill(f, "O")
        f.txtDatf14.Text = "1.2" : f.txtDatf15.Text = "2" : f.chkOpen.Checked = True
        ' Counts and bar indexes for the opening bars are set off their defaults, so the read-back
        ' can only match if the XML holds them.
        f.txtDati1.Value = 3 : f.cboBar20.SelectedIndex = 2 : f.txtDati2.Value = 4 : f.cboBar21.SelectedIndex = 3 : f.txtDati5.Value = 2 : f.cboBar24.SelectedIndex = 1
        f.chkR3.Checked = True : f.txtDatf114.Text = "2" : f.txtDatf115.Text = "3.5" : f.txtDatf116.Text = "0.8"
        f.btnCalc.PerformClick() : Dim before As String = R(f) : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim g = StartMain() : FileDialog(g.OpenFileDialog1, xml, g.mnuOpen) : g.btnCalc.PerformClick()
        Assert.Equal("True|3|D16|4|D19|2|D13|True|2|3.5|0.8|" & before, String.Join("|", g.chkOpen.Checked, g.txtDati1.Value, g.cboBar20.Text, g.txtDati2.Value, g.cboBar21.Text,
                     g.txtDati5.Value, g.cboBar24.Text, g.chkR3.Checked, g.txtDatf114.Text, g.txtDatf115.Text, g.txtDatf116.Text, R(g)))
        ' A non-empty label 17 confirms the opening bar rows were calculated, not just left equal
        ' and empty.
        Assert.NotEqual("", g.lblResf17.Text)
    End Sub

    <Fact>
    Public Sub CommandLineFileIsOpenedAtStart()
        Dim cmd As String = GetCmdLine(), dir As String = Path.Combine(Path.GetTempPath(), "p029cmd")
        ' GetCmdLine may hold subfolders, so their folders are created before saving there.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        Dim f = StartMain() : Put(f, "A", "BB")
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, cmd), f.mnuName)
        ' Loading with dir as the current folder makes the saved file the one named on the command
        ' line.
        Dim g = StartMain(dir)
        ' The caption takes the command-line file's name, and label 0 shows the binary file's
        ' stored result.
        Assert.Equal("A,BB,新しいデータ|A|1 / 2|Tests - 耐震壁の設計|6600", String.Join("|", Titles(g), g.txtTitle.Text, g.lblDataNum.Text, g.Text, g.lblResf0.Text))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PrintStyleOpensThePreviewDrawsAndPrintingIsRefused()
        Dim f = StartMain(), style As Boolean
        ' The handler only records that the print style dialog appeared, then closes it.
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() style = True, AddressOf d.Close))
        f.mnuPrnStyle.PerformClick() : Assert.True(style)
        Put(f, "A", "BB")
        Dim pages As Integer
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.Close))
        ' At least one page is drawn for the two cases.
        f.btnPreview.PerformClick() : Assert.True(pages >= 1)
        ' Clearing first drops the start-up message, leaving the three print commands' refusals.
        Messages.Clear() : f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 3), Messages)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheWallBars()
        Dim f = StartMain() : Fill(f, "M")
        Dim seen As Integer = -1
        ' The handler records the starting index, which is 0, before choosing 1 and confirming.
        WhenShown(Of frmBarMat)(Sub(d) Run(Sub() seen = d.cboMat(0).SelectedIndex, Sub() d.cboMat(0).SelectedIndex = 1, AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' D10 as SD345: wQ = wp·345·180·5400.
        Assert.Equal("0 1 " & RESULT.Replace("3190", "3382").Replace("1131", "1323"), seen & " " & modMain.kei_mat(0) & " " & R(f))
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p029")).FullName, "exit.P06")
        File.Delete(p) : Dim f = StartMain() : Put(f, "A")
        ' Answering No to the question keeps the held case.
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        Assert.Equal("A,新しいデータ", Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        ' Answering Yes clears the cases and brings back the untitled caption.
        Assert.Equal("新しいデータ|無題 - 耐震壁の設計", Titles(f) & "|" & f.Text)
        Put(f, "A")
        ' Cancel stops the exit, so the window stays shown.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.True(f.Visible)
        MessageAnswer = DialogResult.No
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        ' With the answer No and the save dialog given p, exit ends with the form disposed and p
        ' written.
        Assert.True(f.IsDisposed And File.Exists(p))
    End Sub
End Class
