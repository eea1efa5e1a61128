Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports CybebexMain = Cybebex.frmMain
Imports InputLoad = SBeam1.frmInputLoad

' 011_Cybebex (荷重項の計算) driven from its start: Sub Main's setup, then the real frmMain.
' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part011Tests
    Implements IDisposable

    ''' <summary>
    ''' Drives the beam load-term program (荷重項の計算) through its real main form in the same way as the
    ''' stud-column tests: StartMain builds a fresh window, EditLoad fills load slots through the
    ''' load dialog, and Warn runs a calculation and returns the warning and ten result labels as
    ''' one line. The worked numbers come from a 6 m beam carrying a 10 kN mid-span load. The
    ''' recorded Messages, the MessageAnswer setting, registry keys and the cybebex_view global are
    ''' shared, so tests that change an answer, a registry value or the global restore it. The
    ''' opened list lets Dispose release every form created.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit calls this after every test, so each window opened is disposed even when an assert
    ''' failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ''' <summary>
    ''' Confirmations default to Yes, and SetUserInfo with the program's job IDs has to succeed
    ''' before the form is built.
    ''' </summary>
    Private Function StartMain() As CybebexMain
        UiTestHelper.Start()
        MessageAnswer = DialogResult.Yes
        Assert.True(SetUserInfo(Cybebex.modMain.JOB_ID1, Cybebex.modMain.JOB_ID2))
        Dim f As New CybebexMain
        opened.Add(f)
        f.Show()
        ' Pumps the messages queued by Show before the caller reads the form.
        Application.DoEvents()
        Return f
    End Function

    ' Load slot gets list item `item` with values v; returns what look read in the dialog.
    Private Function EditLoad(ByVal f As CybebexMain, ByVal slot As Integer, ByVal item As Integer, ByVal v() As String, Optional ByVal look As Func(Of InputLoad, String) = Nothing) As String
        Dim seen As String = ""
        ' Registered before the slot's edit link is clicked, since that click opens the dialog the
        ' callback fills and closes.
        WhenShown(Of InputLoad)(Sub(d)
                                    ' The load type and the dialog's edit link come first so the
                                    ' parameter boxes match that type.
                                    d.lstLoad.Items(item).Selected = True
                                    ClickLink(d.LinkEdit)
                                    For i As Integer = 0 To v.Length - 1
                                        d.Controls.Find("txtParam" & i, True)(0).Text = v(i)
                                    Next
                                    d.txtName.Text = "荷重" & slot
                                    ' Reads the dialog before OK closes it.
                                    If look IsNot Nothing Then seen = look(d)
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.Controls.Find("LinkEdit" & slot, True)(0))
        Return seen
    End Function

    ' A 6 m beam with a 10 kN point load at mid-span (list item 0).
    Private Sub PutCase(ByVal f As CybebexMain, ByVal title As String, Optional ByVal put As Boolean = True)
        ' P = 10 kN at the middle of L = 6: fixed-end moments PL/8 = 7.5, mid-span PL/4 = 15.0,
        ' shears 5.0, and E·I·y = PL³/48 = 10 x 216 / 48 = 45.000 at x = 3.00.
        f.txtTitle.Text = title : f.txtDatf10.Text = "6"
        EditLoad(f, 0, 0, New String() {"10"})
        ' With put False the case stays unstored for calculation-only tests.
        If put Then f.btnPutData.PerformClick()
    End Sub

    ' Runs the calculation command c (btnCalc when none); the warning, then lblResf0-9.
    Private Function Warn(ByVal f As CybebexMain, Optional ByVal c As ToolStripItem = Nothing) As String
        If c Is Nothing Then f.btnCalc.PerformClick() Else c.PerformClick()
        ' Labels are trimmed of padding; the warning is prefixed directly, so on success the line
        ' starts with lblResf0, and after a refusal ten empty labels give the warning followed by
        ' nine bars.
        Return f.lblWarning.Text & String.Join("|", Enumerable.Range(0, 10).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text.Trim()))
    End Function

    Private Function Titles(ByVal f As CybebexMain) As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartShowsEmptySlotsAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' A fresh window: load slot 0 blank (hence the double space), its delete link hidden, and
        ' the picture in picLoad4 already set.
        Assert.Equal("無題 - 荷重項の計算 新しいデータ  False True", String.Join(" ", f.Text, Titles(f), f.lblBoth0.Text, f.LinkDelete0.Visible, f.picLoad4.Image IsNot Nothing))
        Assert.Contains("荷重項の計算(*.R15)", f.OpenFileDialog1.Filter)
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub CalculateGivesLoadTermsAndDeflection()
        Dim f = StartMain()
        PutCase(f, "", False)
        Assert.Equal("7.5|7.5|15.0|5.0|5.0|15.0|3.00|45.000|45.000|3.00", Warn(f))
        ' Self-weight 2 kN/m adds wL2/12, wL2/8, wL/2 and 5wL4/384.
        f.txtDatf11.Text = "2"
        ' With w = 2 on L = 6: 2 x 36 / 12 = 6 added to 7.5 gives 13.5, 2 x 36 / 8 = 9 gives 24.0,
        ' 2 x 6 / 2 = 6 gives 11.0, and 5 x 2 x 1296 / 384 = 33.75 gives 78.750.
        Assert.Equal("13.5|13.5|24.0|11.0|11.0|24.0|3.00|78.750|78.750|3.00", Warn(f, f.mnuCalc))
        ' 9 kN at 2 m (list item 3): Pab²/L², Pa²b/L², M at mid-span, Pab/L at a, E·I·y; Q of
        ' the simple beam, then of the fixed-end beam (plus and minus (CL - CR) / L).
        f.txtDatf11.Text = "" : EditLoad(f, 0, 3, New String() {"2", "0", "9"})
        ' P = 9, a = 2, b = 4: 9·2·16/36 = 8.0, 9·4·4/36 = 4.0, mid-span 6 x 3 - 9 x 1 = 9.0,
        ' Pab/L = 12.0, simple shears Pb/L = 6.0 and Pa/L = 3.0.
        Assert.Equal("8.0|4.0|9.0|6.0|3.0|12.0|2.00|34.500|34.837|2.73", Warn(f))
        f.radQ1.Checked = True
        ' (8.0 - 4.0) / 6 = 0.67 moves the shears to 6.7 and 2.3; the other results are unchanged.
        Assert.Equal("8.0|4.0|9.0|6.7|2.3|12.0|2.00|34.500|34.837|2.73", Warn(f))
        ' Errors 1-3 blank the results: no span, a beam load under 片持梁, no load at all.
        f.txtDatf10.Text = ""
        Assert.Equal("Lの値に誤りがある|||||||||", Warn(f))
        ' L is restored so the beam-type mismatch is the only fault.
        f.txtDatf10.Text = "6" : f.radType1.Checked = True
        Assert.Equal("梁の種別と荷重形番号が一致しない|||||||||", Warn(f))
        ' Removing the only load, confirmed Yes, leaves none.
        ClickLink(f.LinkDelete0)
        Assert.Equal("荷重が指定されていない|||||||||", Warn(f))
    End Sub

    <Fact>
    Public Sub LoadsAreEditedShownAndDeleted()
        Dim f = StartMain()
        ' The dialog lists the 16 beam loads with the suite's input names and units.
        Dim seen As String = EditLoad(f, 0, 2, New String() {"10", "3"}, Function(d)
                                                                              d.chkBoth.Checked = True
                                                                              Return String.Join(" ", d.lstLoad.Items.Count, d.lblParam0.Text, d.lblUnit0.Text, d.lblParam1.Text, d.txtParam2.Enabled)
                                                                          End Function)
        ' Item 2 takes P in kN and n; a two-value load leaves the third box disabled.
        Assert.Equal("16 P kN n False", seen)
        ' P is shown with one decimal, 10.0, while n stays as typed.
        Assert.Equal("荷重0 両側 P 10.0 n 3 True", String.Join(" ", f.lblName0.Text, f.lblBoth0.Text, f.lblInp10_0.Text, f.lblInp20_0.Text, f.lblInp10_1.Text, f.lblInp20_1.Text, f.LinkDelete0.Visible))
        EditLoad(f, 1, 4, New String() {"1.5", "2"})
        ' A is shown with two decimals and w with one.
        Assert.Equal("荷重1 片側 A 1.50 w 2.0", String.Join(" ", f.lblName1.Text, f.lblBoth1.Text, f.lblInp11_0.Text, f.lblInp21_0.Text, f.lblInp11_1.Text, f.lblInp21_1.Text))
        ' A beam load under 片持梁: ShowConfirm(5); No keeps it, Yes clears it and the dialog
        ' offers the four cantilever loads.
        f.radType1.Checked = True
        MessageAnswer = DialogResult.No : ClickLink(f.LinkEdit0)
        ' The two-line question is joined with vbLf; No leaves the load and its name in place.
        Assert.Equal("設定された梁種別と荷重形が一致しません" & vbLf & "この荷重形を削除してもよろしいですか？ 荷重0", Messages.Last() & " " & f.lblName0.Text)
        MessageAnswer = DialogResult.Yes
        seen = EditLoad(f, 0, 1, New String() {"5"}, Function(d) d.lstLoad.Items.Count & " " & d.lblParam0.Text)
        ' After Yes the dialog offers only the four cantilever loads, and item 1 takes P = 5.
        Assert.Equal("4 P 荷重0 P 5.0", seen & " " & f.lblName0.Text & " " & f.lblInp10_0.Text & " " & f.lblInp20_0.Text)
        ' Deleting load 0 after ShowConfirm(4) moves load 1 up and clears the last.
        ClickLink(f.LinkDelete0)
        Assert.Equal("この荷重形を削除してもよろしいですか？", Messages.Last())
        ' The former load 1 moves to slot 0; slot 1, now empty, hides its delete link and has a
        ' blank name, hence the trailing space.
        Assert.Equal("荷重1 A 1.50 False ", String.Join(" ", f.lblName0.Text, f.lblInp10_0.Text, f.lblInp20_0.Text, f.LinkDelete1.Visible, f.lblName1.Text))
    End Sub

    <Fact>
    Public Sub DataCasesAreStoredBrowsedCopiedDeletedAndSorted()
        Dim f = StartMain()
        PutCase(f, "A") : PutCase(f, "B") : PutCase(f, "C")
        Assert.Equal("A,B,C,新しいデータ 4 / 3", Titles(f) & " " & f.lblDataNum.Text)
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick() : f.btnNext.PerformClick()
        Assert.Equal("C 3 / 3", f.txtTitle.Text & " " & f.lblDataNum.Text)
        ' From case C the next command reaches the new slot; the new-data command keeps position 4
        ' of 3.
        f.mnuNextData.PerformClick() : f.mnuNewData.PerformClick()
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
        ' Checking the second case removes B.
        Assert.Equal("選択されたデータを削除してもよろしいですか？ A,C,新しいデータ", Messages.Last() & " " & Titles(f))
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 1
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuSortData.PerformClick()
        ' C was moved above A.
        Assert.Equal("C,A,新しいデータ", Titles(f))
        f.cboTitle.SelectedIndex = 1
        ' The stored case A brings back L, its fixed-end moment and its load.
        Assert.Equal("A 6 7.5 P", f.txtTitle.Text & " " & f.txtDatf10.Text & " " & f.lblResf0.Text.Trim() & " " & f.lblInp10_0.Text)
    End Sub

    <Fact>
    Public Sub NewAsksBeforeDiscarding()
        Dim f = StartMain()
        PutCase(f, "A")
        MessageAnswer = DialogResult.No : f.mnuNew.PerformClick()
        Assert.Equal("現在のデータを破棄してもよろしいですか？ A,新しいデータ", Messages.Last() & " " & Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuNew.PerformClick()
        Assert.Equal("新しいデータ 1 / 0 ", Titles(f) & " " & f.lblDataNum.Text & " " & f.lblName0.Text)
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpenedInEveryFormat()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p011files")).FullName
        Dim bin As String = Path.Combine(dir, "a.r15"), xml As String = Path.Combine(dir, "a.xml"), old As String = Path.Combine(dir, "o.r15")
        For Each p In {bin, xml, old} : File.Delete(p) : Next
        Dim f = StartMain()
        PutCase(f, "甲")
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The binary header's second Int16 is 5015 for this program.
        Assert.Equal("a - 荷重項の計算 5015", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        PutCase(f, "乙")
        Dim n As Long = New FileInfo(bin).Length : f.mnuSave.PerformClick()
        Assert.True(New FileInfo(bin).Length > n)
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' Item 0 gives ID 1, the list item plus one.
        Assert.Contains("<LoadName ID=""1"" Status=""0"">荷重0</LoadName>", File.ReadAllText(xml))
        FileDialog(f.SaveFileDialog1, xml, f.mnuNameOld)
        ' The old format refuses a .xml name.
        Assert.Equal("このファイル形式は選択できません", Messages.Last())
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        ' The old-format header carries 1915, and no message was raised.
        Assert.Equal("1915 0", BitConverter.ToInt16(File.ReadAllBytes(old), 2) & " " & Messages.Count)
        For Each p In {bin, xml, old}
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, g.btnOpen)
            ' Each format brings back both cases, case 甲's load as P 10.0, and no message.
            Assert.Equal("甲,乙,新しいデータ 甲 6 荷重0 P 10.0 0", String.Join(" ", Titles(g), g.txtTitle.Text, g.txtDatf10.Text, g.lblName0.Text, g.lblInp10_0.Text, g.lblInp20_0.Text, Messages.Count))
        Next
    End Sub

    <Fact>
    Public Sub OldFormatSaveTakesTheEditOnScreen()
        Dim old As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p011old")).FullName, "o.r15")
        File.Delete(old)
        Dim f = StartMain()
        PutCase(f, "甲")
        ' Case 甲 is edited on screen without being stored again.
        f.cboTitle.SelectedIndex = 0
        f.txtTitle.Text = "丙" : f.txtDatf10.Text = "8"
        FileDialog(f.SaveFileDialog1, old, f.mnuNameOld)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, old, g.btnOpen)
        ' The reopened file holds the screen's title and L = 8 as its only case.
        Assert.Equal("丙,新しいデータ 8", Titles(g) & " " & g.txtDatf10.Text)
    End Sub

    <Fact>
    Public Sub PrintStyleIsStoredAndThePreviewPrintsItsPages()
        Dim f = StartMain()
        PutCase(f, "A")
        ' Case B and its load are typed but not stored, to show the preview does not disturb them.
        f.txtTitle.Text = "B" : f.txtDatf10.Text = "6"
        EditLoad(f, 0, 4, New String() {"1.5", "2"})
        ' Registry.GetValue gives 0 when the value is missing and Nothing when the key is missing,
        ' which CInt turns into 0.
        Dim before As Integer = CInt(Registry.GetValue("HKEY_CURRENT_USER\" & KEY_PRINTER, "LineSpace", 0))
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      ' Always a value different from the stored one, so the
                                      ' assert proves the dialog wrote it.
                                      d.cboLineSpace.SelectedIndex = If(before = 1, 2, 1)
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.mnuPrnStyle.PerformClick()
        Using key = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
            Assert.Equal(If(before = 1, 2, 1), key.GetValue("LineSpace"))
            ' Restores the user's setting.
            key.SetValue("LineSpace", before)
        End Using
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.True(pages >= 1)
        ' The loads being entered survived the preview, which read case A.
        f.btnPutData.PerformClick() : f.cboTitle.SelectedIndex = 1
        Assert.Equal("B A 1.50", f.txtTitle.Text & " " & f.lblInp10_0.Text & " " & f.lblInp20_0.Text)
        ' The preview's print button, then the three print commands: the trial rule.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' Four trial-version refusals: the preview's print button and the three print commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' The page drawn holds the report and the load sketch.
        WhenShown(Of frmPreview)(Sub(d) d.DialogResult = DialogResult.Cancel)
        f.mnuPreview.PerformClick()
        Dim pc As New PreviewPrintController
        ' PreviewPrintController renders the pages to images instead of a printer.
        f.PrintDocument1.PrintController = pc : pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' Counts dark pixels sampled at every second pixel across the full width and the top third
        ' of the page.
        Dim ink = Enumerable.Range(0, img.Height \ 6).Sum(Function(y) Enumerable.Range(0, img.Width \ 2).Count(Function(x) img.GetPixel(2 * x, 2 * y).GetBrightness() < 0.5))
        Assert.True(ink > 300, "ink " & ink)
    End Sub

    <Fact>
    Public Sub ExitStaysWhenTheSaveItAsksForFails()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p011gone")).FullName
        Dim f = StartMain()
        PutCase(f, "A")
        ' The save gives the window a file inside the folder deleted below.
        FileDialog(f.SaveFileDialog1, Path.Combine(dir, "a.R15"), f.btnSave)
        PutCase(f, "B")
        ' Its folder is gone, so saving first (No: do not leave unsaved) fails and the cases stay.
        Directory.Delete(dir, True)
        MessageAnswer = DialogResult.No
        f.mnuExit.PerformClick()
        ' The write error is the last message; the form stays visible with both cases.
        Assert.Equal("ファイルの書き込み時にエラーが発生しました True A,B,新しいデータ", Messages.Last() & " " & f.Visible & " " & Titles(f))
        MessageAnswer = DialogResult.Yes
    End Sub

    <Fact>
    Public Sub ExitAsksAndStoresTheLoadDialogView()
        Dim f = StartMain()
        PutCase(f, "A")
        WhenShown(Of InputLoad)(Sub(d)
                                    ' Checking chkShowAll then cancelling is the view choice
                                    ' expected in the registry after exit.
                                    d.chkShowAll.Checked = True
                                    d.btnCancel.PerformClick()
                                End Sub)
        ClickLink(f.LinkEdit1)
        ' An XML file broken partway keeps the case, still unsaved.
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p011bad.xml")
        File.WriteAllText(bad, "<荷重項の計算><Record><Name>X</Name></Record><Rec")
        ' Opening the broken file leaves case A in place.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.Cancel : f.mnuExit.PerformClick()
        ' Cancel keeps the window open with its cases.
        Assert.Equal("データの保存を行わずに終了してもよろしいですか？ True A,新しいデータ", Messages.Last() & " " & f.Visible & " " & Titles(f))
        MessageAnswer = DialogResult.Yes : f.mnuExit.PerformClick()
        Assert.True(f.IsDisposed)
        Using key = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
            Assert.Equal(1, key.GetValue("CybebexView"))
            ' The registry value and the cybebex_view global are reset so later tests start from
            ' the default view.
            key.SetValue("CybebexView", 0)
        End Using
        cybebex_view = 0
    End Sub

End Class
