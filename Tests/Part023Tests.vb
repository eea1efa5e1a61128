Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports Pile1

' 023_Pile1 (場所打ち杭の設計) driven from its start: My.Application's main form.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part023Tests
    Implements IDisposable

    ''' <summary>
    ''' Forms started by StartMain are collected here, so that Dispose can release every window a
    ''' test opened, even when an assert fails partway through.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' MessageAnswer is reset to OK because several tests set it to Yes for a confirmation;
        ' otherwise a later test would start with that answer.
        opened.ForEach(Sub(f) f.Dispose()) : MessageAnswer = DialogResult.OK
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' The stored bar materials are wiped before each start, because
        ' BarMaterialReachesTheResult changes one. Passing False lets the call go ahead when the
        ' key does not exist yet.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        ' The main form is taken from a new instance of the part's own MyApplication rather than
        ' built with New. The window is therefore the one the part itself starts.
        Dim f As frmMain = StartMainForm(New Pile1.My.MyApplication)
        opened.Add(f) : f.Show()
        Return f
    End Function

    ' D 1200 at head and foot; NL 3000, NE 1000; head ME 1500 Qd 600, foot ME 800 Qd 500; 20-D25, 2-D13@150.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal me0 As String)
        f.txtTitle.Text = t
        ' The fourth value, me0, goes to txtDatf3, the head moment. Later tests read txtDatf3 to
        ' tell stored cases apart, for example P1 500 and P3 1500.
        Dim v() As String = {"1200", "3000", "1000", me0, "600", "800", "500", "1200"}
        ' Find searches nested containers. Taking (0) assumes exactly one box per name, and a
        ' missing box throws instead of being skipped.
        For i As Integer = 0 To 7 : f.Panel2.Controls.Find("txtDatf" & i, True)(0).Text = v(i) : Next
        ' The head and foot counts (txtDati0, txtDati3) and spacings (txtDati2, txtDati5) get the
        ' same values. The single-side changes in later tests therefore show up as differences.
        f.txtDati0.Value = 20 : f.txtDati3.Value = 20 : f.txtDati2.Value = 150 : f.txtDati5.Value = 150
    End Sub

    Private Function Texts(ByVal c As Control, ByVal name As String, ByVal n As Integer) As String
        ' Reads controls name0 to name(n-1) and joins their text with "|". Eight empty boxes
        ' therefore give seven bars, and sixteen empty labels give fifteen.
        Return String.Join("|", Enumerable.Range(0, n).Select(Function(i) c.Controls.Find(name & i, True)(0).Text))
    End Function
    Private ReadOnly R As Func(Of frmMain, String) = Function(f) Texts(f.PanelResult, "lblResf", 16)
    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))
    ''' <summary>
    ''' With 16 result labels, an empty result reads as exactly 15 separators.
    ''' </summary>
    Private ReadOnly NONE As New String("|"c, 15)
    Private Sub Run(ParamArray ByVal steps() As Action)
        ' Runs the actions in order. A dialog handler can then be a one-line list of steps, such
        ' as select, move and press OK.
        Array.ForEach(steps, Sub(a) a())
    End Sub

    <Fact>
    Public Sub StartShowsAnEmptyCase()
        Dim f = StartMain()
        ' "1 / 0" is position 1 of zero stored cases; later, three puts give "4 / 3". The case
        ' list holds only the blank entry.
        Assert.Equal("無題 - 場所打ち杭の設計 新しいデータ 1 / 0", f.Text & " " & Titles(f) & " " & f.lblDataNum.Text)
        Assert.Equal("11 D25 D13 24 100 True", String.Join(" ", f.cboBar1.Items.Count, f.cboBar1.Text, f.cboBar2.Text, f.txtFc.Text, f.txtKaburi.Text, f.chkWater.Checked))
        ' The eight input boxes start empty (seven bars), followed by an all-blank result.
        Assert.Equal("|||||||" & NONE, Texts(f, "txtDatf", 8) & R(f))
    End Sub

    ''' <summary>
    ''' This is the full result for Fill(f, "P1", "1500") with an empty warning. The Cases and Files
    ''' tests reuse it, so a stored, reloaded or reselected case with ME 1500 must reproduce it
    ''' exactly.
    ''' </summary>
    Private Const RESULT As String = "4000|4000|2000|2000|1.18|0.63|1.28|0.68|0.69|0.57|1.07|1.07|928|928|0.90|0.90"

    <Fact>
    Public Sub CalcShowsHeadAndFootAndMarksFailures()
        Dim f = StartMain() : Fill(f, "P1", "1500")
        f.btnCalc.PerformClick()
        Assert.Equal(RESULT, f.lblWarning.Text & R(f))
        ' Labels 4 and 6 hold 1.18 and 1.28, which are over 1.00 and drawn OrangeRed. Labels 5 and
        ' 7, at 0.63 and 0.68, stay Black.
        Assert.Equal("OrangeRed Black OrangeRed Black", String.Join(" ", {f.lblResf4, f.lblResf5, f.lblResf6, f.lblResf7}.Select(Function(l) l.ForeColor.Name)))
        ' Dry placing raises fs, HOOP strength adds to Qa, fewer bars fail pg 0.4 %.
        f.chkWater.Checked = False : f.chkHoop.Checked = True : f.txtDati3.Value = 8 : f.mnuCalc.PerformClick()
        ' With 8 foot bars, lblResf15 drops to 0.36 and turns OrangeRed. The menu command gives
        ' the same kind of result as the button.
        Assert.Equal("4000|4000|2000|2000|1.06|0.64|1.16|0.78|0.69|0.57|1.10|1.10|953|953|0.90|0.36 OrangeRed", R(f) & " " & f.lblResf15.ForeColor.Name)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each key is the warning expected when its action spoils one input of an otherwise
        ' complete case.
        Dim bad As New Dictionary(Of String, Action) From {
            {"杭径が入力されていない", Sub() f.txtDatf7.Text = ""},
            {"杭の有効径が確保できない", Sub() f.txtDatf0.Text = "250"},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"HOOP の間隔が入力されていない", Sub() f.txtDati5.Value = 0},
            {"必要な主筋の本数が求められない", Sub() f.txtDatf3.Text = "90000"}}
        For Each c In bad
            ' Every bad case starts from a fresh data set and a full Fill, so only that case's
            ' single change differs from the others.
            f.mnuNew.PerformClick()
            ' The head bar count is 0 in every bad case, including the first four, so each message
            ' must win over that zero count.
            Fill(f, "E", "1500") : f.txtDati0.Value = 0
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            ' The warning appears with all 16 result labels blank: a failed check shows no partial
            ' results.
            Assert.Equal(c.Key & NONE, f.lblWarning.Text & R(f))
        Next
    End Sub

    <Fact>
    Public Sub RequiredBarsAreTheFewestThatPass()
        Dim f = StartMain() : Fill(f, "P1", "1500")
        ' The link fills in the bar counts itself. The assert reads back 40 at the head and 9 at
        ' the foot.
        ClickLink(f.LinkCalcBar)
        ' 40-D25 at the head carries ME 1500; 9 at the foot gives pg 0.4 %. One fewer fails each.
        Assert.Equal("40 9 4000|4000|2000|2000|1.00|0.70|1.00|0.82|0.69|0.57|1.07|1.07|928|928|1.79|0.40", f.txtDati0.Value & " " & f.txtDati3.Value & " " & R(f))
        ' One bar fewer at each end and a recalculation show that the found counts are the
        ' smallest that pass. Label 6 rises from 1.00 to 1.01, and label 15 falls from 0.40 to
        ' 0.36.
        f.txtDati0.Value -= 1 : f.txtDati3.Value -= 1 : f.btnCalc.PerformClick()
        Assert.Equal("4000|4000|2000|2000|1.00|0.70|1.01|0.84|0.69|0.57|1.07|1.07|928|928|1.75|0.36", R(f))
    End Sub

    <Fact>
    Public Sub RequiredBarListOpensForAValidCaseOnly()
        Dim f = StartMain() : Fill(f, "P1", "1500")
        Dim seen As New List(Of String)
        ' The handler copies each row of lvBar as its comma-joined sub-item texts, then closes the
        ' dialog so the click that opened it can return.
        WhenShown(Of frmShowBar)(Sub(d)
                                     For Each it As ListViewItem In d.lvBar.Items
                                         seen.Add(String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text)))
                                     Next
                                     d.btnClose.PerformClick()
                                 End Sub)
        ClickLink(f.LinkShowBar)
        ' The D25 row repeats the 40 and 9 that LinkCalcBar found for the same case.
        Assert.Equal("D10,274,1.72,64,0.40,2-D10@60,2-D10@60 D25,40,1.79,9,0.40,2-D25@470,2-D25@470", seen(0) & " " & seen(5))
        f.txtFc.Text = "" : ClickLink(f.LinkShowBar)
        ' With Fc blank, only the warning appears. The count stays at the 11 rows from the first
        ' opening, so the second click listed nothing.
        Assert.Equal("コンクリート強度の値に誤りがある 11", f.lblWarning.Text & " " & seen.Count)
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheResult()
        ' NE is raised from 1000 to 3800. The tension-side ratios, labels 6 and 7, then read 1.88
        ' and 1.00 before the change.
        Dim f = StartMain() : Fill(f, "P1", "1500") : f.txtDatf2.Text = "3800"
        f.btnCalc.PerformClick()
        Dim before As String = R(f)
        Dim seen As Integer = -1
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' The handler records the index D25 had on opening, picks
                                    ' index 2 and confirms. Because StartMain wiped the stored
                                    ' materials, the recorded 1 is the starting choice.
                                    seen = d.cboMat(5).SelectedIndex : d.cboMat(5).SelectedIndex = 2 : d.btnOK.PerformClick()
                                End Sub)
        ' The chosen material reaches modMain.kei_mat(5). The next calculation lowers labels 6 and
        ' 7 to 1.59 and 0.85.
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' D25 from SD345 to SD390: the MS- ratios (tension side) fall.
        Assert.Equal("1.88|1.00 1 2 1.59|0.85", before.Split("|"c)(6) & "|" & before.Split("|"c)(7) & " " & seen & " " & Pile1.modMain.kei_mat(5) & " " & f.lblResf6.Text & "|" & f.lblResf7.Text)
    End Sub

    <Fact>
    Public Sub CasesArePutListedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' Three cases with the head moment 500 × n, so P1, P2 and P3 carry 500, 1000 and 1500 in
        ' txtDatf3.
        For Each c In {"P1", "P2", "P3"} : Fill(f, c, CStr(500 * CInt(c.Substring(1)))) : f.btnPutData.PerformClick() : Next
        Assert.Equal("P1,P2,P3,新しいデータ 4 / 3", Titles(f) & " " & f.lblDataNum.Text)
        ' After three puts the form stands on the blank case at 4 / 3, so one step back shows P3.
        f.btnBefore.PerformClick()
        Assert.Equal("P3 1500", f.txtTitle.Text & " " & f.txtDatf3.Text)
        ' The title edit on P2 is stored when btnNext moves on: item 1 becomes P2x, and the form
        ' then shows P3.
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "P2x" : f.btnNext.PerformClick()
        Assert.Equal("P2x 1500", f.cboTitle.Items(1) & " " & f.txtDatf3.Text)
        f.mnuNextData.PerformClick() : f.btnNewData.PerformClick() : f.mnuNewData.PerformClick()
        ' After the new-data commands, duplicating fills the form with P3's title and inputs.
        f.btnDuplicate.PerformClick()
        Assert.Equal("P3 1500", f.txtTitle.Text & " " & f.txtDatf3.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 0, AddressOf d.btnOk.PerformClick))
        ' Copying P1 fills the form with P1's inputs. The deletion assert further down lists no
        ' extra case, so copying stores nothing.
        f.mnuCopyData.PerformClick()
        Assert.Equal("P1 500", f.txtTitle.Text & " " & f.txtDatf3.Text)
        ' Yes answers the deletion confirmation. Dispose puts the answer back to OK afterwards.
        MessageAnswer = DialogResult.Yes
        ' Item 1 is P2x, so the two remaining cases are P1 and P3.
        WhenShown(Of frmSelectData)(Sub(d) Run(Sub() d.lstTitle.SetItemChecked(1, True), AddressOf d.btnOk.PerformClick))
        f.mnuDeleteData.PerformClick()
        Assert.Equal("P1,P3,新しいデータ", Titles(f))
        ' P3, at index 1, is moved up once and the order is confirmed, putting it ahead of P1.
        WhenShown(Of frmSortData)(Sub(d) Run(Sub() d.lstTitle.SelectedIndex = 1, AddressOf d.btnUp.PerformClick, AddressOf d.btnOK.PerformClick))
        f.mnuSortData.PerformClick()
        Assert.Equal("P3,P1,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        ' The reselected P3 has the same head moment, 1500, as the calc test's P1. It therefore
        ' must show the same RESULT.
        Assert.Equal("P3 1500 " & RESULT, f.txtTitle.Text & " " & f.txtDatf3.Text & " " & R(f))
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBack()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p023files")).FullName
        Dim bin = Path.Combine(dir, "a.R04"), xml = Path.Combine(dir, "a.xml")
        ' Old files are removed so the asserted headers and XML come from this run alone.
        For Each p In {bin, xml} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "P1", "1500") : f.btnPutData.PerformClick()
        ' Saves the single stored case P1 through the save dialog into the binary file.
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        Fill(f, "P2", "1000") : f.btnPutData.PerformClick()
        ' After P2 is put, a plain save rewrites the same file without a dialog. Its first Int16
        ' becomes the case count, 2.
        f.mnuSave.PerformClick()
        ' Saving as XML renames the window after the file. Both files are named "a", so the title
        ' reads "a - 場所打ち杭の設計" either way.
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Equal("2 " & GetDataID(1, 4) & " True a - 場所打ち杭の設計", BitConverter.ToInt16(File.ReadAllBytes(bin), 0) & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2) & " " & File.ReadAllText(xml).Contains("<場所打ち杭の設計>") & " " & f.Text)
        For Each p In {bin, xml}
            Dim g = StartMain()
            ' Each file is read into a fresh form, the XML one through the menu and the binary one
            ' through the button. Both open paths are therefore exercised.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' The first case comes back as P1 with D 1200, 20 foot bars and the full RESULT. The
            ' list holds both cases and the blank entry.
            Assert.Equal("P1,P2,新しいデータ P1 1200 20 " & RESULT, String.Join(" ", Titles(g), g.txtTitle.Text, g.txtDatf7.Text, g.txtDati3.Value, R(g)))
            g.btnNext.PerformClick()
            Assert.Equal("1000", g.txtDatf3.Text)
            ' A clean read reports nothing.
            Assert.Empty(Messages)
        Next
        MessageAnswer = DialogResult.Yes
        ' The title change is not put before moving back. With Yes as the answer, New then
        ' discards everything and the window returns to untitled.
        f.txtTitle.Text = "changed" : f.btnBefore.PerformClick() : f.mnuNew.PerformClick()
        Assert.Equal("無題 - 場所打ち杭の設計 新しいデータ", f.Text & " " & Titles(f))
        ' Exit closes the form and disposes it.
        f.mnuExit.PerformClick() : Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesOpen()
        Dim xml = Path.Combine(Path.GetTempPath(), "p023cut.xml")
        ' The file breaks off after its first record.
        File.WriteAllText(xml, "<?xml version=""1.0"" encoding=""utf-8""?><場所打ち杭の設計><Record><Name>X</Name></Record><Rec")
        Dim f = StartMain()
        Fill(f, "P1", "1500") : f.btnPutData.PerformClick()
        Fill(f, "P2", "1000") : f.btnPutData.PerformClick()
        ' Yes answers any question asked before the open, so the failed read is reached rather
        ' than cancelled.
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        ' The read stops with the load-error message, and the list still holds P1 and P2.
        Assert.Equal("ファイルの読み込み時にエラーが発生しました P1,P2,新しいデータ", Messages.Last() & " " & Titles(f))
        f.btnBefore.PerformClick()
        ' Stepping back from the blank entry shows P2 at 2 / 2, so the position and count also
        ' survive the failed open.
        Assert.Equal("P2 1000 2 / 2", String.Join(" ", f.txtTitle.Text, f.txtDatf3.Text, f.lblDataNum.Text))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "P1", "1500") : f.btnPutData.PerformClick()
        ' Earlier messages are cleared so that only the print refusals are counted.
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview window handle its pending messages before its print button is
        ' pressed.
        WhenShown(Of frmPreview)(Sub(d) Run(AddressOf Application.DoEvents, AddressOf d.btnPrint.PerformClick))
        f.btnPreview.PerformClick()
        ' The preview renders exactly one page for the single stored case.
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four refusals: one from the preview's print button, plus one each from the three print
        ' commands on the main form.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim shown As Boolean = False
        ' The print-style dialog must open. It is cancelled so that nothing changes.
        WhenShown(Of frmPrnStyle)(Sub(d) Run(Sub() shown = True, AddressOf d.btnCancel.PerformClick))
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
    End Sub
End Class
