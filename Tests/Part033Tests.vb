Option Strict Off

Imports System.IO
Imports Microsoft.Win32

' 033_Ralbevan (RALBEVAN 杭の設計) driven from its start: My.Application's main form.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part033Tests
    Implements IDisposable

    ''' <summary>
    ''' Registry key under the current user that holds the registered pile list. StartMain deletes
    ''' it unless asked to keep it, so each test starts with no registered piles.
    ''' RegisteredPilesAreAddedUsedDeletedAndKept restarts with it kept to show that the list
    ''' outlives the form.
    ''' </summary>
    Private Const KEY_PILELIST As String = "Software\Structure\RCS8\PileList"
    ''' <summary>
    ''' Forms made by StartMain. They are disposed both here and at the next StartMain, because a
    ''' new default main form is only built once the last one is disposed.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)
    ''' <summary>
    ''' Messages raised while the main form started. They are copied here before Messages is
    ''' cleared, so later asserts on Messages see only what the test itself caused.
    ''' </summary>
    Private started As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MessageAnswer goes back to OK so that a Yes or Cancel set by one test does not answer
        ' the next test's questions.
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    Private Function StartMain(Optional ByVal keepList As Boolean = False) As frmMain
        ' My.Application's main form is the default instance: a new one only once the last is disposed.
        opened.ForEach(Sub(x) x.Dispose())
        UiTestHelper.Start()
        ' With False as its second argument, DeleteSubKeyTree does not throw when the key is
        ' already absent, as on a first run.
        If Not keepList Then Registry.CurrentUser.DeleteSubKeyTree(KEY_PILELIST, False)
        Dim f As frmMain = StartMainForm(New Ralbevan.My.MyApplication)
        opened.Add(f) : f.Show()
        ' The startup messages are moved aside here. StartShowsDefaults checks there was exactly
        ' one; the other tests begin with an empty Messages.
        started = Messages.ToList() : Messages.Clear()
        Return f
    End Function

    ' PHC 600 x 90: Fc 85, σe 4, Ae 1500 cm2, Ie 483.4 x1000 cm4; Nmax 1500, Nmin 500, M, Q 100.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal m As String = "150", Optional ByVal v() As String = Nothing)
        ' Each call rewrites all ten inputs, so one field spoiled after Fill is the only bad value
        ' on the form.
        f.txtTitle.Text = t
        ' When v is given, m is ignored. The defaults go to txtDatf0 to txtDatf9 in order: Fc, σe,
        ' diameter, thickness, Ae, Ie, Nmax, Nmin, M, Q.
        v = If(v, {"85", "4", "600", "90", "1500", "483.4", "1500", "500", m, "100"})
        ' Find searches nested controls, and (0) throws if a field is missing, so a renamed input
        ' fails the test at once.
        For i As Integer = 0 To 9 : f.Panel2.Controls.Find("txtDatf" & i, True)(0).Text = v(i) : Next
    End Sub

    Private Function R(ByVal f As frmMain) As String
        ' Joins the nine result labels lblResf0 to lblResf8. A cleared result reads as eight bars,
        ' "||||||||".
        Return String.Join("|", Enumerable.Range(0, 9).Select(Function(i) f.PanelResult.Controls.Find("lblResf" & i, True)(0).Text))
    End Function
    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))
    Private Sub Run(ParamArray ByVal steps() As Action)
        Array.ForEach(steps, Sub(a) a())
    End Sub
    ''' <summary>
    ''' These are the results for the default Fill with M 150, as three groups of value, comparison
    ''' and allowable. The first two values work out as N/Ae + σe ± M/Ze. 1500 / 1500 gives 10, and
    ''' 150 over Ie/30 gives 9.31, so 10 + 4 + 9.31 = 23.31. For the tension side, 500 / 1500 gives
    ''' 3.33, and 3.33 + 4 - 9.31 = -1.98.
    ''' </summary>
    Private Const OK As String = "23.31|≦|42.50|-1.98|≧|-2.00|1.36|≦|3.42"

    <Fact>
    Public Sub StartShowsDefaultsAndHandsTheCommandLineToTheFileReader()
        Dim f = StartMain()
        ' The fields are joined with spaces. txtDatf1 starts empty, which leaves the trailing
        ' space; the data counter reads "1 / 0" with no stored case.
        Assert.Equal("無題 - RALBEVAN 杭の設計 新しいデータ 1 / 0 A 種 85 ", String.Join(" ", f.Text, Titles(f), f.lblDataNum.Text, f.cboPile.Text, f.txtDatf0.Text, f.txtDatf1.Text))
        Assert.Contains("R05", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is not a data file of this program.
        Assert.Single(started)
    End Sub

    <Fact>
    Public Sub CalcShowsStressesAgainstAllowablesAndTheCurve()
        Dim f = StartMain() : Fill(f, "P1")
        f.btnCalc.PerformClick()
        ' The warning label is empty on success, so the joined string starts with a space.
        Assert.Equal(" " & OK & " Black", f.lblWarning.Text & " " & R(f) & " " & f.lblResf3.ForeColor.Name)
        Assert.NotNull(f.picGraph.Image)
        ' M 200: the tension side fails, and its design point (M, Nmin) turns red on the curve.
        f.txtDatf8.Text = "200" : f.mnuCalc.PerformClick()
        ' Using the same rule with M 200, M/Ze is 12.41. That gives 10 + 4 + 12.41 = 26.41, and
        ' 3.33 + 4 - 12.41 = -5.08, which is below the allowable -2.00. Only the first six fields
        ' are compared.
        Assert.Equal("26.41|≦|42.50|-5.08|<|-2.00 OrangeRed OrangeRed Black", String.Join("|", R(f).Split("|"c).Take(6)) & " " & f.lblResf3.ForeColor.Name & " " & f.lblResf4.ForeColor.Name & " " & f.lblResf0.ForeColor.Name)
        Dim p As Color = CType(f.picGraph.Image, Bitmap).GetPixel(CInt(0.86 * (30 + 225 * 200 / (1.2 * 358.5))), CInt(0.86 * (180 - 165 * 1400 / 6675)))
        ' Checks that the sampled pixel is red by testing for a high red channel and a low green
        ' channel.
        Assert.True(p.R > 200 And p.G < 100, p.ToString())
    End Sub

    <Fact>
    Public Sub AllowablesFollowFcAndSigmaEAndBadInputShowsItsMessage()
        Dim f = StartMain()
        ' σe 10: bending tension capped at 2 x 2; Fc 40: 斜張力 0.07 Fc / 4 under its cap of 0.9.
        Fill(f, "P", "0", {"40", "10", "600", "90", "1500", "483.4", "0", "0", "0", "100"})
        ' With N and M at 0, both sides read σe alone, 10. The allowables are Fc / 2 = 20, and the
        ' tension limit is -4 rather than -σe / 2 = -5.
        f.btnCalc.PerformClick()
        Assert.Equal("10.00|≦|20.00|10.00|≧|-4.00|1.36|≦|3.41", R(f))
        ' Each entry pairs the message expected in lblWarning with the change that spoils one
        ' field: an empty σe, or a thickness of 300 on a 600 diameter.
        Dim bad As New Dictionary(Of String, Action) From {
            {"杭の材料の値に誤りがある", Sub() f.txtDatf1.Text = ""},
            {"杭の断面の値に誤りがある", Sub() f.txtDatf3.Text = "300"}}
        For Each c In bad
            Fill(f, "E") : c.Value.Invoke() : f.mnuCalc.PerformClick()
            ' A failed calculation shows its message, empties every result label and removes the
            ' graph image.
            Assert.Equal(c.Key & "||||||||", f.lblWarning.Text & R(f))
            Assert.Null(f.picGraph.Image)
        Next
    End Sub

    <Fact>
    Public Sub PileClassClearsTheResultAndStaysWithTheCase()
        Dim f = StartMain() : Fill(f, "P1")
        f.btnCalc.PerformClick()
        ' Changing the class on screen clears the results that were shown.
        f.cboPile.SelectedIndex = 2
        Assert.Equal("||||||||", R(f))
        ' The case is stored with class index 2. Moving away and back restores that class and
        ' recalculates the same OK figures, even though index 4 was picked in between.
        f.btnPutData.PerformClick() : f.cboPile.SelectedIndex = 4 : f.btnBefore.PerformClick()
        Assert.Equal("C 種 " & OK, f.cboPile.Text & " " & R(f))
    End Sub

    <Fact>
    Public Sub RegisteredPilesAreAddedUsedDeletedAndKept()
        Dim f = StartMain() : Fill(f, "P1")
        f.cboPile.SelectedIndex = 1
        ' With no registered pile, selecting one from the list is disabled.
        Assert.False(f.LinkSelect.Enabled)
        ClickLink(f.LinkRegist) : ClickLink(f.LinkRegist)
        ' The first registration shows no message; only the repeated one does.
        Assert.Equal({"この部材は登録済みです"}, Messages)
        ' One pile is already registered, so the 19 diameters from 310 to 490 fill the list to 20.
        ' The 20th attempt, at 500, is refused with the limit message.
        For i As Integer = 1 To 20 : f.txtDatf2.Text = CStr(300 + 10 * i) : ClickLink(f.LinkRegist) : Next
        Assert.Equal("20 これ以上データを追加できません", f.lvPileList.Items.Count & " " & Messages.Last())
        f.lvPileList.Items(0).Selected = True
        Dim row As String = String.Join(",", f.lvPileList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))
        f.mnuNew.PerformClick() : ClickLink(f.LinkSelect)
        Assert.Equal(row, String.Join(",", f.txtDatf2.Text, f.cboPile.Text, f.txtDatf3.Text, f.txtDatf4.Text, f.txtDatf5.Text))
        ' Item 0 is the 310 pile, not the 600 pile registered first. Its columns are diameter,
        ' class, thickness, Ae and Ie, and selecting it copies them into the form after mnuNew.
        Assert.Equal("310,B 種,90,1500,483.4", row)
        ClickLink(f.LinkDelete)
        Assert.Equal(19, f.lvPileList.Items.Count)
        f.mnuExit.PerformClick()
        ' The list is restarted without being deleted: deleting the 310 pile left 19 piles, with
        ' 320 first.
        Dim g = StartMain(True)
        Assert.Equal("19 True 320", g.lvPileList.Items.Count & " " & g.LinkSelect.Enabled & " " & g.lvPileList.Items(0).Text)
    End Sub

    <Fact>
    Public Sub CasesArePutListedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' Stores P1, P2 and P3 with M 50, 100 and 150. After each store the form shows a new case
        ' with Fc 85, σe 4 and an empty diameter.
        For Each c In {"P1", "P2", "P3"} : Fill(f, c, CStr(50 * CInt(c.Substring(1)))) : f.btnPutData.PerformClick() : Next
        Assert.Equal("P1,P2,P3,新しいデータ 4 / 3 85 4 ", Titles(f) & " " & f.lblDataNum.Text & " " & f.txtDatf0.Text & " " & f.txtDatf1.Text & " " & f.txtDatf2.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("P3 150 " & OK, f.txtTitle.Text & " " & f.txtDatf8.Text & " " & R(f))
        ' The edited title goes into stored case 1 when btnNext moves away, with no explicit
        ' store.
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "P2x" : f.btnNext.PerformClick()
        Assert.Equal("P2x 150", f.cboTitle.Items(1) & " " & f.txtDatf8.Text)
        f.mnuNextData.PerformClick() : f.btnNewData.PerformClick() : f.mnuNewData.PerformClick()
        ' On the new-case slot, duplicating fills the form with P3's values.
        f.btnDuplicate.PerformClick()
        Assert.Equal("P3 150", f.txtTitle.Text & " " & f.txtDatf8.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 0, AddressOf d.btnOk.PerformClick))
        f.mnuCopyData.PerformClick()
        Assert.Equal("P1 50", f.txtTitle.Text & " " & f.txtDatf8.Text)
        ' Yes answers the confirmation that deleting asks for.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(1, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("P1,P3,新しいデータ", Titles(f))
        ' Selects P3, at index 1 after the delete, and moves it up above P1.
        WhenShown(Of frmSortData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnUp.PerformClick, AddressOf d.btnOK.PerformClick))
        f.mnuSortData.PerformClick()
        Assert.Equal("P3,P1,新しいデータ", Titles(f))
        ' A case that does not calculate is not stored.
        Fill(f, "E") : f.txtDatf0.Text = "" : f.mnuPutData.PerformClick()
        Assert.Equal("P3,P1,新しいデータ 杭の材料の値に誤りがある", Titles(f) & " " & f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBackInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p033files")).FullName
        Dim bin = Path.Combine(dir, "a.R05"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.R05")
        ' Old outputs are removed so each run starts from no files.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        ' Class index 5 is stored with the case. The XML check and the reopen both expect F 種.
        Fill(f, "甲") : f.cboPile.SelectedIndex = 5 : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Fill(f, "乙", "200") : f.btnPutData.PerformClick()
        ' mnuSave writes to the file saved last, without a dialog, and now includes both cases.
        f.mnuSave.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The old-format save refuses an .xml name with this message.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' Compares the first two Int16 header words of each binary file, the class element in the
        ' XML, and the window title, which follows the name of the last file saved.
        Assert.Equal("2 5005 1905 True o - RALBEVAN 杭の設計", BitConverter.ToInt16(File.ReadAllBytes(bin), 0) & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2) & " " & BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & File.ReadAllText(xml).Contains("<種別 ID=""5"">F 種</種別>") & " " & f.Text)
        MessageAnswer = DialogResult.Yes
        ' The title edit is stored when btnBefore moves away, so mnuNew asks first. Yes discards
        ' the cases.
        f.txtTitle.Text = "changed" : f.btnBefore.PerformClick() : f.mnuNew.PerformClick()
        Assert.Equal("無題 - RALBEVAN 杭の設計 新しいデータ", f.Text & " " & Titles(f))
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            ' XML goes through mnuOpen and the binaries through btnOpen, so both open paths are
            ' used.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙,新しいデータ 甲 F 種 483.4 " & OK, String.Join(" ", Titles(g), g.txtTitle.Text, g.cboPile.Text, g.txtDatf5.Text, R(g)))
            g.btnNext.PerformClick()
            ' The second case reopens with M 200, and its tension-side result is -5.08 as in
            ' CalcShows.
            Assert.Equal("200 -5.08", g.txtDatf8.Text & " " & g.lblResf3.Text)
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeldBefore()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p033bad")).FullName
        Dim xml = Path.Combine(dir, "whole.xml"), bad = Path.Combine(dir, "bad.xml")
        File.Delete(xml)
        Dim f = StartMain()
        Fill(f, "P1") : f.btnPutData.PerformClick() : Fill(f, "P2", "200") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The first record is whole; the file breaks after it.
        Dim text As String = File.ReadAllText(xml)
        ' The cut keeps everything up to and including the first "</Record>", which is nine
        ' characters long, then appends a stray closing tag.
        File.WriteAllText(bad, text.Substring(0, text.IndexOf("</Record>") + 9) & "</wrong>")
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        ' After the failed read, the two cases held before are still there, and P2 still shows M
        ' 200.
        Assert.Equal("P1,P2,新しいデータ P2 200", Titles(f) & " " & f.txtTitle.Text & " " & f.txtDatf8.Text)
    End Sub

    ' A 030_Pile3 .R07 file: two piles 500 x 80 and 450 x 70 (dati(i, 0/1)), Q res2(i,5), M0/Mmax res2(i,7/8).
    Private Function Pile3File(ByVal kind As Integer) As String
        ' Writes, in order: four Int16 header words; 16 doubles; ten Integers, of which index 2
        ' carries kind; six Integers per pile giving diameter and thickness; 20 doubles; two
        ' blocks of 16 result doubles; and a closing Integer.
        Dim p As String = Path.Combine(Path.GetTempPath(), "p033pile3.R07")
        Using w As New BinaryWriter(File.Create(p))
            w.Write(CShort(2)) : w.Write(CShort(5007)) : w.Write(CShort(0)) : w.Write(CShort(0))
            For i As Integer = 0 To 15 : w.Write(0.0#) : Next
            For i As Integer = 0 To 9 : w.Write(If(i = 2, kind, 0)) : Next
            For Each v In {500, 80, 0, 0, 0, 0, 450, 70, 0, 0, 0, 0} : w.Write(v) : Next
            For i As Integer = 0 To 19 : w.Write(0.0#) : Next
            For i As Integer = 0 To 1
                ' Pile 0 gets Q 100, M0 60 and Mmax -120. Pile 1 gets Q 80, M0 160 and Mmax -120.
                For j As Integer = 0 To 15 : w.Write(If(j = 5, 100.0# - 20 * i, If(j = 7, 60.0# + 100 * i, If(j = 8, -120.0#, 0.0#)))) : Next
            Next
            w.Write(0)
        End Using
        Return p
    End Function

    <Fact>
    Public Sub ImportMakesACaseOfEachPileOfAPrecastFile()
        Dim f = StartMain() : Fill(f, "P1") : f.btnPutData.PerformClick()
        ' The diameter, thickness, M and Q fields are left empty. The import fills them for each
        ' pile and keeps the other values entered here.
        Fill(f, "", "", {"80", "8", "", "", "1200", "300", "900", "100", "", ""})
        FileDialog(f.OpenFileDialog2, Pile3File(1), f.mnuImport)
        Assert.Equal("P1,杭 1,杭 2,新しいデータ 4 / 3", Titles(f) & " " & f.lblDataNum.Text)
        f.cboTitle.SelectedIndex = 1
        ' M is 120 for the first pile, from Mmax -120 against M0 60. The second pile, checked
        ' next, gets M 160, so M takes the larger of the two by size.
        Assert.Equal("80 8 500 80 1200 300 900 100 120 100", String.Join(" ", Enumerable.Range(0, 10).Select(Function(i) f.Panel2.Controls.Find("txtDatf" & i, True)(0).Text)))
        f.btnNext.PerformClick()
        Assert.Equal("450 70 160 80 ", f.txtDatf2.Text & " " & f.txtDatf3.Text & " " & f.txtDatf8.Text & " " & f.txtDatf9.Text & " " & f.lblWarning.Text)
        FileDialog(f.OpenFileDialog2, Pile3File(0), f.mnuImport)
        ' A file whose kind word is 0 is refused with a mismatch message, and no case is added:
        ' the count stays at four.
        Assert.Equal("杭の種別が一致しません 4", Messages.Last() & " " & f.cboTitle.Items.Count)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        ' Twelve cases, so the preview needs more than one page.
        For i As Integer = 1 To 12 : Fill(f, "P" & i) : f.btnPutData.PerformClick() : Next
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview finish drawing before its print button is pressed. The
        ' PrintPage handler above counts the pages printed.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.btnPreview.PerformClick()
        Assert.True(pages > 1, pages & " pages")
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Messages was cleared after the cases were stored, so these four refusals are the only
        ' entries: the preview's print button and the three print commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() shown = True, AddressOf d.btnCancel.PerformClick))
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub ExitAsksWhenDataChanged()
        Dim f = StartMain() : Fill(f, "P1") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel on the question leaves the form open.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ False", Messages.Last() & " " & f.IsDisposed)
        MessageAnswer = DialogResult.Yes
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitAsksWhenTheClassOfAStoredCaseChanged()
        Dim p As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p033exit")).FullName, "a.R05")
        Dim f = StartMain() : Fill(f, "P1") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, p, f.btnSave)
        f.btnBefore.PerformClick() : f.cboPile.SelectedIndex = 3
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' The whole Messages list is compared, so the save produced no message and the class
        ' change alone makes exit ask.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ False", String.Join(",", Messages) & " " & f.IsDisposed)
    End Sub
End Class
