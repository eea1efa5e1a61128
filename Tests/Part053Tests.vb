Option Strict Off

Imports System.IO
Imports SPanel2

' 053_SPanel2 (柱梁接合部の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part053Tests
    Implements IDisposable

    ''' <summary>
    ''' Each frmMain a test opens is kept here so Dispose can release it after the test.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Several tests leave the answer at Yes, No or Cancel. It is set back to OK before the
        ' forms are disposed.
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' Sub Main's setup and the main window; cmdDir is the current folder while it loads.
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        ' The folder is changed only while the form is built and shown, because that is when the
        ' command line is read.
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            Dim f As New frmMain
            opened.Add(f)
            f.Show()
            Return f
        Finally
            ' Restored in Finally, so the previous folder comes back even if building or showing
            ' the form throws.
            Environment.CurrentDirectory = old
        End Try
    End Function

    Private Function Box(ByVal f As frmMain, ByVal i As Integer) As TextBox
        ' Searches all nested controls for txtDatf20 to txtDatf219. Places 0 to 4 are the left
        ' beam, 5 to 9 the right beam, 10 to 14 the lower column and 15 to 19 the upper column.
        Return CType(f.Controls.Find("txtDatf2" & i, True)(0), TextBox)
    End Function

    ' Left H-500x200x10x16 r13, right H-450x200x9x14 r13 (SS400); lower and upper column
    ' □-400x400x19 (BCP325), the upper one entered apart; N 1000 + 500 below, 500 + 200 above.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, Optional ByVal h As String = "500")
        f.txtTitle.Text = t : f.cboShape.SelectedIndex = 2 : f.cboSteelMat0.SelectedIndex = 0 : f.cboSteelMat1.SelectedIndex = 7
        f.chkSameBeam.Checked = False : f.chkSameCol.Checked = False
        ' The lower and upper column values match. Each has "0" in its fourth place and an empty
        ' fifth place.
        Dim v() As String = {h, "200", "10", "16", "13", "450", "200", "9", "14", "13", "400", "400", "19", "0", "", "400", "400", "19", "0", ""}
        For i As Integer = 0 To 19 : Box(f, i).Text = v(i) : Next
        f.txtDatf10.Text = "1000" : f.txtDatf11.Text = "500" : f.txtDatf12.Text = "500" : f.txtDatf13.Text = "200"
    End Sub

    Private Sub Put(ByVal f As frmMain, ByVal ParamArray titles() As String)
        For Each t In titles
            ' The beam depth is 400 + 100 x title length, so "A" gets 500, "BB" 600 and "CCC" 700.
            ' Tests recognise a case by txtDatf20.
            Fill(f, t, CStr(400 + 100 * t.Length)) : f.btnPutData.PerformClick()
        Next
    End Sub

    ' lblResf0 .. lblResf7.
    Private Function R(ByVal f As frmMain) As String
        ' Eight texts joined by bars, so an empty panel reads as seven bars.
        Return String.Join("|", {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5, f.lblResf6, f.lblResf7}.Select(Function(l) l.Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    <Fact>
    Public Sub StartShowsAnEmptyUntitledCaseOnAReadablePanel()
        Dim f = StartMain()
        Assert.Equal("無題 - 柱梁接合部の設計|新しいデータ|1 / 0|□", f.Text & "|" & Titles(f) & "|" & f.lblDataNum.Text & "|" & f.cboShape.Text)
        Assert.StartsWith("柱梁接合部の設計(*.S19)|*.S19|", f.OpenFileDialog1.Filter)
        ' All 20 boxes and all eight result labels are empty at start.
        Assert.True(Enumerable.Range(0, 20).All(Function(i) Box(f, i).Text = "") And R(f) = "|||||||")
        Assert.Equal(Color.FromArgb(224, 224, 224).ToArgb(), f.PanelResult.BackColor.ToArgb())
        ' The command line names Tests.dll, which the part cannot read.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub ChecksAndShapeEnableTheirBoxes()
        Dim f = StartMain()
        ' One character per box in Box order: "1" when enabled.
        Dim enabled = Function() String.Concat(Enumerable.Range(0, 20).Select(Function(i) If(Box(f, i).Enabled, "1", "0")))
        f.chkSameCol.Checked = False
        ' With the upper column entered apart, only the fifth box of each column (places 14 and
        ' 19) is disabled for the □ shape.
        Assert.Equal("11111111111111011110", enabled())
        f.chkLeft.Checked = False : f.chkSameBeam.Checked = True : f.cboShape.SelectedIndex = 3
        ' With the left beam off and the beams made the same, only two boxes of each column stay
        ' enabled for shape 3, labelled D and t.
        Assert.Equal("00000000001100011000|D|t", enabled() & "|" & f.LabelS11.Text & "|" & f.LabelS12.Text)
        f.chkRight.Checked = False : f.chkUp.Checked = False : f.cboShape.SelectedIndex = 0
        ' With the right beam and upper column off, all five lower-column boxes are enabled for
        ' shape 0, and the fourth is labelled tw.
        Assert.Equal("00000000001111100000|tw", enabled() & "|" & f.LabelS23.Text)
        Assert.False(f.txtDatf10.Enabled Or f.txtDatf12.Enabled)
        f.chkColMy.Checked = True
        ' The axial boxes enable only with chkColMy. txtDatf13 stays off because the upper column
        ' is unchecked.
        Assert.True(f.txtDatf10.Enabled And Not f.txtDatf13.Enabled)
    End Sub

    <Fact>
    Public Sub CalcShowsBeamColumnAndJointStrength()
        Dim f = StartMain()
        Fill(f, "C1") : f.btnCalc.PerformClick()
        ' Left Z 1872 cm3 x 23.5 = 440 kN･m; pMy 0.7698 x 1.7778 x 484 x 381 x 19 x 325 = 1558.
        Assert.Equal("440|343|784||||1558|> 784|", R(f) & "|" & f.lblWarning.Text)
        Assert.Equal(Color.Black, f.lblResf6.ForeColor)
        ' With the axial loads the column My show; a thin column makes the joint the weaker side.
        f.chkColMy.Checked = True : f.txtDatf212.Text = "6" : f.txtDatf217.Text = "6" : f.mnuCalc.PerformClick()
        ' The column total 630 is 232 + 398. The joint's 509 falls below it, so it is marked.
        Assert.Equal("440|343|784|232|398|630|509|< 630", R(f))
        Assert.Equal(Color.OrangeRed, f.lblResf6.ForeColor)
        ' A larger axial load lowers the lower column's My until the columns govern.
        f.txtDatf10.Text = "2000" : f.mnuCalc.PerformClick()
        ' With N 2000 the lower column drops to 85. The total 482 is within rounding of 85 + 398
        ' and now falls below the joint's 509.
        Assert.Equal("440|343|784|85|398|482|509|> 482", R(f))
    End Sub

    ' An H column with no upper column: the lower column's fillet radius (the fifth box) counts.
    ' H-400x200x8x13 (SS400), N 200 below: My 279 kN･m with r 16, 270 with none.
    <Fact>
    Public Sub LowerColumnRadiusCountsWithoutAnUpperColumn()
        Dim f = StartMain()
        Dim my As New List(Of String)
        For Each fillet In {"16", "0"}
            ' Fill resets the form for each pass. Only the fifth lower-column box differs between
            ' the two runs.
            Fill(f, "H") : f.cboShape.SelectedIndex = 0 : f.cboSteelMat1.SelectedIndex = 0 : f.chkUp.Checked = False : f.chkColMy.Checked = True
            For Each b In {({10, 400}), ({11, 200}), ({12, 8}), ({13, 13})} : Box(f, b(0)).Text = CStr(b(1)) : Next
            Box(f, 14).Text = fillet : f.txtDatf10.Text = "200" : f.txtDatf11.Text = "0" : f.btnCalc.PerformClick()
            ' lblResf3 holds the lower column's My.
            my.Add(f.lblResf3.Text)
        Next
        Assert.Equal({"279", "270"}, my)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Keyed by the expected warning. Each action breaks one input of an otherwise valid case.
        Dim bad As New Dictionary(Of String, Action) From {
            {"梁の指定がない", Sub()
                            f.chkLeft.Checked = False : f.chkRight.Checked = False
                        End Sub},
            {"梁の部材寸法に誤りがある", Sub() f.txtDatf27.Text = ""},
            {"柱の部材寸法に誤りがある", Sub() f.txtDatf211.Text = "0"},
            {"柱の使用鋼材に誤りがある", Sub() f.cboShape.SelectedIndex = 0}}
        For Each c In bad
            ' Both beams are checked again because Fill does not touch them and the first case
            ' unchecks them. A valid calculation first fills the labels, so the check can show
            ' they are cleared.
            Fill(f, "E") : f.chkLeft.Checked = True : f.chkRight.Checked = True : f.btnCalc.PerformClick()
            c.Value.Invoke() : f.mnuCalc.PerformClick()
            ' The warning must match and all eight labels must be blank after the failed
            ' calculation.
            Assert.Equal(c.Key & New String("|"c, 8), f.lblWarning.Text & "|" & R(f))
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutBrowsedDuplicatedCopiedDeletedAndSorted()
        Dim f = StartMain() : Put(f, "A", "BB")
        ' After two puts the form sits at the empty new-data slot, "3 / 2".
        Assert.Equal("A,BB,新しいデータ|3 / 2|", Titles(f) & "|" & f.lblDataNum.Text & "|" & f.txtTitle.Text)
        f.btnBefore.PerformClick()
        Assert.Equal("BB|600|2 / 2", f.txtTitle.Text & "|" & f.txtDatf20.Text & "|" & f.lblDataNum.Text)
        f.mnuBeforeData.PerformClick() : f.txtTitle.Text = "A2" : f.mnuNextData.PerformClick()
        Assert.Equal("A2,BB,新しいデータ", Titles(f))
        ' Duplicate at the new-data slot brings back BB with its depth and column material.
        f.btnNext.PerformClick() : f.mnuNewData.PerformClick()
        f.btnDuplicate.PerformClick()
        Assert.Equal("BB|600|BCP325", f.txtTitle.Text & "|" & f.txtDatf20.Text & "|" & f.cboSteelMat1.Text)
        f.txtTitle.Text = "CCC" : f.mnuPutData.PerformClick()
        f.mnuDuplicate.PerformClick() : f.txtTitle.Text = "D" : f.btnPutData.PerformClick()
        ' Both duplicate commands are covered. The second copies CCC, which is then stored as D.
        Assert.Equal("A2,BB,CCC,D,新しいデータ", Titles(f))
        WhenShown(Of Base3.frmCopyData)(Sub(d)
                                            d.lstTitle.SelectedIndex = 0
                                            d.btnOk.PerformClick()
                                        End Sub)
        f.mnuCopyData.PerformClick()
        ' Picking the first entry in the copy dialog loads A2's data, with depth 500, into the
        ' current case.
        Assert.Equal("A2|500", f.txtTitle.Text & "|" & f.txtDatf20.Text)
        MessageAnswer = DialogResult.Yes
        WhenShown(Of frmSelectData)(Sub(d)
                                        ' Places 1 and 3 are BB and D, so deleting them leaves A2
                                        ' and CCC.
                                        d.lstTitle.SetItemChecked(1, True)
                                        d.lstTitle.SetItemChecked(3, True)
                                        d.btnOk.PerformClick()
                                    End Sub)
        f.mnuDeleteData.PerformClick()
        Assert.Equal("A2,CCC,新しいデータ", Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      ' Moving the second entry up puts CCC first.
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        Assert.Equal("CCC,A2,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 0
        ' CCC is BB's duplicate, so its depth is 600; it is recalculated on selection, giving 556.
        Assert.Equal("CCC|600|556", f.txtTitle.Text & "|" & f.txtDatf20.Text & "|" & f.lblResf0.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p053")).FullName
        Dim bin = Path.Combine(dir, "a.S19"), xml = Path.Combine(dir, "a.xml"), old = Path.Combine(dir, "o.S19")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain() : Put(f, "甲", "乙乙")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The binary file stores GetDataID(2, 19) at byte offset 2.
        Assert.Equal("a - 柱梁接合部の設計|" & GetDataID(2, 19), f.Text & "|" & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<部材 ID=""2"">□-400x400x19</部材>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old format writes 2719 at the same offset.
        Assert.Equal(2719, BitConverter.ToInt16(File.ReadAllBytes(old), 2))
        Assert.Empty(Messages)
        For Each p In {bin, xml, old}
            ' Messages is cleared because starting the form already adds the command-line read
            ' error, as the start test shows.
            Dim g = StartMain() : Messages.Clear()
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            ' Every format reopens both cases and shows the first, including the right beam depth
            ' 450 and the column material.
            Assert.Equal("甲,乙乙,新しいデータ|甲|500|450|□|BCP325", String.Join("|", Titles(g), g.txtTitle.Text, g.txtDatf20.Text, g.txtDatf25.Text, g.cboShape.Text, g.cboSteelMat1.Text))
            Assert.Empty(Messages)
        Next
    End Sub

    ' An XML file broken inside its last record is refused; the cases held and their unsaved edits stay.
    <Fact>
    Public Sub AFailedXmlOpenKeepsTheEditsUnsaved()
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p053bad")).FullName, "b.xml")
        Dim f = StartMain() : Put(f, "A", "BB") : FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim x = File.ReadAllText(xml)
        ' Everything from the last "<Record" on is cut and a lone closing tag is appended. The
        ' last record is lost and the file no longer ends its root element.
        File.WriteAllText(xml, x.Substring(0, x.LastIndexOf("<Record")) & "</Record>")
        ' CCC is put after the save, so the form holds a change the file lacks.
        Put(f, "CCC") : MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, xml, f.mnuOpen)
        ' Cancel at the exit question keeps the window open, which lets the test read the cases
        ' and the last message.
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        Assert.Equal("A,BB,CCC,新しいデータ|データの保存を行わずに終了してもよろしいですか？|True", Titles(f) & "|" & Messages.Last() & "|" & f.Visible)
    End Sub

    <Fact>
    Public Sub XmlKeepsTheColumnMy()
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p053my")).FullName, "my.xml")
        File.Delete(xml)
        Dim f = StartMain() : Fill(f, "My") : f.chkColMy.Checked = True : f.btnCalc.PerformClick()
        Dim col = Function(x As frmMain) x.lblResf3.Text & "|" & x.lblResf4.Text & "|" & x.lblResf5.Text
        ' The two columns have the same section and axial loads, so each gives 1141, summing to
        ' 2282.
        Assert.Equal("1141|1141|2282", col(f))
        f.btnPutData.PerformClick() : FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The file holds no fillet radius, so only the beam My shift a little.
        Dim g = StartMain() : FileDialog(g.OpenFileDialog1, xml, g.mnuOpen) : g.btnCalc.PerformClick()
        ' chkColMy is restored from the file, and recalculating gives the same column values.
        Assert.Equal("True|1141|1141|2282", g.chkColMy.Checked & "|" & col(g))
    End Sub

    <Fact>
    Public Sub CommandLineFileIsOpenedAtStart()
        Dim cmd As String = GetCmdLine()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p053cmd")
        ' The command line is a relative path. Its folder is created under the temp folder so the
        ' file can be saved there.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        Dim f = StartMain() : Put(f, "A", "BB")
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, cmd), f.mnuName)
        ' The form is started with that temp folder current, so the relative path from the command
        ' line points at the saved file.
        Dim g = StartMain(dir)
        ' The window title comes from the saved file's name. lblResf0 shows 440, so the first case
        ' was calculated on load.
        Assert.Equal("A,BB,新しいデータ|A|1 / 2|Tests - 柱梁接合部の設計|440", String.Join("|", Titles(g), g.txtTitle.Text, g.lblDataNum.Text, g.Text, g.lblResf0.Text))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PrintStyleOpensThePreviewDrawsAndPrintingIsRefused()
        Dim f = StartMain(), style As Boolean
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      style = True
                                      d.Close()
                                  End Sub)
        ' The style dialog closes itself once shown, and the flag proves it opened.
        f.mnuPrnStyle.PerformClick() : Assert.True(style)
        Put(f, "A", "BB")
        Dim pages As Integer
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents() : d.Close()
                                 End Sub)
        ' At least one page must be drawn while the preview is open.
        f.btnPreview.PerformClick() : Assert.True(pages >= 1)
        Messages.Clear() : f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Messages is cleared first. The three print commands give three refusals.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 3), Messages)
    End Sub

    ' Asked on closing, No saves; cancelling that save keeps the window and the cases.
    <Fact>
    Public Sub ClosingStaysOpenWhenTheSaveIsCancelled()
        Dim f = StartMain() : Put(f, "A")
        MessageAnswer = DialogResult.No
        ' No leads to a save, and the save dialog is cancelled.
        CancelFileDialog(f.SaveFileDialog1, f.mnuExit)
        ' The form is not disposed and the one case is still held.
        Assert.Equal("False|A,新しいデータ", f.IsDisposed & "|" & Titles(f))
    End Sub

    <Fact>
    Public Sub NewAndExitAskWhenThereAreChanges()
        ' A folder of its own: the dialog lists it, and a crowded /tmp overflows Mono's list view.
        Dim p As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p053exit")).FullName, "e.S19")
        File.Delete(p)
        Dim f = StartMain() : Put(f, "A")
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        ' No to the question keeps the stored case.
        Assert.Equal("A,新しいデータ", Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        ' Yes discards the cases, and the title returns to untitled.
        Assert.Equal("新しいデータ|無題 - 柱梁接合部の設計", Titles(f) & "|" & f.Text)
        Put(f, "A", "BB")
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        ' Cancel keeps the window visible.
        Assert.True(f.Visible)
        ' No means "do not close unsaved": the cases are saved (as a new file), then the window closes.
        MessageAnswer = DialogResult.No
        FileDialog(f.SaveFileDialog1, p, f.mnuExit)
        Assert.True(f.IsDisposed)
        ' The saved file's Int16 at offset 0 reads 2, matching the two cases held.
        Assert.Equal(2, BitConverter.ToInt16(File.ReadAllBytes(p), 0))
    End Sub

End Class
