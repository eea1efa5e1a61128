Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports Pile3

' 030_Pile3 (杭の地震時応力) driven from its start: Sub Main's SetUserInfo(1, 7), then MainForm.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part030Tests
    Implements IDisposable

    ''' <summary>
    ''' Registry key under the current user where the default Young's moduli DefPile1, DefPile2 and
    ''' DefPile3 are kept; StartMain clears them, and two tests write or read them.
    ''' </summary>
    Private Const KEY As String = "Software\Structure\RCS8\Startup"
    Private ReadOnly opened As New List(Of Form)
    ''' <summary>
    ''' Holds the messages raised while the main window was loading; StartMain replaces it on each
    ''' start, so it describes the latest start only.
    ''' </summary>
    Private started As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MessageAnswer is shared with the helpers, so a Yes or No set by one test would otherwise
        ' answer the next test's questions.
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    Private Function StartMain() As MainForm
        UiTestHelper.Start()
        ' SetUserInfo must succeed before MainForm is built; the assert stops the test at this
        ' point if it does not.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' Removing the three values makes MainForm load the built-in moduli (2.1 4 20.5 in the
        ' first test). DeleteValue with False does not throw when a value is already absent.
        Using k = Registry.CurrentUser.CreateSubKey(KEY)
            For Each v In {"DefPile1", "DefPile2", "DefPile3"} : k.DeleteValue(v, False) : Next
        End Using
        Dim f As New MainForm
        ' Each window is kept in opened so that Dispose closes it even when an assert fails.
        opened.Add(f) : f.Show()
        ' The startup messages are copied before Messages is cleared, so later asserts see only
        ' the messages of their own steps.
        started = Messages.ToList() : Messages.Clear()
        Return f
    End Function

    ''' <summary>
    ''' Runs the actions in the given order, so one lambda passed to WhenShown can hold several
    ''' steps.
    ''' </summary>
    Private Sub Run(ParamArray ByVal steps() As Action)
        Array.ForEach(steps, Sub(a) a())
    End Sub

    ' Adds a pile row through the row dialog, one value a box.
    Private Sub AddRow(ByVal f As MainForm, ParamArray ByVal v() As String)
        ' The dialog action is registered before the click that opens it. Each box in txtData
        ' takes the entry of v at its own index, so v needs one entry per box or the indexing
        ' throws; an empty string leaves that box blank.
        WhenShown(Of frmPileData)(Sub(d) Run(Sub() d.txtData.ForEach(Sub(t) t.Text = v(d.txtData.IndexOf(t))), AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkAddData)
    End Sub

    ' 1000 kN on the lowest floor, weights 20000 and 10000 kN, k 0.1; α from embedment 4 m and
    ' height 16 m; kh from N 10; D1200 x 4 piles 20 m and D1000 x 2 of the default length 20 m.
    Private Sub Fill(ByVal f As MainForm)
        ' cboOpt0 index 1 enables txtDatq4 and txtDatq5, the embedment and height boxes, and
        ' disables txtDatq7 (see the option test).
        f.txtDatq0.Text = "1000" : f.txtDatq1.Text = "20000" : f.txtDatq2.Text = "10000"
        f.cboOpt0.SelectedIndex = 1 : f.txtDatq4.Text = "4" : f.txtDatq5.Text = "16"
        f.txtDatq8.Text = "10" : f.txtDatq6.Text = "20"
        AddRow(f, "1200", "4", "20")
        ' The empty third value leaves the length blank, so the row is computed with the default
        ' length and is shown with that field empty.
        AddRow(f, "1000", "2", "")
    End Sub

    Private Function Rows(ByVal lv As ListView) As String
        ' Items are joined with " / " and the trimmed subitems of each item with commas, so an
        ' empty subitem still keeps its comma, e.g. "1200,4,20.00,,,,,,,".
        Return String.Join(" / ", lv.Items.Cast(Of ListViewItem).Select(Function(it) String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text.Trim()))))
    End Function
    Private Function Res(ByVal f As MainForm) As String
        ' The warning comes first; on success it is empty, so the string starts with a space, as
        ' in A.
        Return String.Join(" ", f.lblWarning.Text, f.lblRes10.Text, f.lblRes11.Text, f.lblRes12.Text)
    End Function

    ''' <summary>
    ''' Expected for Fill after a calculation: the three result labels, then both rows of lvPile1.
    ''' The second row's length stays blank because it was entered blank.
    ''' </summary>
    Private Const A As String = " 2263 0.434 4.7 | 1200,4,20.00,15446,403,4.32,0.71,935,194,7.28 / 1000,2,,17709,325,5.12,0.83,634,132,6.14"

    <Fact>
    Public Sub StartShowsDefaultsAndHandsTheCommandLineToTheFileReader()
        Dim f = StartMain()
        ' Title, txtDatq3 0.1, txtDatq12 80, cboOpt0 index 1, pile panel 1 visible and the three
        ' default moduli, all checked in one string.
        Assert.Equal("無題 - 杭の地震時応力 0.1 80 1 True 2.1 4 20.5", String.Join(" ", f.Text, f.txtDatq3.Text, f.txtDatq12.Text, f.cboOpt0.SelectedIndex, f.PanelPile1.Visible, String.Join(" ", modMain.e_def)))
        Assert.StartsWith("杭の地震時応力(*.R07)|*.R07|", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) went to the file reader, which refused it.
        Assert.Single(started)
        ' A registry value written before a new window is built is read at load; e_def(1) follows
        ' it, while e_def(0) and e_def(2) keep their defaults.
        Using k = Registry.CurrentUser.CreateSubKey(KEY) : k.SetValue("DefPile2", 3.5) : End Using
        f = New MainForm : opened.Add(f) : f.Show()
        Assert.Equal(3.5, modMain.e_def(1))
    End Sub

    <Fact>
    Public Sub OptionsSwitchInputsListsAndInputColumns()
        Dim f = StartMain()
        ' Reads Enabled for txtDatq4, 5, 10, 7, 8, 9 and 12, in that order; Controls.Find searches
        ' nested containers and the first match is used.
        Dim en As Func(Of String) = Function() String.Join(" ", {4, 5, 10, 7, 8, 9, 12}.Select(Function(i) f.Controls.Find("txtDatq" & i, True)(0).Enabled))
        Assert.Equal("True True False False True False True", en())
        f.cboOpt0.SelectedIndex = 2 : f.cboKh.SelectedIndex = 2 : f.chkOpt1.Checked = True : f.chkOpt6.Checked = False
        Assert.Equal("False False True False False True False  * kh  * Q", en() & " " & f.ColumnHeader104.Text & " " & f.ColumnHeader306.Text)
        f.cboOpt0.SelectedIndex = 0 : f.cboKh.SelectedIndex = 0 : f.chkOpt1.Checked = False
        Assert.Equal("False False False True False True True   kh   Q", en() & " " & f.ColumnHeader205.Text & " " & f.ColumnHeader105.Text)
        ' PanelPile2 is read while cboOpt2 is 1, before the change to 2, because only the panel
        ' for the chosen pile type is visible.
        f.cboOpt2.SelectedIndex = 1 : Dim p2 = f.PanelPile2.Visible And Not f.PanelPile1.Visible
        f.cboOpt2.SelectedIndex = 2
        Assert.Equal("True True False", p2 & " " & f.PanelPile3.Visible & " " & f.PanelPile2.Visible)
    End Sub

    <Fact>
    Public Sub PileRowsAreAddedChangedDeletedAndCleared()
        Dim f = StartMain()
        AddRow(f, "1200", "4", "20")
        f.cboKh.SelectedIndex = 2 : f.chkOpt1.Checked = True
        ' With kh and Q entered per row the dialog takes five values, and the row fills its fourth
        ' and fifth columns.
        AddRow(f, "1000", "2", "15", "30000", "100")
        Assert.Equal("1200,4,20.00,,,,,,, / 1000,2,15.00,30000,100,,,,,", Rows(f.lvPile1))
        Dim seen As String = ""
        f.lvPile1.Items(0).Selected = True
        ' The edit dialog opens filled from the selected row: its title is the edit caption, and
        ' its boxes hold the row's values unformatted (20, not 20.00).
        WhenShown(Of frmPileData)(Sub(d) Run(Sub() seen = d.Text & " " & String.Join(",", d.txtData.Select(Function(t) t.Text)), Sub() d.txtData(2).Text = "25", AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkUpdateData)
        ' After the change the length is shown formatted as 25.00; only the first row is compared.
        Assert.Equal("データの修正 1200,4,20,, 1200,4,25.00,,,,,,,", seen & " " & Rows(f.lvPile1).Split("/"c)(0).Trim())
        ' Yes answers the delete confirmation; it stays Yes for the clear confirmation below.
        MessageAnswer = DialogResult.Yes
        f.lvPile1.Items(0).Selected = True : ClickLink(f.LinkDeleteData)
        ' Nothing is selected after the delete, so the edit link only reports that no data is
        ' selected.
        ClickLink(f.LinkUpdateData)
        Assert.Equal("選択されたデータを削除してもよろしいですか？ データが選択されていません 1000", String.Join(" ", Messages) & " " & Rows(f.lvPile1).Split(","c)(0))
        ' One row remains after the delete, and 14 more make 15. At that count the add link
        ' refuses with a message and opens no dialog.
        For i As Integer = 2 To 15 : f.lvPile1.Items.Add("800") : Next
        Messages.Clear() : ClickLink(f.LinkAddData)
        ' The clear link asks first; the Yes still set empties the list.
        ClickLink(f.LinkClearData)
        Assert.Equal("これ以上データを追加できません すべてのデータを削除してもよろしいですか？ 0", String.Join(" ", Messages) & " " & f.lvPile1.Items.Count)
        f.cboOpt2.SelectedIndex = 2 : f.cboKh.SelectedIndex = 0 : f.chkOpt1.Checked = False
        ' Switching to pile type 2 and back to options 0 makes the steel-pipe list take four
        ' values, the last left blank.
        AddRow(f, "318.5", "6.9", "3", "")
        Assert.Equal("318.5,6.9,3,,,,,,,,", Rows(f.lvPile3))
    End Sub

    <Fact>
    Public Sub DefaultYoungModuliAreStoredAndUsedWithTheCommonOption()
        Dim f = StartMain() : Fill(f)
        Dim seen As String = ""
        ' The dialog records its first box (the default 2.1) before replacing it with 4.2.
        WhenShown(Of frmDefaultE)(Sub(d) Run(Sub() seen = d.txtDatq0.Text, Sub() d.txtDatq0.Text = "4.2", AddressOf d.btnOK.PerformClick))
        ClickLink(f.LinkYoung)
        f.btnCalc1.PerformClick()
        ' The stored DefPile1 is read back through the registry and appended to what the dialog
        ' saw.
        Using k = Registry.CurrentUser.OpenSubKey(KEY) : seen &= " " & k.GetValue("DefPile1") : End Using
        ' The moduli 2.1 before and 4.2 after, the registry and e_def agree on 4.2, and with
        ' chkOpt6 ticked the third result drops from 4.7 (A) to 3.9.
        Assert.Equal("2.1 4.2 4.2  2263 0.434 3.9", seen & " " & modMain.e_def(0) & " " & Res(f))
        ' Unticked, chkOpt6 takes the modulus from txtDatq9; 2.1 there gives the same results as
        ' the default 2.1, so A is expected again.
        f.chkOpt6.Checked = False : f.txtDatq9.Text = "2.1" : f.mnuCalc.PerformClick()
        Assert.Equal(A, Res(f) & " | " & Rows(f.lvPile1))
    End Sub

    <Fact>
    Public Sub CalcSharesTheForceByStiffness()
        Dim f = StartMain() : Fill(f)
        ' btnCalc gives the same result as mnuCalc in the test above.
        f.btnCalc.PerformClick()
        Assert.Equal(A, Res(f) & " | " & Rows(f.lvPile1))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        ' Each key is the warning expected after the change in its value; every change is made on
        ' a fresh Fill so the cases do not mix.
        Dim bad As New Dictionary(Of String, Action(Of MainForm)) From {
            {"杭のデータが指定されていない", Sub(f) f.lvPile1.Items.Clear()},
            {"ヤング係数の値に誤りがある", Sub(f) f.chkOpt6.Checked = False},
            {"kh 算出時のαの値が80を超える", Sub(f) f.txtDatq12.Text = "90"},
            {"杭径または肉厚(板厚)の値に誤りがある", Sub(f) Run(Sub() f.cboOpt2.SelectedIndex = 1, Sub() AddRow(f, "600", "300", "2", "20"))},
            {"khの値が0になる", Sub(f) f.txtDatq8.Text = "0"},
            {"βL < 0.5 は適用外", Sub(f) f.txtDatq6.Text = "1"},
            {"杭の負担力の値が0になる", Sub(f) Run(Sub() f.lvPile1.Items(0).SubItems(1).Text = "0", Sub() f.lvPile1.Items(1).SubItems(1).Text = "0")},
            {"短杭の突出杭は取り扱えない", Sub(f) Run(Sub() f.txtDatq11.Text = "1", Sub() f.txtDatq6.Text = "10")}}
        ' A new main window for each case, since the changes and the stored rows would otherwise
        ' carry over.
        For Each c In bad
            Dim f = StartMain() : Fill(f)
            c.Value.Invoke(f) : f.mnuCalc.PerformClick()
            ' Rows appears on both sides, so the check comes down to the trimmed Res being the
            ' message alone, which holds only when the three result labels are empty.
            Assert.Equal(c.Key & " " & Rows(f.lvPile1), Res(f).Trim() & " " & Rows(f.lvPile1))
        Next
    End Sub

    <Fact>
    Public Sub EnteredShearAndKhPinnedProjectionAndSteelPipeBranches()
        Dim f = StartMain() : Fill(f)
        ' Entered Q and kh are read from the rows; a pinned head with 2 m projection takes the closed form.
        f.cboKh.SelectedIndex = 2 : f.chkOpt1.Checked = True
        ' Subitems 3 and 4 hold the per-row values read when cboKh is 2 and chkOpt1 is ticked:
        ' 15000 on both rows, then 500 and 300 (500 - 200 x i).
        For i As Integer = 0 To 1 : f.lvPile1.Items(i).SubItems(3).Text = "15000" : f.lvPile1.Items(i).SubItems(4).Text = CStr(500 - 200 * i) : Next
        f.btnCalc.PerformClick()
        Dim r1 = Res(f) & " | " & Rows(f.lvPile1)
        ' Per-row Q is turned off, cboOpt3 1 selects the pinned head, and txtDatq11 gives the 2 m
        ' projection.
        f.chkOpt1.Checked = False : f.cboOpt3.SelectedIndex = 1 : f.txtDatq11.Text = "2" : f.btnCalc.PerformClick()
        Dim r2 = Res(f) & " | " & Rows(f.lvPile1)
        ' Pile type 2 uses lvPile3; the projection is cleared and cboKh 1 is used here instead of
        ' the per-row value.
        f.cboOpt2.SelectedIndex = 2 : f.cboOpt3.SelectedIndex = 0 : f.txtDatq11.Text = "" : f.cboKh.SelectedIndex = 1
        AddRow(f, "318.5", "6.9", "3", "20") : f.btnCalc.PerformClick()
        ' Pinned head with projection: M0 0, Mmax = Q/2β √((1+2βh)²+1) e^-atan(1/(1+2βh)), shared by 1/y0.
        Assert.Equal(" 2263 0.434 6.0 | 1200,4,20.00,15000,500,4.28,0.88,1167,243,7.33 / 1000,2,,15000,300,4.91,0.76,611,127,6.40", r1)
        Assert.Equal(" 2263 0.434 23.1 | 1200,4,20.00,15000,427,4.28,0.75,,1282,2.31 / 1000,2,,15000,278,4.91,0.71,,787,1.90", r2)
        ' Steel pipe: E 20.5 (default), I less 2 mm on the radius, τ = 2Q/A on the diameter less 1 mm.
        Assert.Equal(" 2263 0.434 41.4 | 318.5,6.9,3,20.00,41769,754,14.60,241.16,517,107,2.15", Res(f) & " | " & Rows(f.lvPile3))
    End Sub

    <Fact>
    Public Sub FilesAreSavedInEachFormatAndReadBack()
        ' Temp folder for the three saved files; the old copies are deleted next so that reads and
        ' asserts see only this run's files.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p030files")).FullName
        Dim bin = Path.Combine(dir, "a.R07"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "old.R07")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain() : Fill(f)
        ' cboKh 2 must survive the round trip, and the read-back assert checks index 2.
        f.cboKh.SelectedIndex = 2
        ' Different per-row values on the two rows (15000 and 18000), so a swap of the rows on
        ' reading would show.
        For i As Integer = 0 To 1 : f.lvPile1.Items(i).SubItems(3).Text = CStr(15000 + 3000 * i) : Next
        f.btnCalc.PerformClick()
        ' Read back, the second row shows the default length it was computed with.
        Dim shown As String = (Res(f) & " | " & Rows(f.lvPile1)).Replace("1000,2,,", "1000,2,20.00,")
        ' The extension picks the format when saving through mnuName: .R07 binary, then .xml.
        FileDialog(f.SaveFileDialog1, bin, f.mnuName)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' mnuNameOld writes the old format, and an .xml name is refused with a message captured
        ' next.
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, "b.xml"), f.mnuNameOld)
        Dim refused As String = String.Join(";", Messages)
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' Reads the Int16 at byte offset 2 of a file. The current and old binary formats put
        ' different values there, 5007 and 1907.
        Dim id = Function(p As String) BitConverter.ToInt16(File.ReadAllBytes(p), 2)
        ' The Int16 at offset 0 of the binary is 2. The title follows the last file named, old.
        Assert.Equal("2 5007 1907 True このファイル形式は選択できません old - 杭の地震時応力", String.Join(" ", BitConverter.ToInt16(File.ReadAllBytes(bin), 0), id(bin), id(old), File.ReadAllText(xml).Contains("<杭の地震時応力>"), refused, f.Text))
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            ' The XML file is opened through mnuOpen and the binaries through btnOpen, so both
            ' open commands are covered.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' Each reopened file restores the title from its name, cboKh index 2, the results and
            ' both rows.
            Assert.Equal(IO.Path.GetFileNameWithoutExtension(p) & " - 杭の地震時応力 2 " & shown, g.Text & " " & g.cboKh.SelectedIndex & " " & Res(g) & " | " & Rows(g.lvPile1))
        Next
        ' Save writes the current format over the file last named.
        f.btnSave.PerformClick()
        ' After btnSave the old-format file carries the current-format value 5007.
        Assert.Equal(5007, id(old))
        ' An XML file broken partway fails to open (the discard question answered Yes); the edits stay
        ' unsaved, so the next open asks again.
        File.WriteAllText(xml, "<?xml version=""1.0"" encoding=""utf-8""?><杭の地震時応力><設計外力>")
        ' The edit and the new calculation leave unsaved changes, so opening a file asks whether
        ' to discard them first.
        f.txtDatq0.Text = "2000" : f.btnCalc.PerformClick()
        MessageAnswer = DialogResult.Yes : FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        MessageAnswer = DialogResult.No : FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        Assert.Equal({"現在のデータを破棄してもよろしいですか？"}, Messages)
    End Sub

    <Fact>
    Public Sub PreviewShowsOnePageOfACalculatedCaseAndPrintingIsRefused()
        ' Calculating with no rows shows the no-pile warning, and the preview then draws no page.
        Dim f = StartMain() : f.mnuCalc.PerformClick()
        Dim pages As Integer = 0
        ' Counts PrintPage events of the main form's document; the handler stays attached for the
        ' rest of the test.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        f.btnPreview.PerformClick()
        Assert.Equal("杭のデータが指定されていない 0", f.lblWarning.Text & " " & pages)
        Fill(f) : f.mnuCalc.PerformClick()
        ' DoEvents lets the preview draw its page before the dialog's print button is pressed,
        ' which is refused.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.mnuPreview.PerformClick()
        f.mnuPrint.PerformClick() : f.btnPrint.PerformClick()
        ' One page drawn, and three refusals: the preview's button, then mnuPrint and btnPrint.
        Assert.Equal("1 " & String.Join(" ", Enumerable.Repeat("体験版では印刷は行えません", 3)), pages & " " & String.Join(" ", Messages))
    End Sub
End Class
