Option Strict Off

Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing
Imports SBase3

' 005_SBase3 (埋込み柱脚の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part005Tests

    ''' <summary>
    ''' This starts the main window with Sub Main's setup and returns it shown. The Assert stops the
    ''' test at once if the user setup fails.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ' RC 800 x 800, NL 500, NE 0, MS 150, QS 100 (kN, kN･m), clear height 3 m, plate 400 x 400,
    ' bolts 2 (tension side) of 4 in all, 24φ at 300, F 235, Fc 21 (defaults), H-248x249x8x13 SS400.
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal bh As String)
        ' cboMemb item 8 of shape 2 is the H-248x249x8x13. By the messages in
        ' EachBadInputShowsItsMessage, txtDatf11, txtDatf16, txtDatf18 and txtDatf110 are the
        ' concrete section, the clear height, the plate and the embedment length bh. Fc, the bolt
        ' F and the hoop pitch are not set here.
        f.txtTitle.Text = t
        f.cboShape.SelectedIndex = 2 : f.cboMemb.SelectedIndex = 8
        f.txtDatf10.Text = "800" : f.txtDatf11.Text = "800" : f.txtDatf12.Text = "500" : f.txtDatf13.Text = "0"
        f.txtDatf14.Text = "150" : f.txtDatf15.Text = "100" : f.txtDatf16.Text = "3"
        f.txtDatf17.Text = "400" : f.txtDatf18.Text = "400" : f.txtDatf19.Text = "300" : f.txtDatf110.Text = bh
        f.txtDati0.Value = 2 : f.txtDati1.Value = 4 : f.txtDati2.Text = "24"
    End Sub

    ' lblResf0 .. lblResf8.
    Private Function R(ByVal f As frmMain) As String
        ' The indexer on PanelResult.Controls looks up direct children by name. The nine texts are
        ' joined by "|", so an empty result is eight bars.
        Return String.Join("|", Enumerable.Range(0, 9).Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text))
    End Function

    ' be = 8 + 2(13 + 13) = 60, fB = √(800/60)･14 = 51.1, sQd/(be･fB) = 32.6, sMo = 794 cm3 x 23.5,
    ' plate Ma = 80.1 + 23.9 = 104, Qa = 0.4･500 + 0.25･318.9 = 280; reference 537 mm.
    Private Const RESULT As String = "537|187|60|51.1|600 > 33|104|> 0|280|> 0"

    <Fact>
    Public Sub StartShowsAnEmptyCaseWithItsLists()
        Dim f = StartMain()
        Assert.Equal("無題 - 埋込み柱脚の設計", f.Text)
        Assert.StartsWith("埋込み柱脚の設計(*.S15)|*.S15|", f.SaveFileDialog1.Filter)
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        Assert.Equal("H-細幅|指定なし|24|SS400|D13|SD295|21|235", String.Join("|", f.cboShape.Text, f.cboMemb.Text,
                     f.cboMemb.Items.Count, f.cboSteelMat.Text, f.cboBar.Text, f.cboBarMat.Text, f.txtFc.Text, f.txtDati3.Text))
        ' The result panel takes the shared back colour, and the print caption is the part's title
        ' as soon as the window is up.
        Assert.Equal(GetBackColor(), f.PanelResult.BackColor)
        Assert.Equal("埋込み柱脚の設計", pr_caption)
        Assert.Equal(New String("|"c, 8), R(f))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ShapeChoiceListsSizesOrOpensTheTypedOnes()
        Dim f = StartMain()
        ' Shape 2 lists 26 sizes, and the typed boxes stay off.
        f.cboShape.SelectedIndex = 2
        Assert.Equal(26, f.cboMemb.Items.Count)
        Assert.False(f.txtDatf20.Enabled)
        ' Shape 3 offers only direct input and enables the typed boxes, four of them.
        f.cboShape.SelectedIndex = 3
        Assert.Equal({"直接入力による"}, f.cboMemb.Items.Cast(Of String))
        Assert.True(f.txtDatf20.Enabled And f.txtDatf23.Enabled)
        ' The round shape needs only diameter and thickness, so the third box is off.
        f.cboShape.SelectedIndex = 5
        Assert.True(f.txtDatf21.Enabled And Not f.txtDatf22.Enabled)
        Assert.Equal("直径 x 板厚", f.lblSection.Text)
    End Sub

    <Fact>
    Public Sub CalcShowsTheChecksAndMarksFailures()
        Dim f = StartMain()
        Fill(f, "C1", "600")
        f.btnCalc.PerformClick()
        Assert.Equal("", f.lblWarning.Text)
        Assert.Equal(RESULT, R(f))
        Assert.Equal(Color.Black, f.lblResf4.ForeColor)
        ' bh 30 < 32.6: the plate takes MS + the embedded part's moment, 150 + 2.3.
        f.txtDatf110.Text = "30"
        f.mnuCalc.PerformClick()
        ' Label 5 now compares Ma 104 with 152 and fails, while the shear Qa 280 against QS 100
        ' still passes.
        Assert.Equal("537|187|60|51.1|30 < 33|104|< 152|280|> 100", R(f))
        ' Labels 4 and 5 turn OrangeRed, while label 7 (Qa) stays black.
        Assert.Equal({Color.OrangeRed, Color.OrangeRed, Color.Black}, {f.lblResf4.ForeColor, f.lblResf5.ForeColor, f.lblResf7.ForeColor})
    End Sub

    <Fact>
    Public Sub PlateMomentFallsToZeroAsNReachesTheBearingLimit()
        Dim f = StartMain()
        ' Above the plate's bearing 400･400･14 = 2240 kN the bolt moment 23.9 falls linearly to 0
        ' at 2240 + 318.9/2: N 2300 gives 23.9･99.5/159.5 = 14.9, N 2399 gives 0.1.
        Fill(f, "N", "600")
        f.txtDatf12.Text = "2300"
        f.btnCalc.PerformClick()
        ' N 2300 is 60 kN over 2240, which leaves 159.5 - 60 = 99.5, and 23.9 x 99.5/159.5 = 14.9.
        ' The label shows this as 15.
        Assert.Equal("15", f.lblResf5.Text)
        f.txtDatf12.Text = "2399"
        f.btnCalc.PerformClick()
        ' N 2399 is 0.45 kN short of 2240 + 159.45, so the bolt moment is about 0.1, and the label
        ' shows it as 0.
        Assert.Equal("0", f.lblResf5.Text)
    End Sub

    <Fact>
    Public Sub EachBadInputShowsItsMessage()
        Dim f = StartMain()
        ' The list keeps the checks in the order they are written. Each pair holds the expected
        ' warning and the action that spoils one input.
        Dim bad As New List(Of KeyValuePair(Of String, Action)) From {
            New KeyValuePair(Of String, Action)("コンクリート断面寸法に誤りがある", Sub() f.txtDatf11.Text = ""),
            New KeyValuePair(Of String, Action)("コンクリート強度の値に誤りがある", Sub() f.txtFc.Text = "0"),
            New KeyValuePair(Of String, Action)("ベースプレートの寸法に誤りがある", Sub() f.txtDatf18.Text = ""),
            New KeyValuePair(Of String, Action)("アンカーボルトの本数に誤りがある", Sub() f.txtDati1.Value = 0),
            New KeyValuePair(Of String, Action)("アンカーボルトの径の値に誤りがある", Sub() f.txtDati2.Text = ""),
            New KeyValuePair(Of String, Action)("アンカーボルトのF値に誤りがある", Sub() f.txtDati3.Text = ""),
            New KeyValuePair(Of String, Action)("HOOPの間隔に誤りがある", Sub() f.txtDati4.Text = ""),
            New KeyValuePair(Of String, Action)("柱の内のり高さの値に誤りがある", Sub() f.txtDatf16.Text = ""),
            New KeyValuePair(Of String, Action)("柱の埋込み長の値に誤りがある", Sub() f.txtDatf110.Text = ""),
            New KeyValuePair(Of String, Action)("鉄骨部材の指定がない", Sub() f.cboMemb.SelectedIndex = 0),
            New KeyValuePair(Of String, Action)("鉄骨の断面寸法に誤りがある", Sub() f.cboShape.SelectedIndex = 3)}
        For Each c In bad
            Fill(f, "E", "600")
            ' Fill leaves Fc, the bolt F and the hoop pitch alone, and some actions blank them. So
            ' they are set back here each round, keeping only one fault per round.
            f.txtFc.Text = "21" : f.txtDati3.Text = "235" : f.txtDati4.Text = "100"
            c.Value.Invoke()
            f.btnCalc.PerformClick()
            Assert.Equal(c.Key, f.lblWarning.Text)
            ' A refused calculation leaves all nine result labels empty.
            Assert.Equal(New String("|"c, 8), R(f))
        Next
    End Sub

    <Fact>
    Public Sub SideColumnBoxAndPipeChangeTheBearing()
        Dim f = StartMain()
        ' Side column: fB is capped at 2･127･295/(100･60) = 12.5 (D13@100, SD295).
        Fill(f, "S", "600")
        ' The side-column choice caps fB by the hoops: 2 x 127 x 295/(100 x 60) = 12.5.
        f.radPos1.Checked = True
        f.btnCalc.PerformClick()
        Assert.Equal("12.5", f.lblResf3.Text)
        ' □-300x300x9 (r 18): be = 3.6t; ○-318.5x6: be = 0.4D; r not above t is refused.
        For Each c In {({"4", "300", "300", "9", "18"}, "32"), ({"5", "318.5", "6", "", ""}, "127"), ({"4", "300", "300", "9", "5"}, "")}
            Fill(f, "B", "600")
            f.cboShape.SelectedIndex = CInt(c.Item1(0))
            f.txtDatf20.Text = c.Item1(1) : f.txtDatf21.Text = c.Item1(2) : f.txtDatf22.Text = c.Item1(3) : f.txtDatf23.Text = c.Item1(4)
            f.btnCalc.PerformClick()
            Assert.Equal(c.Item2, f.lblResf2.Text)
        Next
        ' The warning is checked after the loop, so it belongs to the last tuple, the refused box.
        Assert.Equal("鉄骨の断面寸法に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub PutRegistersCalculatedCasesAndSwitchingKeepsEdits()
        Dim f = StartMain()
        Fill(f, "C1", "")
        f.btnPutData.PerformClick()
        ' With bh blank the case is not stored, the counter stays at "1 / 0" and the warning names
        ' the embedment length.
        Assert.Equal("1 / 0", f.lblDataNum.Text)
        Assert.Equal("柱の埋込み長の値に誤りがある", f.lblWarning.Text)
        f.txtDatf110.Text = "600"
        f.btnPutData.PerformClick()
        Assert.Equal("2 / 1", f.lblDataNum.Text)
        ' After a put, the form moves to an empty new case, with no title and no results.
        Assert.Equal("", f.txtTitle.Text & R(f).Replace("|", ""))
        Fill(f, "C2", "700")
        f.mnuPutData.PerformClick()
        f.cboTitle.SelectedIndex = 0
        ' Choosing the first entry brings back C1 with its section and stored results.
        Assert.Equal("C1|H- 248 x 249 x 8 x 13", f.txtTitle.Text & "|" & f.cboMemb.Text)
        Assert.Equal(RESULT, R(f))
        f.txtDatf110.Text = "650"
        f.cboTitle.SelectedIndex = 1
        ' C2 shows its own bh of 700.
        Assert.Equal("700", f.txtDatf110.Text)
        f.cboTitle.SelectedIndex = 0
        ' C1's edit to 650 is kept across the switch, and its check shows it.
        Assert.Equal("650 > 33", f.lblResf4.Text)
    End Sub

    <Fact>
    Public Sub SavedCasesReadBackBinaryAndXml()
        Dim f = StartMain()
        Fill(f, "C1", "600") : f.btnPutData.PerformClick()
        Fill(f, "C2", "700") : f.btnPutData.PerformClick()
        For Each ext In {".S15", ".xml"}
            Dim p = Path.Combine(Path.GetTempPath(), "p005" & ext)
            ' DataToFile returns 1 when it has written the file. The extension chooses between
            ' binary and XML.
            Assert.Equal(1, f.DataToFile(p))
            Dim g = StartMain()
            ' OpenFile is called directly, with no dialog.
            g.OpenFile(p)
            Assert.Equal({"C1", "C2", "新しいデータ"}, g.cboTitle.Items.Cast(Of String))
            Assert.Equal("p005 - 埋込み柱脚の設計", g.Text)
            ' In this part both formats bring back the full results.
            Assert.Equal(RESULT, R(g))
            g.cboTitle.SelectedIndex = 1
            Assert.Equal("700 > 33", g.lblResf4.Text)
        Next
        Using b As New BinaryReader(File.OpenRead(Path.Combine(Path.GetTempPath(), "p005.S15")))
            ' The first two Int16 values of the binary file are compared with 2 and 6015.
            Assert.Equal({2S, 6015S}, {b.ReadInt16(), b.ReadInt16()})
        End Using
        Dim x As New XmlDocument
        x.Load(Path.Combine(Path.GetTempPath(), "p005.xml"))
        Assert.Equal("埋込み柱脚の設計", x.DocumentElement.Name)
        ' The XML file has the part's title as its root and one Record per case. A Record holds
        ' the section without spaces, bh and the needed embedment length of 537.
        Assert.Equal("H-248x249x8x13|600|537", String.Join("|", x.SelectSingleNode("//Record/鉄骨柱/部材").InnerText,
                     x.SelectSingleNode("//Record/bh").InnerText, x.SelectSingleNode("//Record/必要埋込み長さ").InnerText))
        ' Save over the open binary file keeps the edit.
        Dim h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p005.S15"))
        h.txtTitle.Text = "C1x"
        ' btnSave writes to the opened file without a dialog. A fresh window reading it again
        ' shows the edited title.
        h.btnSave.PerformClick()
        h = StartMain()
        h.OpenFile(Path.Combine(Path.GetTempPath(), "p005.S15"))
        Assert.Equal("C1x", h.txtTitle.Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub FileOfAnotherPartIsRefused()
        Dim p = Path.Combine(Path.GetTempPath(), "p005.S13")
        ' A file with another part's extension and header is written here.
        File.WriteAllBytes(p, {1, 0, &H5D, &H17, 0, 0, 0, 0})
        Dim f = StartMain()
        f.OpenFile(p)
        ' The file is refused with one message, and the case list is unchanged.
        Assert.Equal({"このデータは互換性がありません"}, Messages)
        Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String))
        ' An XML file broken partway keeps the case put, still unsaved: the next open asks first.
        Dim bad = Path.Combine(Path.GetTempPath(), "p005bad.xml")
        File.WriteAllText(bad, "<埋込み柱脚の設計><Record><Name>X</Name></Record><Rec")
        Fill(f, "C1", "600") : f.btnPutData.PerformClick()
        MessageAnswer = DialogResult.Yes
        ' Yes to the discard question lets the broken file be read. The read fails, and C1 stays
        ' as it was, still unsaved.
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        MessageAnswer = DialogResult.No
        ' This second open asks again because C1 is still unsaved, and No stops it before the file
        ' is read.
        FileDialog(f.OpenFileDialog1, bad, f.btnOpen)
        ' MessageAnswer is set back to OK here, since this class has no Dispose to do it.
        MessageAnswer = DialogResult.OK
        ' The last message is the discard question, so the No left nothing else behind.
        Assert.Equal("現在のデータを破棄してもよろしいですか？|C1,新しいデータ", Messages.Last() & "|" & String.Join(",", f.cboTitle.Items.Cast(Of String)))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "C1", "600") : f.btnPutData.PerformClick()
        Messages.Clear()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        ' One page is expected for the one stored case.
        Assert.Equal(1, pages)
        f.mnuPrint.PerformClick()
        f.mnuPrintData.PerformClick()
        f.btnPrint.PerformClick()
        ' Four refusals are expected: one from the preview's print button and three from the print
        ' commands.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)

        ' The page drawn: the report's lines leave ink below the title.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both counters are set to 1 before Print, as Part004Tests.Ink does, so the page is drawn
        ' for the stored case.
        pr_page_count = 1 : pr_data_count = 1
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim ink As Integer = 0
        ' The band from one eighth to one third of the page height is sampled at every second
        ' pixel in each direction, and pixels with brightness under 0.5 count as ink.
        For y = img.Height \ 8 To img.Height \ 3 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 500, "ink " & ink)
    End Sub

End Class
