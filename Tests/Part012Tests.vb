Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Wall4

' 012_Wall4 (壁付き柱の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part012Tests
    Implements IDisposable

    ' The forms a test opened are closed after it, not left to the finalizer.
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' Closes every form the test opened, then puts the shared message reply back to OK so a Yes,
    ''' No or Cancel set by this test does not answer the next test's prompts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
        MessageAnswer = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Builds the main form the way Sub Main prepares it, after clearing the state a previous test
    ''' may have left behind.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Both registry keys are removed so bar materials and a high-strength bar saved by an
        ' earlier test are not read back; with False, a missing key is not an error.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Structure\RCS8\HiBar", False)
        ' hi_bar_name is module state shared by every form in the process, so it is reset here as
        ' well as in the registry.
        modMain.hi_bar_name = ""
        ' SetUserInfo has to succeed before frmMain is created; the assertion stops the test early
        ' if it does not.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Column 600 x 600, right wall 1000, left wall lw, t 150; NS 500, MS 300, QS 400 kN for each
    ' side in tension, Fc 21; the start's bars (2-D22, 2-D13@100, walls D10@200, 2-D13 bending).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal lw As String)
        ' An empty lw leaves the left wall out, which moves the centroid as the calculation test
        ' shows.
        f.txtTitle.Text = t : f.txtDatf0.Text = "600" : f.txtDatf1.Text = "600" : f.txtDatf2.Text = lw
        f.txtDatf3.Text = "1000" : f.txtDatf4.Text = "150"
        f.txtDatf6.Text = "500" : f.txtDatf7.Text = "300" : f.txtDatf8.Text = "400"
        f.txtDatf9.Text = "500" : f.txtDatf10.Text = "300" : f.txtDatf11.Text = "400" : f.txtFc.Text = "21"
    End Sub

    ' The 37 result labels, lblResf0 .. lblResf36.
    Private Function R(ByVal f As frmMain) As String
        ' Controls.Find searches nested panels too; (0) throws if a label is missing, so a renamed
        ' label fails loudly. The 37 texts are joined with "|", so an all-blank panel gives 36
        ' pipes.
        Return String.Join("|", Enumerable.Range(0, 37).Select(Function(i) f.PanelResult.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ''' <summary>
    ''' The 37 label texts after Fill(f, "W1", "1000") and a calculation with the start's bars.
    ''' lblResf0 is blank here but reads 235 once the left wall is removed.
    ''' </summary>
    Private Const RESULT As String = "|3192|295|660000|-942||9240||→ 曲げ補強筋による|2542|2542|13|295|882|1018|4620|1227|805|→ 曲げ補強筋による|2542|2542|13|295|882|-1018|4620|-1227|805|410|774|377|0.47|397|774| > 300| > 300| > 400"

    <Fact>
    Public Sub StartFillsTheListsAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' Packing the values into one array makes a failure report all of them at once. Index 11
        ' of cboBar21 is the high-strength entry that later tests select.
        Assert.Equal({"無題 - 壁付き柱の設計", "新しいデータ", "1 / 0", "   D10", "   D25", "D41", "高強度", "D41"},
                     {f.Text, Titles(f), f.lblDataNum.Text, f.cboWBar1.Items(0), f.cboWBar2.Items(8), f.cboBar20.Items(10), f.cboBar21.Items(11), f.cboBar22.Items(10)})
        Assert.StartsWith("壁付き柱の設計(*.R24)|*.R24|", f.OpenFileDialog1.Filter)
        ' 36 pipes means all 37 result labels are still empty before any calculation.
        Assert.Equal(New String("|"c, 36), R(f))
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsBothSidesAndTheShearCheck()
        Dim f = StartMain()
        Fill(f, "W1", "1000") : f.btnCalc.PerformClick()
        ' An empty lblWarning means no input was refused; the other side's values mirror the
        ' first, with its signs flipped, for example -1018 and -1227.
        Assert.Equal({"", RESULT}, {f.lblWarning.Text, R(f)})
        ' Without the left wall the centroid moves right and the right side's MA fails.
        Fill(f, "W1", "") : f.mnuCalc.PerformClick()
        Assert.Equal({"235", "→ 柱の主筋による", "229", " < 300"}, {f.lblResf0.Text, f.lblResf8.Text, f.lblResf27.Text, f.lblResf35.Text})
        ' OrangeRed marks a failed check, while the label that passes stays black.
        Assert.Equal({Color.Black, Color.OrangeRed}, {f.lblResf17.ForeColor, f.lblResf27.ForeColor})
        ' An axial force beyond N3 leaves no MA: the check fails.
        f.txtDatf9.Text = "20000" : f.mnuCalc.PerformClick()
        Assert.Equal({"", " < 300"}, {f.lblResf27.Text, f.lblResf35.Text})
        ' Raising QS to 900 turns the shear check red and shows the new limit in lblResf36.
        f.txtDatf8.Text = "900" : f.mnuCalc.PerformClick()
        Assert.Equal({" < 900", "OrangeRed"}, {f.lblResf36.Text, f.lblResf33.ForeColor.Name})
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New Dictionary(Of String, Action) From {
            {"壁厚の値に誤りがある", Sub() f.txtDatf4.Text = ""},
            {"壁厚が100mm以下になっている", Sub() f.txtDatf4.Text = "80"},
            {"Bの値に誤りがある", Sub() f.txtDatf0.Text = ""},
            {"Dの値に誤りがある", Sub() f.txtDatf1.Text = ""},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"壁の長さの指定がない", Sub() f.txtDatf3.Text = ""},
            {"高強度筋が定義されていない", Sub() f.cboBar21.SelectedIndex = 11},
            {"柱の有効せいが確保できない", Sub() f.txtDatf1.Text = "60"}}
        ' Each bad input is applied to a freshly filled form, so only one value is wrong at a time
        ' and each message can be matched to its cause.
        For Each c In bad
            Fill(f, "E", "")
            c.Value.Invoke()
            ' A refused calculation must leave every result label blank, not showing values from
            ' an earlier run.
            f.btnCalc.PerformClick()
            Assert.Equal({c.Key, New String("|"c, 36)}, {f.lblWarning.Text, R(f)})
            ' Fill does not touch cboBar21, so the high-strength choice is undone here; otherwise
            ' every later case would fail with the undefined-bar message.
            f.cboBar21.SelectedIndex = 1
        Next
    End Sub

    <Fact>
    Public Sub ChecksOpenAndCloseTheirInputs()
        Dim f = StartMain()
        ' Or and And evaluate both sides; this start has both controls disabled, and clearing
        ' chkDati12 enables both.
        Assert.False(f.cboWBar2.Enabled Or f.txtDati11.Enabled)
        f.chkDati12.Checked = False
        Assert.True(f.cboWBar2.Enabled And f.txtDati11.Enabled)
        f.chkDati7.Checked = True : f.chkDati13.Checked = True : f.chkDati6.Checked = True
        ' Setting these three checks turns off the second wall bar and the first integer input
        ' together with its label.
        Assert.Equal({False, False, False}, {f.cboWBar2.Enabled, f.txtDati1.Enabled, f.lblDati1.Enabled})
        Assert.Equal("1 -", f.lblWBar1.Text)
    End Sub

    <Fact>
    Public Sub CasesArePutListedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' Putting a case stores it, clears the title and moves to the entry slot: "2 / 1" is slot
        ' 2 of 1 stored case.
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        Assert.Equal({"2 / 1", ""}, {f.lblDataNum.Text, f.txtTitle.Text})
        ' Put calculates first and refuses a case in error.
        Fill(f, "E", "1000") : f.txtFc.Text = "" : f.mnuPutData.PerformClick()
        Assert.Equal({"W1,新しいデータ", "コンクリート強度の値に誤りがある"}, {Titles(f), f.lblWarning.Text})
        Fill(f, "W2", "") : f.mnuPutData.PerformClick()
        Fill(f, "W3", "500") : f.btnPutData.PerformClick()
        ' Duplicate fills the empty entry slot with the last stored case, W3 with its 500 left
        ' wall.
        f.btnDuplicate.PerformClick()
        Assert.Equal({"W3", "500"}, {f.txtTitle.Text, f.txtDatf2.Text})
        f.cboTitle.SelectedIndex = 0
        Assert.Equal({"W1", RESULT}, {f.txtTitle.Text, R(f)})
        ' Editing the title and then moving on writes the edit back into case 1 before the next
        ' case, W2, is shown.
        f.txtTitle.Text = "W1x" : f.btnNext.PerformClick()
        Assert.Equal({"W1x", "W2", "2 / 3"}, {f.cboTitle.Items(0), f.txtTitle.Text, f.lblDataNum.Text})
        ' Starting from W2 (2 / 3): Next goes to W3, then Before twice comes back through W2 to
        ' W1x.
        f.mnuNextData.PerformClick() : f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal("W1x", f.txtTitle.Text)
        f.mnuNewData.PerformClick()
        ' The entry slot keeps what was on the screen when it was left: the duplicate.
        Assert.Equal({"4 / 3", "W3"}, {f.lblDataNum.Text, f.txtTitle.Text})
        ' The handler is set up before the click that shows the dialog; it picks the second title
        ' and confirms.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 1 : d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        ' W2 was stored without a left wall, so the copy brings an empty txtDatf2 with it.
        Assert.Equal({"W2", ""}, {f.txtTitle.Text, f.txtDatf2.Text})
        ' Yes answers the delete confirmation that follows the selection dialog.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Checking item 1 selects W2, so only W1x and W3 remain.
                                        d.lstTitle.SetItemChecked(1, True) : d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("W1x,W3,新しいデータ", Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Moving item 1 (W3) up once swaps it with W1x.
                                      d.lstTitle.SelectedIndex = 1 : d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("W3,W1x,新しいデータ", Titles(f))
        ' Index 1 is now W1x; its stored inputs match W1, so its results recalculate to RESULT.
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"1000", RESULT}, {f.txtDatf2.Text, R(f)})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        ' A fixed folder under the temp path is reused across runs, and the three files are
        ' deleted first so every check starts from files this test wrote.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p012files")).FullName
        Dim bin As String = Path.Combine(dir, "a.R24"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.R24")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The window title takes the file name without its extension; the Int16 at byte offset 2
        ' of the binary file reads 5024.
        Assert.Equal("a - 壁付き柱の設計 5024", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "W2", "") : f.btnPutData.PerformClick()
        ' Save writes back to the file chosen last, without a dialog, so the second case must now
        ' be in it.
        f.mnuSave.PerformClick()
        Assert.Contains("W2", File.ReadAllText(bin))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<HOOP>2-D13@100</HOOP>", File.ReadAllText(xml))
        ' Saving in the old format refuses an .xml name and writes nothing.
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format file carries 1924 at the same offset, which tells it apart from the
        ' binary save.
        Assert.Equal(1924, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' Every format lists both cases and shows the first; the XML file holds no results and the
        ' old one is calculated again.
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            ' The XML file is opened through the menu and the binary files through the button, so
            ' both open commands are exercised.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal({"W1,W2,新しいデータ", "W1", "1000", "1 / 2"}, {Titles(g), g.txtTitle.Text, g.txtDatf2.Text, g.lblDataNum.Text})
            Assert.Equal(If(p = xml, New String("|"c, 36), RESULT), R(g))
            Assert.Empty(Messages)
        Next
        ' Leaving a changed file with No (do not leave unsaved) saves it first, as a binary file.
        Dim h = StartMain()
        ' Opening the old-format file and then editing a case marks the data as changed.
        FileDialog(h.OpenFileDialog1, old, h.btnOpen)
        h.txtTitle.Text = "W1x" : h.btnNext.PerformClick()
        ' No at the exit prompt means "do not leave unsaved", so the file is written first in the
        ' binary format and offset 2 changes from 1924 to 5024.
        MessageAnswer = DialogResult.No
        h.mnuExit.PerformClick()
        Assert.Equal(5024, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' A case put and not saved is still unsaved after an XML file broken partway fails to open.
        Dim bad As String = Path.Combine(dir, "bad.xml"), t As String = File.ReadAllText(xml)
        ' The text is cut just after the first "</Record>" (9 characters long) and "<<" is
        ' appended, so the reader fails after reading one record.
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9) & "<<")
        Dim k = StartMain()
        Fill(k, "W1", "1000") : k.btnPutData.PerformClick()
        ' Yes lets the open go ahead past the prompt about the unsaved case.
        MessageAnswer = DialogResult.Yes
        FileDialog(k.OpenFileDialog1, bad, k.mnuOpen)
        ' Cancel at exit keeps the form, so its state after the failed open can be checked.
        MessageAnswer = DialogResult.Cancel
        k.mnuExit.PerformClick()
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True", "W1,新しいデータ"}, {Messages.Last(), k.Visible.ToString(), Titles(k)})
    End Sub

    <Fact>
    Public Sub OldFormatSaveTakesTheEditOnScreen()
        Dim old As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p012old")).FullName, "o.R24")
        File.Delete(old)
        Dim f = StartMain()
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        ' Case 1 is selected and edited on screen without being put again.
        f.cboTitle.SelectedIndex = 0
        f.txtTitle.Text = "W1x" : f.txtDatf2.Text = "800"
        ' The old-format save picks up those screen edits; reopening the file in a new form shows
        ' W1x and 800.
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        Assert.Equal({"W1x,新しいデータ", "800"}, {Titles(g), g.txtDatf2.Text})
    End Sub

    <Fact>
    Public Sub NewAndExitAskBeforeDroppingChanges()
        Dim f = StartMain()
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        ' No at the discard prompt leaves the stored case and the entry slot untouched.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "W1,新しいデータ"}, {Messages.Last(), Titles(f)})
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？", "True"}, {Messages.Last(), f.Visible.ToString()})
        MessageAnswer = DialogResult.Yes
        ' Yes discards everything: one empty entry slot and an untitled window.
        f.mnuNew.PerformClick()
        Assert.Equal({"新しいデータ", "1 / 0", "無題 - 壁付き柱の設計"}, {Titles(f), f.lblDataNum.Text, f.Text})
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        ' The reply is still Yes, so exit goes ahead and the form is disposed.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitStaysWhenTheSaveItAsksForFails()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p012gone")).FullName
        Dim f = StartMain()
        Fill(f, "W1", "1000") : f.btnPutData.PerformClick()
        ' The first save fixes the file path that later saves reuse without asking.
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, "a.R24"), f.btnSave)
        Fill(f, "W2", "") : f.btnPutData.PerformClick()
        ' Its folder is gone, so saving first (No: do not leave unsaved) fails and the cases stay.
        Directory.Delete(dir, True)
        ' No asks for a save before leaving; the write fails, so exit stops and the cases are
        ' kept.
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        Assert.Equal({"ファイルの書き込み時にエラーが発生しました", "True", "W1,W2,新しいデータ"}, {Messages.Last(), f.Visible.ToString(), Titles(f)})
    End Sub

    <Fact>
    Public Sub BarMaterialAndHighStrengthHoopComeBackFromTheirDialogs()
        Dim f = StartMain()
        Fill(f, "W1", "1000")
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' Materials at index 0, 1 and 4 are set to list entry 3 and
                                    ' confirmed; the chosen indices land in modMain.kei_mat.
                                    For Each i In {0, 1, 4} : d.cboMat(i).SelectedIndex = 3 : Next
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal({3, 3, 3}, {modMain.kei_mat(0), modMain.kei_mat(1), modMain.kei_mat(4)})
        f.btnCalc.PerformClick()
        ' D10, D13 and D22 at SD490: min(fti) 490, NT = -490 x 3192 / 1000.
        Assert.Equal({"490", "-1564"}, {f.lblResf2.Text, f.lblResf4.Text})
        ' Index 11 is the high-strength entry, which is refused until a bar is defined, as the
        ' bad-input test shows.
        f.cboBar21.SelectedIndex = 11
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         ' The dialog's values come back in hi_bar, where index 0
                                         ' holds 14 and index 3 holds 785.
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "14" : d.txtBar1.Text = "1.267"
                                         d.txtBar2.Text = "13" : d.txtBar3.Text = "785" : d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        Assert.Equal({"UHY785", "14", "785"}, {modMain.hi_bar_name, modMain.hi_bar(0).ToString(), modMain.hi_bar(3).ToString()})
        f.btnCalc.PerformClick()
        ' QA = Qw at SD490 (626) + Qc from the hoop's own strength and area (553).
        Assert.Equal({"", "1180"}, {f.lblWarning.Text, f.lblResf33.Text})
    End Sub

    <Fact>
    Public Sub GraphDrawsTheCurveAndCopiesIt()
        Dim f = StartMain()
        ' An empty wall thickness stops the graph before it opens; the same message as a
        ' calculation appears.
        Fill(f, "W1", "") : f.txtDatf4.Text = "" : ClickLink(f.LinkShowGraph)
        Assert.Equal("壁厚の値に誤りがある", f.lblWarning.Text)
        Fill(f, "W1", "")
        ' The shown picture is copied into a 252 x 252 bitmap while the dialog is still open.
        Dim shown As New Bitmap(252, 252), copied As Bitmap = Nothing
        WhenShown(Of frmShowGraph)(Sub(d)
                                       d.picGraph.DrawToBitmap(shown, New Rectangle(0, 0, 252, 252))
                                       ClickLink(d.LinkCopy)
                                       ' Mono's clipboard gives the bitmap back by its type, not as DataFormats.Bitmap.
                                       copied = Clipboard.GetDataObject().GetData(GetType(Bitmap))
                                       d.btnClose.PerformClick()
                                   End Sub)
        ClickLink(f.LinkShowGraph)
        ' The blue N-M curve and the red design points, on the screen and on the clipboard.
        For Each b In {shown, copied}
            ' Every pixel of each image is read.
            Dim px = (From x In Enumerable.Range(0, b.Width) From y In Enumerable.Range(0, b.Height) Select b.GetPixel(x, y)).ToArray()
            ' A picture counts as drawn when more than 300 pixels are clearly blue and more than
            ' 50 are clearly red.
            Assert.True(px.Count(Function(c) c.B > 200 And c.R < 100) > 300 And px.Count(Function(c) c.R > 200 And c.B < 100) > 50)
        Next
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredPreviewDrawsThePagesAndPrintingIsRefused()
        Dim f = StartMain()
        ' Four cases are stored so the report runs past one page.
        For Each t In {"W1", "W2", "W3", "W4"}
            Fill(f, t, "1000") : f.btnPutData.PerformClick()
        Next
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      ' A left margin of 20 is entered in the style dialog and
                                      ' confirmed, which stores it under KEY_PRINTER.
                                      d.txtDati0.Value = 20 : d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.OpenSubKey(KEY_PRINTER)
            Assert.Equal(20, key.GetValue("LeftMargin"))
        End Using
        ' The print style is then set back through PutPrnStyle before the preview, so the page
        ' count does not depend on the margin just entered.
        PutPrnStyle(0, 1, 1, 15, 15, 15, 15, 0, 0, 10, 1, 0, 1, 1, 1, 0)
        ' Messages is cleared here so that only the print refusals are counted below.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets the preview draw its pages before its print
                                     ' button is pressed.
                                     Application.DoEvents() : d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Three cases to a page under the start's style.
        Assert.Equal(2, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' The preview's print button and these three commands each give the same refusal, so four
        ' messages.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)

        ' The first page holds the report's text and boxes.
        Dim pc As New PreviewPrintController
        ' PreviewPrintController renders pages to images instead of a printer, so the first page
        ' can be inspected.
        f.PrintDocument1.PrintController = pc
        ' The print handler reads these shared counters; both are set to 1 so this print starts at
        ' the first page and the first case.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        ' Every second pixel is checked in rows from one tenth to one third of the page height,
        ' and dark pixels (brightness under 0.5) are counted as ink.
        For y = img.Height \ 10 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 1000, "ink " & ink)
    End Sub

End Class
