Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports SBeam2Main = SBeam2.frmMain
Imports SBeam1InputLoad = SBeam1.frmInputLoad

' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part034Tests
    Implements IDisposable

    ''' <summary>
    ''' The current main form. StartMain replaces it, and tests that reopen a file dispose it first.
    ''' </summary>
    Private f As SBeam2Main

    ' Sub Main's setup, then the real main window.
    Private Function StartMain() As SBeam2Main
        UiTestHelper.Start()
        ' Yes answers any question raised while the form starts.
        MessageAnswer = DialogResult.Yes
        SetUserInfo(2, 3)
        f = New SBeam2Main
        f.Show()
        ' Runs pending window messages once, so work queued during Show has finished before the
        ' test reads the form.
        Application.DoEvents()
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
    End Sub

    ' Load slot (0-3) gets list item `item` with values v; returns what look read in the dialog.
    Private Function EditLoad(ByVal slot As Integer, ByVal item As Integer, ByVal v() As String, Optional ByVal both As Boolean = False) As String
        Dim seen As String = ""
        ' The handler must be registered before the link is clicked, because the dialog is shown
        ' modally. seen is only set once the dialog has closed.
        WhenShown(Of SBeam1InputLoad)(Sub(d)
                                          d.lstLoad.Items(item).Selected = True
                                          ClickLink(d.LinkEdit)
                                          For i As Integer = 0 To v.Length - 1
                                              d.Controls.Find("txtParam" & i, True)(0).Text = v(i)
                                          Next
                                          d.txtName.Text = "荷重" & slot
                                          d.chkBoth.Checked = both
                                          ' Records the number of load forms in the list and the
                                          ' first parameter label. For list item 4 this reads "16
                                          ' A".
                                          seen = d.lstLoad.Items.Count & " " & d.lblParam0.Text
                                          d.btnOK.PerformClick()
                                      End Sub)
        ' The link of the chosen slot opens the load dialog; slots are LinkEdit0 to LinkEdit3.
        ClickLink(f.Controls.Find("LinkEdit" & slot, True)(0))
        Return seen
    End Function

    ' A 6 m beam under 1 kN/m2 wind on a 3 m width (等分布, list item 4), stored when put.
    Private Sub PutCase(ByVal title As String, Optional ByVal put As Boolean = True)
        f.txtTitle.Text = title : f.txtDatf10.Text = "6"
        ' Width 3 and pressure 1 give a line load of 3 kN/m on the strong axis.
        EditLoad(0, 4, New String() {"3", "1"})
        If put Then f.btnPutData.PerformClick()
    End Sub

    Private Function Titles() As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartShowsDefaultsAndSectionChangesTheMemberList()
        StartMain()
        Assert.Equal("無題 - 耐風梁の設計 11 新しいデータ", String.Join(" ", f.Text, f.cboShape.Items.Count, Titles()))
        Assert.Contains("S03", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Single(Messages)
        Dim n As Integer = f.cboMemb.Items.Count
        f.cboShape.SelectedIndex = 9
        ' Shape 9 relabels the section and enables txtDatf31 but not txtDatf32.
        Assert.Equal("直径 x 板厚 True False", String.Join(" ", f.lblSection.Text, f.txtDatf31.Enabled, f.txtDatf32.Enabled))
        Assert.NotEqual(n, f.cboMemb.Items.Count)
        f.chkZakutsu1.Checked = Not f.chkZakutsu1.Checked
        Assert.Equal(f.chkZakutsu1.Checked, f.txtDatf11.Enabled)
    End Sub

    <Fact>
    Public Sub LoadsAreEditedShownAndDeleted()
        StartMain()
        Assert.Equal("16 A", EditLoad(0, 4, New String() {"2", "1.5"}, True))
        ' A two-sided load shows 両側 and both of its lines, and its delete link appears.
        Assert.Equal("荷重0 両側 A 2.00 m w 1.5 kN/m2 True", String.Join(" ", f.lblName0.Text, f.lblBoth0.Text, f.lblInp10_0.Text, f.lblInp20_0.Text, f.lblInp10_1.Text, f.lblInp20_1.Text, f.LinkDelete0.Visible))
        EditLoad(1, 0, New String() {"10"})
        Assert.Equal("荷重1 片側 P 10.0 kN", String.Join(" ", f.lblName1.Text, f.lblBoth1.Text, f.lblInp11_0.Text, f.lblInp21_0.Text))
        ' Deleting the first of a pair after ShowConfirm(4) moves the second up and clears it.
        ClickLink(f.LinkDelete0)
        Assert.Equal("この荷重形を削除してもよろしいですか？", Messages.Last())
        ' Slot 1's load now sits in slot 0, its empty second line leaves lblInp10_1 blank, and
        ' slot 1's delete link is hidden.
        Assert.Equal("荷重1 P  False", String.Join(" ", f.lblName0.Text, f.lblInp10_0.Text, f.lblInp10_1.Text, f.LinkDelete1.Visible))
    End Sub

    <Fact>
    Public Sub CalculateShowsResultsAndErrors()
        StartMain()
        f.txtDatf10.Text = "6" : f.chkJiju.Checked = False
        f.btnCalc.PerformClick()
        ' With no load given, calculation stops with this warning.
        Assert.Equal("荷重が指定されていない", f.lblWarning.Text)
        PutCase("", False)
        f.mnuCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' The wind block (labels 7-13): M = 3 kN/m x 6 m x 6 m / 8, ratios, deflection, shear, fb.
        Assert.Equal("13.5 0.88 0.88 1/99 0.06 157 Black", String.Join(" ", f.lblResf7.Text, f.lblResf9.Text, f.lblResf11.Text, f.lblResf13.Text, f.lblResf14.Text, f.lblResf15.Text, f.lblResf9.ForeColor.Name))
        f.cboMemb.SelectedIndex = 1
        f.btnCalc.PerformClick()
        ' Member 1 is weaker, so its stress ratio turns OrangeRed.
        Assert.Equal(Color.OrangeRed, f.lblResf9.ForeColor)
        f.cboSteelMat.SelectedIndex = f.cboSteelMat.Items.Count - 1
        f.btnCalc.PerformClick()
        Assert.Equal("使用鋼材に誤りがある", f.lblWarning.Text)
        f.cboShape.SelectedIndex = 3 : f.cboSteelMat.SelectedIndex = 0 : f.cboMemb.SelectedIndex = 0
        f.btnCalc.PerformClick()
        Assert.Equal("部材寸法の指定に誤りがある", f.lblWarning.Text)
        f.txtDatf10.Text = ""
        f.btnCalc.PerformClick()
        ' An empty L leaves the first result label empty; that empty text accounts for the
        ' trailing space.
        Assert.Equal("Lの値に誤りがある ", f.lblWarning.Text & " " & f.lblResf0.Text)
    End Sub

    ' With the maximum-value option the weak-axis moment is read at the strong axis's critical
    ' point; a two-sided weak-axis load doubles it, whatever the strong-axis load is.
    <Fact>
    Public Sub TwoSidedWeakAxisLoadDoublesItsMomentAtTheCriticalPoint()
        StartMain()
        f.txtDatf10.Text = "6" : f.chkJiju.Checked = False : f.radM1.Checked = True
        EditLoad(0, 4, New String() {"3", "1"})
        EditLoad(2, 4, New String() {"3", "1"}, True)
        f.btnCalc.PerformClick()
        ' Both loads are 3 kN/m over 6 m, so each gives 13.5. The two-sided one on slot 2 doubles
        ' its moment to 27.0.
        Assert.Equal(" 13.5 27.0", f.lblWarning.Text & " " & f.lblResf7.Text & " " & f.lblResf1.Text)
    End Sub

    <Fact>
    Public Sub AllMembersTableChoosesTheMember()
        StartMain()
        PutCase("", False)
        Dim seen As String = ""
        WhenShown(Of SBeam1.frmShowAllMemb)(Sub(d)
                                                seen = d.lvResult.Items.Count & " " & d.lvResult.Items(0).SubItems(1).Text & "|" & d.lvResult.Items(0).SubItems(2).Text
                                                d.lvResult.Items(2).Selected = True
                                                d.btnSelect.PerformClick()
                                            End Sub)
        ClickLink(f.LinkAllMemb)
        ' The table lists 23 members. Its first row holds 1.83 * in column 1 and 1 / 42 in column
        ' 2.
        Assert.Equal("23 1.83 *|  1 / 42", seen)
        ' Choosing row 2 in the table selects member index 3, and the result is calculated again.
        Assert.Equal("3 True", f.cboMemb.SelectedIndex & " " & (f.lblResf0.Text <> ""))
    End Sub

    <Fact>
    Public Sub DataCasesAreStoredBrowsedCopiedDeletedAndSorted()
        StartMain()
        PutCase("A") : PutCase("B") : PutCase("C")
        Assert.Equal("A,B,C,新しいデータ 4 / 3", Titles() & " " & f.lblDataNum.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("C", f.txtTitle.Text)
        f.mnuBeforeData.PerformClick() : f.btnNext.PerformClick() : f.mnuNextData.PerformClick()
        Assert.Equal("C", f.txtTitle.Text)
        f.btnNewData.PerformClick()
        Assert.Equal("4 / 3", f.lblDataNum.Text)
        f.btnDuplicate.PerformClick()
        Assert.Equal("C 荷重0", f.txtTitle.Text & " " & f.lblName0.Text)
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("A", f.txtTitle.Text)
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        ' Checking item 1 removes B after its confirmation question.
        Assert.Equal("選択されたデータを削除してもよろしいですか？ A,C,新しいデータ", Messages.Last() & " " & Titles())
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("C,A,新しいデータ", Titles())
        f.cboTitle.SelectedIndex = 1
        ' A's span of 6 comes back when it is selected again after the sort.
        Assert.Equal("A 6", f.txtTitle.Text & " " & f.txtDatf10.Text)
        ' A case that does not calculate is not stored.
        f.btnNewData.PerformClick()
        ' With L empty the case does not calculate, so nothing is added.
        f.txtDatf10.Text = "" : f.mnuPutData.PerformClick()
        Assert.Equal("C,A,新しいデータ", Titles())
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p034files")).FullName
        Dim bin As String = Path.Combine(dir, "a.s03"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.s03")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        StartMain()
        PutCase("甲")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The title takes the saved file's name. The second Int16 of the new-format header is
        ' 6003; the old format writes 2703.
        Assert.Equal("a - 耐風梁の設計 6003", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        PutCase("乙")
        Dim n As Long = New FileInfo(bin).Length
        f.mnuSave.PerformClick()
        ' mnuSave rewrites the same file with the second case added, so the file grows.
        Assert.True(New FileInfo(bin).Length > n)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<Name>乙</Name>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format save succeeds under its .s03 name and leaves no message.
        Assert.Equal("2703 0", BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & Messages.Count)
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ", Titles())
        For Each p In {bin, xml, old}
            ' Each file is opened in a fresh form, so nothing from the previous file remains.
            f.Dispose()
            StartMain()
            FileDialog(f.OpenFileDialog1, p, f.btnOpen)
            Assert.Equal("甲,乙,新しいデータ 甲 6 A 3.00 m", String.Join(" ", Titles(), f.txtTitle.Text, f.txtDatf10.Text, f.lblInp10_0.Text, f.lblInp20_0.Text))
            Assert.Empty(Messages)
        Next
    End Sub

    ' A damaged file of each format fails to open and leaves the cases loaded before as they were.
    <Fact>
    Public Sub AFailedOpenKeepsTheCasesLoaded()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p034bad")).FullName
        Dim bin As String = Path.Combine(dir, "a.s03"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.s03")
        StartMain()
        PutCase("Z") : PutCase("ZZ")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        For Each p In {bin, old}
            Dim b = File.ReadAllBytes(p)
            ' Each binary loses its last ten bytes.
            File.WriteAllBytes(p, b.Take(b.Length - 10).ToArray())
        Next
        Dim x = File.ReadAllText(xml)
        ' The XML is cut before its last record, and a closing tag is added in its place.
        File.WriteAllText(xml, x.Substring(0, x.LastIndexOf("<Record")) & "</Record>")
        f.Dispose()
        StartMain()
        PutCase("A") : PutCase("B") : PutCase("C")
        For Each p In {bin, old, xml}
            FileDialog(f.OpenFileDialog1, p, f.btnOpen)
            Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
            ' The edits are still unsaved: closing asks.
            MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
            ' A visible form after Cancel shows that the exit question was asked. The cases
            ' entered since start count as unsaved, even after the failed read.
            Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True", Messages.Last() & " " & f.Visible)
            MessageAnswer = DialogResult.Yes
            f.cboTitle.SelectedIndex = 2
            ' All three cases entered before the open are still held after it, in order.
            Assert.Equal("A,B,C,新しいデータ C", Titles() & " " & f.txtTitle.Text)
            f.cboTitle.SelectedIndex = 0
            Assert.Equal("A", f.txtTitle.Text)
        Next
    End Sub

    ' The edit of a stored case still on screen goes into an old-format file too.
    <Fact>
    Public Sub SaveInTheOldFormatKeepsTheShownEdit()
        Dim p As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p034edit")).FullName, "o.s03")
        File.Delete(p)
        StartMain()
        PutCase("A") : PutCase("B")
        f.cboTitle.SelectedIndex = 0
        ' The span is changed on screen without storing the case first.
        f.txtDatf10.Text = "8"
        FileDialog(f.SaveFileDialog1, p, f.mnuNameOld)
        f.Dispose()
        StartMain()
        FileDialog(f.OpenFileDialog1, p, f.btnOpen)
        ' The reopened file carries the edited span, 8, for case A.
        Assert.Equal("A,B,新しいデータ A 8", Titles() & " " & f.txtTitle.Text & " " & f.txtDatf10.Text)
    End Sub

    <Fact>
    Public Sub PreviewPrintsThePagesAndPrintingIsRefused()
        StartMain()
        PutCase("A")
        Dim styled As Boolean = False
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      styled = True
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Assert.True(styled)
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Preview printing raised at least one PrintPage event through the counting handler.
        Assert.True(pages >= 1)
        ' The preview's print button, then the three print commands: the trial rule.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub ExitAsksAndStoresTheLoadDialogView()
        StartMain()
        PutCase("A")
        WhenShown(Of SBeam1InputLoad)(Sub(d)
                                          d.chkShowAll.Checked = True
                                          ' The dialog is cancelled, yet the show-all choice is
                                          ' still what exit stores below.
                                          d.btnCancel.PerformClick()
                                      End Sub)
        ClickLink(f.LinkEdit1)
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True", Messages.Last() & " " & f.Visible)
        MessageAnswer = DialogResult.Yes
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
        Using key = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
            ' After exit, the value under the startup key reads 1, which follows the checked box.
            Assert.Equal(1, key.GetValue("CybebexView"))
        End Using
        ' Sets cybebex_view back to 0 and calls PutCybebexView, so later tests do not start with
        ' the value this test left.
        cybebex_view = 0 : PutCybebexView()
    End Sub

End Class
