Option Strict Off

Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Microsoft.Win32
Imports SBeam1Main = SBeam1.frmMain
Imports SBeam1InputLoad = SBeam1.frmInputLoad

' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part026Tests

    ' Sub Main's setup, then the real main window.
    Private Function StartMain() As SBeam1Main
        ' Runs the helper's start step first, so the main window below is only created once that
        ' step and SetUserInfo have run.
        UiTestHelper.Start()
        ' Every message box from here on is answered Yes until a test sets MessageAnswer again;
        ' the tests that refuse a question switch it to No or Cancel themselves.
        MessageAnswer = DialogResult.Yes
        SetUserInfo(2, 1)
        Dim f As New SBeam1Main
        f.Show()
        ' Lets the window messages queued by Show run, so the Load and Shown handlers have filled
        ' the lists before a test reads them.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Returns an empty string only so that it can be the body of a Func lambda, as in EditLoad's
    ''' look argument.
    ''' </summary>
    Private Function Click(ByVal l As LinkLabel) As String
        ' OnLinkClicked is protected, so it is reached through reflection; passing the label's
        ' first link raises LinkClicked with the arguments a mouse click would give, and that
        ' event is what the forms' handlers listen to.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, New Object() {New LinkLabelLinkClickedEventArgs(l.Links(0))})
        Return ""
    End Function

    ' Load slot (0-2) gets list item `item` with values v; returns what look read in the dialog.
    Private Function EditLoad(ByVal f As SBeam1Main, ByVal slot As Integer, ByVal item As Integer, ByVal v() As String, Optional ByVal look As Func(Of SBeam1InputLoad, String) = Nothing) As String
        ' The dialog callback fills this while the dialog is open; it is returned only after the
        ' click at the end has come back.
        Dim seen As String = ""
        WhenShown(Of SBeam1InputLoad)(Sub(d)
                                          ' Selecting the list item and then clicking the dialog's
                                          ' own LinkEdit picks the load pattern, so the parameter
                                          ' boxes filled next belong to that pattern.
                                          d.lstLoad.Items(item).Selected = True
                                          Click(d.LinkEdit)
                                          For i As Integer = 0 To v.Length - 1
                                              ' Finds txtParam0, txtParam1, ... by name anywhere
                                              ' in the dialog; only as many boxes as v has values
                                              ' are filled, and the rest keep what the pattern
                                              ' left.
                                              d.Controls.Find("txtParam" & i, True)(0).Text = v(i)
                                          Next
                                          ' Naming the load after its slot makes the slot visible
                                          ' in the main window; for example, slot 1 shows 荷重1 in
                                          ' lblName1.
                                          d.txtName.Text = "荷重" & slot
                                          ' look runs before OK, so it sees the dialog as filled
                                          ' and can trigger a drawing or a message while the
                                          ' dialog is still open.
                                          If look IsNot Nothing Then seen = look(d)
                                          d.btnOK.PerformClick()
                                      End Sub)
        ' LinkEdit0..2 are found by name; this click opens the dialog that the callback above
        ' handles.
        Click(f.Controls.Find("LinkEdit" & slot, True)(0))
        Return seen
    End Function

    ' A 6 m simple beam under 5 kN/m2 on a 3 m width (等分布, list item 4), stored when put.
    Private Sub PutCase(ByVal f As SBeam1Main, ByVal title As String, Optional ByVal put As Boolean = True)
        ' txtDatf10 is the field whose emptiness gives the L error in the calculation test; both
        ' fields get 6 here.
        f.txtTitle.Text = title : f.txtDatf10.Text = "6" : f.txtDatf11.Text = "6"
        ' Item 4 takes two parameters, 3 and then 5.
        EditLoad(f, 0, 4, New String() {"3", "5"})
        ' Without put, the case stays only on screen, which the calculation tests use; with put,
        ' it joins cboTitle as a stored case.
        If put Then f.btnPutData.PerformClick()
    End Sub

    Private Function Titles(ByVal f As SBeam1Main) As String
        ' cboTitle ends with the 新しいデータ entry, so a window with no stored case gives just that one
        ' title.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartFillsTheListsAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' One string holds the window title, the bolt list count, the first member entry (自動設定)
        ' and the titles, so a single mismatch shows all four.
        Assert.Equal("無題 - 小梁の設計 5 自動設定 新しいデータ", String.Join(" ", f.Text, f.cboBolt.Items.Count, f.cboMemb.Items(0), Titles(f)))
        Assert.True(f.cboMemb.Items.Count > 10)
        ' The open dialog's filter must offer the S01 type that the file tests write.
        Assert.Contains("S01", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Single(Messages)
        ' Either of the two refusal texts passes.
        Assert.Contains(Messages(0), {"ファイルの読み込み時にエラーが発生しました", "このデータは互換性がありません"})
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CalculateShowsResultsAutoSizeAndErrors()
        Dim f = StartMain()
        PutCase(f, "", False)
        ' The case is calculated without being stored, because PutCase was told not to put it.
        f.btnCalc.PerformClick()
        ' Four result labels are joined; lblResf6 is trimmed first, so padding in that label does
        ' not matter.
        Assert.Equal("70.0 46.6 0.87 1/927", String.Join(" ", f.lblResf0.Text, f.lblResf1.Text, f.lblResf6.Text.Trim(), f.lblResf10.Text))
        ' With 自動設定, the calculation writes the chosen member into cboMemb, and the ratio label is
        ' Black for it.
        Assert.Equal("H- 396 x 199 x 7 x 11 Black", f.cboMemb.Text & " " & f.lblResf6.ForeColor.Name)
        f.cboMemb.SelectedIndex = 1
        ' The menu command gives the same result labels as btnCalc; with member index 1 picked by
        ' hand, the ratio turns OrangeRed.
        f.mnuCalc.PerformClick()
        Assert.Equal(Color.OrangeRed, f.lblResf6.ForeColor)
        ' No span; a beam load on a cantilever; a composite cantilever: errors, no results.
        f.txtDatf10.Text = ""
        ' With an empty span, lblWarning carries the L error.
        f.btnCalc.PerformClick()
        Assert.Equal("Lの値に誤りがある", f.lblWarning.Text)
        f.txtDatf10.Text = "6"
        ' radType2 switches to a cantilever while the load on screen is still a simple-beam
        ' pattern.
        f.radType2.Checked = True
        f.btnCalc.PerformClick()
        ' lblResf0 is appended to show that the result label is empty when the warning is set.
        Assert.Equal("梁の種別と荷重形番号が一致しない", f.lblWarning.Text & f.lblResf0.Text)
        ' With the composite box checked and its two inputs filled, the warning changes to the
        ' composite check.
        f.chkGosei.Checked = True : f.txtDatf16.Text = "2000" : f.txtDatf17.Text = "150"
        f.btnCalc.PerformClick()
        Assert.Equal("片持梁に対して合成梁の計算が指定されている", f.lblWarning.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LoadsAreEditedShownAndDeleted()
        Dim f = StartMain()
        ' The cantilever is set before the dialog opens, so the dialog lists the cantilever
        ' patterns.
        f.radType2.Checked = True
        ' Cantilever: 4 patterns; with no span 表示 refuses to draw.
        Dim seen As String = EditLoad(f, 0, 0, New String() {"2", "4"}, Function(d)
                                                                             d.chkBoth.Checked = True
                                                                             Click(d.LinkDraw)
                                                                             ' Collects the item count, the labels and units,
                                                                             ' whether the third box is enabled and whether a
                                                                             ' pattern picture is shown, all while the dialog is
                                                                             ' open.
                                                                             Return String.Join(" ", d.lstLoad.Items.Count, d.lblParam0.Text, d.lblUnit0.Text, d.lblParam1.Text, d.lblUnit1.Text, d.lblParam2.Text, d.txtParam2.Enabled, d.picParam.Image IsNot Nothing)
                                                                         End Function)
        ' The double space comes from lblParam2 being empty; with two parameters, the third box is
        ' disabled.
        Assert.Equal("4 A m w kN/m2  False True", seen)
        ' The drawing refusal is the only message raised while the load was entered.
        Assert.Equal({"部材長の入力がないために描画できません"}, Messages.ToArray())
        ' lblInp1{slot}_{n} holds the name and lblInp2{slot}_{n} the value with unit of parameter
        ' n; the checked chkBoth shows as 両側.
        Assert.Equal("荷重0 両側 A 2 m w 4 kN/m2 True", String.Join(" ", f.lblName0.Text, f.lblBoth0.Text, f.lblInp10_0.Text, f.lblInp20_0.Text, f.lblInp10_1.Text, f.lblInp20_1.Text, f.LinkDelete0.Visible))
        ' With a span the sketch is drawn; a second load goes to slot 1.
        f.txtDatf10.Text = "3"
        ' Click returns "" so that it fits look's Func type; item 3 takes 7 and 1.5.
        EditLoad(f, 1, 3, New String() {"7", "1.5"}, Function(d) Click(d.LinkDraw))
        Assert.Empty(Messages)
        ' Slot 1's second parameter shows w 1.5 kN/m2, and the unchecked chkBoth shows as 片側.
        Assert.Equal("荷重1 片側 w 1.5 kN/m2", String.Join(" ", f.lblName1.Text, f.lblBoth1.Text, f.lblInp11_1.Text, f.lblInp21_1.Text))
        ' Editing again shows the stored load.
        WhenShown(Of SBeam1InputLoad)(Sub(d)
                                          ' Reading list item 0's selection checks that the stored
                                          ' pattern is reselected when the dialog opens; Cancel
                                          ' then leaves the load unchanged.
                                          seen = String.Join(" ", d.lstLoad.Items(0).Selected, d.txtParam0.Text, d.txtParam1.Text, d.chkBoth.Checked, d.txtName.Text)
                                          d.btnCancel.PerformClick()
                                      End Sub)
        Click(f.LinkEdit0)
        Assert.Equal("True 2 4 True 荷重0", seen)
        ' Deleting load 1 after ShowConfirm(4) moves load 2 up.
        Click(f.LinkDelete0)
        ' The confirmation is answered Yes, as StartMain set.
        Assert.Equal("この荷重形を削除してもよろしいですか？", Messages.Last())
        ' Load 1's name moves to slot 0 and the second delete link hides, because only one load is
        ' left.
        Assert.Equal("荷重1 False", f.lblName0.Text & " " & f.LinkDelete1.Visible)
        ' A cantilever load on a simple beam: ShowConfirm(5); No keeps it and opens nothing.
        f.radType0.Checked = True
        MessageAnswer = DialogResult.No
        ' The mismatch question comes before the dialog; with No, nothing opens, so no callback is
        ' registered.
        Click(f.LinkEdit0)
        Assert.StartsWith("設定された梁種別と荷重形が一致しません", Messages.Last())
        Assert.Equal("荷重1", f.lblName0.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AllSizesTableChoosesTheSize()
        Dim f = StartMain()
        ' The case is on screen but not stored, and the table works from it.
        PutCase(f, "", False)
        Dim seen As String = ""
        ' Records the row count and the first row's second column, then chooses row 2.
        WhenShown(Of SBeam1.frmShowAllMemb)(Sub(d)
                                                seen = d.lvResult.Items.Count & " " & d.lvResult.Items(0).SubItems(1).Text
                                                d.lvResult.Items(2).Selected = True
                                                d.btnSelect.PerformClick()
                                            End Sub)
        Click(f.LinkAllMemb)
        ' The table has one row fewer than cboMemb has entries, and the first row's second column
        ' ends in an asterisk.
        Assert.Matches("^" & (f.cboMemb.Items.Count - 1) & " .* \*$", seen)
        ' Row 2 becomes combo index 3, one more than the row, and lblResf6 has text after the
        ' choice.
        Assert.Equal("3 True", f.cboMemb.SelectedIndex & " " & (f.lblResf6.Text <> ""))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AnAngleKeepsItsBendingRatioUnderAxialCompression()
        Dim f = StartMain()
        PutCase(f, "", False)
        ' Shape index 6 with the last entry of the member list.
        f.cboShape.SelectedIndex = 6 : f.cboMemb.SelectedIndex = f.cboMemb.Items.Count - 1
        f.btnCalc.PerformClick()
        ' The ratio without axial force, kept for comparison.
        Dim bending As String = f.lblResf6.Text
        ' The bending ratio of an angle uses the same fibre distances with or without N.
        f.txtDatf15.Text = "10" : f.btnCalc.PerformClick()
        Assert.Equal(bending & " True", f.lblResf6.Text & " " & (f.lblResf7.Text <> ""))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TensionWithoutMomentGivesAPositiveRatio()
        Dim f = StartMain()
        ' Only the span is set, with chkJiju off and chkStress on, so the check works from the
        ' forces typed below.
        f.txtDatf10.Text = "6" : f.chkJiju.Checked = False : f.chkStress.Checked = True
        ' Both txtDatf13 and txtDatf14 are zero and txtDatf15 is -100, the tension case the test
        ' is named for.
        f.txtDatf13.Text = "0" : f.txtDatf14.Text = "0" : f.txtDatf15.Text = "-100"
        f.cboMemb.SelectedIndex = 1
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' The label text is the assert's message, so a failure shows the ratio that was computed.
        Assert.True(Double.Parse(f.lblResf7.Text) > 0, f.lblResf7.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AllSizesTableRefusesToChooseWithNoRowSelected()
        Dim f = StartMain()
        PutCase(f, "", False)
        ' Remembered so the assert can show that the choice left the member unchanged.
        Dim memb As Integer = f.cboMemb.SelectedIndex
        Dim seen As String = ""
        WhenShown(Of SBeam1.frmShowAllMemb)(Sub(d)
                                                d.lvResult.Items(2).Selected = True
                                                ' Selecting and then clearing the row drives
                                                ' btnSelect back to disabled.
                                                d.lvResult.Items(2).Selected = False
                                                seen = d.btnSelect.Enabled.ToString()
                                                ' PerformClick on a disabled button raises no Click,
                                                ' so nothing may be chosen here.
                                                d.btnSelect.PerformClick()
                                                ' btnClose is pressed only if the dialog is still
                                                ' open, so the callback ends either way.
                                                If d.Visible Then d.btnClose.PerformClick()
                                            End Sub)
        Click(f.LinkAllMemb)
        Assert.Equal("False " & memb, seen & " " & f.cboMemb.SelectedIndex)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DataCasesAreStoredBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        PutCase(f, "A") : PutCase(f, "B") : PutCase(f, "C")
        ' lblDataNum reads position / stored count: the screen is on the fourth entry, 新しいデータ,
        ' with three cases stored.
        Assert.Equal("A,B,C,新しいデータ 4 / 3", Titles(f) & " " & f.lblDataNum.Text)
        ' Stepping back from the new entry lands on C.
        f.btnBefore.PerformClick()
        Assert.Equal("C", f.txtTitle.Text)
        ' Back and then forward returns to C.
        f.mnuBeforeData.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal("C", f.txtTitle.Text)
        ' A new entry while already on 新しいデータ leaves the count at 4 / 3.
        f.btnNewData.PerformClick()
        Assert.Equal("4 / 3", f.lblDataNum.Text)
        ' The duplicate brings C's data, its load included, onto the screen.
        f.btnDuplicate.PerformClick()
        Assert.Equal("C 荷重0", f.txtTitle.Text & " " & f.lblName0.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            ' Copy source 0 is A, whose data replaces the screen.
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A", f.txtTitle.Text)
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Checking item 1, B, marks it for deletion, which is
                                        ' confirmed with Yes.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("選択されたデータを削除してもよろしいですか？ A,C,新しいデータ", Messages.Last() & " " & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Item 1, C, moves up above A.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("C,A,新しいデータ", Titles(f))
        ' Selecting a title shows that case: A with its span.
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("A 6", f.txtTitle.Text & " " & f.txtDatf10.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NewAsksBeforeDiscarding()
        Dim f = StartMain()
        PutCase(f, "A")
        ' No on the discard question keeps the stored case.
        MessageAnswer = DialogResult.No
        f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？ A,新しいデータ", Messages.Last() & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        ' Yes leaves only 新しいデータ and 1 / 0.
        Assert.Equal("新しいデータ 1 / 0", Titles(f) & " " & f.lblDataNum.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p026files")).FullName
        Dim bin As String = Path.Combine(dir, "a.s01"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.s01"), nb As String = Path.Combine(dir, "n.s01")
        ' The folder is reused between runs, so files from a previous run are removed; nb is
        ' rewritten by File.Create anyway.
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        PutCase(f, "甲")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The window title takes the file name without extension; the Int16 at byte 2 of the file
        ' must be 6001.
        Assert.Equal("a - 小梁の設計 6001", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        PutCase(f, "乙")
        ' The size before the second case, so the plain save can be shown to rewrite the file with
        ' more data.
        Dim n As Long = New FileInfo(bin).Length
        ' Saved to bin again, without a file dialog.
        f.mnuSave.PerformClick()
        Assert.True(New FileInfo(bin).Length > n)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML names the case on screen, 乙.
        Assert.Contains("<Name>乙</Name>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The old format refuses a .xml name.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' With .s01, the old format writes 3001 at byte 2 and raises no message.
        Assert.Equal("3001 0", BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & Messages.Count)
        f.Dispose()
        ' A .NET binary file (6101), written as its reader reads it: one case, load P = 10 kN.
        Using w As New BinaryWriter(File.Create(nb))
            ' Four Int16 values come first; 6101 is second, at byte 2, where the other binary
            ' files carry their own numbers.
            For Each s As Short In {1, 6101, 0, 0} : w.Write(s) : Next
            ' 63 doubles (15 + 15 + 8 + 25): the first is 4.0, the one at index 15 is 10.0, and
            ' the rest are 0.
            For i As Integer = 0 To 15 + 15 + 8 + 25 - 1 : w.Write(If(i = 0, 4.0, If(i = 15, 10.0, 0.0))) : Next
            ' The inclusive bound gives 29 Int32 values, the first 1 and the rest 0.
            For i As Integer = 0 To 5 + 3 + 15 + 5 : w.Write(If(i = 0, 1, 0)) : Next
            ' The title is written as Shift-JIS (code page 932) bytes after their Int32 length.
            Dim t() As Byte = Encoding.GetEncoding(932).GetBytes("新形式")
            w.Write(t.Length) : w.Write(t)
        End Using
        ' Each file opens in a fresh main window, so nothing from another file carries over.
        For Each p In {bin, xml, old, nb}
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            If p = nb Then
                ' The hand-made file gives one case, titled 新形式, whose first parameter reads P 10
                ' kN.
                Assert.Equal("新形式,新しいデータ P 10 kN", Titles(g) & " " & g.lblInp10_0.Text & " " & g.lblInp20_0.Text)
                ' The load read by its list position has its type too, so it can be deleted.
                Click(g.LinkDelete0) : Assert.Equal("", g.lblInp10_0.Text)
                ' The delete confirmation went into Messages; clearing it lets the empty check
                ' after the If hold.
                Messages.Clear()
            Else
                ' Each of the three saved files gives back both cases, with 甲 on screen along with
                ' its span and first parameter.
                Assert.Equal("甲,乙,新しいデータ 甲 6 A 3 m", String.Join(" ", Titles(g), g.txtTitle.Text, g.txtDatf10.Text, g.lblInp10_0.Text, g.lblInp20_0.Text))
            End If
            Assert.Empty(Messages)
            g.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub OldFormatSaveKeepsTheEditOfTheCaseOnScreen()
        Dim old As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p026old")).FullName, "o.s01")
        ' The folder is fixed, so an o.s01 from an earlier run is deleted first.
        File.Delete(old)
        Dim f = StartMain()
        PutCase(f, "甲") : PutCase(f, "乙")
        ' Case 0 is shown and retitled but not put again.
        f.cboTitle.SelectedIndex = 0 : f.txtTitle.Text = "丙"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        f.Dispose()
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        ' Reading back gives 丙 first, followed by 乙.
        Assert.Equal("丙,乙,新しいデータ", Titles(g))
        g.Dispose()
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeldBefore()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p026bad")).FullName
        Dim xml As String = Path.Combine(dir, "a.xml"), bad As String = Path.Combine(dir, "bad.xml")
        ' a.xml from an earlier run is removed before saving.
        File.Delete(xml)
        Dim f = StartMain()
        PutCase(f, "甲") : PutCase(f, "乙")
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The first record is whole; the file breaks after it.
        Dim text As String = File.ReadAllText(xml)
        ' 9 is the length of "</Record>", so the cut keeps the closing tag of the first record.
        File.WriteAllText(bad, text.Substring(0, text.IndexOf("</Record>") + 9) & "</wrong>")
        FileDialog(f.OpenFileDialog1, bad, f.btnOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        ' Both cases remain and case 1 can still be shown; the title still names a, the file saved
        ' before.
        Assert.Equal("甲,乙,新しいデータ 乙 a - 小梁の設計", Titles(f) & " " & f.txtTitle.Text & " " & f.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredAndThePreviewPrintsItsPages()
        Dim f = StartMain()
        PutCase(f, "A")
        WhenShown(Of SBeam1.frmPrnStyle)(Sub(d)
                                             ' Index 1 with OK stores CybebexForm 1 under
                                             ' KEY_PRINTER.
                                             d.cboCybebexForm.SelectedIndex = 1
                                             d.btnOK.PerformClick()
                                         End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(KEY_PRINTER).GetValue("CybebexForm"))
        Dim pages As Integer = 0
        ' Counts the PrintPage events raised by the main window's document.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     ' Lets the preview finish loading before its print button is
                                     ' pressed.
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Pages printed; the load sketches print their letters, not values, under the stored style.
        Assert.Equal("True 1 w", String.Join(" ", pages >= 1, pr_cybebex_form, CybebexVal(5, "w")))
        ' The preview's print button, then the three print commands: the trial rule.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four messages in order: one for the preview's print button and one for each of the three
        ' commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' Stores a print style again through PutPrnStyle once the checks are done.
        PutPrnStyle(0, 1, 1, 15, 15, 15, 15, 0, 0, 10, 1, 0, 1, 1, 1, 0)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ExitAsksAndStoresTheLoadDialogView()
        Dim f = StartMain()
        PutCase(f, "A")
        WhenShown(Of SBeam1InputLoad)(Sub(d)
                                          ' The view setting survives the Cancel: it is what the
                                          ' exit writes to the registry.
                                          d.chkShowAll.Checked = True
                                          d.btnCancel.PerformClick()
                                      End Sub)
        ' LinkEdit1 is an empty slot here, since PutCase fills slot 0 only, and it still opens the
        ' dialog.
        Click(f.LinkEdit1)
        MessageAnswer = DialogResult.Cancel
        ' Cancel on the exit question keeps the window open.
        f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True", Messages.Last() & " " & f.Visible)
        MessageAnswer = DialogResult.Yes
        ' Yes closes and disposes the window.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(KEY_STARTUP).GetValue("CybebexView"))
        ' Resets the view to 0 and stores it, so later tests start from 0.
        cybebex_view = 0 : PutCybebexView()
    End Sub

End Class
