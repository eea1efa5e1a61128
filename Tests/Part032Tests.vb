Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SRBase1

' 032_SRBase1 (非埋込柱脚の設計, non-embedded SRC column base) driven from its start: Sub Main's
' setup, then the real frmMain.
Public Class Part032Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the shared answer so that a Yes, No or Cancel set here does not reach the next
        ' test.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window, with the default bar materials; cmdDir is the current
    ' folder while it loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        ' Deleting the material key before startup makes each window load the default bar
        ' materials.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' The current folder is changed only while the window is built and shown, so the relative
        ' command-line name is resolved against cmdDir; passing Nothing keeps the current folder.
        Dim old As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = If(cmdDir, old)
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Environment.CurrentDirectory = old
        Return f
    End Function

    ' Sets the named controls, "name=value;...": a box's text, a count, a tick (1/0) or a list index.
    Private Sub SetAll(ByVal f As frmMain, ByVal sets As String)
        ' Pairs are split on ";" and then on "=", so no value may contain either character;
        ' "txtDatf12=" gives an empty value, which blanks the box.
        For Each kv In sets.Split(";"c).Select(Function(t) t.Split("="c))
            ' Controls.Find searches nested containers, and the first match is used.
            Dim c As Control = f.Controls.Find(kv(0), True)(0)
            If TypeOf c Is NumericUpDown Then
                CType(c, NumericUpDown).Value = CInt(kv(1))
            ElseIf TypeOf c Is ComboBox Then
                CType(c, ComboBox).SelectedIndex = CInt(kv(1))
            ElseIf TypeOf c Is CheckBox Or TypeOf c Is RadioButton Then
                ' CheckBox and RadioButton share no base type with Checked, so the property is set
                ' by reflection; "1" ticks, anything else unticks.
                c.GetType().GetProperty("Checked").SetValue(c, kv(1) = "1")
            Else
                c.Text = kv(1)
            End If
        Next
    End Sub

    ' 600 x 700 (X), NL 1500, NE 500 / 300, ML 50 / 40, ME 300 / 200, QL 30 / 20, QE 150 / 100;
    ' Fc 24; 4 / 3 D22 a face; 2 + 2 M24 a row; plate 450 x 400, bolts 350 / 300 apart;
    ' H-300x150x6.5x9 both ways.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal me0 As String = "300")
        ' me0 goes to txtDatf110 (ME in X); Put passes 100 times the title's length there, so the
        ' cases differ in MS.
        SetAll(f, "txtTitle=" & t & ";txtDatf110=" & me0 & ";txtDatf10=600;txtDatf11=700;txtDatf12=;txtDatf13=;txtDatf14=1500;txtDatf15=;txtDatf16=500;" &
            "txtDatf17=300;txtDatf18=50;txtDatf19=40;txtDatf111=200;txtDatf112=30;txtDatf113=20;txtDatf114=150;txtDatf115=100;txtDatf116=0;" &
            "txtDatf117=0;txtDati0=4;txtDati1=3;txtDati2=2;txtDati3=2;txtDati4=0;txtDati5=0;txtSvf0=450;txtSvf1=400;txtSvf2=350;txtSvf3=300;" &
            "txtFc=24;txtBolt=24;cboShape0=0;cboMemb0=10;cboShape1=0;cboMemb1=10")
    End Sub

    ' The result labels named by their numbers (lblResf0 .. lblResf27).
    Private Function R(ByVal f As frmMain, Optional ByVal ids As IEnumerable(Of Integer) = Nothing) As String
        ' With no ids, all 28 labels lblResf0..27 are read, so an empty result is 27 separators
        ' (BLANK).
        Return String.Join("|", If(ids, Enumerable.Range(0, 28)).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    Private Function Pick(ByVal f As frmMain, ByVal names As String) As String
        Return String.Join("|", names.Split(","c).Select(Function(n) f.Controls.Find(n, True)(0).Text))
    End Function

    ' X: aNt = 2 x 2 x 339 x 235 (M24, 0.75 of the area), bNc = 450 x 400 x 16, mNt = 2 x 4 x 387
    ' x 345, cNc = 16 (600 x 700 - 450 x 400), aMo = aNt / 2 x 350 / 2, mMo = mNt x (700 - 2 x 63.5)
    ' / 2; ML 50 against the long-term 481 at NL 1500 (bearing under the plate, k1 = 0.45), QS 180
    ' against 0.4 x NS- 1000. Y is the same column turned: 700 x 600, 3 bars a face, NL 1500.
    Private Const RESULT As String = "2000|1800|1000|1200|350|240|0.10|0.11|0.43|0.41|0.52|0.45|0.05|0.03|0.45|0.25|" &
        "-319|-319|2880|2880|-1068|-801|3840|3840|28|24|306|189"
    Private ReadOnly BLANK As String = New String("|"c, 27)

    <Fact>
    Public Sub StartShowsTheDefaultsAndTheChoicesSetTheBoxes()
        Dim f = StartMain()
        Assert.Equal("無題 - 非埋込柱脚の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("非埋込柱脚の設計(*.P03)|*.P03|", f.OpenFileDialog1.Filter)
        Assert.Equal("D22|D10|21|40|SS400|20|24|指定なし", Pick(f, "cboBar1,cboBar2,txtFc,txtKaburi,cboSteelMat0,txtBolt") & "|" &
                     f.cboMemb0.Items.Count & "|" & f.cboMemb0.Text)
        Assert.Equal(BLANK, R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled Or f.txtDatf12.Enabled Or f.txtDatf15.Enabled)
        ' The runner's command line names Tests.dll, which the reader refuses at startup.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        ' The choices set the member lists and the boxes.
        f.cboShape0.SelectedIndex = 3
        ' Shape index 3 leaves one member entry and enables txtDatf23 for entered sizes; shape 1
        ' gives 26 members and disables it again.
        Assert.Equal("1|True", f.cboMemb0.Items.Count & "|" & f.txtDatf23.Enabled)
        f.cboShape0.SelectedIndex = 1
        Assert.Equal("26|False", f.cboMemb0.Items.Count & "|" & f.txtDatf23.Enabled)
        f.radType3.Checked = True
        Assert.False(f.cboShape1.Enabled Or f.cboMemb1.Enabled Or f.txtDatf30.Enabled)
        f.radType5.Checked = True
        Assert.True(f.txtDatf33.Enabled And Not f.txtDatf34.Enabled And Not f.cboShape0.Enabled)
        f.radType6.Checked = True
        Assert.True(f.txtDatf35.Enabled And Not f.txtDatf30.Enabled)
        f.chkHoko0.Checked = False
        ' Unticking X enables the Y-only boxes and disables the X boxes.
        Assert.True(f.txtDatf12.Enabled And f.txtDatf15.Enabled And Not f.txtDatf10.Enabled And Not f.txtDatf114.Enabled)
    End Sub

    <Fact>
    Public Sub CalcChecksBothDirections()
        Dim f = StartMain()
        Fill(f, "C1")
        f.btnCalc.PerformClick()
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        Assert.True(f.lblResf8.ForeColor = Color.Black)
        ' ME 800: MS 850 over the 808 of NS+ 2000, in red.
        f.txtDatf110.Text = "800" : f.mnuCalc.PerformClick()
        ' ME 800 gives MS = 50 + 800 = 850, and 850 / 808 = 1.05, above 1, so label 8 turns red.
        Assert.Equal("850|1.05", R(f, {4, 8}))
        Assert.True(f.lblResf8.ForeColor = Color.OrangeRed)
    End Sub

    ''' <summary>
    ''' Circular column of 800; alone it fails the eight-bar rule with Fill's 4 and 3 bars a face,
    ''' so the rule case adds 12 and 12.
    ''' </summary>
    Private Const ROUND As String = "radType6=1;txtDatf34=400;txtDatf35=12;txtDatf11=800"

    ' Each rule against the base case, and the labels it changes: SM490 bolts (441 = 339 x 4 x 325);
    ' the moment at 0.5 m (350 - 180 x 0.5, 50 - 30 x 0.5 over 481); 4 vertical bars (180 / (400 +
    ' 4 x 387 x 345 / √3)); NE 2000 (NS- -500 on the bars' line, 306 x 887 / 1068; QS by the bolts
    ' 184); a circular column of 800 with 12 bars (mMo = mNt x 673 / π, concrete of the same area);
    ' Y alone with its own 500 x 800 and NL 1000.
    <Fact>
    Public Sub RulesChangeTheirResults()
        Dim cases As New Dictionary(Of String, String) From {
            {"16,24=-441|39", "cboSteelMat0=2"},
            {"4,6=260|0.07", "txtDatf116=0.5"},
            {"14=0.25", "txtDati4=4"},
            {"0,2,10,14=3500|-500|1.38|0.98", "txtDatf16=2000"},
            {"20,21,22,26=-1602|-1602|5162|343", ROUND & ";txtDati0=12;txtDati1=12"},
            {"0,1,21,23,27=|1300|-801|3520|270", "chkHoko0=0;txtDatf12=500;txtDatf13=800;txtDatf15=1000"}}
        For Each c In cases
            ' A fresh window for each case, so the changes do not accumulate.
            Dim f = StartMain()
            Fill(f, "O")
            SetAll(f, c.Value)
            f.btnCalc.PerformClick()
            Dim k() As String = c.Key.Split("="c)
            Assert.Equal(k(1), R(f, k(0).Split(","c).Select(Function(i) CInt(i))))
        Next
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New Dictionary(Of String, String) From {
            {"両方向とも計算指定がない", "chkHoko0=0;chkHoko1=0"},
            {"コンクリート断面寸法に誤りがある", "txtDatf10="},
            {"鉄骨部材の指定がない", "cboMemb1=0"},
            {"鉄骨の断面寸法に誤りがある", "cboShape0=3;txtDatf20=300;txtDatf21=150;txtDatf22=160;txtDatf23=9"},
            {"コンクリート強度の値に誤りがある", "txtFc="},
            {"ベースプレートの寸法に誤りがある", "txtSvf0=250"},
            {"アンカーボルトの間隔の値に誤りがある", "txtSvf2=450"},
            {"アンカーボルトの径の値に誤りがある", "txtBolt=0"},
            {"円形柱の鉄筋本数が8本を下回っている", ROUND},
            {"RC断面の有効せいが確保できない", "txtKaburi=150"},
            {"ベースプレートの形状がコンクリート断面より大きい", "txtSvf1=650"}}
        For Each c In bad
            Fill(f, "E")
            ' Fill does not set the direction ticks, the column type or the cover, so they are
            ' restored here before each case's change.
            SetAll(f, "chkHoko0=1;chkHoko1=1;radType0=1;txtKaburi=40;" & c.Value)
            f.mnuCalc.PerformClick()
            ' The message is followed by BLANK, so all 28 result labels must be empty.
            Assert.Equal(c.Key & BLANK, f.lblWarning.Text & R(f))
        Next
    End Sub

    Private Function Shot(ByVal p As PictureBox) As Bitmap
        Dim b As New Bitmap(p.Width, p.Height)
        ' Draws the picture box as it shows now, so a drawing made later does not change an
        ' earlier shot.
        p.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
        Return b
    End Function

    ' Pixels that differ between two pictures of the same size.
    Private Function Diff(ByVal a As Bitmap, ByVal b As Bitmap) As Integer
        ' Compares pixel by pixel over a's size, so b must be at least as large or GetPixel
        ' throws.
        Return (From y In Enumerable.Range(0, a.Height) From x In Enumerable.Range(0, a.Width) Where a.GetPixel(x, y) <> b.GetPixel(x, y)).Count()
    End Function

    <Fact>
    Public Sub TheDiagramShowsEachDirectionAndIsCopied()
        Dim f = StartMain()
        Fill(f, "G") : f.txtFc.Text = ""
        Dim shots As New List(Of Bitmap)
        WhenShown(Of frmShowGraph)(Sub(d)
                                       shots.Add(Shot(d.picGraph))
                                       ' Checking radDir1 alone does not redraw; shots 0 and 1 are
                                       ' expected identical, and only LinkDraw changes the
                                       ' picture.
                                       d.radDir1.Checked = True
                                       shots.Add(Shot(d.picGraph))
                                       ClickLink(d.LinkDraw)
                                       shots.Add(Shot(d.picGraph))
                                       ClickLink(d.LinkCopy)
                                       ' The copy is read back from the clipboard as a bitmap and
                                       ' compared with the drawn Y picture.
                                       shots.Add(CType(Clipboard.GetData(GetType(Bitmap).FullName), Bitmap))
                                       d.Close()
                                   End Sub)
        ' An input error shows its message instead.
        ClickLink(f.LinkShowGraph)
        ' An input error shows its message and opens no graph window, so no shot is taken.
        Assert.Equal("コンクリート強度の値に誤りがある|0", f.lblWarning.Text & "|" & shots.Count)
        f.txtFc.Text = "24"
        ClickLink(f.LinkShowGraph)
        Dim blank As New Bitmap(shots(0).Width, shots(0).Height)
        ' A white bitmap of the same size, used to prove that the first shot holds a drawing.
        Graphics.FromImage(blank).Clear(Color.White)
        ' 再表示 draws Y; the copy is the Y drawing on white.
        Assert.True(Diff(shots(0), blank) > 1000 And Diff(shots(0), shots(1)) = 0 And Diff(shots(1), shots(2)) > 100, Diff(shots(1), shots(2)).ToString())
        Assert.Equal(0, Diff(shots(3), shots(2)))
    End Sub

    <Fact>
    Public Sub BarMaterialsComeFromTheDialog()
        Dim f = StartMain()
        Fill(f, "A")
        Dim seen As Integer = -1
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' Records the default index of entry 4 (1, SD345) before
                                    ' choosing 2 (SD390).
                                    seen = d.cboMat(4).SelectedIndex
                                    d.cboMat(4).SelectedIndex = 2
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' D22 from SD345 to SD390: mNt = 8 x 387 x 390.
        f.btnCalc.PerformClick()
        ' mNt = 8 x 387 x 390 = 1,207,440 N, shown as -1207, against 8 x 387 x 345 = 1068 kN in
        ' RESULT.
        Assert.Equal("1|-1207", seen & "|" & f.lblResf20.Text)
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' ME is 100 times the title length: A 100, BB 200, CCC 300.
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "X") : f.txtFc.Text = "" : f.btnPutData.PerformClick()
        ' A case that fails its calculation is not stored; the list and the counter stay
        ' unchanged.
        Assert.Equal("新しいデータ|1 / 0|コンクリート強度の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        Put(f, "A", "BB", "CCC")
        Assert.Equal("A,BB,CCC,新しいデータ|4 / 3|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        ' Two steps back from the new case reach BB, whose MS is 50 + 200 = 250.
        Assert.Equal("BB|200|2 / 3|250", f.txtTitle.Text & "|" & f.txtDatf110.Text & "|" & f.lblDataNum.Text & "|" & f.lblResf4.Text)
        ' An edit is kept and recalculated when the case is left.
        f.txtTitle.Text = "B2" : f.txtDatf110.Text = "400" : f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("A,B2,CCC,新しいデータ|450", Titles(f) & "|" & f.lblResf4.Text)
        ' After a new case, duplicating fills it with CCC's inputs at position 4 / 3.
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        Assert.Equal("CCC|300|4 / 3", f.txtTitle.Text & "|" & f.txtDatf110.Text & "|" & f.lblDataNum.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            ' The copy dialog's first title, A, fills the shown
                                            ' case with A's inputs.
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A|100", f.txtTitle.Text & "|" & f.txtDatf110.Text)
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Ticks the second title (B2), which is removed after the
                                        ' Yes to the confirmation.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Moving CCC up puts it first; its MS is 50 + 300 = 350.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC,A,新しいデータ|CCC|350", Titles(f) & "|" & f.txtTitle.Text & "|" & f.lblResf4.Text)
    End Sub

    ' The binary file is saved under the runner's command-line name and opened at the start.
    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p032")
        ' The binary file uses the runner's command-line name, so a window started in dir opens it
        ' at load.
        Dim bin = Path.Combine(dir, GetCmdLine()), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.P03")
        ' The command-line name may hold folders, so its own folder is created.
        Directory.CreateDirectory(Path.GetDirectoryName(bin))
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        Fill(f, "甲甲甲", "300")
        ' The third case gets a built-up member in Y, D25 bars, SM490, 2 vertical bars and chkCon,
        ' all checked after reading back.
        SetAll(f, "cboShape1=3;txtDatf24=300;txtDatf25=200;txtDatf26=9;txtDatf27=16;cboBar1=5;cboSteelMat0=2;txtDati5=2;chkCon=1")
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The title comes from the file's name; 7003 is the Int16 at offset 2 of the current
        ' binary format.
        Assert.Equal("Tests - 非埋込柱脚の設計|7003", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' All five fragments must be present in the XML text.
        Assert.Equal(5, {"<鉄骨 Type=""0"" Dir=""1"">BH-300x200x9x16</鉄骨>", "<主筋>4-D25</主筋>", "<縦筋>2-D25</縦筋>", "<コンクリート材料 ID=""1"">Lc24</コンクリート材料>",
                        "<検定比MS1>0.38</検定比MS1>"}.Count(Function(t) File.ReadAllText(xml).Contains(t)))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old format carries 3703 at offset 2.
        Assert.Equal(3703, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        For Each p In {bin, xml, old}
            Dim g = StartMain(If(p = bin, dir, Nothing))
            ' The binary is opened by the startup command line; the others go through the open
            ' dialog after the startup error message is cleared.
            If p <> bin Then Messages.Clear() : FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,甲甲甲,新しいデータ|甲|100|H- 300 x 150 x 6.5 x 9", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf110.Text, g.cboMemb0.Text))
            ' The binary file keeps the results, the old one is recalculated, XML keeps the inputs.
            Assert.Equal(If(p = xml, "", "150"), g.lblResf4.Text)
            g.cboTitle.SelectedIndex = 2 : g.btnCalc.PerformClick()
            ' The third case's inputs survive every format, and recalculating it gives 0.38 as in
            ' the XML.
            Assert.Equal("BH|300|D25|SM490|2|0.38|True", Pick(g, "cboShape1,txtDatf24,cboBar1,cboSteelMat0,txtDati5,lblResf8") & "|" & g.chkCon.Checked)
            ' Messages stays empty after these steps; for the binary no message was raised since
            ' the start.
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        ' mnuSave writes back to the file opened, and starting in dir reads the renamed first
        ' case.
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain(dir)
        Assert.Equal("丙,乙乙,甲甲甲,新しいデータ", Titles(h))
    End Sub

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Ink(ByVal f As frmMain) As Integer
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Samples every second pixel in each direction and counts those darker than half
        ' brightness.
        Return (From y In Enumerable.Range(0, img.Height \ 2) From x In Enumerable.Range(0, img.Width \ 2)
                Where img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5).Count()
    End Function

    <Fact>
    Public Sub PrintStylePreviewAndTheRefusedPrint()
        Dim f = StartMain()
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True
                                      d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Dim two As Integer = Ink(f)
        ' Emptying Fc on BB and leaving it makes BB fail its calculation, so its block is missing
        ' from the second page.
        f.cboTitle.SelectedIndex = 1 : f.txtFc.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Ink(f)
        ' pages also counts the pages drawn by the two Ink prints, since the handler stays
        ' attached.
        Assert.True(pages = 3 And one > 500 And one < two * 0.7, pages & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: the preview's button, then mnuPrint, mnuPrintData and btnPrint.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p032exit.P03")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        ' No keeps the stored case.
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 非埋込柱脚の設計", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text)
        Put(f, "A")
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel keeps the window open.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
        MessageAnswer = DialogResult.No
        ' No leads to the save dialog; the file is written and the window closes.
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
        Dim g = StartMain()
        Put(g, "B")
        MessageAnswer = DialogResult.Yes
        ' Yes closes without saving.
        g.mnuExit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub

    ' A damaged file of each format fails to open and leaves the cases loaded before as they were.
    <Fact>
    Public Sub AFailedOpenKeepsTheCasesLoaded()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p032bad")
        Directory.CreateDirectory(dir)
        Dim bin = Path.Combine(dir, "b.P03"), old = Path.Combine(dir, "o.P03"), xml = Path.Combine(dir, "a.xml")
        Dim f = StartMain()
        Put(f, "Z", "ZZ")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        For Each p In {bin, old}
            Dim b = File.ReadAllBytes(p)
            ' Cutting the last 10 bytes leaves both binary files short.
            File.WriteAllBytes(p, b.Take(b.Length - 10).ToArray())
        Next
        Dim x = File.ReadAllText(xml)
        ' The XML is cut before its last record and closed with a lone end tag.
        File.WriteAllText(xml, x.Substring(0, x.LastIndexOf("<Record")) & "</Record>")
        Dim g = StartMain()
        Put(g, "A", "BB", "CCC")
        ' Yes answers the discard question asked before each open.
        MessageAnswer = DialogResult.Yes
        For Each p In {bin, old, xml}
            FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
            g.cboTitle.SelectedIndex = 2
            ' After each failed open the three stored cases and their inputs are still in place.
            Assert.Equal("A,BB,CCC,新しいデータ|CCC|300", Titles(g) & "|" & g.txtTitle.Text & "|" & g.txtDatf110.Text)
            g.cboTitle.SelectedIndex = 0
            Assert.Equal("A|100", g.txtTitle.Text & "|" & g.txtDatf110.Text)
        Next
        ' The edits are still unsaved: closing asks.
        MessageAnswer = DialogResult.Cancel : g.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & g.Visible)
    End Sub

    ' The edit of a stored case still on screen goes into an old-format file too.
    <Fact>
    Public Sub SaveInTheOldFormatKeepsTheShownEdit()
        Dim p As String = Path.Combine(Path.GetTempPath(), "p032edit.P03")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A", "BB")
        f.cboTitle.SelectedIndex = 0
        f.txtDatf110.Text = "400"
        ' The edit of the shown case (ME 400 for A) is written even though it was not stored with
        ' Put.
        FileDialog(f.SaveFileDialog1, p, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, p, g.btnOpen)
        Assert.Equal("A,BB,新しいデータ|A|400", Titles(g) & "|" & g.txtTitle.Text & "|" & g.txtDatf110.Text)
    End Sub
End Class
