Option Strict Off

Imports System.IO
Imports Microsoft.Win32
Imports Wall3

' 028_Wall3 (壁付き梁の設計) driven from its start: Sub Main's SetUserInfo(1, 23), then the real frmMain.
Public Class Part028Tests
    Implements IDisposable

    ''' <summary>
    ''' Each form a test opens is kept here so Dispose can release it. A test may call StartMain
    ''' more than once and never closes its forms itself.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit disposes the class after each test. Besides freeing the forms, MessageAnswer goes back
    ''' to OK so that an answer set by one test does not carry into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(Sub(f) f.Dispose())
        MessageAnswer = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Each call builds a new main window from the same start. The two registry trees and
    ''' hi_bar_name are cleared first, so a bar material or high-strength stirrup chosen by an
    ''' earlier test (as the last test does) is not read back in.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' With False as the second argument, a missing key is not an error, which is the case on a
        ' clean machine.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Structure\RCS8\HiBar", False)
        modMain.hi_bar_name = ""
        ' SetUserInfo must succeed before frmMain is built, and the assert stops the test here if
        ' it does not.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        opened.Add(f)
        f.Show()
        Return f
    End Function

    ' Beam 400 x 700, walls uw above and lw below, t 150; ML 150, QL 120, ME 200, QE 150 x 1.5;
    ' the start's Fc 21, cover 40 and bars (2-D22 top and bottom, ST 2-D13@200, 2-D10@200, 2-D13).
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal uw As String, ByVal lw As String)
        f.txtTitle.Text = t : f.txtDatf0.Text = "400" : f.txtDatf1.Text = "700" : f.txtDatf2.Text = uw
        f.txtDatf3.Text = lw : f.txtDatf4.Text = "150" : f.txtDatf6.Text = "150" : f.txtDatf7.Text = "120"
        f.txtDatf8.Text = "200" : f.txtDatf9.Text = "150" : f.txtDatf10.Text = "1.5"
    End Sub

    ' The 27 result labels, lblResf0 .. lblResf26.
    Private Function R(ByVal f As frmMain) As String
        ' Find searches nested panels and matches the whole name, so lblResf1 does not also pick
        ' up lblResf10. When all 27 labels are empty, joining them gives 26 bars.
        Return String.Join("|", Enumerable.Range(0, 27).Select(Function(i) f.PanelResult.Controls.Find("lblResf" & i, True)(0).Text))
    End Function

    Private Function Titles(ByVal f As frmMain) As String
        ' The last title is always the blank new case, so a form with no stored cases still lists
        ' one entry.
        Return String.Join(",", f.cboTitle.Items.Cast(Of String))
    End Function

    ' L 2200, e 163; both sides in tension on the walls' 2-D13 (de = dt = 2200 - 58); σt 195 and
    ' MA 95 < ML 150; QA 231 (0.7 N/mm2 x 150 x 2200); Q1 347, Q2 = Qw 283 + Qg 274, ps 0.47 %.
    Private Const RESULT As String = "163|→ 壁の曲げ補強筋による|2142|2142|676|→ 壁の曲げ補強筋による|2142|2142|791|195|95|295|144|295|141|231|347|557|283|0.47|274|557| < 150| < 350| > 50| > 120| > 345"

    <Fact>
    Public Sub StartShowsTheDefaultsAndReadsTheCommandLineFile()
        Dim f = StartMain()
        ' Index 11 of cboBar21 is the high-strength entry. Later tests select it to bring up the
        ' stirrup dialog or its undefined-bar message.
        Assert.Equal({"無題 - 壁付き梁の設計", "新しいデータ", "1 / 0", "   D25", "高強度", "D22", "D13", "D13", "21", "40", "1", "2 -"},
                     {f.Text, Titles(f), f.lblDataNum.Text, f.cboWBar2.Items(8), f.cboBar21.Items(11), f.cboBar20.Text, f.cboBar21.Text,
                      f.cboBar22.Text, f.txtFc.Text, f.txtDatf12.Text, f.txtDatf10.Text, f.lblWBar2.Text})
        Assert.StartsWith("壁付き梁の設計(*.R23)|*.R23|", f.OpenFileDialog1.Filter)
        ' Nothing has been calculated yet, so all 27 labels are empty.
        Assert.Equal(New String("|"c, 26), R(f))
        ' Or on Booleans evaluates all three, and the result is False only if each button and menu
        ' is disabled.
        Assert.False(f.btnSave.Enabled Or f.mnuPreview.Enabled Or f.btnNext.Enabled)
        ' The runner's first argument (Tests.dll) is handed to FileToData and refused.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub CalcShowsBendingOfBothSidesAndShear()
        Dim f = StartMain()
        ' Upper wall 1000 and lower wall 500 give RESULT, and the empty warning shows every input
        ' check passed.
        Fill(f, "W1", "1000", "500") : f.btnCalc.PerformClick()
        Assert.Equal({"", RESULT}, {f.lblWarning.Text, R(f)})
        ' OrangeRed marks a failed check: label 10 is MA 95 against ML 150. Labels 14 and 21 stay
        ' Black.
        Assert.Equal({"OrangeRed", "OrangeRed", "Black", "Black"}, {f.lblResf10.ForeColor.Name, f.lblResf12.ForeColor.Name, f.lblResf14.ForeColor.Name, f.lblResf21.ForeColor.Name})
        ' ML < 0: the long-term check is bottom tension, without the lower wall on the beam's 2-D22.
        f.txtDatf6.Text = "-150" : f.txtDatf3.Text = "" : f.mnuCalc.PerformClick()
        ' With the lower wall gone, label 10 rises from 95 to 151 and label 22 turns from " < 150"
        ' to " > 150".
        Assert.Equal({"→ 梁の下端筋による", "1634", "139", "151", " > 150"}, {f.lblResf5.Text, f.lblResf6.Text, f.lblResf9.Text, f.lblResf10.Text, f.lblResf22.Text})
    End Sub

    <Fact>
    Public Sub SingleWallBarsAndLightweightConcreteLowerTheShear()
        Dim f = StartMain()
        Fill(f, "W1", "1000", "500")
        f.chkDati13.Checked = True
        ' The wall bar count label follows the checkbox at once, without a Calc.
        Assert.Equal("1 -", f.lblWBar2.Text)
        f.chkGamma.Checked = True : f.btnCalc.PerformClick()
        ' ps 1-D10@200 = 0.24 % halves Qw; lightweight concrete takes 0.9 fs: QA = 0.63 x 150 x 2200.
        Assert.Equal({"0.24", "208", "141"}, {f.lblResf19.Text, f.lblResf15.Text, f.lblResf18.Text})
        f.chkDati13.Checked = False
        ' Unchecking brings back the double bars.
        Assert.Equal("2 -", f.lblWBar2.Text)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' Each message is paired with the one change that triggers it, while all other inputs stay
        ' valid.
        Dim bad As New Dictionary(Of String, Action) From {
            {"壁厚の値に誤りがある", Sub() f.txtDatf4.Text = ""},
            {"壁厚が100mm以下になっている", Sub() f.txtDatf4.Text = "80"},
            {"Bの値に誤りがある", Sub() f.txtDatf0.Text = ""},
            {"Dの値に誤りがある", Sub() f.txtDatf1.Text = ""},
            {"コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = ""},
            {"QE の割増率が1より小さい", Sub() f.txtDatf10.Text = "0.5"},
            {"壁の長さの指定がない", Sub() f.txtDatf2.Text = ""},
            {"高強度筋が定義されていない", Sub() f.cboBar21.SelectedIndex = 11},
            {"梁の有効せいが確保できない", Sub() f.txtDatf1.Text = "60"}}
        For Each c In bad
            ' A good Calc first fills all 27 labels, so the assert below proves that a refused
            ' case clears them again rather than leaving the old results.
            Fill(f, "E", "1000", "500") : f.btnCalc.PerformClick()
            ' Fill undoes the text edits of earlier entries, but not Fc or cboBar21, so those two
            ' are reset here. This way no entry depends on the order the dictionary yields them.
            ' An empty lower wall is accepted, as the ML < 0 step of the calc test shows.
            Fill(f, "E", "1000", "") : f.txtFc.Text = "21" : f.cboBar21.SelectedIndex = 1
            c.Value.Invoke()
            f.btnCalc.PerformClick()
            ' A refused case shows only its message and 26 bars.
            Assert.Equal({c.Key, New String("|"c, 26)}, {f.lblWarning.Text, R(f)})
        Next
    End Sub

    <Fact>
    Public Sub CasesArePutAndComeBackUnchanged()
        Dim f = StartMain()
        ' Putting stores the case and moves to a blank one. "2 / 1" means position 2 of 1 stored
        ' case, with title and results emptied.
        Fill(f, "W1", "1000", "500") : f.btnPutData.PerformClick()
        Assert.Equal({"W1,新しいデータ", "2 / 1", "", ""}, {Titles(f), f.lblDataNum.Text, f.txtTitle.Text, f.lblResf0.Text})
        ' Put calculates first and refuses a case in error.
        Fill(f, "E", "1000", "500") : f.txtDatf4.Text = "" : f.mnuPutData.PerformClick()
        Assert.Equal({"W1,新しいデータ", "壁厚の値に誤りがある"}, {Titles(f), f.lblWarning.Text})
        ' W2 has no upper wall and single wall bars, and the browsing below must bring both back.
        Fill(f, "W2", "", "800") : f.chkDati13.Checked = True : f.mnuPutData.PerformClick()
        ' From the blank case 3, two steps back reach case 1. Its stored results come back as
        ' RESULT without a Calc.
        f.btnBefore.PerformClick() : f.mnuBeforeData.PerformClick()
        Assert.Equal({"W1", "500", "1 / 2", RESULT}, {f.txtTitle.Text, f.txtDatf3.Text, f.lblDataNum.Text, R(f)})
        ' The title edit is kept when moving on, as the titles list then shows W1x.
        f.txtTitle.Text = "W1x" : f.mnuNextData.PerformClick()
        Assert.Equal({"W1x,W2,新しいデータ", "W2", "1 -", "True"}, {Titles(f), f.txtTitle.Text, f.lblWBar2.Text, f.chkDati13.Checked.ToString()})
        f.btnNewData.PerformClick()
        ' The new blank case is position 3 of 2 stored.
        Assert.Equal("3 / 2", f.lblDataNum.Text)
        ' Picking from the combo loads a case just as browsing does.
        f.cboTitle.SelectedIndex = 0
        Assert.Equal({"W1x", RESULT}, {f.txtTitle.Text, R(f)})
    End Sub

    <Fact>
    Public Sub FilesAreSavedAndOpened()
        ' CreateDirectory returns the folder if it already exists. The deletes below make each run
        ' start without earlier files.
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p028files")).FullName
        Dim bin As String = Path.Combine(dir, "a.R23"), xml As String = Path.Combine(dir, "a.xml")
        For Each p In {bin, xml} : File.Delete(p) : Next
        Dim f = StartMain()
        Fill(f, "W1", "1000", "500") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, bin, f.btnSave)
        ' The caption takes the file name without its extension, and bytes 2 and 3 of the file,
        ' read as an Int16, give 5023.
        Assert.Equal("a - 壁付き梁の設計 5023", f.Text & " " & BitConverter.ToInt16(File.ReadAllBytes(bin), 2))
        Fill(f, "W2", "", "800") : f.btnPutData.PerformClick()
        f.mnuSave.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The XML stores the upper wall length as plain text, here W1's 1000.
        Assert.Contains("<上の壁長>1000</上の壁長>", File.ReadAllText(xml))
        ' Both formats list both cases and show the first; the XML file is read without results and
        ' its inputs calculate to the same ones.
        For Each p In {bin, xml}
            ' A new form for each file, so nothing carries over from f or from the file read
            ' before.
            Dim g = StartMain()
            FileDialog(g.OpenFileDialog1, p, If(p = xml, g.mnuOpen, g.btnOpen))
            Assert.Equal({"W1,W2,新しいデータ", "W1", "1000", "1 / 2"}, {Titles(g), g.txtTitle.Text, g.txtDatf2.Text, g.lblDataNum.Text})
            ' The binary file keeps the stored results. The XML file brings back only inputs, so
            ' its labels stay empty until Calc.
            Assert.Equal(If(p = xml, New String("|"c, 26), RESULT), R(g))
            g.btnCalc.PerformClick()
            Assert.Equal(RESULT, R(g))
            Assert.Empty(Messages)
        Next
    End Sub

    <Fact>
    Public Sub AFailedOpenKeepsTheCasesHeldBefore()
        Dim dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p028bad")).FullName
        Dim xml As String = Path.Combine(dir, "whole.xml"), bad As String = Path.Combine(dir, "bad.xml")
        File.Delete(xml)
        Dim f = StartMain()
        Fill(f, "W1", "1000", "500") : f.btnPutData.PerformClick()
        Fill(f, "W2", "", "800") : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        ' The first record is whole; the file breaks after it.
        Dim text As String = File.ReadAllText(xml)
        ' "</Record>" is 9 characters long, so the cut keeps the first record's closing tag and
        ' then ends on an unmatched tag. The result is malformed XML after one whole record.
        File.WriteAllText(bad, text.Substring(0, text.IndexOf("</Record>") + 9) & "</wrong>")
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        Assert.Equal("ファイルの読み込み時にエラーが発生しました", Messages.Last())
        f.cboTitle.SelectedIndex = 1
        ' Index 1 still holds W2 with lower wall 800, so the failed read replaced none of the held
        ' cases.
        Assert.Equal({"W1,W2,新しいデータ", "W2", "800"}, {Titles(f), f.txtTitle.Text, f.txtDatf3.Text})
    End Sub

    <Fact>
    Public Sub SingleWallBarsComeBackFromTheXmlFile()
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p028single")).FullName, "s.xml")
        Dim f = StartMain()
        ' The case is calculated and put so that the single-bar choice reaches the file.
        Fill(f, "W1", "1000", "500") : f.chkDati13.Checked = True : f.btnCalc.PerformClick() : f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, xml, g.mnuOpen)
        g.btnCalc.PerformClick()
        ' Both the bar label and the recalculated 0.24 % show the checkbox came back checked.
        Assert.Equal({"1 -", "0.24"}, {g.lblWBar2.Text, g.lblResf19.Text})
    End Sub

    <Fact>
    Public Sub PreviewDrawsTheCasesAndPrintingIsRefused()
        Dim f = StartMain()
        For Each t In {"W1", "W2", "W3", "W4"}
            Fill(f, t, "1000", "500") : f.btnPutData.PerformClick()
        Next
        ' The print style is set directly rather than through its dialog, so the preview below has
        ' a style to draw with.
        PutPrnStyle(0, 1, 1, 15, 15, 15, 15, 0, 0, 10, 1, 0, 1, 1, 1, 0)
        Dim pages As Integer = 0
        ' The handler counts every page the document draws, whichever button starts the drawing.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     ' DoEvents lets pending window messages run before the
                                     ' preview's own print button is clicked.
                                     Application.DoEvents() : d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' Four cases take two pages.
        Assert.Equal(2, pages)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        ' There are four refusals: the preview's print button plus the three print commands of the
        ' main window.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    <Fact>
    Public Sub BarMaterialAndHighStrengthStirrupComeBackFromTheirDialogs()
        Dim f = StartMain()
        Fill(f, "W1", "1000", "500")
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' Item 1 is chosen for cboMat(1) and confirmed. Per the result
                                    ' comment below, the D13 bending bars then take SD345.
                                    d.cboMat(1).SelectedIndex = 1 : d.btnOK.PerformClick()
                                End Sub)
        ' Clicking the link opens the dialog, and the handler registered above answers it.
        ClickLink(f.LinkBarMat)
        f.btnCalc.PerformClick()
        ' D13 bending bars at SD345: σt 215 long-term, 345 short-term.
        Assert.Equal({"215", "345"}, {f.lblResf9.Text, f.lblResf11.Text})
        ' Index 11 is the high-strength entry, which the dialog below defines.
        f.cboBar21.SelectedIndex = 11
        WhenShown(Of RCol2.frmHiBar)(Sub(d)
                                         d.txtBarName.Text = "UHY785" : d.txtBar0.Text = "14" : d.txtBar1.Text = "1.267"
                                         d.txtBar2.Text = "13" : d.txtBar3.Text = "785" : d.btnOk.PerformClick()
                                     End Sub)
        ClickLink(f.LinkHiBar)
        ' Qg from the stirrup's own area and strength: 0.8BD (1.05 + 785 (pw - 0.01 x 0.002) / 2).
        f.btnCalc.PerformClick()
        ' The stirrup's name lands in modMain, which outlives any one form. That is why StartMain
        ' clears it.
        Assert.Equal({"UHY785", "", "512"}, {modMain.hi_bar_name, f.lblWarning.Text, f.lblResf20.Text})
        ' The XML file names the high-strength stirrup, and reads it back as one.
        Dim xml As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "p028hi")).FullName, "hi.xml")
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<ST>", File.ReadAllText(xml))
        Dim g = StartMain()
        FileDialog(g.OpenFileDialog1, xml, g.mnuOpen)
        ' The form that reads the file selects the high-strength entry again.
        Assert.Equal(11, g.cboBar21.SelectedIndex)
        Assert.Empty(Messages)
    End Sub
End Class
