Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SRCol

' 043_SRCol (柱の設計, SRC column) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part043Tests
    Implements IDisposable

    Private ReadOnly opened As New List(Of Form)
    ' The test files, in a folder of their own (the file dialogs list the whole folder).
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p043t")).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window, with the default bar materials; cmdDir is the current
    ' folder while it loads (the runner's command line names Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = If(cmdDir, old)
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Environment.CurrentDirectory = old
        Return f
    End Function

    ' X: B 600, D 700, NL 1500, NE 500, ML 50, ME 300, QL 30, QE 150, position 0.4 m (Y: the same
    ' section turned, NE 400, ML 40, ME 250, QL 20, QE 120); 5 and 4 D22 a face, 2-D10 @100; a
    ' cross of H-446x199x8x12 (X) and H-300x150x6.5x9 (Y), SS400, Fc 21.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal ml As String = "50")
        f.txtTitle.Text = t
        Dim v() As String = {"600", "700", "", "", "1500", "", "500", "400", ml, "40", "300", "250", "30", "20", "150", "120", "0.4", "0.4"}
        For i = 0 To 17
            f.Controls.Find("txtDatf1" & i, True)(0).Text = v(i)
        Next
        f.txtDati0.Value = 5 : f.txtDati3.Value = 4
        f.cboShape0.SelectedIndex = 0 : f.cboMemb0.SelectedIndex = 15
        f.cboShape1.SelectedIndex = 0 : f.cboMemb1.SelectedIndex = 10
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            Fill(f, t, CStr(100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' The result labels named by their numbers (lblResf0 .. lblResf27).
    Private Function R(ByVal f As frmMain, Optional ByVal ids As IEnumerable(Of Integer) = Nothing) As String
        Return String.Join("|", If(ids, Enumerable.Range(0, 28)).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    Private ReadOnly BLANK As String = New String("|"c, 27)

    <Fact>
    Public Sub StartShowsTheDefaultsAndTheChoicesSetTheBoxes()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱の設計|新しいデータ|1 / 0", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text)
        Assert.StartsWith("柱の設計(*.P02)|*.P02|", f.OpenFileDialog1.Filter)
        Assert.Equal("D22|D10|21|40|SS400|24|指定なし|1", String.Join("|", f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text,
                     f.txtKaburi.Text, f.cboSteelMat0.Text, f.cboMemb0.Items.Count, f.cboMemb0.Text, f.txtSvf1.Text))
        Assert.Equal(BLANK, R(f))
        Assert.False(f.mnuSave.Enabled Or f.btnPreview.Enabled Or f.btnBefore.Enabled)
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        ' The choices set the member lists and the boxes: the shapes (BH takes typed sizes), both
        ' directions (Y's B, D and NL from X), a circle in Y alone with ΣrMy/h' and beam yielding at
        ' the top, the tubes, and H in Y alone.
        Const BOXES As String = "txtDatf20,txtDatf12,txtDatf13,txtDatf15,txtDatf10,cboOpt3,txtQs4,txtQs6,txtQs7,txtDatf30,txtDatf34,cboShape0,cboShape1,chkWeb"
        For Each c In {"cboShape0=1|26|00001000000111", "cboShape0=3|1|10001000000111", "cboShape0=0|24|00001000000111",
                       "chkHoko0=0;chkShape=1;cboOpt1=1;cboOpt3=1|24|00110111000111", "radType6=1|24|00110111010000",
                       "radType8=1|24|00110111001000", "radType4=1|24|00110111000011"}
            SetC(f, c.Split("|"c)(0))
            Assert.Equal(c, c.Split("|"c)(0) & "|" & f.cboMemb0.Items.Count & "|" & String.Join("", BOXES.Split(","c).Select(Function(n) If(f.Controls.Find(n, True)(0).Enabled, 1, 0))))
        Next
    End Sub

    ' X: NS± 1500 ± 500, MS 50 + 300 - 150 x 0.4; sMo = 235 x (Z 1233 (X strong) + 68 (Y weak)
    ' cm3); rNc = 600 x 700 x (1 + 2 x 15 x pt) x 14; rNt = -2 x 5 x 387 x 345; pw 2 x 71 / (600 x
    ' 100). QS(RC): (1 - β) 180 over (600 - 199) x 7/8 x 636.5 x (1.05 + 0.5 x 295 x 0.00037).
    Private Const RESULT As String = "2000|1900|1000|1100|290|242|114|103|0.11|0.14|0.35|0.43|0.34|0.44|0.11|0.08|0.14|0.15|" &
        "0.46|0.38|306|146|6693|6530|-1335|-1068|0.24|0.20"

    <Fact>
    Public Sub CalcChecksBothDirections()
        Dim f = StartMain()
        Fill(f, "C1")
        f.btnCalc.PerformClick()
        Assert.Equal("|" & RESULT, f.lblWarning.Text & "|" & R(f))
        Assert.True(f.lblResf10.ForeColor = Color.Black)
        ' ME 1000 at X: MS 990 above the capacity, in red; X off leaves its column blank.
        f.txtDatf110.Text = "1000" : f.mnuCalc.PerformClick()
        Assert.True(f.lblResf10.ForeColor = Color.OrangeRed And f.lblResf4.Text = "990")
        SetC(f, "chkHoko0=0;txtDatf12=700;txtDatf13=600;txtDatf15=1500") : f.mnuCalc.PerformClick()
        Assert.Equal("|1900||1100||242", R(f, Enumerable.Range(0, 6)))
    End Sub

    ' Sets the controls a spec names: "chkShape=1;txtFc=;cboOpt0=2;radType5=1".
    Private Sub SetC(ByVal f As frmMain, ByVal spec As String)
        For Each a In spec.Split(";"c)
            Dim k() As String = a.Split("="c)
            Dim c As Control = f.Controls.Find(k(0), True)(0)
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = (k(1) = "1")
            If TypeOf c Is RadioButton Then CType(c, RadioButton).Checked = True
            If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = CInt(k(1))
            If TypeOf c Is TextBox Then c.Text = k(1)
            If TypeOf c Is NumericUpDown Then CType(c, NumericUpDown).Value = CDec(k(1))
        Next
    End Sub

    ' Each steel type and option against the cross, and the labels it changes: sMo X, Y (a
    ' direction without its own steel carries none) and rNc X (the filled tube's concrete leaves
    ' the RC part and comes back as Nt); no web; SM490; the node moment; QS(RC) by n QE or ΣrMy/h';
    ' a circle of 12 bars; lightweight concrete.
    <Fact>
    Public Sub SteelTypesAndOptionsChangeTheCapacities()
        For Each c In {"radType1=1|20,21,22=298|92|6693", "radType3=1|20,21,22=290|0|6693", "radType4=1|20,21,22=0|109|6693",
                       "radType5=1|20,21,22=415|415|6693", "radType6=1|20,21,22=415|415|6466", "radType8=1|20,21,22=245|245|6514",
                       "chkWeb=0|20,21=253|127", "cboSteelMat0=2|20,21=423|202", "cboFace=1|4,5=350|290", "cboOpt0=2|18,19=0.66|0.38",
                       "cboOpt0=1|18,19=1.88|0.38", "chkShape=1;txtDati0=12|22,23,26=6990|6990|0.23", "chkCon=1|18,19=0.51|0.42"}
            Dim k() As String = c.Split("|"c)
            Dim f = StartMain()
            Fill(f, "O")
            SetC(f, "txtDatf30=350;txtDatf31=350;txtDatf32=12;txtDatf33=30;txtDatf34=350;txtDatf35=12;txtQs3=1.5;txtQs2=3")
            SetC(f, k(0))
            f.btnCalc.PerformClick()
            Dim ids() As String = k(1).Split("="c)
            Assert.Equal(c, k(0) & "|" & ids(0) & "=" & R(f, ids(0).Split(","c).Select(Function(i) CInt(i))))
        Next
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        For Each c In {"両方向とも計算指定がない|chkHoko0=0;chkHoko1=0", "コンクリート断面寸法に誤りがある|txtDatf10=",
                       "鉄骨部材の指定がない|cboMemb1=0", "鉄骨の断面寸法に誤りがある|radType5=1;txtDatf30=350",
                       "円形柱に対して鋼管が指定されている|chkShape=1;radType7=1", "使用鋼材に誤りがある|cboSteelMat0=8",
                       "コンクリート強度の値に誤りがある|txtFc=", "ウェブの有効率の値に誤りがある|txtSvf1=1.2",
                       "内のり高さの値に誤りがある|cboOpt0=1", "梁の降伏曲げの値に誤りがある|cboOpt0=1;txtQs2=3;cboOpt2=1",
                       "地震時せん断力の割増率の値に誤りがある|cboOpt1=2;txtQs7=0.8", "円形柱の鉄筋本数が8本を下回っている|chkShape=1",
                       "RC断面の有効せいが確保できない|txtKaburi=110", "鉄骨断面がコンクリート断面より大きい|txtDatf11=440"}
            Fill(f, "E")
            SetC(f, "txtFc=21;txtKaburi=40;chkHoko0=1;chkHoko1=1;chkShape=0;radType0=1;cboSteelMat0=0;txtSvf1=1;cboOpt0=0;cboOpt1=0;cboOpt2=0")
            SetC(f, c.Split("|"c)(1))
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Split("|"c)(0) & BLANK, f.lblWarning.Text & R(f))
        Next
    End Sub

    ' Dark pixels of a picture, or of what a control shows.
    Private Function Ink(ByVal o As Object) As Integer
        Dim img As Bitmap = TryCast(o, Bitmap)
        If img Is Nothing Then img = New Bitmap(CInt(o.Width), CInt(o.Height)) : o.DrawToBitmap(img, New Rectangle(0, 0, img.Width, img.Height))
        Return (From y In Enumerable.Range(0, img.Height) From x In Enumerable.Range(0, img.Width)
                Where img.GetPixel(x, y).GetBrightness() < 0.5).Count()
    End Function

    ' The curve of X, then Y redrawn (再表示), then the copy on the clipboard; a bad input shows its
    ' message instead of the window.
    <Fact>
    Public Sub TheCurveIsDrawnRedrawnAndCopied()
        Dim f = StartMain()
        Fill(f, "G") : f.radType3.Checked = True
        Dim px(2) As Integer, dirs As String = ""
        WhenShown(Of frmShowGraph)(Sub(g)
                                       dirs = g.radDir0.Checked & "," & g.radDir1.Enabled
                                       px(0) = Ink(g.picGraph)
                                       g.radDir1.Checked = True : ClickLink(g.LinkDraw)
                                       px(1) = Ink(g.picGraph)
                                       ClickLink(g.LinkCopy)
                                       ' Mono's clipboard gives the bitmap back by its type.
                                       px(2) = Ink(Clipboard.GetDataObject().GetData(GetType(Bitmap)))
                                       g.btnClose.PerformClick()
                                   End Sub)
        ClickLink(f.LinkShowGraph)
        Assert.True(dirs = "True,True" And px(0) > 500 And px(1) > 500 And px(0) <> px(1) And px(2) = px(1), dirs & String.Join(",", px))
        f.txtFc.Text = "" : ClickLink(f.LinkShowGraph)
        Assert.Equal("コンクリート強度の値に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub BarMaterialsComeFromTheDialog()
        Dim f = StartMain()
        Fill(f, "A")
        Dim seen As Integer = -1
        WhenShown(Of frmBarMat)(Sub(d)
                                    seen = d.cboMat(4).SelectedIndex : d.cboMat(4).SelectedIndex = 2 : d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' D22 from SD345 to SD390: rNt = -2 x 5 x 387 x 390.
        f.btnCalc.PerformClick()
        Assert.Equal("1|-1509", seen & "|" & f.lblResf24.Text)
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "X") : f.txtFc.Text = "" : f.btnPutData.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|コンクリート強度の値に誤りがある", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.lblWarning.Text)
        f.txtFc.Text = "21"
        Put(f, "A", "BB")
        Fill(f, "CCC", "300") : SetC(f, "radType6=1;txtDatf30=350;txtDatf31=400;txtDatf32=12;chkShape=0;cboBar1=5;txtQs3=1.5;cboOpt1=2")
        f.btnPutData.PerformClick()
        Assert.Equal("A,BB,CCC,新しいデータ|4 / 3|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal("BB|200|2 / 3|H- 446 x 199 x 8 x 12|0.46", String.Join("|", f.txtTitle.Text, f.txtDatf18.Text, f.lblDataNum.Text, f.cboMemb0.Text, f.lblResf8.Text))
        ' An edit is kept and recalculated when the case is left.
        f.txtTitle.Text = "B2" : f.txtDatf18.Text = "400" : f.mnuNextData.PerformClick() : f.btnBefore.PerformClick()
        Assert.Equal("A,B2,CCC,新しいデータ|0.92", Titles(f) & "|" & f.lblResf8.Text)
        f.btnNewData.PerformClick() : f.btnDuplicate.PerformClick()
        Assert.Equal("CCC|300|4 / 3|True|400|D25|1.5|2", String.Join("|", f.txtTitle.Text, f.txtDatf18.Text, f.lblDataNum.Text, f.radType6.Checked,
                     f.txtDatf31.Text, f.cboBar1.Text, f.txtQs3.Text, f.cboOpt1.SelectedIndex))
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0 : d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A|100|True", f.txtTitle.Text & "|" & f.txtDatf18.Text & "|" & f.radType0.Checked)
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True) : d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？|A,CCC,新しいデータ", Messages.Last() & "|" & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1 : d.btnUp.PerformClick() : d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("CCC,A,新しいデータ|CCC|461", Titles(f) & "|" & f.txtTitle.Text & "|" & f.lblResf20.Text)
    End Sub

    ' The binary file is saved under the runner's command-line name and opened at the start; the
    ' old format is also read under its two older ids.
    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim bin = Path.Combine(dir, GetCmdLine()), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.P02")
        Directory.CreateDirectory(Path.GetDirectoryName(bin))
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Put(f, "甲", "乙乙")
        Fill(f, "甲甲甲", "300") : SetC(f, "radType2=1;cboShape0=3;txtDatf20=450;txtDatf21=200;txtDatf22=9;txtDatf23=16;cboOpt1=1;txtQs6=3.5;cboOpt3=1;txtQs4=500")
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Assert.Equal("Tests - 柱の設計|7002", f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Equal(4, {"<Place Status=""1"" Name=""X"">", "<鉄骨>BH-450x200x9x16</鉄骨>", "<主筋>5-D22</主筋>", "<梁My上>500</梁My上>"}.Count(Function(t) File.ReadAllText(xml).Contains(t)))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Assert.Equal(3702, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        For Each p In {bin, xml, old, old, old}
            If p = old Then
                Dim b = File.ReadAllBytes(old)
                Dim id = {3702, 3610, 3510, 3702}(Array.IndexOf({3702S, 3610S, 3510S}, BitConverter.ToInt16(b, 2)) + 1)
                BitConverter.GetBytes(CShort(id)).CopyTo(b, 2) : File.WriteAllBytes(old, b)
            End If
            Dim g = StartMain(If(p = bin, dir, Nothing))
            If p <> bin Then Messages.Clear() : FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙乙,甲甲甲,新しいデータ|甲|100|H- 446 x 199 x 8 x 12|0.23", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf18.Text, g.cboMemb0.Text, g.lblResf8.Text))
            g.cboTitle.SelectedIndex = 2
            Assert.Equal("True|BH|450|1|3.5|500|0.82", String.Join("|", g.radType2.Checked, g.cboShape0.Text, g.txtDatf20.Text, g.cboOpt3.SelectedIndex, g.txtQs6.Text, g.txtQs4.Text, g.lblResf8.Text))
            Assert.Empty(Messages)
        Next
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        h.txtTitle.Text = "丙" : h.mnuSave.PerformClick()
        h = StartMain(dir)
        Assert.Equal("丙,乙乙,甲甲甲,新しいデータ", Titles(h))
    End Sub

    <Fact>
    Public Sub StressesAreImportedFromTextAndXml()
        Dim txt = Path.Combine(dir, "s.txt"), xml = Path.Combine(dir, "s.xml")
        File.WriteAllLines(txt, {"C1", "1500 50 -80 30 1400 40 20 20", "500 300 280 150 400 250 260 120", "C2", "900,0,0,10,900,0,0,10", "0 0 0 0 0 0 0 0"})
        File.WriteAllText(xml, "<?xml version=""1.0""?><R><Record><Name>S1</Name><Place Name=""X""><B>600</B><D>700</D><NL>1500</NL><ML>50</ML>" &
            "<ME>300</ME></Place><Place Name=""Y""><QE>120</QE></Place></Record></R>")
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        Assert.Equal("C1,C2,新しいデータ|無題 - 柱の設計|1500|-80|500|300|30|150|40|260|120", String.Join("|", Titles(f), f.Text, f.txtDatf14.Text, f.txtDatf18.Text,
                     f.txtDatf16.Text, f.txtDatf110.Text, f.txtDatf112.Text, f.txtDatf114.Text, f.txtDatf19.Text, f.txtDatf111.Text, f.txtDatf115.Text))
        Assert.Equal(BLANK, R(f))
        f.btnNext.PerformClick()
        Assert.Equal("C2|900|10", String.Join("|", f.txtTitle.Text, f.txtDatf14.Text, f.txtDatf112.Text))
        FileDialog(f.OpenFileDialog2, xml, f.mnuImportXML)
        Assert.Equal("S1,新しいデータ|無題 - 柱の設計|600|700|1500|50|300|120", String.Join("|", Titles(f), f.Text, f.txtDatf10.Text, f.txtDatf11.Text,
                     f.txtDatf14.Text, f.txtDatf18.Text, f.txtDatf110.Text, f.txtDatf115.Text))
        ' With the bars and steel given (the imported case starts from SetDefault's D10 and no web), it calculates.
        Fill(f, "S1") : SetC(f, "cboBar1=4;chkWeb=1") : f.btnCalc.PerformClick()
        Assert.Equal(RESULT, R(f))
    End Sub

    ' Dark pixels of the first page the report draws for the cases the last preview marked.
    Private Function Page(ByVal f As frmMain) As Integer
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Return Ink(New Bitmap(pc.GetPreviewPageInfo()(0).Image))
    End Function

    <Fact>
    Public Sub PrintStylePreviewAndTheRefusedPrint()
        Dim f = StartMain()
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True : d.Close()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
        ' The preview's page; then a case that no longer calculates leaves its block out.
        Put(f, "A", "BB")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        Messages.Clear()
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents() : d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Dim two As Integer = Page(f)
        f.cboTitle.SelectedIndex = 1 : f.txtFc.Text = "" : f.btnBefore.PerformClick()
        Dim one As Integer = Page(f)
        Assert.True(pages = 3 And one > 2000 And one < two * 0.7, pages & ": " & one & " / " & two)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        Dim p As String = Path.Combine(dir, "exit.P02")
        File.Delete(p)
        Dim f = StartMain()
        Put(f, "A")
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？|A,新しいデータ", Messages.Last() & "|" & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ|1 / 0|無題 - 柱の設計", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.Text)
        Put(f, "A")
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
        MessageAnswer = DialogResult.No
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed And File.Exists(p))
        Dim g = StartMain()
        Put(g, "B")
        MessageAnswer = DialogResult.Yes
        g.mnuExit.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub

    ' A text file cut short fails the import after ImportText has replaced the cases: a new data
    ' set follows, not a list of cases that are gone.
    <Fact>
    Public Sub AFailedImportStartsANewDataSet()
        Dim txt = Path.Combine(dir, "cut.txt")
        File.WriteAllLines(txt, {"C1", "1500 50 -80 30 1400 40 20 20"})
        Dim f = StartMain()
        Put(f, "A", "BB")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog2, txt, f.mnuImportText)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました|新しいデータ|1 / 0", Messages.Last() & "|" & Titles(f) & "|" & f.lblDataNum.Text)
    End Sub

    ' An XML file broken after its first record fails to open; the cases on screen stay whole.
    <Fact>
    Public Sub AFailedOpenKeepsTheCases()
        Dim bad = Path.Combine(dir, "bad.xml")
        File.WriteAllText(bad, "<?xml version=""1.0""?><柱の設計><Record><Name>Z</Name></Record><X a=1/></柱の設計>")
        Dim f = StartMain()
        Put(f, "A", "BB")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("A,BB,新しいデータ|BB|200", Titles(f) & "|" & f.txtTitle.Text & "|" & f.txtDatf18.Text)
        ' The edits are still unsaved: closing asks.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|True", Messages.Last() & "|" & f.Visible)
    End Sub

    <Fact>
    Public Sub SaveAsInTheOldFormatKeepsTheEditOnScreen()
        Dim old = Path.Combine(dir, "edit.P02")
        File.Delete(old)
        Dim f = StartMain()
        Put(f, "A", "BB")
        f.cboTitle.SelectedIndex = 0
        f.txtTitle.Text = "A2"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        Assert.Equal("A2,BB,新しいデータ", Titles(g))
    End Sub

    ' Save on exit into a folder that is gone: the save fails and the window stays with its cases.
    <Fact>
    Public Sub ExitStaysWhenTheSaveFails()
        Dim gone = Directory.CreateDirectory(Path.Combine(dir, "gone")).FullName
        Dim f = StartMain()
        Put(f, "A")
        FileDialog(f.SaveFileDialog1, Path.Combine(gone, "c.P02"), f.mnuName)
        Put(f, "BB")
        Directory.Delete(gone, True)
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        Assert.Equal("ファイルの書き込み時にエラーが発生しました|False|A,BB,新しいデータ", Messages.Last() & "|" & f.IsDisposed & "|" & Titles(f))
    End Sub
End Class
