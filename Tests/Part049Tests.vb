Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Base3

' 049_Base3 (杭基礎の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part049Tests
    Implements IDisposable

    ' The forms a test opened are closed after it, not left to the finalizer.
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' Disposes every form StartMain opened during the test, including the second and third windows
    ''' that the file tests open beside f.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ''' <summary>
    ''' Each call repeats the start-up, makes a fresh frmMain, records it for Dispose and shows it,
    ''' so each window starts from a clean form.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Removes the bar-grade key so a grade left by another test cannot shift the results; with
        ' False as the second argument, a missing key raises no error.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        ' Show raises Load, so whatever the form does at load runs here, including reading the
        ' command-line file that the first test counts a message for.
        f.Show()
        Return f
    End Function

    ' 4 piles of 600 at 1800 x 1800, edges 600, column 600 x 600 moved 300 in x, D1 = D2 = 1200,
    ' dt 150, NL 2000, NE 500, D19 both ways.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal nl As String)
        ' Index 4 of cboPile is the four-pile layout and index 3 of cboBar0 is the D19 named
        ' above. Only the title and NL (txtDatf1) vary between calls, which is why later asserts
        ' tell cases apart by txtDatf1.
        f.txtTitle.Text = t : f.cboPile.SelectedIndex = 4 : f.txtDatf0.Text = "600"
        f.txtDatf1.Text = nl : f.txtDatf2.Text = "500"
        f.txtDatf3.Text = "1800" : f.txtDatf4.Text = "600" : f.txtDatf5.Text = "1800" : f.txtDatf6.Text = "600"
        f.txtDatf7.Text = "600" : f.txtDatf8.Text = "600" : f.txtDatf9.Text = "1200" : f.txtDatf10.Text = "1200"
        f.txtDatf11.Text = "150" : f.txtFc.Text = "21" : f.txtDatf17.Text = "300" : f.cboBar0.SelectedIndex = 3
    End Sub

    ' The 35 result labels, lblResf0 .. lblResf34.
    Private Function R(ByVal f As frmMain) As String
        ' Looks each label up by name among PanelResult's own controls and joins them with "|".
        ' With all 35 labels blank the result is 34 bars, the empty value the tests compare
        ' against.
        Return String.Join("|", Enumerable.Range(0, 35).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    Private Sub ClickLink(ByVal l As LinkLabel)
        ' LinkLabel has no public way to click it, so this calls the protected OnLinkClicked
        ' through reflection with the label's first link, which raises LinkClicked as a click
        ' would. The label needs at least one link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ''' <summary>
    ''' Labels 0 to 15 and 16 to 30 form the two result blocks, and 31 to 34 are the bars. The total
    ''' 2259 spread over 4 piles gives 565 each; adding NE 500 gives 2759, and 2759 / 4 = 690.
    ''' </summary>
    Private Const RESULT As String = "259|2259|565|565|900|4556|1000|0.36|1.13|> 0.95|600|3037|1000|0.36|1.65|> 0.95|2759|690|690|1125|3549|1250|0.45|1.74|> 1.43|750|2366|1250|0.45|2.52|> 1.43|16-D19|11-D19|13-D19|9-D19"

    <Fact>
    Public Sub StartShowsAnEmptyCaseAndReadsTheCommandLineFile()
        Dim f = StartMain()
        Assert.Equal("無題 - 杭基礎の設計", f.Text)
        Assert.Equal(11, f.cboPile.Items.Count)
        Assert.Equal("D41", f.cboBar0.Items(10))
        ' Before any calculation, every result label is empty.
        Assert.Equal(New String("|"c, 34), R(f))
        ' The runner's command line names Tests.dll: the part tries to read it and refuses it.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub SketchShowsTheCapItsPilesAndTheMovedColumn()
        Dim f = StartMain()
        Fill(f, "P1", "2000")
        ClickLink(f.LinkRefresh)
        Dim bmp As New Bitmap(120, 120)
        ' The cap is 600 + 1800 + 600 = 3000 mm and is drawn 100 px wide, so 1 px is 30 mm. The
        ' 600 column becomes 20 px and its 300 shift becomes 10 px.
        f.picShape.DrawToBitmap(bmp, New Rectangle(0, 0, 120, 120))
        ' Cap 3000 x 3000 drawn 100 px wide from (10, 10); column 20 px square, 10 px right of centre.
        Assert.Equal(Color.FromArgb(192, 192, 192).ToArgb(), bmp.GetPixel(75, 60).ToArgb())
        ' The cap centre is at 10 + 50 = 60 and the column centre at 70, so the column covers x 60
        ' to 80. That puts x 75 inside the grey and x 55 on white cap.
        Assert.Equal(Color.White.ToArgb(), bmp.GetPixel(55, 60).ToArgb())
        ' Pile rings of radius 10 around (30, 30), (90, 30), (30, 90), (90, 90).
        For Each p In {New Point(30, 20), New Point(90, 20), New Point(30, 80), New Point(90, 80)}
            ' Each pile sits 600 mm (20 px) in from a cap edge at 10, so its centre is at 30 or
            ' 90. The 600 pile becomes a ring of radius 10, and each point sampled lies 10 px
            ' above a centre. The check only asks for clearly blue (B more than R by over 40), not
            ' an exact shade.
            Assert.True(bmp.GetPixel(p.X, p.Y).B > bmp.GetPixel(p.X, p.Y).R + 40, p.ToString())
        Next
    End Sub

    <Fact>
    Public Sub InputsFollowTheChecksAndTheLayout()
        Dim f = StartMain()
        ' Both offset inputs start disabled.
        Assert.False(f.txtDatf13.Enabled Or f.txtDatf16.Enabled)
        f.chkHenshin.Checked = True
        Assert.True(f.txtDatf13.Enabled And f.txtDatf14.Enabled And f.txtDatf15.Enabled And f.txtDatf16.Enabled)
        ' While chkXY stays checked the second bar list is off, so cboBar0 serves both directions.
        Assert.False(f.cboBar1.Enabled)
        f.chkXY.Checked = False
        Assert.True(f.cboBar1.Enabled)
        ' Layout 0 (one pile) has no spacing, layouts 1 and 3 (one row) no Py.
        For Each c In {({0, 0, 0}), ({1, 1, 0}), ({3, 1, 0}), ({2, 1, 1}), ({10, 1, 1})}
            ' Each triple is a layout index followed by 0 or 1 for whether txtDatf3 and txtDatf5
            ' should be enabled; txtDatf4 and txtDatf6 stay enabled in every layout. For example
            ' {3, 1, 0} leaves Lx on and Ly off.
            f.cboPile.SelectedIndex = c(0)
            Assert.Equal({c(1) = 1, c(2) = 1, True, True}, {f.txtDatf3.Enabled, f.txtDatf5.Enabled, f.txtDatf4.Enabled, f.txtDatf6.Enabled})
        Next
    End Sub

    <Fact>
    Public Sub CalcFillsLongAndShortTermResults()
        Dim f = StartMain()
        Fill(f, "P1", "2000") : f.btnCalc.PerformClick()
        ' An empty warning means every input check passed.
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' Only the colour of lblResf8 is asserted here.
        Assert.Equal(Color.OrangeRed, f.lblResf8.ForeColor)
        ' The menu item calculates too, and with chkFuchaku ticked the label beside the allowable
        ' value changes to 0.8fa.
        f.chkFuchaku.Checked = True : f.mnuCalc.PerformClick()
        Assert.Equal("0.8fa", f.LabelFa1.Text)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each tuple holds the expected warning, the boxes to overwrite and the text to write.
        ' Blanking Py and Ey together gives the Ly message, but blanking Py alone gives the Px/Py
        ' one. dt is set to 1200, the same as D1.
        Dim bad = {Tuple.Create("Lx(Px,Ex)の値に誤りがある", {f.txtDatf3, f.txtDatf4}, ""),
                   Tuple.Create("Ly(Py,Ey)の値に誤りがある", {f.txtDatf5, f.txtDatf6}, ""),
                   Tuple.Create("D1またはdtの値に誤りがある", {f.txtDatf11}, "1200"),
                   Tuple.Create("コンクリート強度の値に誤りがある", {f.txtFc}, ""),
                   Tuple.Create("AxまたはAyの値に誤りがある", {f.txtDatf8}, ""),
                   Tuple.Create("PxまたはPyの値に誤りがある", {f.txtDatf5}, "")}
        For Each c In bad
            ' Fill runs again before every case, so only that case's boxes are bad and earlier
            ' blanks cannot leak into it.
            Fill(f, "E", "2000")
            For Each t In c.Item2 : t.Text = c.Item3 : Next
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Item1, f.lblWarning.Text)
            ' A rejected input leaves every result label blank.
            Assert.Equal(New String("|"c, 34), R(f))
        Next
        ' A large moment lifts a pile: the results stay and the warning says so.
        Fill(f, "M", "2000")
        ' The moment box is enabled only once chkHenshin is ticked, so the tick has to come first.
        f.chkHenshin.Checked = True : f.txtDatf13.Text = "3000"
        f.mnuCalc.PerformClick()
        Assert.Equal("杭の反力が負になる", f.lblWarning.Text)
        ' lblResf2 holds 565 in RESULT; here it is negative, and it is still shown next to the
        ' warning.
        Assert.StartsWith("-", f.lblResf2.Text)
    End Sub

    <Fact>
    Public Sub BarMatDialogTakesAndReturnsThePartsMaterials()
        Dim f = StartMain()
        Fill(f, "P1", "2000")
        ' If the dialog never opens, seen stays at -1 and the check at 142 fails.
        Dim seen As Integer = -1
        ' Setting the module array directly shows that the dialog starts from modMain.kei_mat:
        ' seen must read back this 2.
        modMain.kei_mat(3) = 2
        WhenShown(Of frmBarMat)(Sub(d)
                                    seen = d.cboMat(3).SelectedIndex
                                    d.cboMat(3).SelectedIndex = 0
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(2, seen)
        ' OK writes the choice back into modMain.kei_mat.
        Assert.Equal(0, modMain.kei_mat(3))
        f.btnCalc.PerformClick()
        ' D19 at SD295: 900 kN·m / (195 x 7/8 x 1050).
        Assert.Equal("5024", f.lblResf5.Text)
        ' The second round picks 3 and then cancels, so the dialog still opens on 0 and the array
        ' keeps 0.
        WhenShown(Of frmBarMat)(Sub(d)
                                    seen = d.cboMat(3).SelectedIndex
                                    d.cboMat(3).SelectedIndex = 3
                                    d.btnCancel.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(0, seen)
        Assert.Equal(0, modMain.kei_mat(3))
        ' Clears KEY_BARMAT again, as StartMain does, once the dialog has taken an OK.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub PutCasesAreListedAndShownAgain()
        Dim f = StartMain()
        ' Putting stores C1 and moves to a blank case: the counter reads position 2 of 1 stored
        ' case, and the title is cleared.
        Fill(f, "C1", "2000") : f.btnPutData.PerformClick()
        Assert.Equal({"2 / 1", ""}, {f.lblDataNum.Text, f.txtTitle.Text})
        Fill(f, "C2", "3000") : f.mnuPutData.PerformClick()
        ' The list always ends with the new-data placeholder.
        Assert.Equal({"C1", "C2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' Going back from the blank slot shows the last stored case, C2, with NL 3000.
        f.btnBefore.PerformClick()
        Assert.Equal("3000", f.txtDatf1.Text)
        f.mnuBeforeData.PerformClick()
        Assert.Equal("C1", f.txtTitle.Text)
        ' The test never calculated C1, yet it shows RESULT, so putting or showing a case also
        ' calculates it.
        Assert.Equal(RESULT, R(f))
        ' The title edited in place is written back into list slot 0 when moving on.
        f.txtTitle.Text = "C1x" : f.btnNext.PerformClick()
        Assert.Equal("C1x", f.cboTitle.Items(0))
        f.btnNewData.PerformClick()
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        ' From the new slot, Duplicate fills the case from C2, the one before it.
        f.btnDuplicate.PerformClick()
        Assert.Equal({"C2", "3000"}, {f.txtTitle.Text, f.txtDatf1.Text})
    End Sub

    <Fact>
    Public Sub CopyDeleteAndSortChangeTheList()
        Dim f = StartMain()
        For Each c In {"C1", "C2", "C3"}
            ' The NL is 1000 times the title's digit, so each case can be identified by txtDatf1.
            Fill(f, c, CStr(1000 * CInt(c.Substring(1))))
            f.btnPutData.PerformClick()
        Next
        ' The copy dialog loads the inputs of list item 1 (C2) into the shown case.
        WhenShown(Of frmCopyData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnOk.PerformClick()
                                  End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal({"C2", "2000"}, {f.txtTitle.Text, f.txtDatf1.Text})
        ' Yes answers the delete confirmation; the answer goes back to OK right after.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        MessageAnswer = DialogResult.OK
        Assert.Equal({"C1", "C3", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' Moving item 1 up puts C3 first.
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal({"C3", "C1", "新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' Picking from cboTitle loads that case, so 3000 shows that the inputs moved along with
        ' the title.
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("3000", f.txtDatf1.Text)
    End Sub

    <Fact>
    Public Sub SavedCasesReadBack()
        Dim f = StartMain()
        Fill(f, "C1", "2000") : f.btnPutData.PerformClick()
        Fill(f, "C2", "3000") : f.btnPutData.PerformClick()
        For Each ext In {".R12", ".xml"}
            Dim p = Path.Combine(Path.GetTempPath(), "p049" & ext)
            ' The test expects 1 from DataToFile for both formats.
            Assert.Equal(1, f.DataToFile(p))
            Dim g = StartMain()
            ' OpenFile is called directly, with no file dialog involved.
            g.OpenFile(p)
            Assert.Equal({"C1", "C2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            ' The caption takes the file name without its extension.
            Assert.Equal("p049 - 杭基礎の設計", g.Text)
            Assert.Equal({"600", "2000", "300", "4"}, {g.txtDatf0.Text, g.txtDatf1.Text, g.txtDatf17.Text, g.cboPile.SelectedIndex.ToString()})
            ' The binary file keeps the results; the XML file keeps the inputs only.
            Assert.Equal(If(ext = ".xml", "", "900"), g.lblResf4.Text)
            g.btnNext.PerformClick()
            Assert.Equal("3000", g.txtDatf1.Text)
        Next
        ' The XML file writes NL as its own element.
        Assert.Contains("<NL>2000</NL>", File.ReadAllText(Path.Combine(Path.GetTempPath(), "p049.xml")))
        Dim h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p049.R12"))
        ' After OpenFile, Save writes back to the same file without asking for a name; the reopen
        ' at 233 reads C1x.
        h.txtTitle.Text = "C1x" : h.btnSave.PerformClick()
        h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p049.R12"))
        Assert.Equal("C1x", h.txtTitle.Text)
        h.mnuNew.PerformClick()
        Assert.Equal({"新しいデータ"}, h.cboTitle.Items.Cast(Of String))
        Assert.Equal("無題 - 杭基礎の設計", h.Text)
        ' Exit closes the shown window, which leaves it disposed.
        h.mnuExit.PerformClick()
        Assert.True(h.IsDisposed)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "2000") : f.btnPutData.PerformClick()
        ' Clears the messages so that only the printing refusals below are counted.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets the preview draw its page before its Print
                                     ' button is pressed.
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        ' Three refusals in all: the preview's button and these two menu items.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 3), Messages)
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True
                                      d.btnCancel.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)

        ' The page drawn: the report's text and the cap's plan leave ink on both halves.
        Dim pc As New PreviewPrintController
        ' PreviewPrintController draws the pages into images instead of sending them to a printer.
        f.PrintDocument1.PrintController = pc
        ' Print is called directly here rather than through btnPreview, so the module's page and
        ' data counters are set by hand to one.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        ' Samples every second pixel of rows one tenth to one third of the way down the page and
        ' counts those darker than half brightness.
        For y = img.Height \ 10 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 1000, "ink " & ink)
    End Sub

    ' D19 at SD490 goes to the XML file as its symbol and comes back as the fourth grade.
    <Fact>
    Public Sub XmlKeepsTheFourthBarGrade()
        Dim xml = Path.Combine(Path.GetTempPath(), "p049sd490.xml")
        Dim f = StartMain()
        ' 16 and 11 match the bar counts 16-D19 and 11-D19 in RESULT.
        Fill(f, "C1", "2000") : f.txtDati0.Value = 16 : f.txtDati1.Value = 11
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(3).SelectedIndex = 3
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        Dim before As String = R(f)
        f.btnPutData.PerformClick()
        Assert.Equal(1, f.DataToFile(xml))
        Dim g = StartMain()
        g.OpenFile(xml)
        g.btnCalc.PerformClick()
        ' The grade index and the results go into one string, so a failure shows both together.
        Assert.Equal("3 " & before, modMain.kei_mat(3) & " " & R(g))
    End Sub

    ' An XML file broken after its first record fails to open; the cases on screen stay whole.
    <Fact>
    Public Sub AFailedOpenKeepsTheCases()
        Dim bad = Path.Combine(Path.GetTempPath(), "p049bad.xml")
        ' The first record is well formed, but the unquoted attribute after it makes the file
        ' invalid XML.
        File.WriteAllText(bad, "<?xml version=""1.0""?><杭基礎の設計><Record><Name>Z</Name></Record><X a=1/></杭基礎の設計>")
        Dim f = StartMain()
        Fill(f, "C1", "2000") : f.btnPutData.PerformClick()
        Fill(f, "C2", "3000") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        ' Yes answers the discard question, so the failure comes from the read itself.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' Selecting C2 shows that its inputs (NL 3000) survived the failed open.
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました", "C1,C2,新しいデータ", "3000"}, {Messages.Last(), String.Join(",", f.cboTitle.Items.Cast(Of String)), f.txtDatf1.Text})
        ' The cases put are still unsaved: New asks before discarding them.
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        ' Resets the answer to the OK default after the No above.
        MessageAnswer = DialogResult.OK
        Assert.Equal("現在のデータを破棄してもよろしいですか？ C1,C2,新しいデータ", Messages.Last() & " " & String.Join(",", f.cboTitle.Items.Cast(Of String)))
    End Sub

End Class
