Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SBase2

' 013_SBase2 (根巻き柱脚の設計) driven from its start: My.Application's main form, then its menus and buttons.
Public Class Part013Tests
    Implements IDisposable

    ''' <summary>
    ''' Forms opened by a test are disposed after it.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' The message reply is reset at the start here, so an answer left by an earlier test never
        ' reaches this one's prompts.
        MessageAnswer = DialogResult.OK
        ' StartMainForm is given a new MyApplication and returns the main form it creates, so the
        ' form starts as the application's own start would start it.
        Dim f As frmMain = StartMainForm(New SBase2.My.MyApplication)
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Column 200 x 200, plate 300 x 300, 4-20φ bolts, encasement 500 x 500 x 600 (dt 60, 2-D22, D10@100),
    ' NL 100, NE 200, MS 60, QS 40 (kN, kN･m); Fc 21, F 235, SD345 / SD295 (the defaults).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal nl As String = "100")
        f.txtTitle.Text = t
        f.txtDati0.Text = "200" : f.txtDati1.Text = "200" : f.txtDati2.Text = "300" : f.txtDati7.Text = "300"
        f.txtDati3.Text = "4" : f.txtDati4.Text = "20" : f.txtDati5.Text = "2" : f.txtDati6.Text = "100"
        f.txtDatf0.Text = "500" : f.txtDatf10.Text = "500" : f.txtDatf1.Text = "600" : f.txtDatf8.Text = "60"
        ' txtDatf5 is left empty, and nl defaults to 100 so a case can change only the long-term
        ' axial load.
        f.txtDatf2.Text = nl : f.txtDatf9.Text = "200" : f.txtDatf3.Text = "60" : f.txtDatf4.Text = "40" : f.txtDatf5.Text = ""
        ' Method 0 is the default choice of shear resistance.
        f.cboMethod.SelectedIndex = 0
    End Sub

    Private Function R(ByVal f As frmMain) As String
        ' Controls(name) looks only at the panel's direct children; eight labels joined with "|"
        ' give 7 pipes when all are blank.
        Return String.Join("|", Enumerable.Range(0, 8).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    Private Function Red(ByVal f As frmMain) As String
        ' One character per label: x where the text is OrangeRed, so "------x-" means only
        ' lblResf6 failed.
        Return String.Join("", Enumerable.Range(0, 8).Select(Function(i) If(f.PanelResult.Controls("lblResf" & i).ForeColor = Color.OrangeRed, "x", "-")))
    End Function

    ' σc 100/90000 over Fc/3, 300/90000 over 2Fc/3 → 0.24; T = 100 over 4 x 0.75 x 314 x 235 = 221 kN;
    ' M = MS 60: at = 60e6 / (345 x 7/8 x 440) = 452 < 2 x 387; rQ = 60 / 0.6 = 100 against
    ' 500 x 385 x (1.69 x 1.05 + 0.5 x 295 x (0.00284 - 0.002)) = 366; sQ = 100 - 40 = 60 against 0.4 x (100 - 200) → 0.
    Private Const RESULT As String = "0.24|0.45|452|< 774|366|> 100|0|< 60"

    <Fact>
    Public Sub StartShowsTheDefaultsAndHandsTheCommandLineToTheReader()
        Dim f = StartMain()
        Assert.Equal("無題 - 根巻き柱脚の設計", f.Text)
        Assert.StartsWith("根巻き柱脚の設計(*.S13)|*.S13|", f.OpenFileDialog1.Filter)
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        Assert.Equal("21|235|60|2|D22|100|D10|4|SD345|SD295", String.Join("|", f.txtDatf6.Text, f.txtDatf7.Text, f.txtDatf8.Text,
                     f.txtDati5.Text, f.cboBar0.Text, f.txtDati6.Text, f.cboBar1.Text, f.txtDati3.Text, f.cboBarMat0.Text, f.cboBarMat1.Text))
        Assert.Equal(New String("|"c, 7), R(f))
        ' The runner's command line names Tests.dll: Load hands it to FileToData, which refuses it.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsTheChecksAndMarksFailures()
        Dim f = StartMain()
        Fill(f, "A") : f.btnCalc.PerformClick()
        ' Only the shear-resistance label is red: 0 against 60.
        Assert.Equal({"", RESULT, "------x-"}, {f.lblWarning.Text, R(f), Red(f)})
        ' The encasing column takes the base shear: 0.001 x (500 - 200) x 385 x 1.05 = 121.
        f.cboMethod.SelectedIndex = 1 : f.mnuCalc.PerformClick()
        Assert.Equal({"121|> 60", "--------"}, {f.lblResf6.Text & "|" & f.lblResf7.Text, Red(f)})
        ' Inflection at 3 m: M = 40 x 3 = 120, at 903 over 774; rQ 200, sQ 160 > 121.
        f.txtDatf5.Text = "3" : f.mnuCalc.PerformClick()
        ' Labels 2 and 6 turn red, as the bending and shear checks now fail.
        Assert.Equal({"0.24|0.45|903|> 774|366|> 200|121|< 160", "--x---x-"}, {R(f), Red(f)})
        ' Friction with NL 400: 0.4 x 200 = 80; no uplift, so the bolt ratio stays blank.
        Fill(f, "B", "400") : f.btnCalc.PerformClick()
        Assert.Equal("0.63||452|< 774|366|> 100|80|> 60", R(f))
        ' A single main bar is raised to the two the encasement needs on each side.
        f.txtDati5.Text = "1" : f.btnCalc.PerformClick()
        ' The calculation rewrites the input box itself from 1 to 2 and checks the bars with that
        ' value.
        Assert.Equal({"2", "< 774"}, {f.txtDati5.Text, f.lblResf3.Text})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Column depth; plate shallower than the column or wider than the encasement; bolts; 30φ in a 50 mm overhang;
        ' then height, dt over D/2, hoop pitch, Fc and an encasement narrower than the column.
        Dim bad = {Tuple.Create(f.txtDati1, "", 1), Tuple.Create(f.txtDati7, "150", 2), Tuple.Create(f.txtDati2, "600", 2),
                   Tuple.Create(f.txtDati3, "0", 3), Tuple.Create(f.txtDati4, "30", 4), Tuple.Create(f.txtDatf1, "", 5),
                   Tuple.Create(f.txtDatf8, "250", 5), Tuple.Create(f.txtDati6, "", 5), Tuple.Create(f.txtDatf6, "", 5), Tuple.Create(f.txtDatf0, "150", 5)}
        ' Each tuple's third item picks the expected message from this array.
        Dim texts = {"", "部材が指定されていない", "ベースプレートの寸法に誤りがある", "ボルト本数が指定されていない", "ボルトのピッチまたは「はしあき」の値に誤りがある", "入力値に誤りがある"}
        For Each c In bad
            ' Every case starts from a full Fill, then one box is changed.
            Fill(f, "E") : c.Item1.Text = c.Item2 : f.btnCalc.PerformClick()
            ' With the pipes removed an empty string means all eight result labels stayed blank.
            Assert.Equal({texts(c.Item3), ""}, {f.lblWarning.Text, R(f).Replace("|", "")})
        Next
        ' A case that does not calculate is not put.
        f.btnPutData.PerformClick()
        Assert.Equal({"1 / 0", "入力値に誤りがある"}, {f.lblDataNum.Text, f.lblWarning.Text})
    End Sub

    <Fact>
    Public Sub DataCasesArePutShownCopiedDeletedAndSorted()
        Dim f = StartMain()
        Fill(f, "C1") : f.btnPutData.PerformClick()
        ' Put clears the title but leaves other inputs such as dt 60 on screen for the next case.
        Assert.Equal({"2 / 1", "", "60"}, {f.lblDataNum.Text, f.txtTitle.Text, f.txtDatf8.Text})
        Fill(f, "C2", "400") : f.mnuPutData.PerformClick()
        ' Before from the entry slot shows the last stored case, C2 with NL 400.
        f.btnBefore.PerformClick()
        Assert.Equal("400", f.txtDatf2.Text)
        f.mnuBeforeData.PerformClick()
        Assert.Equal({"C1", RESULT}, {f.txtTitle.Text, R(f)})
        ' The changed title is written into case 1 when moving on; two Next steps return to the
        ' entry slot.
        f.txtTitle.Text = "C1x" : f.mnuNextData.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal({"C1x", "C2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' Both new-data commands return from a stored case to the entry slot, 3 / 2, with Put
        ' enabled.
        For Each cmd As ToolStripItem In {f.btnNewData, f.mnuNewData}
            f.btnBefore.PerformClick() : cmd.PerformClick()
            Assert.Equal({"3 / 2", "True"}, {f.lblDataNum.Text, f.btnPutData.Enabled.ToString()})
        Next
        f.btnDuplicate.PerformClick()
        Assert.Equal({"C2", "400"}, {f.txtTitle.Text, f.txtDatf2.Text})
        ' The menu's Duplicate also replaces what was just typed with the last stored case, C2.
        Fill(f, "C3", "300") : f.mnuDuplicate.PerformClick()
        Assert.Equal("C2", f.txtTitle.Text)
        Fill(f, "C3", "300") : f.btnPutData.PerformClick()
        ' Item 1 of the copy dialog is C2; copying leaves the entry slot selected at 4 / 3.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 1
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal({"C2", "400", "4 / 3"}, {f.txtTitle.Text, f.txtDatf2.Text, f.lblDataNum.Text})
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Checking item 1 deletes C2 once Yes answers the
                                        ' confirmation.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal({"C1x", "C3", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Item 1 (C3) is moved up above C1x.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal({"C3", "C1x", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        f.cboTitle.SelectedIndex = 0
        ' C3 now comes first, with NL 300, shown as 1 / 2.
        Assert.Equal({"300", "1 / 2"}, {f.txtDatf2.Text, f.lblDataNum.Text})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p013files")).FullName
        Dim bin = Path.Combine(dir, "a.S13"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.S13"), o26 = Path.Combine(dir, "o26.S13")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        ' The first case uses method 1 with inflection at 3 m, so it should reproduce the second
        ' result line of the calculation test.
        Fill(f, "甲") : f.cboMethod.SelectedIndex = 1 : f.txtDatf5.Text = "3" : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The Int16 at byte offset 2 of the binary file reads 6013, and the window title takes the
        ' file name.
        Assert.Equal("a - 根巻き柱脚の設計 6013", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "乙", "400") : f.btnPutData.PerformClick()
        f.mnuSave.PerformClick()
        ' After the second case is saved, the Int16 at offset 0 reads 2.
        Assert.Equal(2, BitConverter.ToInt16(File.ReadAllBytes(bin), 0))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<主筋>2-D22</主筋>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format file carries 2713 at offset 2.
        Assert.Equal(2713, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' A Ver.1.01 file (2610): square column, plate and encasement, their depths taken from the widths.
        Dim b = File.ReadAllBytes(old)
        ' 2610 is written little-endian: 2610 Mod 256 = 50 in byte 2 and 2610 \ 256 = 10 in byte
        ' 3, since 10 x 256 + 50 = 2610.
        b(2) = 2610 Mod 256 : b(3) = 2610 \ 256
        ' The listed bytes are zeroed so this file has to be read the way its own header asks, and
        ' the loop below still expects the same values.
        For Each k In {100, 101, 102, 103, 140, 141, 142, 143, 144} : b(k) = 0 : Next
        File.WriteAllBytes(o26, b)
        ' Clearing here makes Assert.Empty below cover only the four opens.
        Messages.Clear()
        For Each p In {bin, xml, old, o26}
            Dim g = StartMain()
            ' Whatever the format, the first case's results are recalculated to the same line, and
            ' the second case keeps its friction method.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal({"甲", "乙", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            Assert.Equal({"500", "200", "300", "4", "3"}, {g.txtDatf10.Text, g.txtDati1.Text, g.txtDati7.Text, g.txtDati3.Text, g.txtDatf5.Text})
            Assert.Equal("0.24|0.45|903|> 774|366|> 200|121|< 160", R(g))
            g.btnNext.PerformClick()
            Assert.Equal({"400", "80", "ベースプレート下面の摩擦抵抗による"}, {g.txtDatf2.Text, g.lblResf6.Text, g.cboMethod.Text})
        Next
        Assert.Empty(Messages)
        ' Leaving with changes asks first; No saves, then closes.
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        h.txtTitle.Text = "甲2" : h.btnNext.PerformClick()
        ' No saves before leaving, so the edited title is found when the binary file is opened
        ' again in a new form.
        MessageAnswer = DialogResult.No : h.mnuExit.PerformClick()
        Assert.True(h.IsDisposed)
        h = StartMain()
        FileDialog(h.OpenFileDialog1, bin, h.btnOpen)
        Assert.Equal("甲2", h.cboTitle.Items(0))
    End Sub

    <Fact>
    Public Sub AnOpenThatFailsPartwayKeepsTheCasesHeld()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p013files")).FullName
        Dim xml = Path.Combine(dir, "b.xml"), bad = Path.Combine(dir, "bad.xml")
        Dim f = StartMain()
        Fill(f, "C1") : f.btnPutData.PerformClick()
        Fill(f, "C2", "400") : f.btnPutData.PerformClick()
        Fill(f, "C3", "300") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The file's first case renamed, then a broken tag.
        Dim t = File.ReadAllText(xml)
        ' The first record's title is changed to X1, so any case taken from the broken file would
        ' show up among the held titles.
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9).Replace("C1", "X1") & "<<")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        ' The held cases are still C1 to C3, with C3's NL 300 at 3 / 3, and the first title is C1,
        ' not X1.
        f.cboTitle.SelectedIndex = 2
        Assert.Equal({"C3", "300", "3 / 3"}, {f.txtTitle.Text, f.txtDatf2.Text, f.lblDataNum.Text})
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("C1", f.txtTitle.Text)
        ' An edit made since the save is still unsaved after another failed open.
        f.txtTitle.Text = "C1x" : f.btnNext.PerformClick()
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' Cancel at the exit prompt keeps the form; the prompt itself shows the edit was still
        ' counted as unsaved.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
    End Sub

    <Fact>
    Public Sub OldFormatSaveAsKeepsTheShownEdits()
        Dim old = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p013files")).FullName, "e.S13")
        File.Delete(old)
        Dim f = StartMain()
        Fill(f, "C1") : f.btnPutData.PerformClick()
        ' The stored case is selected and its NL changed to 250 on screen without a new Put.
        f.cboTitle.SelectedIndex = 0
        f.txtDatf2.Text = "250"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' Yes lets the reopen drop the unsaved screen edit; the value shown afterwards comes from
        ' the file.
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, old, f.btnOpen)
        Assert.Equal({"C1", "250"}, {f.txtTitle.Text, f.txtDatf2.Text})
    End Sub

    <Fact>
    Public Sub NewAndExitAskBeforeDroppingChanges()
        Dim f = StartMain()
        Fill(f, "C1") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        ' No keeps the stored case: still 2 / 1.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "2 / 1"}, {Messages.Last(), f.lblDataNum.Text})
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        ' New also clears the inputs, so txtDatf0 is empty afterwards.
        Assert.Equal({"新しいデータ", "1 / 0", "無題 - 根巻き柱脚の設計", ""}, {f.cboTitle.Items(0), f.lblDataNum.Text, f.Text, f.txtDatf0.Text})
        Fill(f, "C1") : f.btnPutData.PerformClick()
        ' The reply is still Yes, so exit goes ahead and the form is disposed.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportPrintStyleIsStoredPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1") : f.btnPutData.PerformClick()
        Dim pages As Integer = 0
        ' Each PrintPage call adds one page, so a single case should give one page.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' The preview's print button and these three commands are all refused, giving four
        ' messages.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(1, pages) : Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' The current left margin, or 15 if none is stored, is kept so that it can be written back
        ' after the dialog stores 17.
        Dim margin As Object = 15
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            margin = key.GetValue("LeftMargin", margin)
        End Using
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 17
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            Assert.Equal(17, key.GetValue("LeftMargin"))
            ' Restoring the earlier value keeps the registry as other tests expect it.
            key.SetValue("LeftMargin", margin)
        End Using

        ' The page drawn: the report's ten lines leave ink below the caption and title.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both shared counters are set to 1 so this print starts at the first page and the first
        ' case.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' y runs from Height\16 for Height\9 steps and each row read is 2y, every second column;
        ' for a 1100-pixel page that gives y 68 to 189, so rows 136 to 378.
        Dim ink = Enumerable.Range(img.Height \ 16, img.Height \ 9).Sum(Function(y) Enumerable.Range(0, img.Width \ 2).Count(Function(x) img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5))
        Assert.True(ink > 500, "ink " & ink)
    End Sub

End Class
