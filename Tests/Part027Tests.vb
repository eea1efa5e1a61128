Option Strict Off

Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Pile2

' 027_Pile2 (杭の許容支持力) driven from its start: Sub Main's SetUserInfo(1, 6), then MainForm.
' The user L/d table goes to a folder of the test's own, given through the registry.
Public Class Part027Tests
    Implements IDisposable

    ''' <summary>
    ''' A GUID makes the folder unique; xUnit builds one instance per test, so each test gets its
    ''' own folder.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "p027" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Every main window a test starts is collected here and disposed together in Dispose.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' The user folder is given through this registry value, so the L/d table written by the
        ' tests lands under dir.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.SetValue("UserFolder", Path.Combine(dir, "user")) : End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Yes answers any question a window asks while it is disposed; MessageAnswer is set to OK
        ' afterwards.
        MessageAnswer = DialogResult.Yes
        opened.ForEach(Sub(f) f.Dispose())
        MessageAnswer = DialogResult.OK
        ' DeleteValue with False does nothing if the value is already gone.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.DeleteValue("UserFolder", False) : End Using
        ' Deletes the folder with everything the tests wrote into it.
        Directory.Delete(dir, True)
    End Sub

    Private Function StartMain() As MainForm
        UiTestHelper.Start()
        ' SetUserInfo must return True before the window is built; its two ids come from modMain.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New MainForm
        ' Added before Show, so the window is disposed even if Show or a later assert fails.
        opened.Add(f) : f.Show()
        Return f
    End Function

    ' N, α, Ns, Ls, qu, Lc, γ, L, LB/d into txtDatq0..8.
    Private Sub Fill(ByVal f As MainForm, ParamArray ByVal v() As String)
        ' Boxes beyond the values given keep their text; for example, CastInPlace gives eight
        ' values and leaves txtDatq8.
        For i As Integer = 0 To v.Length - 1 : f.Controls.Find("txtDatq" & i, True)(0).Text = v(i) : Next
    End Sub

    ' The next pile dialog T: each row typed into txtData0.. and 追加 pressed, then 閉じる.
    Private Sub Add(Of T As Form)(ByVal f As MainForm, ParamArray ByVal rows()() As String)
        WhenShown(Of T)(Sub(d)
                            For Each r As String() In rows
                                ' Controls("txtData" & i) looks only at the dialog's direct
                                ' children, by name.
                                For i As Integer = 0 To r.Length - 1 : d.Controls("txtData" & i).Text = r(i) : Next
                                ' Each row is added with btnOK, and the dialog stays open for the
                                ' next row.
                                CType(d.Controls("btnOK"), Button).PerformClick()
                            Next
                            ' btnCancel closes the dialog after the last row.
                            CType(d.Controls("btnCancel"), Button).PerformClick()
                        End Sub)
        ' WhenShown is set up before the link that opens the dialog is clicked.
        ClickLink(f.LinkAddData)
    End Sub

    Private Function Rows(ByVal lv As ListView) As String
        ' Subitems are trimmed and joined with commas, and rows with " | "; empty columns stay as
        ' empty fields, which the asserts count on.
        Return String.Join(" | ", lv.Items.Cast(Of ListViewItem).Select(Function(it) String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text.Trim()))))
    End Function

    ' Cast-in-place A, d 1000, L 7 m: L/d 7 takes 240 off Ra2 (table row L/d 7, column 1000).
    Private Sub CastInPlace(ByVal f As MainForm)
        ' L is 7 (txtDatq7); 7 m over d 1000 gives L/d 7.0.
        Fill(f, "40", "1", "10", "8", "50", "4", "20", "7")
        ' The row gives d 1000, an empty second field, 1, and 1500 for the last column.
        Add(Of frmPileData1)(f, {"1000", "", "1", "1500"})
    End Sub
    ''' <summary>
    ''' The expected lvPile1 row after calculating CastInPlace: d, blank, 1 shown as 1.00, the
    ''' results with L/d 7.0 and the 240 reduction, then 1500.
    ''' </summary>
    Private Const CAST As String = "1000,,1.00,1571,381,110,1842,7.0,240,1842,1760,1500"

    <Fact>
    Public Sub StartShowsTheCastInPlacePanelAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' The cast-in-place panel shows at start, with Cn 150 read-only next to its two other
        ' values.
        Assert.Equal("無題 - 杭の許容支持力 True 150 3.3 0.5 True", String.Join(" ", f.Text, f.PanelPile1.Visible, f.txtCn.Text, f.txtCn1.Text, f.txtCn2.Text, f.txtCn.ReadOnly))
        ' The runner's command line names Tests.dll: Load reads it as a data file and refuses it.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub PileKindAndOptionsSetThePanelInputsAndDefaults()
        Dim f = StartMain()
        ' Gives the visibility of the three panels, then Cn and whether five inputs are enabled,
        ' as one string.
        Dim state As Func(Of String) = Function() String.Join(" ", {f.PanelPile1, f.PanelPile2, f.PanelPile3}.Select(Function(p) p.Visible)) & " " & String.Join(" ", f.txtCn.Text, f.cboOpt1.Enabled, f.cboOpt4.Enabled, f.LinkLD.Enabled, f.txtDatq8.Enabled, f.txtDat00.Enabled)
        f.cboOpt0.SelectedIndex = 3
        ' Index 3 shows panel 2 with Cn 300.
        Assert.Equal("False True False 300 True False False False False", state())
        f.cboOpt1.SelectedIndex = 1
        ' cboOpt1 at 1 sets Cn to 200.
        Assert.Equal("False True False 200 True False False False False", state())
        f.cboOpt0.SelectedIndex = 4
        ' Index 4 shows panel 3, where txtDatq8 is the only one of the five inputs enabled.
        Assert.Equal("False False True 300 False False False True False", state())
        f.cboOpt0.SelectedIndex = 1 : f.cboOpt3.SelectedIndex = 1
        ' Back on panel 1 with cboOpt3 at 1: Cn is 150, and cboOpt4, LinkLD and txtDat00 are
        ' enabled.
        Assert.Equal("True False False 150 False True True False True", state())
        ' With chkDefault off, the typed 120 survives the kind change and txtCn becomes editable.
        f.chkDefault.Checked = False : f.txtCn.Text = "120" : f.cboOpt0.SelectedIndex = 0
        Assert.Equal("120 False", f.txtCn.Text & " " & f.txtCn.ReadOnly)
    End Sub

    <Fact>
    Public Sub PileRowsAreAddedEditedDeletedAndCleared()
        Dim f = StartMain()
        ' Two rows are added in one visit of the dialog.
        Add(Of frmPileData1)(f, {"1000", "1500", "0.9", ""}, {"800", "", "1", "2000"})
        ' 0.9 and 1 show with two decimals; the calculated columns stay empty before Calc.
        Assert.Equal("1000,1500,0.90,,,,,,,,, | 800,,1.00,,,,,,,,,2000", Rows(f.lvPile1))
        Dim seen As String = ""
        ' Run does its steps in order: read the dialog as it opens for the edit, change d to 1200,
        ' confirm.
        WhenShown(Of frmPileData1)(Sub(d) Run(Sub() seen = d.txtData0.Text & " " & d.txtData2.Text & " " & d.btnOK.Text, Sub() d.txtData0.Text = "1200", AddressOf d.btnOK.PerformClick))
        f.lvPile1.Items(1).Selected = True : ClickLink(f.LinkUpdateData)
        ' The edit dialog opens with row 1's values, and btnOK reads 完了.
        Assert.Equal("800 1 完了 1200,,1.00,,,,,,,,,2000", seen & " " & Rows(f.lvPile1).Split("|"c)(1).Trim())
        WhenShown(Of frmPileData1)(Sub(d) Run(Sub() d.txtData3.Text = "900", AddressOf d.btnOK.PerformClick))
        ' OnDoubleClick is protected, so reflection raises DoubleClick on the list; with row 1
        ' still selected, it opens the edit dialog.
        GetType(ListView).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.lvPile1, {EventArgs.Empty})
        ' The typed fourth field, 900, becomes the last column.
        Assert.EndsWith(",900", Rows(f.lvPile1))
        ' Yes confirms deleting the selected row 1.
        MessageAnswer = DialogResult.Yes : ClickLink(f.LinkDeleteData)
        Assert.Equal("1000,1500,0.90,,,,,,,,,", Rows(f.lvPile1))
        ' Nothing is selected after the delete, so both links refuse.
        ClickLink(f.LinkUpdateData) : ClickLink(f.LinkDeleteData)
        ' Messages holds exactly the confirmation and the two refusals.
        Assert.Equal({"選択されたデータを削除してもよろしいですか？", "データが選択されていません", "データが選択されていません"}, Messages)
        ' Steel and precast rows keep their own layouts; the 16th row is refused.
        f.cboOpt0.SelectedIndex = 4
        Add(Of frmPileData3)(f, {"500", "9.5", "1", ""})
        ' d shows with one decimal, 500.0.
        Assert.Equal("500.0,9.5,1,,,,,,,,,", Rows(f.lvPile3))
        f.cboOpt0.SelectedIndex = 2
        ' Sixteen identical rows are typed in one visit.
        Add(Of frmPileData2)(f, Enumerable.Repeat(New String() {"400", "2", "700"}, 16).ToArray())
        ' The list stops at 15 rows, and the sixteenth gives the refusal.
        Assert.Equal("15 400,2,,,,,,,,,700 これ以上データを追加できません", f.lvPile2.Items.Count & " " & Rows(f.lvPile2).Split("|"c)(0).Trim() & " " & Messages.Last())
        ClickLink(f.LinkClearData)
        ' Clearing empties only the list shown; lvPile1 and lvPile3 keep their one row each.
        Assert.Equal("0 1 1", f.lvPile2.Items.Count & " " & f.lvPile1.Items.Count & " " & f.lvPile3.Items.Count)
    End Sub

    <Fact>
    Public Sub CalcShowsTheResultsOfEachPile()
        Dim f = StartMain() : CastInPlace(f)
        f.btnCalc.PerformClick()
        Assert.Equal(CAST, Rows(f.lvPile1))
        ' A bulb of 2000: R1 on its area with β 0.94; its L/d of 4.7 is below the table's 5, so
        ' the reduction, Ra1 and Ra2 stay blank.
        Add(Of frmPileData1)(f, {"1500", "2000", "0.8", ""}) : f.mnuCalc.PerformClick()
        Assert.Equal(CAST & " | 1500,2000,0.80,5906,572,247,6231,4.7,,,,", Rows(f.lvPile1))
        ' RALBEVAN B driven, 400 with 1 joint: Ra1 by class, 5 % less per joint; Ra2 by diameter.
        f.cboOpt0.SelectedIndex = 2 : f.cboOpt2.SelectedIndex = 1 : f.txtDatq7.Text = "10"
        Add(Of frmPileData2)(f, {"400", "1", ""}) : f.btnCalc1.PerformClick()
        ' The joint's 0.05 appears in the row beside its results.
        Assert.Equal("400,1,503,152,655,25,,0.05,998,800,", Rows(f.lvPile2))
        ' Steel 500 x 10 at LB/d 3: closure η 0.5 on R1, Ra1 from the thin-wall steel strength.
        f.cboOpt0.SelectedIndex = 4 : f.txtDatq8.Text = "3"
        Add(Of frmPileData3)(f, {"500", "10", "", ""}) : f.btnCalc.PerformClick()
        Assert.Equal("500.0,10.0,,393,191,583,20,,,1929,,", Rows(f.lvPile3))
    End Sub

    <Fact>
    Public Sub AFractionalLdTakesItsShareOfTheStepToTheNextRow()
        Dim f = StartMain()
        ' L 9.6 m on d 1000: L/d 9.6 lies 0.6 of the way from row 9 (80) to no reduction at 10.
        Fill(f, "40", "1", "10", "8", "50", "4", "20", "9.6")
        Add(Of frmPileData1)(f, {"1000", "", "1", ""})
        f.btnCalc.PerformClick()
        ' Fields 7 to 10 of the row: L/d, the reduction and the two values after it.
        Assert.Equal("9.6,32,1801,1968", String.Join(",", Rows(f.lvPile1).Split(","c).Skip(7).Take(4)))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each entry pairs the expected warning with the step that causes it.
        Dim bad As New Dictionary(Of String, Action) From {
            {"杭のデータが指定されていない", Sub() ClickLink(f.LinkClearData)},
            {"Nの値が60を超える", Sub() f.txtDatq0.Text = "61"},
            {"Nsの値が30を超える", Sub() f.txtDatq2.Text = "31"},
            {"quの値が30を超える", Sub() f.txtDatq4.Text = "201"},
            {"径が200mm以下の杭は取り扱えない", Sub() Add(Of frmPileData1)(f, {"150", "", "1", ""})},
            {"L/d低減値が登録されていない", Sub() f.cboOpt4.SelectedIndex = 1},
            {"鋼管杭の板厚の値に誤りがある", Sub() Run(Sub() f.cboOpt0.SelectedIndex = 4, Sub() Add(Of frmPileData3)(f, {"500", "", "", ""}))},
            {"「根入れ深さ/外径」の値に誤りがある", Sub() Run(Sub() f.cboOpt0.SelectedIndex = 4, Sub() Add(Of frmPileData3)(f, {"500", "10", "", ""}))},
            {"「根入れ深さ/外径」の値が2.0を下回る", Sub() Run(Sub() f.cboOpt0.SelectedIndex = 4, Sub() f.txtDatq8.Text = "1.9", Sub() Add(Of frmPileData3)(f, {"500", "10", "", ""}))}}
        For Each c In bad
            ' Yes answers New's discard question, so each case starts from a fresh CastInPlace.
            MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick() : CastInPlace(f)
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            ' The warning is compared right after mnuCalc.
            Assert.Equal(c.Key, f.lblWarning.Text)
        Next
        ' No results: preview and save are refused.
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' After the loop, the last bad case is still on screen, so preview and save have no
        ' results.
        f.btnPreview.PerformClick() : FileDialog(f.SaveFileDialog1, Path.Combine(dir, "bad.R06"), f.mnuName)
        ' No page is printed and no file is written.
        Assert.Equal("0 False", pages & " " & File.Exists(Path.Combine(dir, "bad.R06")))
    End Sub

    Private Sub Run(ParamArray ByVal steps() As Action)
        ' Runs the actions in order; it is used where one lambda needs several steps.
        Array.ForEach(steps, Sub(a) a())
    End Sub

    <Fact>
    Public Sub RegisteredLdTableIsWrittenAndUsedAfterARestart()
        Dim f = StartMain() : CastInPlace(f)
        Dim shown As String = ""
        WhenShown(Of frmPileLd)(Sub(d)
                                    shown = d.Text & " " & d.dgvLd.Rows(0).Cells(0).Value & " " & d.dgvLd.Rows(4).Cells(13).Value & " " & d.dgvLd.Columns(3).HeaderText & " " & d.dgvLd.Rows(2).HeaderCell.Value
                                    ' Row 2, column 3 is set to 500 only after the values above
                                    ' are read.
                                    d.dgvLd.Rows(2).Cells(3).Value = "500" : d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkLD)
        ' The title, two cells, a column header, and row 2's header 7.
        Assert.Equal("L / d 低減値の登録 400 15500 1000 7", shown)
        ' The table file is written under the user folder set in the constructor.
        Dim tbl As String = Path.Combine(dir, "user", "RCS8.tbl")
        Dim b() As Byte = File.ReadAllBytes(tbl)
        ' The file is 412 bytes, and the Int32 at 132 + 4 × 31 = 256 holds the typed 500.
        Assert.Equal("412 810 133 70 400 500", String.Join(" ", b.Length, BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 44), BitConverter.ToInt32(b, 48), BitConverter.ToInt32(b, 132), BitConverter.ToInt32(b, 132 + 4 * 31)))
        ' 登録値: the registered row is not scaled by 10 (0.1 x 500 = 50 off Ra2).
        f.cboOpt4.SelectedIndex = 1 : f.btnCalc.PerformClick()
        ' Fields 8 to 10: the reduction and the two values after it.
        Assert.Equal("50,1842,1950", String.Join(",", Rows(f.lvPile1).Split(","c).Skip(8).Take(3)))
        ' A second window reads the same file and must give the same row.
        Dim g = StartMain() : CastInPlace(g) : g.cboOpt4.SelectedIndex = 1 : g.btnCalc.PerformClick()
        Assert.Equal(Rows(f.lvPile1), Rows(g.lvPile1))
        ' Registering again keeps the other sections and the block's place; cancelling writes nothing.
        Using fs As New FileStream(tbl, FileMode.Open) : fs.Position = 4 : fs.Write(BitConverter.GetBytes(7), 0, 4) : fs.Write(BitConverter.GetBytes(3), 0, 4) : End Using
        ' The dialog shows 500 from the file, and OK registers it again.
        WhenShown(Of frmPileLd)(Sub(d) Run(Sub() shown = CStr(d.dgvLd.Rows(2).Cells(3).Value), AddressOf d.btnOK.PerformClick))
        ClickLink(g.LinkLD)
        ' An edit followed by Cancel must leave the file as it was.
        WhenShown(Of frmPileLd)(Sub(d) Run(Sub() d.dgvLd.Rows(0).Cells(0).Value = "1", AddressOf d.btnCancel.PerformClick))
        ClickLink(g.LinkLD)
        b = File.ReadAllBytes(tbl)
        ' The size, the two written values, 133 and 400 are unchanged.
        Assert.Equal("500 412 7 3 133 400", String.Join(" ", shown, b.Length, BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), BitConverter.ToInt32(b, 44), BitConverter.ToInt32(b, 132)))
    End Sub

    <Fact>
    Public Sub RegisteringTheShownLdTableLeavesTheResults()
        Dim f = StartMain() : CastInPlace(f)
        ' Calculated first, so results exist before the dialog opens.
        f.btnCalc.PerformClick()
        ' OK without an edit registers the table as shown.
        WhenShown(Of frmPileLd)(Sub(d) d.btnOK.PerformClick())
        ClickLink(f.LinkLD)
        f.cboOpt4.SelectedIndex = 1 : f.btnCalc.PerformClick()
        Assert.Equal(CAST, Rows(f.lvPile1))
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBack()
        Dim bin = Path.Combine(dir, "a.R06"), xml = Path.Combine(dir, "b.xml"), old = Path.Combine(dir, "c.R06")
        ' Calculated before saving, so the file carries results.
        Dim f = StartMain() : CastInPlace(f) : f.btnCalc.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The Int16 at byte 0 is 1, and the one at byte 2 is 5006.
        Assert.Equal("a - 杭の許容支持力 1 5006", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 0) & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old format puts 1906 at byte 2.
        Assert.Equal(1906, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        ' Binary and legacy read back with their results (the legacy file recalculated).
        For Each p In {bin, old}
            Dim g = StartMain()
            ' bin opens with btnOpen and the legacy file with mnuOpen.
            FileDialog(g.OpenFileDialog1, p, If(p = bin, g.btnOpen, g.mnuOpen))
            Assert.Equal(CAST & " " & Path.GetFileNameWithoutExtension(p) & " - 杭の許容支持力", Rows(g.lvPile1) & " " & g.Text)
        Next
        ' XML: a RALBEVAN case comes back to its own list, to be calculated again.
        f.cboOpt0.SelectedIndex = 2 : Add(Of frmPileData2)(f, {"400", "1", "700"}) : f.btnCalc.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim h = StartMain()
        FileDialog(h.OpenFileDialog1, xml, h.mnuOpen)
        ' The XML brings back panel 2 and the row without results, and lvPile1 is empty.
        Assert.Equal("True 400,1,,,,,,,,,700 0", h.PanelPile2.Visible & " " & Rows(h.lvPile2) & " " & h.lvPile1.Items.Count)
        h.btnCalc.PerformClick()
        ' Recalculating gives the same row as before saving.
        Assert.Equal(Rows(f.lvPile2), Rows(h.lvPile2))
        MessageAnswer = DialogResult.Yes : h.mnuNew.PerformClick()
        ' New clears back to an untitled window with an empty list.
        Assert.Equal("無題 - 杭の許容支持力 0", h.Text & " " & h.lvPile2.Items.Count)
    End Sub

    <Fact>
    Public Sub PreviewDrawsOnePageAndPrintingIsRefused()
        Dim f = StartMain() : CastInPlace(f) : f.btnCalc.PerformClick()
        ' Clears the refusal left by StartMain's command-line file.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview load before its print button is pressed.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.btnPreview.PerformClick()
        f.mnuPrint.PerformClick() : f.btnPrint.PerformClick()
        ' One page and three refusals: the preview's print, mnuPrint and btnPrint.
        Assert.Equal("1 体験版では印刷は行えません,体験版では印刷は行えません,体験版では印刷は行えません", pages & " " & String.Join(",", Messages))
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() shown = True, AddressOf d.btnCancel.PerformClick))
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub ExitAsksWhenDataChanged()
        Dim f = StartMain() : CastInPlace(f) : f.btnCalc.PerformClick()
        ' An XML file broken partway fails to open (the discard question answered Yes); the edits stay unsaved.
        Dim cut As String = Path.Combine(dir, "cut.xml")
        ' The file ends in the middle of a tag.
        File.WriteAllText(cut, "<?xml version=""1.0"" encoding=""utf-8""?><杭の許容支持力><Result><d>1000</d></Result><Res")
        ' Yes answers the discard question, so the open goes ahead and fails.
        MessageAnswer = DialogResult.Yes : FileDialog(f.OpenFileDialog1, cut, f.mnuOpen)
        ' Only the exit question is checked after this.
        Messages.Clear()
        ' Cancel keeps the window.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.False(f.IsDisposed)
        MessageAnswer = DialogResult.Yes : f.mnuExit.PerformClick()
        ' The exit question is the first message.
        Assert.Equal("True データの保存を行わずに終了してもよろしいですか？", f.IsDisposed & " " & Messages(0))
    End Sub

    <Fact>
    Public Sub ExitStaysOpenUntilTheSaveChosenThereIsWritten()
        ' 61 is over the N limit, so the calculation sets the warning.
        Dim f = StartMain() : CastInPlace(f) : f.txtDatq0.Text = "61" : f.btnCalc.PerformClick()
        Dim xml As String = Path.Combine(dir, "exit.xml")
        ' Save chosen (No) while an input error keeps the data from being saved: nothing is written
        ' and the form stays.
        MessageAnswer = DialogResult.No
        ' No at exit picks the save, and the dialog is given the XML path.
        FileDialog(f.SaveFileDialog1, xml, f.mnuExit)
        Assert.Equal("False False", f.IsDisposed & " " & File.Exists(xml))
        ' Calculated, the XML written at the close lets it close.
        f.txtDatq0.Text = "40" : f.btnCalc.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuExit)
        Assert.Equal("True True", f.IsDisposed & " " & File.Exists(xml))
    End Sub
End Class
