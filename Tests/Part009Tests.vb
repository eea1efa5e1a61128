Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports SCol1Main = SCol1.frmMain
Imports InputLoad = SBeam1.frmInputLoad

' 009_SCol1 (間柱の設計) driven from its start: Sub Main's setup, then the real frmMain.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part009Tests
    Implements IDisposable

    ''' <summary>
    ''' Drives the stud-column design program (間柱の設計) through its real main form. Each test starts a
    ''' fresh window with StartMain, fills inputs directly or through load and list dialogs handled
    ''' by WhenShown callbacks, then asserts on label texts, combo contents, the recorded Messages,
    ''' written files and registry values. MessageAnswer, Messages, the registry keys and globals
    ''' such as cybebex_view are shared by every test, so tests that change an answer, a registry
    ''' value or cybebex_view set it back before ending. The opened list holds each form StartMain
    ''' creates so Dispose can release them all.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit builds a new instance for every test and calls this afterwards, so each window a test
    ''' opened is disposed even when an assert failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ''' <summary>
    ''' Every test begins here: the answer is reset to Yes so confirmations are accepted unless a
    ''' test says otherwise, and SetUserInfo with the program's two job IDs has to succeed before
    ''' the form is built.
    ''' </summary>
    Private Function StartMain() As SCol1Main
        UiTestHelper.Start()
        MessageAnswer = DialogResult.Yes
        Assert.True(SetUserInfo(SCol1.modMain.JOB_ID1, SCol1.modMain.JOB_ID2))
        Dim f As New SCol1Main
        opened.Add(f)
        f.Show()
        ' Pumps the messages queued by Show so the form has finished appearing before the caller
        ' reads it.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' LinkLabel has no public way to raise a click, so the protected OnLinkClicked is invoked
    ''' through reflection with the label's first link.
    ''' </summary>
    Private Sub Click(ByVal l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' Load slot (0-2) gets list item `item` with values v; returns what look read in the dialog.
    Private Function EditLoad(ByVal f As SCol1Main, ByVal slot As Integer, ByVal item As Integer, ByVal v() As String, Optional ByVal look As Func(Of InputLoad, String) = Nothing) As String
        ' Stays empty unless a look function is given.
        Dim seen As String = ""
        ' The callback is registered first because the LinkEdit click at the end is what opens the
        ' dialog; the callback fills it in and closes it.
        WhenShown(Of InputLoad)(Sub(d)
                                    ' The load type is chosen and the dialog's own edit link
                                    ' clicked before any value is typed, so the parameter boxes
                                    ' match that type.
                                    d.lstLoad.Items(item).Selected = True
                                    Click(d.LinkEdit)
                                    For i As Integer = 0 To v.Length - 1
                                        ' Controls.Find searches nested containers; v fills
                                        ' txtParam0, txtParam1 and so on in order, so its length
                                        ' sets how many boxes are typed.
                                        d.Controls.Find("txtParam" & i, True)(0).Text = v(i)
                                    Next
                                    d.txtName.Text = "荷重" & slot
                                    ' look reads the dialog before OK closes it.
                                    If look IsNot Nothing Then seen = look(d)
                                    d.btnOK.PerformClick()
                                End Sub)
        Click(f.Controls.Find("LinkEdit" & slot, True)(0))
        Return seen
    End Function

    ' A 4 m stud (lkx = lky = 4), N = 10 kN, wind 1 kN/m2 on a 3 m width (等分布, list item 4).
    Private Sub PutCase(ByVal f As SCol1Main, ByVal title As String, Optional ByVal put As Boolean = True)
        ' L and both buckling lengths are 4 m and N is 10 kN; the wind gives w = 3 m x 1 kN/m2 = 3
        ' kN/m, so wL²/8 = 3 x 16 / 8 = 6.0 kNm and wL/2 = 6.0 kN.
        f.txtTitle.Text = title : f.txtDatf10.Text = "4" : f.txtDatf11.Text = "4" : f.txtDatf12.Text = "4" : f.txtDatf15.Text = "10"
        EditLoad(f, 0, 4, New String() {"3", "1"})
        ' With put False the case stays on screen unstored, for tests that only calculate.
        If put Then f.btnPutData.PerformClick()
    End Sub

    ' The 14 result labels, lblResf0 .. lblResf13.
    Private Function R(ByVal f As SCol1Main) As String
        ' An empty label still takes its place between bars, as lblResf12 does in the "||" of the
        ' calculation test.
        Return String.Join("|", Enumerable.Range(0, 14).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As SCol1Main) As String
        ' The list ends with the 新しいデータ entry for the slot not yet stored.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartFillsTheListsAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' Untitled caption, 5 bolt choices, 24 member entries headed by 自動設定, only the new-data
        ' entry, and position 1 of 0 stored cases.
        Assert.Equal("無題 - 間柱の設計 5 24 自動設定 新しいデータ 1 / 0", String.Join(" ", f.Text, f.cboBolt.Items.Count, f.cboMemb.Items.Count, f.cboMemb.Items(0), Titles(f), f.lblDataNum.Text))
        Assert.Contains("間柱の設計(*.S02)", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Single(Messages)
        ' This overload checks that the first message is one of the two texts.
        Assert.Contains(Messages(0), {"ファイルの読み込み時にエラーが発生しました", "このデータは互換性がありません"})
    End Sub

    <Fact>
    Public Sub CalculateShowsResultsAndTheAutomaticSize()
        Dim f = StartMain()
        PutCase(f, "", False)
        f.btnCalc.PerformClick()
        ' M = Q = 3 kN/m x 4 m: 6.0; the first H-細幅 that passes, with one bolt.
        Assert.Equal("6.0|6.0|156.667|70.293|24.729|0.62|0.80|0.25|4.0|1/988|  55.1| 194.4||10.0", R(f))
        ' The automatic choice fills cboMemb and one bolt, and the ratio label stays black when
        ' the size passes.
        Assert.Equal("H- 175 x 90 x 5 x 8 1 Black", f.cboMemb.Text & " " & f.txtDati30.Value & " " & f.lblResf6.ForeColor.Name)
        ' The smallest size fails: its ratios turn OrangeRed.
        f.cboMemb.SelectedIndex = 1
        ' Index 0 is 自動設定, so index 1 is the smallest listed size; the menu command runs the same
        ' calculation as the button.
        f.mnuCalc.PerformClick()
        Assert.Equal(Color.OrangeRed, f.lblResf6.ForeColor)
        ' Direct M and Q replace the loads.
        f.chkStress.Checked = True : f.txtDatf13.Text = "12" : f.txtDatf14.Text = "3"
        f.btnCalc.PerformClick()
        ' The direct values come back as typed, 12 and 3, with no decimal formatting.
        Assert.Equal("12 3", f.lblResf0.Text & " " & f.lblResf1.Text)
    End Sub

    <Fact>
    Public Sub InputsFollowTheSectionAndOptionsAndErrorsAreNamed()
        Dim f = StartMain()
        ' Selecting a shape refreshes the size list, the enabled state of the dimension boxes and
        ' the section caption; the lambda returns them in one line.
        Dim state As Func(Of Integer, String) = Function(k)
                                                    f.cboShape.SelectedIndex = k
                                                    Return String.Join(" ", f.cboMemb.Items(0), f.cboMemb.Items.Count, f.txtDatf30.Enabled, f.txtDatf32.Enabled, f.txtDatf16.Enabled, f.lblSection.Text)
                                                End Function
        ' Shape 3 is a typed H section with four dimensions, shape 13 a pipe with two, so
        ' txtDatf32 is off there.
        Assert.Equal("直接入力による 1 True True False せい x 幅 x ウェブ厚 x フランジ厚", state(3))
        Assert.Equal("直接入力による 1 True False False 直径 x 板厚", state(13))
        Assert.StartsWith("自動設定", state(8))
        ' With nothing to choose the section caption is empty, hence the trailing space in the
        ' pattern.
        Assert.Matches("^指定なし \d+ False False False $", state(14))
        ' By default the direct-stress box is off and chkFb on; turning on direct stresses with
        ' chkZakutsu1 off swaps that.
        Assert.Equal("False True", f.txtDatf13.Enabled & " " & f.chkFb.Enabled)
        f.chkStress.Checked = True : f.chkZakutsu1.Checked = False
        Assert.Equal("True True False", f.txtDatf13.Enabled & " " & f.txtDatf14.Enabled & " " & f.chkFb.Enabled)
        ' The calculation's refusals: no L, a BCP steel, a typed section without sizes, no load.
        f.chkStress.Checked = False : f.cboShape.SelectedIndex = 0
        PutCase(f, "", False)
        Dim warn = Function()
                       f.btnCalc.PerformClick()
                       Return f.lblWarning.Text
                   End Function
        f.txtDatf10.Text = ""
        Assert.Equal("Lの値に誤りがある", warn())
        f.txtDatf10.Text = "4" : f.cboSteelMat.SelectedIndex = 6
        Assert.Equal("使用鋼材に誤りがある", warn())
        f.cboSteelMat.SelectedIndex = 0 : f.cboShape.SelectedIndex = 3
        Assert.Equal("部材寸法の指定に誤りがある", warn())
        ' Removes the only load; the delete confirmation is answered Yes.
        Click(f.LinkDelete0)
        Assert.Equal("荷重の指定がない", warn())
    End Sub

    <Fact>
    Public Sub LoadsAreEditedShownAndDeleted()
        Dim f = StartMain()
        ' The dialog lists the 16 load types with the part's own input names and units.
        Dim seen As String = EditLoad(f, 0, 0, New String() {"5"}, Function(d)
                                                                        d.chkBoth.Checked = True
                                                                        Return String.Join(" ", d.lstLoad.Items.Count, d.lblParam0.Text, d.lblUnit0.Text, d.txtParam1.Enabled)
                                                                    End Function)
        ' The one-value P load leaves the second parameter box disabled.
        Assert.Equal("16 P kN False", seen)
        ' Checking chkBoth shows as 両側, and a filled slot shows its delete link.
        Assert.Equal("荷重0 両側 P 5 kN True", String.Join(" ", f.lblName0.Text, f.lblBoth0.Text, f.lblInp10_0.Text, f.lblInp20_0.Text, f.LinkDelete0.Visible))
        EditLoad(f, 1, 4, New String() {"3", "1.5"})
        ' List item 4 takes two values, width A in m and pressure w in kN/m2.
        Assert.Equal("荷重1 片側 A 3 m w 1.5 kN/m2", String.Join(" ", f.lblName1.Text, f.lblBoth1.Text, f.lblInp11_0.Text, f.lblInp21_0.Text, f.lblInp11_1.Text, f.lblInp21_1.Text))
        ' Deleting load 1 after ShowConfirm(4) moves load 2 up.
        Click(f.LinkDelete0)
        Assert.Equal("この荷重形を削除してもよろしいですか？", Messages.Last())
        ' The former slot 1 now shows in slot 0, and slot 1, now empty, hides its delete link.
        Assert.Equal("荷重1 w 1.5 kN/m2 False", String.Join(" ", f.lblName0.Text, f.lblInp10_1.Text, f.lblInp20_1.Text, f.LinkDelete1.Visible))
    End Sub

    <Fact>
    Public Sub PairedTeesTakeTheirDoubledInertiaOverTheOuterFibre()
        Dim f = StartMain()
        f.txtDatf10.Text = "4" : f.txtDatf11.Text = "4" : f.txtDatf12.Text = "4"
        f.chkStress.Checked = True : f.chkZakutsu1.Checked = False : f.txtDatf13.Text = "6" : f.txtDatf14.Text = "3"
        f.cboShape.SelectedIndex = 11
        f.txtDatf30.Text = "100" : f.txtDatf31.Text = "200" : f.txtDatf32.Text = "8" : f.txtDatf33.Text = "12"
        f.txtDatf16.Text = "1000" : f.txtDatf17.Text = "10"
        f.btnCalc.PerformClick()
        ' One CT-100x200x8x12: A = 31.04 cm2, centroid 1.734 cm from the flange face, I = 184.4 cm4.
        ' Flanges 10 mm apart: 2 x (184.4 + 2.234^2 x 31.04) = 678.6 cm4 over 10.5 cm gives Z = 64.6 cm3;
        ' M = 6 kNm with fb = ft = 156.7 N/mm2: 600 / 64.6 / 15.67 = 0.59.
        Assert.Equal("156.667 0.59", f.lblResf3.Text & " " & f.lblResf5.Text)
    End Sub

    <Fact>
    Public Sub AngleBendingRatioIsTheSameWithAndWithoutAxialForce()
        Dim f = StartMain()
        PutCase(f, "", False)
        f.cboShape.SelectedIndex = 6
        ' Looked up by text, so the test does not depend on the list order.
        f.cboMemb.SelectedIndex = f.cboMemb.Items.IndexOf("L- 100 x 100 x 10")
        f.btnCalc.PerformClick()
        Dim withN As String = f.lblResf5.Text
        ' N goes to 0 and the case is recalculated, so only the axial force differs between the
        ' two ratios.
        f.txtDatf15.Text = "0" : f.btnCalc.PerformClick()
        ' M = 6 kNm splits onto the principal axes, both checked at a leg tip: Iu = 278 cm4 with
        ' 10/1.414 = 7.07 cm, Iv = 72 cm4 with 7.07 - 2.82 x 1.414 = 3.08 cm;
        ' 424.3 x (7.07/278 + 3.08/72) = 29.0 kN/cm2 over ft 15.67 gives 1.85, with N = 10 kN or without.
        Assert.Equal({"L- 100 x 100 x 10", "1.85", "1.85"}, {f.cboMemb.Text, withN, f.lblResf5.Text})
    End Sub

    <Fact>
    Public Sub AllSizesTableChoosesTheSize()
        Dim f = StartMain()
        PutCase(f, "", False)
        Dim seen As String = ""
        ' Records the row count, the first row's size column and colour, then chooses row 5.
        WhenShown(Of SBeam1.frmShowAllMemb)(Sub(d)
                                                seen = d.lvResult.Items.Count & " " & d.lvResult.Items(0).SubItems(1).Text & " " & d.lvResult.Items(0).ForeColor.Name
                                                d.lvResult.Items(5).Selected = True
                                                d.btnSelect.PerformClick()
                                            End Sub)
        Click(f.LinkAllMemb)
        ' 23 rows for the 24 list entries, the first row marked with an asterisk and drawn orange.
        Assert.Matches("^23 .* \* Orange$", seen)
        ' Row 5 lands on list index 6 because index 0 is 自動設定; the result labels are filled for
        ' the chosen size.
        Assert.Equal("6 0.25", f.cboMemb.SelectedIndex & " " & f.lblResf7.Text)
        ' A typed section has no list.
        f.cboShape.SelectedIndex = 3
        Click(f.LinkAllMemb)
        ' Typed sections (shape 3) refuse the table with a message.
        Assert.Equal("この部材種別は適用外です", Messages.Last())
    End Sub

    <Fact>
    Public Sub DataCasesAreStoredBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        PutCase(f, "A") : PutCase(f, "B") : PutCase(f, "C")
        ' Three stored cases and the new slot: position 4 of 3.
        Assert.Equal("A,B,C,新しいデータ 4 / 3", Titles(f) & " " & f.lblDataNum.Text)
        ' From slot 4: back to 3, back to 2, forward to 3, which is case C.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal("C 3 / 3", f.txtTitle.Text & " " & f.lblDataNum.Text)
        f.mnuNewData.PerformClick()
        Assert.Equal("4 / 3", f.lblDataNum.Text)
        f.btnDuplicate.PerformClick()
        ' The duplicate brings C's title and load into the slot.
        Assert.Equal("C 荷重0", f.txtTitle.Text & " " & f.lblName0.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            ' Copies the first listed case, A, into the current
                                            ' slot.
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A", f.txtTitle.Text)
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Checks B, the second case, for deletion.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？ A,C,新しいデータ", Messages.Last() & " " & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Moves C above A.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("C,A,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 1
        ' A stored case comes back with its inputs and its M of 6.0.
        Assert.Equal("A 4 6.0", f.txtTitle.Text & " " & f.txtDatf10.Text & " " & f.lblResf0.Text)
    End Sub

    <Fact>
    Public Sub NewAsksBeforeDiscarding()
        Dim f = StartMain()
        PutCase(f, "A")
        ' Answering No to the discard question keeps the stored case.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？ A,新しいデータ", Messages.Last() & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        ' After accepting, only the new slot remains and load slot 0 is blank, hence the trailing
        ' space.
        Assert.Equal("新しいデータ 1 / 0 ", Titles(f) & " " & f.lblDataNum.Text & " " & f.lblName0.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p009files")).FullName
        Dim bin As String = Path.Combine(dir, "a.s02"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.s02"), nb As String = Path.Combine(dir, "n.s02")
        ' Files from an earlier run are removed; nb is rewritten by File.Create, so it needs no
        ' delete.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        PutCase(f, "甲")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The caption takes the file name without extension; the Int16 at byte offset 2 is the
        ' second 16-bit word of the header, here 6002.
        Assert.Equal("a - 間柱の設計 6002", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        PutCase(f, "乙")
        Dim n As Long = New FileInfo(bin).Length
        f.mnuSave.PerformClick()
        ' mnuSave rewrites the same file without a dialog, and the second case makes it longer.
        Assert.True(New FileInfo(bin).Length > n)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML ID is the list item plus one: item 4 gives 5.
        Assert.Contains("<LoadName ID=""5"" Status=""0"">荷重0</LoadName>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The old format refuses a .xml name.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format header carries 2702 in the same place.
        Assert.Equal("2702 0", BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & Messages.Count)
        ' A .NET binary file (6102), written as its reader reads it: one case, L = 4, load 5 (A 3, w 1).
        Using w As New BinaryWriter(File.Create(nb))
            ' The second short is the format number, 6102, in the same header place the other
            ' formats are read from.
            For Each s As Short In {1, 6102, 0, 0} : w.Write(s) : Next
            ' 13 + 15 + 8 + 23 = 59 doubles: index 0 holds L = 4, index 13 A = 3 and index 14 w =
            ' 1, all others 0.
            For i As Integer = 0 To 13 + 15 + 8 + 23 - 1 : w.Write(If(i = 0, 4.0, If(i = 13, 3.0, If(i = 14, 1.0, 0.0)))) : Next
            ' The loop runs 0 to 28, writing 29 Int32 values, the first being 5.
            For i As Integer = 0 To 5 + 3 + 15 + 5 : w.Write(If(i = 0, 5, 0)) : Next
            ' The title is encoded in code page 932 (Shift_JIS) and written as an Int32 byte count
            ' followed by the bytes.
            Dim t() As Byte = Encoding.GetEncoding(932).GetBytes("甲")
            w.Write(t.Length) : w.Write(t)
        End Using
        ' Each format reads back its cases and loads; the old one (no load names) is recalculated.
        For Each p In {bin, xml, old, nb}
            ' A fresh window for each file, so no case from a previous open is left over.
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            ' The hand-written file holds one case, so only its title comes back; only the old
            ' format shows a recalculated M.
            Assert.Equal(If(p = nb, "甲,新しいデータ", "甲,乙,新しいデータ") & " 甲 4 A 3 m w 1 kN/m2" & If(p = old, " 6.0", ""), String.Join(" ", Titles(g), g.txtTitle.Text, g.txtDatf10.Text, g.lblInp10_0.Text, g.lblInp20_0.Text, g.lblInp10_1.Text, g.lblInp20_1.Text) & If(p = old, " " & g.lblResf0.Text, ""))
            Assert.Empty(Messages)
        Next
        ' The .NET file's load (position 5, type 21) is kept by a save in the old format.
        Dim no As String = Path.Combine(dir, "no.s02") : File.Delete(no)
        Dim h = StartMain()
        ' The hand-written file's case goes back out in the old format, then is opened in another
        ' fresh window.
        FileDialog(h.OpenFileDialog1, nb, h.btnOpen)
        FileDialog(h.SaveFileDialog1, no, h.mnuNameOld)
        h = StartMain()
        FileDialog(h.OpenFileDialog1, no, h.btnOpen)
        Assert.Equal("甲,新しいデータ A 3 m w 1 kN/m2", String.Join(" ", Titles(h), h.lblInp10_0.Text, h.lblInp20_0.Text, h.lblInp10_1.Text, h.lblInp20_1.Text))
    End Sub

    <Fact>
    Public Sub OldFormatSaveTakesTheEditOnScreen()
        Dim old As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p009old")).FullName, "o.s02")
        File.Delete(old)
        Dim f = StartMain()
        PutCase(f, "甲")
        ' Case 甲 is brought back onto the screen and edited there without btnPutData.
        f.cboTitle.SelectedIndex = 0
        f.txtTitle.Text = "丙" : f.txtDatf10.Text = "5"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        ' The reopened file shows the screen's title and L, and only one case.
        Assert.Equal("丙,新しいデータ 5", Titles(g) & " " & g.txtDatf10.Text)
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredAndThePreviewPrintsItsPages()
        Dim f = StartMain()
        PutCase(f, "A")
        Dim before As Object
        ' The stored line spacing is read first, 0 when absent, so it can be restored.
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            before = key.GetValue("LineSpace", 0)
        End Using
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      ' Always picks a value different from the stored one (1
                                      ' becomes 2, anything else 1), so the assert proves a write.
                                      d.cboLineSpace.SelectedIndex = If(CInt(before) = 1, 2, 1)
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            Assert.Equal(If(CInt(before) = 1, 2, 1), key.GetValue("LineSpace"))
            ' Puts the user's setting back.
            key.SetValue("LineSpace", before)
        End Using
        Dim pages As Integer = 0
        ' Counts pages as the document prints them.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.True(pages >= 1)
        ' The preview's print button, then the three print commands: the trial rule.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four trial-version refusals: the preview's print button and the three print commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' The page drawn holds the report and the load sketch.
        Dim pc As New PreviewPrintController
        ' PreviewPrintController draws pages into images instead of sending them to a printer.
        f.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Samples every second pixel across the full width and down the top third (Height \ 6 rows
        ' at step 2), counting those darker than half brightness.
        Dim ink = Enumerable.Range(0, img.Height \ 6).Sum(Function(y) Enumerable.Range(0, img.Width \ 2).Count(Function(x) img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5))
        Assert.True(ink > 1000, "ink " & ink)
    End Sub

    <Fact>
    Public Sub ExitStaysWhenTheSaveItAsksForFails()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p009gone")).FullName
        Dim f = StartMain()
        PutCase(f, "A")
        ' Saving gives the window a file name inside the folder that is deleted below.
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, "a.s02"), f.btnSave)
        PutCase(f, "B")
        ' Its folder is gone, so saving first (No: do not leave unsaved) fails and the cases stay.
        Directory.Delete(dir, True)
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        ' The write error is the last message; the form is still visible and both cases remain.
        Assert.Equal("ファイルの書き込み時にエラーが発生しました True A,B,新しいデータ", Messages.Last() & " " & f.Visible & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
    End Sub

    <Fact>
    Public Sub ExitAsksAndStoresTheLoadDialogView()
        Dim f = StartMain()
        PutCase(f, "A")
        WhenShown(Of InputLoad)(Sub(d)
                                    ' Checking chkShowAll and cancelling is the view choice
                                    ' expected in the registry after exit.
                                    d.chkShowAll.Checked = True
                                    d.btnCancel.PerformClick()
                                End Sub)
        Click(f.LinkEdit1)
        ' An XML file broken partway keeps the case, still unsaved.
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p009bad.xml")
        File.WriteAllText(bad, "<間柱の設計><Record><Name>X</Name></Record><Rec")
        ' Opening the broken file leaves case A in place.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel keeps the window open with its cases.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True A,新しいデータ", Messages.Last() & " " & f.Visible & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
        Using key = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
            Assert.Equal(1, key.GetValue("CybebexView"))
            ' The registry value and the cybebex_view global are both reset so later tests start
            ' from the default view.
            key.SetValue("CybebexView", 0)
        End Using
        cybebex_view = 0
    End Sub

End Class
