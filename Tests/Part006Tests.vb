Option Strict Off

Imports System.IO
Imports System.Reflection
Imports Slab

' 006_Slab (スラブの設計): its jobs, run from the program's start.
Public Class Part006Tests

    ' A folder of its own, so that the file dialogs list few files.
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Part006")).FullName

    ' Sub Main's setup, then the real main window.
    Private Function Start() As frmMain
        ' MessageAnswer is reset to OK at each start, since this class has no Dispose.
        ' SetUserInfo's result is not checked here.
        UiTestHelper.Start()
        MessageAnswer = DialogResult.OK
        SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2)
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ' Lx 4 m, Ly 6 m, t 150 mm, w 8 kN/m2, 四辺固定（略算）, long term, Fc21.
    Private Sub Fill(ByVal f As frmMain, ByVal title As String, Optional ByVal lx As String = "4", Optional ByVal ly As String = "6")
        ' Fill leaves the support condition and the bars alone, so choices a test made before the
        ' call carry into the case.
        f.txtTitle.Text = title : f.txtDatf0.Text = lx : f.txtDatf1.Text = ly
        f.txtDatf2.Text = "150" : f.txtDatf4.Text = "8"
    End Sub

    ''' <summary>
    ''' Case i gets lx 4 + i, so A has 4 and B has 5. The tests tell cases apart by txtDatf0.
    ''' </summary>
    Private Function StartWithCases(ByVal ParamArray titles() As String) As frmMain
        Dim f As frmMain = Start()
        For i As Integer = 0 To titles.Length - 1
            Fill(f, titles(i), CStr(4 + i))
            f.btnPutData.PerformClick()
        Next
        ' The list is cleared after the puts, which also drops the start's command-line error, so
        ' later asserts see only their own messages.
        Messages.Clear()
        Return f
    End Function

    Private Sub Finish(ByVal f As frmMain)
        ' Yes answers any question the close asks, so the window goes even with unsaved cases.
        MessageAnswer = DialogResult.Yes
        f.Close()
    End Sub

    Private Function Titles(ByVal f As frmMain) As String()
        Return f.cboTitle.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub StartBuildsTablesAndListsAndRefusesANonDataCommandLineFile()
        Dim f As frmMain = Start()
        Assert.Equal("無題 - スラブの設計", f.Text)
        ' Start fills the support list with 15 conditions. Item 11 of one pitch list is the
        ' automatic setting, and another pitch list has 11 entries.
        Assert.Equal(15, f.cboBound.Items.Count)
        Assert.Equal("自動設定", f.cboBarPitch3.Items(11))
        Assert.Equal(11, f.cboBarPitch5.Items.Count)
        ' The modMain tables atf and atp are filled when the program starts.
        Assert.Equal({1420.0, 600.0}, {modMain.atf(0, 0), modMain.atp(0, 0)})
        ' The runner's first argument (Tests.dll) reaches FileToData and is refused.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages.ToArray())
        Assert.Equal({"新しいデータ"}, Titles(f))
        Finish(f)
    End Sub

    <Fact>
    Public Sub SupportConditionEnablesLyAndTipLoad()
        Dim f As frmMain = Start()
        ' The loop ends on condition 0, so the last state checked is the default one. Ly is
        ' enabled only for condition 0 and the tip load (txtDatf5) only for condition 2.
        For Each b As Integer In {2, 3, 0}
            f.cboBound.SelectedIndex = b
            Assert.Equal({b = 0, b = 2}, {f.txtDatf1.Enabled, f.txtDatf5.Enabled})
        Next
        Finish(f)
    End Sub

    ' ly up to 1% under lx passes the check and is taken as square: the shears and the
    ' deflection read the first column of their tables.
    <Fact>
    Public Sub ASlabJustUnderSquareIsCalculatedAsSquare()
        Dim f As frmMain = Start()
        Fill(f, "A", "4", "4")
        f.btnCalc.PerformClick()
        Dim square() As String = {f.lblResf8.Text, f.lblResf10.Text, f.lblResf35.Text}
        Fill(f, "A", "4", "3.98")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        ' Ly 3.98 is 0.5% under lx 4. It gives the same labels 8, 10 and 35 as the square slab.
        Assert.Equal(square, {f.lblResf8.Text, f.lblResf10.Text, f.lblResf35.Text})
        Finish(f)
    End Sub

    <Fact>
    Public Sub CalculateShowsResultsAndErrors()
        Dim f As frmMain = Start()
        Fill(f, "A")
        f.cboBarPitch0.SelectedIndex = 10            ' short end D10@300
        f.btnCalc.PerformClick()
        ' M = w ly^4/(lx^4+ly^4) lx^2/12, at = M/(0.875 ft d) with ft 195, d 110.
        Assert.Equal("8.9", f.lblResf0.Text.Trim())
        ' 8.9e6/(0.875 x 195 x 110) = 8.9e6/18769 ≈ 475.
        Assert.Equal("475", f.lblResf4.Text.Trim())
        ' D10@300 gives 71 x 1000/300 ≈ 237 mm2 per metre, and 475/237 ≈ 2.0. Above 1 the label
        ' turns OrangeRed.
        Assert.Equal("2.01", f.lblResf28.Text.Trim())
        Assert.Equal({Color.OrangeRed, Color.Black}, {f.lblResf28.ForeColor, f.lblResf29.ForeColor})
        Assert.Equal("", f.lblWarning.Text)
        ' An empty lx is refused, and the results are cleared.
        Fill(f, "A", "")
        f.mnuCalc.PerformClick()
        Assert.Equal({"Lxの値に誤りがある", ""}, {f.lblWarning.Text, f.lblResf0.Text})
        ' Ly 3 under lx 4 is refused with its own message.
        Fill(f, "A", "4", "3")
        f.btnCalc.PerformClick()
        Assert.Equal("LyがLxよりも大きい", f.lblWarning.Text)
        Fill(f, "A", "4", "")
        f.btnCalc.PerformClick()
        Assert.Equal("Lyの値に誤りがある", f.lblWarning.Text)
        ' The condition is chosen before Fill, and Fill does not change it.
        f.cboBound.SelectedIndex = 1 : Fill(f, "A")
        f.btnCalc.PerformClick()
        Assert.Equal("9.7", f.lblResf0.Text.Trim())          ' PlateStr: 0.0757 w lx^2 at ly/lx 1.5
        ' With lx 2.5 and ly 6, the side ratio 2.4 is outside what condition 5 allows.
        f.cboBound.SelectedIndex = 5 : Fill(f, "A", "2.5")
        f.btnCalc.PerformClick()
        Assert.Equal("辺長比が適用外", f.lblWarning.Text)
        Finish(f)
    End Sub

    <Fact>
    Public Sub DataCasesPutMoveDuplicateCopySortAndDelete()
        Dim f As frmMain = StartWithCases("A", "B")
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        ' Two steps back from the new slot land on A.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal({"A", "4"}, {f.txtTitle.Text, f.txtDatf0.Text})
        f.btnNext.PerformClick()
        Assert.Equal("5", f.txtDatf0.Text)
        f.btnNewData.PerformClick()
        Assert.Equal("", f.txtDatf0.Text)
        ' Duplicate fills the new slot with B's inputs, lx 5.
        f.btnDuplicate.PerformClick()
        Assert.Equal("5", f.txtDatf0.Text)
        ' Copying entry 0 brings A's lx 4 into the current case.
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 0
                                      d.btnOk.PerformClick()
                                  End Sub)
        f.mnuCopyData.PerformClick()
        Assert.Equal("4", f.txtDatf0.Text)
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Index 1 is B, so moving it up gives B, A.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal({"B", "A", "新しいデータ"}, Titles(f))
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Only B (index 0 after the sort) is ticked, so A remains.
                                        d.lstTitle.SetItemChecked(0, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal({"A", "新しいデータ"}, Titles(f))
        Finish(f)
    End Sub

    ' Saves through the dialog, starts anew and opens the file again.
    Private Sub SaveNewOpen(ByVal f As frmMain, ByVal fn As String)
        ' File.Delete does nothing when the file is absent. The caller has set MessageAnswer to
        ' Yes, which answers the questions these steps may ask.
        File.Delete(fn)
        FileDialog(f.SaveFileDialog1, fn, f.mnuName)
        f.mnuNew.PerformClick()
        FileDialog(f.OpenFileDialog1, fn, f.btnOpen)
    End Sub

    <Fact>
    Public Sub FilesSaveAndOpenBinaryAndXml()
        Dim f As frmMain = StartWithCases("A", "B")
        MessageAnswer = DialogResult.Yes
        SaveNewOpen(f, Path.Combine(Dir, "slab006.R01"))
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        ' The binary file brings back the stored result 8.9.
        Assert.Equal("8.9", f.lblResf0.Text.Trim())
        Assert.Equal("slab006 - スラブの設計", f.Text)
        f.txtTitle.Text = "A2"
        ' btnSave writes to the file that was opened, with no dialog.
        f.btnSave.PerformClick()
        f.mnuNew.PerformClick()
        FileDialog(f.OpenFileDialog1, Path.Combine(Dir, "slab006.R01"), f.mnuOpen)
        Assert.Equal({"A2", "B", "新しいデータ"}, Titles(f))
        ' XML keeps the input only: the results come from a new calculation.
        SaveNewOpen(f, Path.Combine(Dir, "slab006.xml"))
        Assert.Equal({"A2", "B", "新しいデータ"}, Titles(f))
        ' The XML file brings back inputs only, so label 0 stays empty until a new calculation.
        Assert.Equal("", f.lblResf0.Text)
        f.btnCalc.PerformClick()
        Assert.Equal("8.9", f.lblResf0.Text.Trim())
        Finish(f)
    End Sub

    <Fact>
    Public Sub XmlKeepsTheBarsOfEachPlace()
        Dim f As frmMain = Start()
        Fill(f, "A")
        ' Short centre (bottom) D13@150, long end (top) D16@200.
        f.cboBarKei1.SelectedIndex = 2 : f.cboBarPitch1.SelectedIndex = 4
        f.cboBarKei2.SelectedIndex = 4 : f.cboBarPitch2.SelectedIndex = 6
        f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        SaveNewOpen(f, Path.Combine(Dir, "slab006bars.xml"))
        Assert.Equal({2, 4, 4, 6}, {f.cboBarKei1.SelectedIndex, f.cboBarPitch1.SelectedIndex, f.cboBarKei2.SelectedIndex, f.cboBarPitch2.SelectedIndex})
        Finish(f)
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeld()
        Dim f As frmMain = StartWithCases("A", "B")
        Dim fn As String = Path.Combine(Dir, "slab006bad.xml")
        File.WriteAllText(fn, "<スラブの設計><Record><Name>X</Name></Record><Rec")
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, fn, f.mnuOpen)
        ' Yes to discard, then the read error, and nothing else.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "ファイルの読み込み時にエラーが発生しました"}, Messages.ToArray())
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"A", "B", "新しいデータ"}, Titles(f))
        ' Entry 1 is still B with lx 5, so the cases held before the failed open are untouched.
        Assert.Equal({"B", "5"}, {f.txtTitle.Text, f.txtDatf0.Text})
        ' The cases are still unsaved: closing asks first.
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel keeps the window, which shows the cases were not marked saved.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？|False", Messages.Last() & "|" & f.IsDisposed)
        Finish(f)
    End Sub

    <Fact>
    Public Sub SaveInTheOldFormatAndOpenAgain()
        Dim f As frmMain = StartWithCases("A")
        Dim fn As String = Path.Combine(Dir, "slab006old.R01")
        File.Delete(fn)
        FileDialog(f.SaveFileDialog1, fn, f.mnuNameOld)
        ' The old format writes 1901 as the Int16 at byte offset 2.
        Assert.Equal(1901, BitConverter.ToInt16(File.ReadAllBytes(fn), 2))
        MessageAnswer = DialogResult.Yes
        f.mnuNew.PerformClick()
        FileDialog(f.OpenFileDialog1, fn, f.mnuOpen)
        Assert.Equal({"A", "新しいデータ"}, Titles(f))
        ' The old format is recalculated on open, so 8.9 shows again.
        Assert.Equal("8.9", f.lblResf0.Text.Trim())
        Finish(f)
    End Sub

    <Fact>
    Public Sub OpenReadsTheDotNetBinaryFormat()
        Dim fn As String = Path.Combine(Dir, "slab006net.R01")
        Using w As New BinaryWriter(File.Create(fn))
            ' The header is four Int16 values, then 47 doubles with only the first set to 3.5
            ' (lx). Then 45 Int32 zeros, then -1.
            For Each v As Short In {1, 5101, 0, 0} : w.Write(v) : Next
            For k As Integer = 0 To 46 : w.Write(If(k = 0, 3.5, 0.0)) : Next
            For k As Integer = 0 To 44 : w.Write(0) : Next
            ' The 4 is the byte length of the title, since "床S1" takes four bytes in code page
            ' 932.
            w.Write(-1) : w.Write(4) : w.Write(System.Text.Encoding.GetEncoding(932).GetBytes("床S1"))
        End Using
        Dim f As frmMain = Start()
        FileDialog(f.OpenFileDialog1, fn, f.mnuOpen)
        Assert.Equal({"床S1", "新しいデータ"}, Titles(f))
        ' The first double comes back as lx.
        Assert.Equal("3.5", f.txtDatf0.Text)
        Finish(f)
    End Sub

    <Fact>
    Public Sub PrintStyleIsStored()
        Dim f As frmMain = Start()
        Dim v(14) As Integer
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 19
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        GetPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        ' v(3) receives the value typed into txtDati0.
        Assert.Equal(19, v(3))
        Finish(f)
    End Sub

    <Fact>
    Public Sub PreviewPrintsTheCalculatedCases()
        Dim f As frmMain = StartWithCases("A", "B")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.Close()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Two cases fit one page; PrintControl then reports nothing left.
        Assert.Equal({1, 0, 0}, {pages, pr_data_count, Messages.Count})
        Finish(f)
    End Sub

    <Fact>
    Public Sub ASecondPreviewShowsTheReportAgain()
        Dim f As frmMain = StartWithCases("A")
        Dim shown As New List(Of Integer)
        For i As Integer = 1 To 2
            WhenShown(Of frmPreview)(Sub(d)
                                         Application.DoEvents()
                                         ' The pages in the pane (Mono's PrintPreviewControl keeps them there).
                                         shown.Add(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d.PrintPreviewControl1).Length)
                                         d.Close()
                                     End Sub)
            f.btnPreview.PerformClick()
        Next
        ' Each preview holds one page, so the second preview does not keep the first one's page as
        ' well.
        Assert.Equal({1, 1}, shown)
        Finish(f)
    End Sub

    <Fact>
    Public Sub PrintIsRefusedInTheTrialVersion()
        Dim f As frmMain = StartWithCases("A")
        ' The same action serves the preview that mnuPreview opens last. Its print button is
        ' refused like the three commands.
        WhenShown(Of frmPreview)(Sub(d) d.btnPrint.PerformClick())
        f.mnuPrint.PerformClick()
        f.mnuPrintData.PerformClick()
        f.btnPrint.PerformClick()
        f.mnuPreview.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        Finish(f)
    End Sub

    <Fact>
    Public Sub CheckRatioListChoosesTheBars()
        Dim f As frmMain = Start()
        Fill(f, "A")
        WhenShown(Of frmSelectBar)(Sub(d)
                                       ' D10 needs 475 mm2: @125 is the auto choice, @300 fails.
                                       Assert.Equal("0.33", d.Label1.Text)
                                       Assert.Equal(Color.LightBlue, d.Label4.BackColor)
                                       Assert.Equal(Color.OrangeRed, d.Label11.ForeColor)
                                       ' A Label has no PerformClick, so its protected OnClick is
                                       ' called through reflection. The highlight then moves from
                                       ' Label4 to Label27.
                                       GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.Label27, New Object() {EventArgs.Empty})
                                       Assert.Equal({Color.LightBlue, Color.White}, {d.Label27.BackColor, d.Label4.BackColor})
                                       ClickLink(d.LinkNext)
                                       Assert.Equal(1, d.cboID.SelectedIndex)
                                       ' The bond perimeter counts where it needs more: 900 / 600 mm.
                                       d.svf2(0) = 900
                                       ClickLink(d.LinkBefore) : ClickLink(d.LinkBefore)
                                       Assert.Equal({"0", "1.50"}, {CStr(d.cboID.SelectedIndex), d.Label1.Text})
                                       ' After OK the main form takes the highlighted bars. 475
                                       ' over D13@150, about 847 mm2, gives 0.56.
                                       d.btnOk.PerformClick()
                                   End Sub)
        ClickLink(f.LinkSelectBar)
        Assert.Equal({"   D13", "@150", " 0.56"}, {f.cboBarKei0.Text, f.cboBarPitch0.Text, f.lblResf28.Text})
        Finish(f)
    End Sub

    <Fact>
    Public Sub DefaultBarsAreStoredAndStartNewCases()
        Dim f As frmMain = Start()
        Dim def(7) As Integer
        WhenShown(Of frmDefaultBar)(Sub(d)
                                        d.cboBarKei0.SelectedIndex = 4
                                        d.cboBarPitch0.SelectedIndex = 6
                                        d.btnOk.PerformClick()
                                    End Sub)
        ClickLink(f.LinkDefBar)
        ' GetBarDef reads the stored defaults. Entries 0 and 1 must hold the size and pitch chosen
        ' in the dialog.
        GetBarDef(1, 7, def)
        Assert.Equal({4, 6}, def.Take(2))
        f.mnuNew.PerformClick()
        ' A new case starts with the defaults just stored.
        Assert.Equal({"   D16", "@200"}, {f.cboBarKei0.Text, f.cboBarPitch0.Text})
        ' The defaults are set back to size 0 and pitch 11 for each pair, so no later test starts
        ' with D16@200.
        PutBarDef(1, 7, {0, 11, 0, 11, 0, 11, 0, 11})
        Finish(f)
    End Sub

    <Fact>
    Public Sub BarMaterialsComeBackOnOk()
        Dim f As frmMain = Start()
        Dim old(10) As Integer
        GetBarMat(old)
        WhenShown(Of frmBarMat)(Sub(d)
                                    d.cboMat(0).SelectedIndex = 1
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Assert.Equal(1, modMain.kei_mat(0))
        PutBarMat(old)
        Finish(f)
    End Sub

    <Fact>
    Public Sub ExitAsksWhenThereAreChanges()
        Dim f As frmMain = StartWithCases("A")
        MessageAnswer = DialogResult.Cancel
        f.mnuExit.PerformClick()
        ' Cancel to the exit question keeps the window.
        Assert.False(f.IsDisposed)
        Assert.Equal({"データの保存を行わずに終了してもよろしいですか？"}, Messages)
        MessageAnswer = DialogResult.Yes
        ' Yes closes the window without saving.
        f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
