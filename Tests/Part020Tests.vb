Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports Deck

' 020_Deck (デッキ床の設計) driven from its start: Sub Main's SetUserInfo(2, 9), then frmMain.
' The deck-section list goes to RCS8.tbl in a folder of the test's own, given through the registry.
Public Class Part020Tests
    Implements IDisposable

    ''' <summary>
    ''' Drives the Deck main form through its controls for defaults, calculation, input errors, the
    ''' deck-section list, cases, files, preview and exit. Each test instance gets its own temporary
    ''' folder, and the constructor points the registry's UserFolder value at its user subfolder, so
    ''' the section table is read and written there. StartMain keeps the startup messages in started
    ''' and clears Messages, so every test sees only the messages of its own steps. Dispose disposes
    ''' each form in opened, resets MessageAnswer and removes the registry value and the folder.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "p020" & Guid.NewGuid().ToString("N"))
    Private ReadOnly opened As New List(Of Form)
    Private started As New List(Of String)
    ' H, B, b, b1, t, A, y, I, Ze+, Ze- (txtDatf0-9)
    Private ReadOnly DECK() As String = {"75", "200", "58", "88", "1.2", "19.1", "3.75", "162", "40", "38"}
    ''' <summary>
    ''' These are the eight results of Fill's default case, joined as R joins them; tests compare
    ''' against them after a reload or a move between cases.
    ''' </summary>
    Private Const OK As String = "0.48|0.34|0.22|10.6|1.6|1/256|1/1739|1/17"

    Public Sub New()
        Directory.CreateDirectory(dir)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.SetValue("UserFolder", Path.Combine(dir, "user")) : End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
        MessageAnswer = DialogResult.OK
        ' With False, DeleteValue does not throw when the value is already gone.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.DeleteValue("UserFolder", False) : End Using
        Directory.Delete(dir, True)
    End Sub

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f) : f.Show()
        ' ToList copies the startup messages before Clear empties the shared list.
        started = Messages.ToList() : Messages.Clear()
        Return f
    End Function

    ' 合成 on a simple span: deck, S 80, span 2.7 m, finish 1, live 2.9 / 1.5 kN/m2 (Fc, γ as shown).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal span As String = "2.7")
        f.txtTitle.Text = t
        ' Ten deck values come first, then S 80, the span, finish 1, the two live loads, and an
        ' empty rd for txtDatf15: sixteen values for txtDatf0 to txtDatf15.
        Dim v() As String = DECK.Concat({"80", span, "1", "2.9", "1.5", ""}).ToArray()
        ' Find searches nested containers too; (0) takes the first match and throws if no control
        ' has that name.
        For i As Integer = 0 To 15 : f.Controls.Find("txtDatf" & i, True)(0).Text = v(i) : Next
    End Sub

    Private Function R(ByVal f As frmMain) As String
        ' The name indexer looks only at PanelResult's direct children; eight labels give seven
        ' separators even when all of them are empty.
        Return String.Join("|", Enumerable.Range(0, 8).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function
    Private ReadOnly Titles As Func(Of frmMain, String) = Function(f) String.Join(",", f.cboTitle.Items.Cast(Of String))
    Private Function Rows(ByVal f As frmMain) As String
        ' Subitems are joined with commas and rows with " | ", so the list's column order shows in
        ' the text.
        Return String.Join(" | ", f.lvDeckList.Items.Cast(Of ListViewItem).Select(Function(it) String.Join(",", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
    End Function

    <Fact>
    Public Sub StartShowsTheDefaults()
        Dim f = StartMain()
        ' Removing the separators from R leaves an empty string only when all eight results are
        ' blank.
        Assert.Equal("無題 - デッキ床の設計|新しいデータ|1 / 0|合成スラブ|単純梁|205|21|24||", String.Join("|", f.Text, Titles(f), f.lblDataNum.Text, f.cboDati0.Text, f.cboDati1.Text, f.cboFt.Text, f.txtFc.Text, f.txtGamma.Text, f.txtDatf0.Text, R(f).Replace("|", "")))
        Assert.Contains("*.S09", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is handed to the file reader and refused.
        Assert.Single(started)
    End Sub

    <Fact>
    Public Sub CalcShowsRatiosDeflectionsAndTLx()
        Dim f = StartMain() : Fill(f, "S1")
        f.btnCalc.PerformClick()
        ' With Fill's case the results match OK, LabelTLx is shown and the first ratio stays
        ' Black.
        Assert.Equal(OK & " True Black", R(f) & " " & f.LabelTLx.Visible & " " & f.lblResf0.ForeColor.Name)
        ' 構造スラブ on two spans of 4.5 m, F 235: the deck alone; the negative bending is over 1.
        f.cboDati0.SelectedIndex = 2 : f.cboDati1.SelectedIndex = 1 : f.cboFt.SelectedIndex = 1
        f.txtDatf10.Text = "" : f.txtDatf11.Text = "4.5" : f.mnuCalc.PerformClick()
        ' The ratio 1.74 is paired with OrangeRed and 0.83 with Black, so only the ratio over 1 is
        ' marked; the eighth label is empty here.
        Assert.Equal("0.47|0.83|1.74|13.2|31.3|1/341|1/144| OrangeRed Black False False", R(f) & " " & f.lblResf2.ForeColor.Name & " " & f.lblResf1.ForeColor.Name & " " & f.LabelTLx.Visible & " " & f.LabelS.Enabled)
        ' 複合, 5-D13 SD345 at rd 40: the cracked section of concrete and bars; σc/fc governs.
        f.cboDati0.SelectedIndex = 1 : f.cboDati1.SelectedIndex = 0 : f.txtDatf10.Text = "80" : f.txtDatf11.Text = "2.7"
        f.txtDati.Value = 5 : f.cboBar.SelectedIndex = 1 : f.cboBarMat.SelectedIndex = 1 : f.txtDatf15.Text = "40"
        f.btnCalc.PerformClick()
        ' Here lblResf1 at 1.90 is the ratio marked OrangeRed, and LabelRD is enabled for this
        ' slab type.
        Assert.Equal("0.41|1.90|0.26|10.6|7.8|1/256|1/347| True OrangeRed", R(f) & " " & f.LabelRD.Enabled & " " & f.lblResf1.ForeColor.Name)
    End Sub

    <Fact>
    Public Sub EachInputErrorShowsItsMessage()
        Dim f = StartMain()
        ' Each entry pairs a warning text with the action that breaks one input; the loop resets
        ' and refills before each action, so the entries do not affect one another.
        Dim bad As New Dictionary(Of String, Action) From {
            {"デッキプレートの断面の値に誤りがある", Sub() f.txtDatf4.Text = ""},
            {"Sの値に誤りがある", Sub() f.txtDatf10.Text = ""},
            {"スパン長の値に誤りがある", Sub() f.txtDatf11.Text = ""},
            {"Fcの値に誤りがある", Sub() f.txtFc.Text = "0"},
            {"単位重量の値に誤りがある", Sub() f.txtGamma.Text = ""},
            {"鉄筋の本数が入力されていない", Sub() f.cboDati0.SelectedIndex = 1},
            {"rdの値に誤りがある", Sub()
                                      f.cboDati0.SelectedIndex = 1 : f.txtDati.Value = 4
                                  End Sub}}
        For Each c In bad
            ' mnuNew clears the form and Fill restores a valid case, so each warning comes from
            ' its one broken input alone.
            f.mnuNew.PerformClick() : Fill(f, "E") : c.Value.Invoke() : f.mnuCalc.PerformClick()
            ' The warning must match, and all eight results must be blank after the failed
            ' calculation.
            Assert.Equal(c.Key & "|", f.lblWarning.Text & "|" & R(f).Replace("|", ""))
        Next
        ' S, Fc and γ are not read for 構造スラブ.
        f.cboDati0.SelectedIndex = 2 : f.txtFc.Text = "" : f.mnuCalc.PerformClick()
        ' The form still holds the rd case from the last pass; with 構造スラブ chosen and Fc empty, the
        ' warning must be gone.
        Assert.Equal("", f.lblWarning.Text)
    End Sub
    <Fact>
    Public Sub DeckSectionsAreRegisteredUsedDeletedAndKept()
        ' RCS8.tbl with 003_UserShape's H block (section 0, 20 x 5 Singles at 133): it stays.
        Dim tbl As String = Path.Combine(dir, "user", "RCS8.tbl")
        Directory.CreateDirectory(Path.GetDirectoryName(tbl))
        ' The file gets three header integers, thirty zero integers and one hundred Singles, 532
        ' bytes in all; this block has to survive the sections added below.
        Using w As New BinaryWriter(File.Create(tbl))
            w.Write(&H32A) : w.Write(133) : w.Write(1)
            For i As Integer = 1 To 30 : w.Write(0) : Next
            For i As Integer = 1 To 100 : w.Write(1.0F) : Next
        End Using
        Dim f = StartMain() : Fill(f, "S1")
        ' The second registration of the same deck is refused with the one message asserted below,
        ' so a single row is left.
        ClickLink(f.LinkRegist) : ClickLink(f.LinkRegist)
        Assert.Equal({"この部材は登録済みです"}, Messages)
        ' The row lists the values in another order than txtDatf0 to txtDatf9: b and b1 change
        ' places and y comes last.
        Assert.Equal("75,200,88,58,1.2,19.1,162,40,38,3.75", Rows(f))
        ' H 51 to 70 are tried; together with the first deck the list reaches 20 at H 69, so H 70
        ' is refused.
        For i As Integer = 1 To 20 : f.txtDatf0.Text = CStr(50 + i) : ClickLink(f.LinkRegist) : Next
        Assert.Equal("20 これ以上データを追加できません", f.lvDeckList.Items.Count & " " & Messages.Last())
        f.mnuNew.PerformClick()
        ' Row 0 is the H 51 section, not the H 75 registered first, and selecting it fills all ten
        ' inputs back in txtDatf order.
        f.lvDeckList.Items(0).Selected = True : ClickLink(f.LinkSelect)
        Assert.Equal("51,200,58,88,1.2,19.1,3.75,162,40,38", String.Join(",", Enumerable.Range(0, 10).Select(Function(i) f.Controls.Find("txtDatf" & i, True)(0).Text)))
        ClickLink(f.LinkDelete)
        ' A second form reads the table again, so the deleted row staying gone shows it was
        ' written to the file.
        Dim g = StartMain()
        Assert.Equal("19 52", g.lvDeckList.Items.Count & " " & g.lvDeckList.Items(0).Text)
        Using rd As New BinaryReader(File.OpenRead(tbl))
            Dim head = Enumerable.Range(0, 33).Select(Function(i) rd.ReadInt32()).ToArray()
            ' The first three integers are still the ones written above, head(14) matches the 19
            ' rows left, and the length shows the file grew.
            Assert.Equal("810 133 1 533 19 1332", String.Join(" ", head(0), head(1), head(2), head(13), head(14), rd.BaseStream.Length))
        End Using
    End Sub

    <Fact>
    Public Sub CasesArePutListedCopiedDeletedAndSorted()
        Dim f = StartMain()
        ' Each pair is a title and a span; btnPutData stores the case and leaves the form on a new
        ' empty case.
        For Each c In {"S1|2.7", "S2|3", "S3|3.3"} : Fill(f, c.Split("|"c)(0), c.Split("|"c)(1)) : f.btnPutData.PerformClick() : Next
        ' After three puts the form shows case 4 of 3, with H empty but Fc still 21.
        Assert.Equal("S1,S2,S3,新しいデータ 4 / 3  21", Titles(f) & " " & f.lblDataNum.Text & " " & f.txtDatf0.Text & " " & f.txtFc.Text)
        f.btnBefore.PerformClick()
        ' Moving back shows S3 with its span of 3.3 and a first ratio of 0.71.
        Assert.Equal("S3 3.3 0.71", f.txtTitle.Text & " " & f.txtDatf11.Text & " " & f.lblResf0.Text)
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "S2x" : f.btnNext.PerformClick()
        ' Renaming and then moving on stores the edit: item 1 becomes S2x, and the form shows S3.
        Assert.Equal("S2x 3.3", f.cboTitle.Items(1) & " " & f.txtDatf11.Text)
        f.mnuNextData.PerformClick() : f.btnNewData.PerformClick() : f.mnuNewData.PerformClick()
        ' The moves and new-data commands leave the form on the empty case; Duplicate then fills
        ' it from S3.
        f.btnDuplicate.PerformClick()
        Assert.Equal("S3 3.3", f.txtTitle.Text & " " & f.txtDatf11.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0 : d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("S1 2.7", f.txtTitle.Text & " " & f.txtDatf11.Text)
        ' Yes answers the question asked before the checked S2x is deleted.
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True) : d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("S1,S3,新しいデータ", Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Index 1 is S3, and moving it up puts it before S1.
                                      d.lstTitle.SelectedIndex = 1 : d.btnUp.PerformClick() : d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("S3,S1,新しいデータ", Titles(f))
        ' A case that does not calculate is not stored.
        Fill(f, "E") : f.txtDatf0.Text = "" : f.mnuPutData.PerformClick()
        ' H is emptied so the calculation fails; the titles must stay as they were and the warning
        ' must name the deck section.
        Assert.Equal("S3,S1,新しいデータ デッキプレートの断面の値に誤りがある", Titles(f) & " " & f.lblWarning.Text)
        f.cboTitle.SelectedIndex = 1
        ' Selecting S1 in the title list brings back its inputs and the results of Fill's default
        ' case.
        Assert.Equal("S1 " & OK, f.txtTitle.Text & " " & R(f))
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndReadBackInBothFormats()
        Dim bin = Path.Combine(dir, "a.S09"), xml = Path.Combine(dir, "a.xml")
        Dim f = StartMain()
        Fill(f, "甲") : f.btnPutData.PerformClick()
        Fill(f, "乙") : f.cboDati0.SelectedIndex = 1 : f.cboDati1.SelectedIndex = 1 : f.cboFt.SelectedIndex = 1
        f.txtDati.Value = 5 : f.cboBar.SelectedIndex = 1 : f.cboBarMat.SelectedIndex = 1 : f.txtDatf15.Text = "40"
        f.btnPutData.PerformClick()
        ' The same two cases are saved once as binary and once as XML, through two different
        ' commands.
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim b() As Byte = File.ReadAllBytes(bin)
        ' The first two Int16 values of the binary file are checked, the XML must hold the bar
        ' entry as 5-D13, and the caption takes the file name.
        Assert.Equal("2 6009 True a - デッキ床の設計", BitConverter.ToInt16(b, 0) & " " & BitConverter.ToInt16(b, 2) & " " & File.ReadAllText(xml).Contains("<鉄筋>5-D13</鉄筋>") & " " & f.Text)
        MessageAnswer = DialogResult.Yes
        ' The rename is made after both saves; Yes lets mnuNew discard it, so the reloads below
        ' must still show 乙.
        f.btnBefore.PerformClick() : f.txtTitle.Text = "changed" : f.btnNext.PerformClick() : f.mnuNew.PerformClick()
        Assert.Equal("無題 - デッキ床の設計 新しいデータ", f.Text & " " & Titles(f))
        For Each p In {bin, xml}
            Dim g = StartMain()
            ' Each file is opened on a fresh form, the XML one by menu and the binary one by
            ' button.
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal("甲,乙,新しいデータ 甲 " & OK, String.Join(" ", Titles(g), g.txtTitle.Text, R(g)))
            g.btnNext.PerformClick()
            Dim other As String = String.Join(" ", g.cboDati0.SelectedIndex, g.cboDati1.Text, g.cboFt.Text, g.txtDati.Value, g.cboBar.Text, g.cboBarMat.Text, g.txtDatf15.Text, g.txtFc.Text, R(g))
            ' Every input of the second case comes back, and its results differ from the first
            ' case's.
            Assert.Equal("1 二連梁 235 5 D13 SD345 40 21 0.44|1.90|0.26|4.4|7.8|1/616|1/347|", other)
            ' The fresh StartMain cleared Messages, so the open must add none.
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesOpen()
        Dim xml = Path.Combine(dir, "cut.xml")
        ' The file breaks off after its first record.
        File.WriteAllText(xml, "<?xml version=""1.0"" encoding=""utf-8""?><デッキ床の設計><Record><Name>X</Name></Record><Rec")
        Dim f = StartMain()
        Fill(f, "甲") : f.btnPutData.PerformClick()
        Fill(f, "乙") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        ' Yes answers the discard question; the read error must then leave the two cases in place.
        FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました 甲,乙,新しいデータ", Messages.Last() & " " & Titles(f))
        f.btnBefore.PerformClick()
        ' Going back from the new case shows 乙 as case 2 of 2 with its results.
        Assert.Equal("乙 2 / 2 " & OK, String.Join(" ", f.txtTitle.Text, f.lblDataNum.Text, R(f)))
    End Sub

    ' 構造スラブ also carries its topping S and γ in the dead load: they go through the XML file.
    <Fact>
    Public Sub XmlKeepsTheToppingOfAStructuralSlab()
        Dim xml = Path.Combine(dir, "k.xml")
        ' Index 2 of cboDati0 is the 構造スラブ slab type in these tests.
        Dim f = StartMain() : Fill(f, "構") : f.cboDati0.SelectedIndex = 2 : f.btnCalc.PerformClick()
        Dim calc As String = R(f)
        f.btnPutData.PerformClick() : FileDialog(f.SaveFileDialog1, xml, f.btnSave)
        Dim g = StartMain() : FileDialog(g.OpenFileDialog1, xml, g.mnuOpen) : g.btnCalc.PerformClick()
        ' A fresh form reads the XML and calculates; equal results show that every input the
        ' calculation uses came through the file.
        Assert.Equal(calc, R(g))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        ' Five cases are stored so that the report runs past one page.
        For i As Integer = 1 To 5 : Fill(f, "S" & i) : f.btnPutData.PerformClick() : Next
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents() : d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.True(pages > 1, pages & " pages")
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' There are four refusals: the preview window's print button, then mnuPrint, mnuPrintData
        ' and btnPrint.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Dim shown As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      shown = True : d.btnCancel.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim f = StartMain() : Fill(f, "S1") : f.btnPutData.PerformClick()
        f.mnuExit.PerformClick()
        ' Exit with a case stored still closes and disposes the form.
        Assert.True(f.IsDisposed)
    End Sub
End Class
