Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports RBeam1

' 045_RBeam1 (大梁の設計) driven from its start: Sub Main's setup, then the real frmMain.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part045Tests
    Implements IDisposable

    ''' <summary>
    ''' Registry path under the current user that StartMain deletes, together with KEY_BARMAT,
    ''' before each form is made.
    ''' </summary>
    Private Const KEY_HIBAR As String = "Software\Structure\RCS8\HiBar"
    ''' <summary>
    ''' Every frmMain created by StartMain is added here, so Dispose can dispose all the windows a
    ''' test opened, including ones opened for reading files back.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit calls Dispose after each test on its own class instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
        ' MessageAnswer is put back to OK, so a Yes, No or Cancel that one test chose does not
        ' answer the next test's questions.
        MessageAnswer = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The order matters: the helper starts first, then stored settings and shared module state are
    ''' cleared, then the user check must pass, and only then is frmMain constructed and shown.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
        ' hi_bar_name is shared module state that lives on between tests.
        ' HighStrengthStirrupTakesItsDataFromTheDialog sets it to UHY785, so it is blanked here
        ' before a new form is made.
        modMain.hi_bar_name = ""
        ' SetUserInfo is given the module's two job IDs. If it returns False, the assert stops the
        ' test before any form exists.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        ' The form is shown before it is returned, so later asserts on Visible and IsDisposed
        ' start from a visible window.
        f.Show()
        Return f
    End Function

    ' B 400 x D 700, L 6 m, faces 0.3 m, ends 外/内; ML 150 (top tension) / 100 / 150, ME 200 at
    ' both ends, QL 100; D22 4/3 at the ends, 2/4 at midspan; 2-D13@200; Fc 21.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal ml As String)
        ' Only the title and ML at the left end vary between calls, so tests tell stored cases
        ' apart by txtDatf6. Boxes that Fill does not touch, such as txtFc, keep whatever value
        ' the form already holds.
        f.txtTitle.Text = t : f.txtDatf0.Text = "400" : f.txtDatf1.Text = "700"
        f.txtDatf6.Text = ml : f.txtDatf7.Text = "100" : f.txtDatf8.Text = "150"
        f.txtDatf9.Text = "200" : f.txtDatf11.Text = "200" : f.txtDatf12.Text = "100" : f.txtDatf13.Text = "100"
        f.txtDatf15.Text = "6" : f.txtDatf16.Text = "0.3" : f.txtDatf17.Text = "0.3"
        f.cboTanbu0.Text = "外" : f.cboTanbu1.Text = "内"
        ' Bar counts are set through Value, not Text. txtDati indices that are not set here keep
        ' their defaults, which RequiredBarsAreDesignedIntoTheCountBoxes then overwrites.
        f.txtDati0.Value = 4 : f.txtDati2.Value = 3 : f.txtDati12.Value = 4 : f.txtDati14.Value = 3 : f.txtDati8.Value = 4
    End Sub

    ' The 32 result labels, lblResf0 .. lblResf31.
    Private Function R(ByVal f As frmMain) As String
        ' The texts are joined with "|" so that empty labels still hold their place. Thirty-two
        ' labels give 31 separators, which is exactly what NONE holds.
        Return Texts(f.PanelResult, "lblResf", 32, "|")
    End Function

    Private Function Texts(ByVal c As Control, ByVal name As String, ByVal n As Integer, Optional ByVal sep As String = ",") As String
        ' Find with searchAllChildren True looks through nested panels and tab pages. Taking (0)
        ' throws if no control has that name, so a renamed control fails the test instead of being
        ' skipped. For example, three boxes holding 4, 0 and 2 give "4,0,2".
        Return String.Join(sep, Enumerable.Range(0, n).Select(Function(i) c.Controls.Find(name & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        ' The list holds the stored cases' titles in order, followed by the entry 新しいデータ for the
        ' case being entered.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    Private Sub Run(ParamArray ByVal steps() As Action)
        ' The actions run in the order given, which lets one lambda for a dialog or a bad input do
        ' several steps in sequence.
        Array.ForEach(steps, Sub(a) a())
    End Sub

    Private Sub ClickLink(ByVal l As LinkLabel)
        ' LinkClicked cannot be raised from outside the label, so reflection calls the protected
        ' OnLinkClicked with the label's first link. The handler runs at once, just as for a user
        ' click.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' Dark pixels of an image, every second one each way.
    Private Function Ink(ByVal i As Image) As Integer
        ' w is the number of sampled columns. Sample k is read from pixel (2*(k Mod w), 2*(k\w)).
        ' For a 100 x 60 image, w is 50, there are 1500 samples, and k = 51 reads pixel (2, 2). A
        ' pixel with brightness below 0.5 counts as ink.
        Dim b As New Bitmap(i), w As Integer = b.Width \ 2
        Return Enumerable.Range(0, w * (b.Height \ 2)).Count(Function(k) b.GetPixel(2 * (k Mod w), 2 * (k \ w)).GetBrightness() < 0.5)
    End Function

    ''' <summary>
    ''' These are the 32 result labels expected after calculating the Fill case with ML 150. Empty
    ''' entries are labels this case leaves blank. Index 9, the value 1.09, is the one ratio above
    ''' 1.
    ''' </summary>
    Private Const RESULT As String = "330||330|200||200|0.79|0.53|0.79|1.09||1.09|0.13|0.33|0.13|0.48||0.48|0.74|0.37|0.74|0.32|0.32|0.32|103|101|103|||||"
    ''' <summary>
    ''' Thirty-one separators and nothing else is what R returns when every result label is empty.
    ''' </summary>
    Private ReadOnly NONE As New String("|"c, 31)

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' A fresh start shows the untitled title bar, only the new-case entry, and the counter 1 /
        ' 0 because no case is stored yet.
        Assert.Equal("無題 - 大梁の設計 新しいデータ 1 / 0", f.Text & " " & Titles(f) & " " & f.lblDataNum.Text)
        ' cboBar1 offers 11 sizes. Item 11 of cboBar2 is the high-strength entry that later tests
        ' select.
        Assert.Equal("11 高強度 D41", f.cboBar1.Items.Count & " " & f.cboBar2.Items(11) & " " & f.cboBar3.Items(10))
        ' Seventeen commas stand for 18 empty txtDatf boxes, and they are followed by the 31 bars
        ' of an empty result.
        Assert.Equal(New String(","c, 17) & NONE, Texts(f, "txtDatf", 18) & R(f))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub CalcFillsBothEndsAndMidspan()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' lblResf9 holds 1.09 in RESULT, a ratio over 1, and that label is expected to be drawn in
        ' OrangeRed.
        Assert.Equal("外端 内端 OrangeRed", f.LabelPos1.Text & " " & f.LabelPos3.Text & " " & f.lblResf9.ForeColor.Name)
        ' ΣMy/L' with 2 X bars: My at the ends, the X bars' dQa and pw fill their labels.
        f.optQs1.Checked = True : f.txtXi.Value = 2
        ' mnuCalc is used here so that both the menu item and the button are driven through a full
        ' calculation.
        f.mnuCalc.PerformClick()
        ' Only the tail is checked. Its five entries are labels 27 to 31, which were blank in
        ' RESULT and are now filled by the X-bar calculation.
        Assert.EndsWith("|456||456|50|0.20", R(f))
        ' Without the short-term check only the long-term columns stay.
        f.optQs0.Checked = True : f.txtXi.Value = 0 : f.chkTanki.Checked = False
        f.mnuCalc.PerformClick()
        ' Compared with RESULT, labels 0 to 5, 9 to 15, 18 and 21 are blanked. Long-term ratios
        ' such as 0.79, 0.53 and 0.48 stay.
        Assert.Equal("||||||0.79|0.53|0.79|||||||0.48||0.48||||0.32|0.32|0.32|103|101|103|||||", R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each key is the exact warning that lblWarning must show after its action is applied to
        ' the full Fill data. Two entries first switch on the option that makes the member length
        ' required, and only then clear it.
        Dim bad As New Dictionary(Of String, Action) From {
            {"梁の断面寸法に誤りがある", Sub() f.txtDatf0.Text = "5"},
            {"梁の有効せいが確保できない", Sub() f.txtDatf1.Text = "100"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"端部のデータが入力されていない", Sub() Array.ForEach({f.txtDatf6, f.txtDatf8, f.txtDatf9, f.txtDatf11}, Sub(t) t.Text = "")},
            {"部材長が入力されていない", Sub() Run(Sub() f.optQs1.Checked = True, Sub() f.txtDatf15.Text = "")},
            {"せん断力の割増率の値に誤りがある", Sub() f.txtQs0.Text = "0.5"},
            {"梁の内のり長さ(X形配筋計算用)が入力されていない", Sub() Run(Sub() f.txtXi.Value = 2, Sub() f.txtDatf15.Text = "")},
            {"高強度筋が定義されていない", Sub() f.cboBar2.SelectedIndex = 11}}
        For Each c In bad
            ' mnuNew before each entry resets the form, so the previous entry's bad value cannot
            ' cause or hide the next warning.
            f.mnuNew.PerformClick()
            Fill(f, "E", "150")
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            ' The warning followed by NONE means an input error must leave every result label
            ' empty, not just show the message.
            Assert.Equal(c.Key & NONE, f.lblWarning.Text & R(f))
        Next
    End Sub

    <Fact>
    Public Sub RequiredBarsAreDesignedIntoTheCountBoxes()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        ' Three legs are set at the left end. The design keeps the legs and fills in only the
        ' counts and spacings.
        f.txtDati4.Value = 3
        ' This link writes designed counts into the txtDati boxes and recalculates, which is why
        ' lblResf6 and lblResf9 change below.
        ClickLink(f.LinkCalcBar)
        ' The legs stay; counts and spacings are designed, and the ends' MS ratio falls below 1.
        Assert.Equal("5,0,2,0,3,200,2,0,3,0,2,200,5,0,2,0,2,200", Texts(f, "txtDati", 18))
        ' The short-term top ratio at the ends falls from 1.09 in RESULT to 0.88 after the design.
        Assert.Equal("0.73 0.88", f.lblResf6.Text & " " & f.lblResf9.Text)
    End Sub

    <Fact>
    Public Sub RequiredBarTableOpensForAValidCaseOnly()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        Dim seen As New List(Of String)
        ' The handler is registered before the link that opens frmShowBar. It only adds texts to
        ' seen while the dialog is open, and the asserts run once the link call has returned.
        WhenShown(Of frmShowBar)(Sub(d)
                                     seen.Add(Texts(d, "lblResm", 20)) : seen.Add(Texts(d, "lblResq", 20)) : seen.Add(Texts(d, "lblSt", 4))
                                     ' This switches the table to midspan under long-term load
                                     ' before it is redrawn with btnShow.
                                     d.radSection1.Checked = True : d.radLoad0.Checked = True
                                     d.btnShow.PerformClick()
                                     seen.Add(Texts(d, "lblResm", 8) & " " & d.lblMd.Text & " " & d.lblQd.Text)
                                     ClickLink(d.LinkCopy)
                                     ' LinkCopy is expected to leave a Bitmap of the graph on the
                                     ' clipboard. It must match picGraph's size and have more than
                                     ' 1000 ink samples, and CStr turns the check into "True".
                                     Dim b = CType(Clipboard.GetDataObject().GetData(GetType(Bitmap)), Bitmap)
                                     seen.Add(CStr(b.Size = d.picGraph.Size AndAlso Ink(b) > 1000))
                                     d.btnClose.PerformClick()
                                 End Sub)
        ClickLink(f.LinkShowBar)
        ' Left end, short term: one row per compression ratio 0.2 .. 1.0 (pt, at, top, bottom bars);
        ' shear capacities by spacing @100 .. @300 and 2 .. 5 legs; then midspan long term; the graph.
        Assert.Equal({"0.68,1722,5-D22,1-D22,0.67,1703,5-D22,2-D22,0.67,1703,5-D22,3-D22,0.67,1703,5-D22,4-D22,0.67,1703,5-D22,5-D22",
                      "375,479,560,560,306,375,444,514,271,323,375,427,250,292,334,375,237,271,306,340", "2-D13,3-D13,4-D13,5-D13",
                      "0.32,812,1-D22,3-D22,0.32,812,1-D22,3-D22 100 0", "True"}, seen)
        ' For a valid case the table opens without any message box.
        Assert.Empty(Messages)
        ' Clearing the width makes the case invalid. The same link must then refuse with a message
        ' and leave the validation warning on the main form.
        f.txtDatf0.Text = ""
        ClickLink(f.LinkShowBar)
        Assert.Equal({"データにエラーがあるために処理を続行できません"}, Messages)
        Assert.Equal("梁の断面寸法に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        Dim seen As Integer = -1
        ' seen records the material index shown before any change (1). Index 3 is then chosen and
        ' confirmed with OK.
        WhenShown(Of frmBarMat)(Sub(d) Run(Sub() seen = d.cboMat(4).SelectedIndex, Sub() d.cboMat(4).SelectedIndex = 3, AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' D22 from SD345 to SD490: the short-term top ratio at the ends falls from 1.09.
        Assert.Equal("1 3 0.82", seen & " " & modMain.kei_mat(4) & " " & f.lblResf9.Text)
        ' Cancel after changing the choice back to 0 must leave kei_mat(4) at 3.
        WhenShown(Of frmBarMat)(Sub(d) Run(Sub() d.cboMat(4).SelectedIndex = 0, AddressOf d.btnCancel.PerformClick))
        ClickLink(f.LinkBarMat)
        Assert.Equal(3, modMain.kei_mat(4))
        ' The bar-material key is cleared again at the end, in addition to the clearing done in
        ' StartMain.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub HighStrengthStirrupTakesItsDataFromTheDialog()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        ' Selecting the high-strength entry before any bar is defined would otherwise give the
        ' warning shown in EachBadInputShowsItsMessage.
        f.cboBar2.SelectedIndex = 11
        ' The dialog type comes from RCol2, the same one the column test uses.
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "13" : d.txtBar1.Text = "1.267"
                                         d.txtBar2.Text = "390" : d.txtBar3.Text = "785"
                                         d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        ' txtBar0 and txtBar3 end up in hi_bar(0) and hi_bar(3), and the name in hi_bar_name.
        Assert.Equal("UHY785 13 785", modMain.hi_bar_name & " " & modMain.hi_bar(0) & " " & modMain.hi_bar(3))
        f.btnCalc.PerformClick()
        ' Its short-term ft 785 takes the ends' QS ratio down from 0.74.
        Assert.Equal(" 0.39", f.lblWarning.Text & " " & f.lblResf18.Text)
        ' An ordinary stirrup chosen in the bar table gives the capacities of that stirrup, not of UHY785
        ' (1 kN above the plain D13 case, as the calculation's dt took UHY785's 13 mm, 1 mm less).
        Dim q As String = ""
        ' Choosing D13 in the table gives shear capacities that are each 1 above the plain table
        ' values 375, 479, 560 and 560.
        WhenShown(Of frmShowBar)(Sub(d) Run(Sub() d.cboBar2.Text = "D13", AddressOf d.btnShow.PerformClick, Sub() q = Texts(d, "lblResq", 4), AddressOf d.btnClose.PerformClick))
        ClickLink(f.LinkShowBar)
        Assert.Equal("376,480,561,561", q)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_HIBAR, False)
    End Sub

    <Fact>
    Public Sub PutCasesAreListedAndShownAgain()
        Dim f = StartMain()
        ' Putting a case stores it and moves to a blank new case. The counter becomes 2 / 1 and
        ' the title becomes empty.
        Fill(f, "C1", "150") : f.btnPutData.PerformClick()
        Assert.Equal("2 / 1 ", f.lblDataNum.Text & " " & f.txtTitle.Text)
        Fill(f, "C2", "250") : f.mnuPutData.PerformClick()
        Assert.Equal("C1,C2,新しいデータ", Titles(f))
        ' Before, from the new case, goes to the last stored case, C2 with ML 250.
        f.btnBefore.PerformClick()
        Assert.Equal("250", f.txtDatf6.Text)
        f.mnuBeforeData.PerformClick()
        ' C1 shows RESULT although Calc was never clicked, so putting a case also stores its
        ' calculated results.
        Assert.Equal("C1" & RESULT, f.txtTitle.Text & R(f))
        ' Editing the title and then moving on writes the edit back into the list.
        f.txtTitle.Text = "C1x" : f.btnNext.PerformClick()
        Assert.Equal("C1x", f.cboTitle.Items(0))
        ' Next from C2 reaches the new case again, and New Data keeps the position at 3 / 2.
        f.mnuNextData.PerformClick() : f.btnNewData.PerformClick()
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        ' Duplicate on the new case copies the last stored case, C2. With the title cleared, the
        ' menu version still brings back C2's title.
        f.btnDuplicate.PerformClick()
        Assert.Equal("C2 250", f.txtTitle.Text & " " & f.txtDatf6.Text)
        f.txtTitle.Text = "" : f.mnuDuplicate.PerformClick()
        Assert.Equal("C2", f.txtTitle.Text)
        ' Selecting a title in the combo loads that case's inputs.
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("C1x 150", f.txtTitle.Text & " " & f.txtDatf6.Text)
    End Sub

    <Fact>
    Public Sub CopyDeleteAndSortChangeTheList()
        Dim f = StartMain()
        For Each c In {"C1", "C2", "C3"}
            ' The ML is 100 times the title's digit, giving 100, 200 and 300, so each case can be
            ' recognised by txtDatf6.
            Fill(f, c, CStr(100 * CInt(c.Substring(1))))
            f.btnPutData.PerformClick()
        Next
        ' Index 1, C2, is chosen in the copy dialog, and its data is copied into the current case.
        WhenShown(Of Base3.frmCopyData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnOk.PerformClick))
        f.mnuCopyData.PerformClick()
        Assert.Equal("C2 200", f.txtTitle.Text & " " & f.txtDatf6.Text)
        ' Yes answers the deletion confirmation that the next menu raises.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(1, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？ C1,C3,新しいデータ", Messages.Last() & " " & Titles(f))
        ' After the deletion, index 1 is C3. Moving it up puts it before C1.
        WhenShown(Of frmSortData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnUp.PerformClick, AddressOf d.btnOK.PerformClick))
        f.mnuSortData.PerformClick()
        Assert.Equal("C3,C1,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("300", f.txtDatf6.Text)
    End Sub

    <Fact>
    Public Sub DeleteTakesJustTheTickedOneOfTwoSameTitles()
        Dim f = StartMain()
        For Each c In {"G1", "G2", "G2"}
            Fill(f, c, "100")
            f.btnPutData.PerformClick()
        Next
        MessageAnswer = DialogResult.Yes
        ' Index 2 is the second G2. Only one of the two same titles goes, so the deletion follows
        ' the ticked position, not the title.
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(2, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("G1,G2,新しいデータ", Titles(f))
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBackInEveryFormat()
        ' The folder is reused between runs, so the three files are deleted first and old files
        ' cannot pass the asserts.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p045files")).FullName
        Dim bin = Path.Combine(dir, "a.R02"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.R02")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "C1", "150") : f.btnPutData.PerformClick()
        ' FileDialog is given the dialog, the path to answer with, and the control that opens the
        ' dialog.
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Fill(f, "C2", "250") : f.btnPutData.PerformClick()
        ' Save after naming writes to the same file with no dialog. That is why the binary file's
        ' first Int16, the case count, is 2.
        f.mnuSave.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The title bar follows the last file written, here o.R02.
        Assert.Equal("o - 大梁の設計", f.Text)
        ' Case count and format ID of the binary file, ID of the old-format file, the XML root.
        Assert.Equal("2 5002 1902 True", BitConverter.ToInt16(File.ReadAllBytes(bin), 0) & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2) & " " &
                     BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & File.ReadAllText(xml).Contains("<梁の設計>"))
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            ' The XML file is opened through the menu and the binary files through the button, so
            ' both entry points are used.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("C1,C2,新しいデータ C1 外 400 4", String.Join(" ", Titles(g), g.txtTitle.Text, g.cboTanbu0.Text, g.txtDatf0.Text, g.txtDati0.Value))
            ' The binary files keep or rebuild the results; the XML file keeps the inputs only.
            Assert.Equal(If(p = xml, NONE, RESULT), R(g))
            g.btnNext.PerformClick()
            Assert.Equal("250", g.txtDatf6.Text)
            Assert.Empty(Messages)
        Next
        ' The save prompt on exit: Cancel keeps the window, No saves and closes.
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.mnuOpen)
        ' Editing the title and moving on leaves an unsaved change, so Exit has to ask.
        h.txtTitle.Text = "C1x" : h.btnNext.PerformClick()
        MessageAnswer = DialogResult.Cancel
        h.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True", Messages.Last() & " " & h.Visible)
        MessageAnswer = DialogResult.No
        h.mnuExit.PerformClick()
        Assert.True(h.IsDisposed)
        h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.mnuOpen)
        ' C1x is read back from the file, which shows that answering No wrote the edit before
        ' closing.
        Assert.Equal("C1x", h.txtTitle.Text)
        ' New asks nothing right after an open and resets the title bar and the list.
        h.mnuNew.PerformClick()
        Assert.Equal("無題 - 大梁の設計 新しいデータ", h.Text & " " & Titles(h))
    End Sub

    <Fact>
    Public Sub ImportBringsTheCasesInUnnamed()
        Dim txt = Path.Combine(Path.GetTempPath(), "p045.txt"), xml = Path.Combine(Path.GetTempPath(), "p045i.xml")
        ' Per case: the title; ML left, mid, right, QL left, right, L; ME left, mid, right, QE.
        File.WriteAllLines(txt, {"G1", "150 100 150 100 100 6", "200 0 200 0 0", "", "-50 80 -50 60 60 5", "100 0 100 0 0"})
        Dim f = StartMain()
        Fill(f, "X1", "150") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog2, txt, g.mnuImportText)
        ' txtDatf6, 9 and 15 show the first case's ML left 150, ME left 200 and L 6. The title bar
        ' stays untitled because an import does not name a file.
        Assert.Equal("G1,無題,新しいデータ 無題 - 大梁の設計 150 200 6", String.Join(" ", Titles(g), g.Text, g.txtDatf6.Text, g.txtDatf9.Text, g.txtDatf15.Text))
        g.btnNext.PerformClick()
        ' Moving to the second case shows its ML left of -50 and its length of 5.
        Assert.Equal("-50 5", g.txtDatf6.Text & " " & g.txtDatf15.Text)
        ' The browsed case counts as changed: the import asks before it drops it.
        MessageAnswer = DialogResult.Yes
        FileDialog(g.OpenFileDialog2, xml, g.mnuImportXML)
        ' The XML import replaces all cases with the single case X1 from the saved file.
        Assert.Equal("X1,新しいデータ 無題 - 大梁の設計 150 400", String.Join(" ", Titles(g), g.Text, g.txtDatf6.Text, g.txtDatf0.Text))
        Assert.Equal({"現在のデータを破棄してもよろしいですか？"}, Messages)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "150") : f.btnPutData.PerformClick()
        ' Messages is cleared so the refusals below are counted exactly.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview render before its print button is pressed.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' There are four refusals: the three clicks here and the print button inside the preview.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() shown = True, AddressOf d.btnCancel.PerformClick))
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The page drawn: the report's text and lines leave ink.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' These module counters are set by hand because Print is called directly rather than
        ' through the preview.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        ' PreviewPrintController keeps each printed page as an image, which Ink then samples.
        Assert.True(Ink(pc.GetPreviewPageInfo()(0).Image) > 1000)
    End Sub

    ' The old format holds dt at a tenth and is written by save-as as it stands on screen.
    <Fact>
    Public Sub OldFormatKeepsTheEnteredDtAndTheEditOnScreen()
        Dim old = Path.Combine(Path.GetTempPath(), "p045dt.R02")
        File.Delete(old)
        Dim f = StartMain()
        ' With chkDt ticked, the entered dt values 70, 75 and 80 are used for this case.
        Fill(f, "C1", "150") : f.chkDt.Checked = True : f.txtDt0.Text = "70" : f.txtDt1.Text = "75" : f.txtDt2.Text = "80"
        f.btnPutData.PerformClick()
        ' The title is edited after the put but not put again. Reading back C1x shows that save-as
        ' writes the on-screen edit.
        f.cboTitle.SelectedIndex = 0 : f.txtTitle.Text = "C1x"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        Assert.Equal("C1x,新しいデータ 70 75 80", String.Join(" ", Titles(g), g.txtDt0.Text, g.txtDt1.Text, g.txtDt2.Text))
    End Sub

    ' Spacings left 0 are designed in mm against the @100 .. @200 limits: QL 340 at the ends needs
    ' closer stirrups there.
    <Fact>
    Public Sub StirrupSpacingFollowsTheNeededPw()
        Dim f = StartMain()
        Fill(f, "G1", "150")
        ' QL of 340 at both ends instead of 100 makes the designed end spacing 175, against 200 in
        ' RequiredBarsAreDesignedIntoTheCountBoxes.
        f.txtDatf12.Text = "340" : f.txtDatf13.Text = "340"
        ClickLink(f.LinkCalcBar)
        Assert.Equal("5,0,2,0,2,175,2,0,3,0,2,200,5,0,2,0,2,175", Texts(f, "txtDati", 18))
    End Sub

    ' A broken XML file leaves the cases on screen whole; a text file cut short starts a new set.
    <Fact>
    Public Sub AFailedOpenOrImportLeavesNoStaleCases()
        Dim bad = Path.Combine(Path.GetTempPath(), "p045bad.xml"), txt = Path.Combine(Path.GetTempPath(), "p045cut.txt")
        ' The unquoted attribute value makes the XML unreadable.
        File.WriteAllText(bad, "<?xml version=""1.0""?><梁の設計><Record><Name>Z</Name></Record><X a=1/></梁の設計>")
        ' Only the first of a case's two number lines is given, so the file ends partway through a
        ' case.
        File.WriteAllLines(txt, {"G1", "150 100 150 100 100 6"})
        Dim f = StartMain()
        Fill(f, "C1", "150") : f.btnPutData.PerformClick()
        Fill(f, "C2", "250") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        ' Yes answers the discard question that comes before the open.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        f.cboTitle.SelectedIndex = 1
        ' After the failed open, both cases are still listed, and selecting index 1 shows C2's ML
        ' of 250.
        Assert.Equal("ファイルの読み込み時にエラーが発生しました C1,C2,新しいデータ 250", String.Join(" ", Messages.Last(), Titles(f), f.txtDatf6.Text))
        ' The edits are still unsaved: closing asks.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True", Messages.Last() & " " & f.Visible)
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        ' The cut text import leaves only the new-case entry, at 1 / 0.
        Assert.Equal("新しいデータ 1 / 0", Titles(f) & " " & f.lblDataNum.Text)
    End Sub

    ' Save on exit into a folder that is gone: the save fails and the window stays with its cases.
    <Fact>
    Public Sub ExitStaysWhenTheSaveFails()
        Dim gone = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p045gone")).FullName
        Dim f = StartMain()
        Fill(f, "C1", "150") : f.btnPutData.PerformClick()
        ' The first save into the folder succeeds and makes it the current file.
        FileDialog(f.SaveFileDialog1, Path.Combine(gone, "c.R02"), f.mnuName)
        Fill(f, "C2", "250") : f.btnPutData.PerformClick()
        ' Removing the folder makes the next save to that path fail.
        Directory.Delete(gone, True)
        ' No asks for the data to be saved on exit, which now fails.
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        ' The window is not disposed, and both put cases are still listed.
        Assert.Equal("ファイルの書き込み時にエラーが発生しました False C1,C2,新しいデータ", String.Join(" ", Messages.Last(), f.IsDisposed, Titles(f)))
    End Sub

End Class
