Option Strict Off

Imports System.IO
Imports System.Xml
Imports Brace

' 016_Brace (ブレース接合部の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part016Tests
    Implements IDisposable

    ''' <summary>
    ''' Every form a test starts, so Dispose can release them all when the test ends.
    ''' </summary>
    Private ReadOnly Forms As New List(Of Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Forms
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' keep = True leaves the start's messages in Messages for the start test; otherwise they are
    ''' cleared once the form is shown.
    ''' </summary>
    Private Function StartMain(Optional ByVal keep As Boolean = False) As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        ' Messages from earlier starts are dropped before the new form is created.
        Messages.Clear()
        Dim f As New frmMain
        Forms.Add(f)
        f.Show()
        If keep = False Then Messages.Clear()
        Return f
    End Function

    ' L-section (catalogue item 10), 400N級, 3-M16 F10T in one row, p 60, be 40, ge 40,
    ' gusset t 9, L1 = L2 = 150, s 6, α 1.2.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal be As String)
        f.txtTitle.Text = t
        f.cboShape.SelectedIndex = 0 : f.cboMemb.SelectedIndex = 10
        f.cboSteelMat.SelectedIndex = 0 : f.cboBolt.SelectedIndex = 1 : f.cboBoltMat.SelectedIndex = 1
        f.cboGage.SelectedIndex = 0 : f.chkBolt.Checked = False
        f.txtDati3.Value = 3 : f.txtDati4.Text = "60" : f.txtDati5.Text = be : f.txtDati6.Text = "40"
        f.txtDati0.Text = "9" : f.txtDati1.Text = "150" : f.txtDati2.Text = "150" : f.txtDati7.Text = "6"
        f.txtDatf0.Text = "1.2"
    End Sub

    ' lblResf13, lblResf0 .. lblResf12.
    Private Function R(ByVal f As frmMain) As String
        ' Label 13 is read first, then 0 to 12, so 14 empty labels join to 13 bars.
        Return String.Join("|", {13, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}.Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    ' Ag = 872.7, α･Ag･F = 1.2･872.7･235 = 246; brace end (872.7 - 18･6 - 37.5･6)･400 = 216 fails;
    ' bolts 0.75･603･1000 = 452; be 3･40･6 = 720 → 288; ge 3･40･9 → 432; gusset
    ' (240/√3 - 18)･9 → 434; weld 1.4･6･288･400/√3 = 559.
    Private Const RESULT As String = "1.20 Ag･F|246kN|216kN| < 246|452kN| > 246|288kN| > 246|432kN| > 246|434kN| > 246|559kN| > 246"

    <Fact>
    Public Sub StartShowsTheDefaults()
        ' keep is True so the refusal of the command-line file stays visible.
        Dim f = StartMain(True)
        Assert.Equal("無題 - ブレース接合部の設計", f.Text)
        Assert.StartsWith("ブレース接合部の設計(*.S16)|*.S16|", f.SaveFileDialog1.Filter)
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        Assert.Equal("L|指定なし|400N級|M20|F10T|1列|1.2|0", String.Join("|", f.cboShape.Text, f.cboMemb.Text,
                     f.cboSteelMat.Text, f.cboBolt.Text, f.cboBoltMat.Text, f.cboGage.Text, f.txtDatf0.Text, f.txtDati3.Value))
        ' No result is shown at start.
        Assert.Equal(New String("|"c, 13), R(f))
        ' The command line names Tests.dll, which is read as a data file and refused.
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    <Fact>
    Public Sub ShapeChoiceListsAnglesOrChannels()
        Dim f = StartMain()
        f.cboShape.SelectedIndex = 1
        Dim angles = f.cboMemb.Items.Cast(Of String).ToList()
        f.cboShape.SelectedIndex = 3
        Dim channels = f.cboMemb.Items.Cast(Of String).ToList()
        ' cboShape index 1 lists 2L sections and index 3 lists 2[ sections; each list begins with
        ' the same first entry and has 18 and 13 entries in all.
        Assert.Equal("指定なし,2L- 40 x 40 x 3,2L- 40 x 40 x 5/指定なし,2[- 75 x 40 x 5 x 7,2[- 100 x 50 x 5 x 7.5/18/13",
                     String.Join(",", angles.Take(3)) & "/" & String.Join(",", channels.Take(3)) & "/" & angles.Count & "/" & channels.Count)
    End Sub

    <Fact>
    Public Sub CalcShowsTheChecksAndMarksFailures()
        Dim f = StartMain()
        Fill(f, "B1", "40")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        ' Labels 1 and 2, the failing brace-end strength and its comparison, are OrangeRed; the
        ' passing bolt check in labels 3 and 4 stays Black.
        Assert.Equal("OrangeRed,OrangeRed,Black,Black", String.Join(",", {1, 2, 3, 4}.Select(Function(i) f.PanelResult.Controls("lblResf" & i).ForeColor.Name)))
        ' Two rows of 2L: twice the area, S1 = 0.7･75 for 4 \ 2 = 2 bolts a row, two holes deducted.
        f.cboShape.SelectedIndex = 1 : f.cboMemb.SelectedIndex = 10 : f.cboGage.SelectedIndex = 1 : f.txtDati3.Value = 4
        ' cboShape 1 switches to the 2L list, cboGage 1 to two rows, and 4 bolts give two per row.
        f.btnCalc.PerformClick()
        ' be 4･40･6･2 → 768, gusset l1 = 60･(2 - 1), (120/√3 + 60 - 36)･9 → 336 fails.
        Assert.Equal("1.20 Ag･F|492kN|273kN| < 492|1206kN| > 492|768kN| > 492|576kN| > 492|336kN| < 492|559kN| > 492", R(f))
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        Dim bad As New List(Of KeyValuePair(Of String, Action)) From {
            New KeyValuePair(Of String, Action)("部材が指定されていない", Sub() f.cboMemb.SelectedIndex = 0),
            New KeyValuePair(Of String, Action)("ガセットプレートの寸法に誤りがある", Sub() f.txtDati2.Text = ""),
            New KeyValuePair(Of String, Action)("ボルト本数が指定されていない", Sub() f.txtDati3.Value = 0),
            New KeyValuePair(Of String, Action)("ボルトのピッチまたは「はしあき」の値に誤りがある", Sub() f.txtDati6.Text = ""),
            New KeyValuePair(Of String, Action)("安全率の値が0.99未満である", Sub() f.txtDatf0.Text = "0.9")}
        For Each c In bad
            Fill(f, "E", "40")
            ' Fill runs before each action, so exactly one input is wrong at a time; every
            ' rejected case leaves all 14 labels empty.
            c.Value.Invoke()
            f.mnuCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            Assert.Equal(New String("|"c, 13), R(f))
        Next
    End Sub

    <Fact>
    Public Sub PutCasesComeBackUnchanged()
        Dim f = StartMain()
        Fill(f, "B1", "40")
        f.btnPutData.PerformClick()
        Assert.Equal("2 / 1", f.lblDataNum.Text)
        ' After a put, the title and every result label are empty.
        Assert.Equal("", f.txtTitle.Text & R(f).Replace("|", ""))
        Fill(f, "B2", "50")
        f.mnuPutData.PerformClick()
        f.btnBefore.PerformClick()
        f.mnuBeforeData.PerformClick()
        ' Two steps back from the new entry land on B1, entry 1 of 2, with its section and be.
        Assert.Equal("B1|L- 75 x 75 x 6|40|1 / 2", String.Join("|", f.txtTitle.Text, f.cboMemb.Text, f.txtDati5.Text, f.lblDataNum.Text))
        Assert.Equal(RESULT, R(f))
        f.btnNext.PerformClick()
        Assert.Equal("B2|50", f.txtTitle.Text & "|" & f.txtDati5.Text)
        f.mnuNextData.PerformClick()
        f.mnuBeforeData.PerformClick()
        f.btnNewData.PerformClick()
        ' New Data moves to the empty entry after the two put cases.
        Assert.Equal("新しいデータ|3 / 2", f.cboTitle.Text & "|" & f.lblDataNum.Text)
    End Sub

    <Fact>
    Public Sub SavedCasesReadBackBinaryAndXml()
        Dim f = StartMain()
        ' B1 gets α 1.3, so its results differ from RESULT while B2 keeps 1.2.
        Fill(f, "B1", "40") : f.txtDatf0.Text = "1.3" : f.btnPutData.PerformClick()
        Fill(f, "B2", "50") : f.btnPutData.PerformClick()
        For Each ext In {".S16", ".xml"}
            Dim p = Path.Combine(Path.GetTempPath(), "p016" & ext)
            ' DataToFile returns 1 here for both extensions, and the extension decides the format.
            Assert.Equal(1, f.DataToFile(p))
            Dim g = StartMain()
            g.OpenFile(p)
            Assert.Equal({"B1", "B2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            Assert.Equal("p016 - ブレース接合部の設計", g.Text)
            Assert.Equal("1.3|L- 75 x 75 x 6", g.txtDatf0.Text & "|" & g.cboMemb.Text)
            ' 1.3 × 872.7 × 235 = 266,610 N, shown as 267kN.
            Assert.StartsWith("1.30 Ag･F|267kN|216kN| < 267", R(g))
            g.cboTitle.SelectedIndex = 1
            ' B2's be of 50 changes only that line: 3 × 50 × 6 = 900, against 720 → 288 for be 40,
            ' so it reads 360kN.
            Assert.Equal(RESULT.Replace("288kN", "360kN"), R(g))
        Next
        Using b As New BinaryReader(File.OpenRead(Path.Combine(Path.GetTempPath(), "p016.S16")))
            ' The binary starts with the case count 2, then 6016.
            Assert.Equal({2S, 6016S}, {b.ReadInt16(), b.ReadInt16()})
        End Using
        Dim x As New XmlDocument
        x.Load(Path.Combine(Path.GetTempPath(), "p016.xml"))
        Assert.Equal("ブレース接合部の設計", x.DocumentElement.Name)
        ' The XML stores the section without spaces and α as an attribute with two decimals.
        Assert.Equal("L-75x75x6|1.30", x.SelectSingleNode("//Record/部材").InnerText & "|" & x.SelectSingleNode("//Record/必要強度/@安全率").Value)
        ' Save over the open binary file keeps the edit.
        Dim h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p016.S16"))
        h.txtTitle.Text = "B1x"
        ' btnSave writes over the opened file without a dialog.
        h.btnSave.PerformClick()
        h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p016.S16"))
        Assert.Equal("B1x", h.txtTitle.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AnOpenThatFailsPartwayKeepsTheCasesHeld()
        Dim p = Path.Combine(Path.GetTempPath(), "p016b.xml"), bad = Path.Combine(Path.GetTempPath(), "p016bad.xml")
        Dim f = StartMain()
        Fill(f, "B1", "40") : f.btnPutData.PerformClick()
        Fill(f, "B2", "50") : f.btnPutData.PerformClick()
        Fill(f, "B3", "40") : f.btnPutData.PerformClick()
        Assert.Equal(1, f.DataToFile(p))
        ' The file's first case, then a broken tag.
        Dim t = File.ReadAllText(p)
        ' 9 is the length of </Record>, so the copy ends after the first record and << breaks the
        ' parse.
        File.WriteAllText(bad, t.Substring(0, t.IndexOf("</Record>") + 9) & "<<")
        f.OpenFile(bad)
        f.cboTitle.SelectedIndex = 2
        ' The failed open keeps all three put cases.
        Assert.Equal("B3", f.txtTitle.Text)
        ' An edit made since the save is still unsaved after a failed open, so the next open asks.
        f.txtTitle.Text = "B3x" : f.btnBefore.PerformClick()
        MessageAnswer = DialogResult.Yes
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.No
        FileDialog(f.OpenFileDialog1, p, f.mnuOpen)
        MessageAnswer = DialogResult.OK
        ' After both opens Messages holds only the discard question, and the list still holds B3x,
        ' so answering No kept the held cases.
        Assert.Equal({"現在のデータを破棄してもよろしいですか？", "B1,B2,B3x,新しいデータ"}, {String.Join("|", Messages), String.Join(",", f.cboTitle.Items.Cast(Of String))})
    End Sub

    <Fact>
    Public Sub PreviewDrawsEachCaseAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "B1", "40") : f.btnPutData.PerformClick()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' One case gives one page.
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick()
        f.mnuPrintData.PerformClick()
        f.btnPrint.PerformClick()
        ' Four refusals: the three commands here and the preview's print button.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' The page drawn: the report's lines leave ink below the title.
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both counters are set before Print is called directly on the document.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        For y = img.Height \ 8 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                ' Rows from 1/8 to 1/3 of the page height, below the title, are sampled every
                ' second pixel, and dark pixels are counted.
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 500, "ink " & ink)
    End Sub
End Class

