Option Strict Off

Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Renrotro

' 019_Renrotro (梁端接合部の設計) driven from its start: My.Application's main form.
Public Class Part019Tests

    ''' <summary>
    ''' Drives the Renrotro main form through its controls and its print page. StartMain builds and
    ''' shows the form, Fill sets every input to one fixed case, and Page prints a single page
    ''' through a preview controller. Page returns that page as PNG text for exact comparison and
    ''' counts its dark pixels. pr_page_count and pr_data_count are shared with the print code: Page
    ''' sets them before each Print, and the preview test finds them back at zero after a preview
    ''' run.
    ''' </summary>
    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        Dim f As frmMain = StartMainForm(New Renrotro.My.MyApplication)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Sets the same case on every call, so two Fill calls that differ only in t or h differ in
    ''' exactly that input; the shape, welds, material and other values stay fixed.
    ''' </summary>
    Private Sub Fill(ByVal f As frmMain, ByVal t As String, ByVal h As String)
        f.txtTitle.Text = t : f.cboShape.SelectedIndex = 3
        f.txtDatf0.Text = h : f.txtDatf1.Text = "200" : f.txtDatf2.Text = "9" : f.txtDatf3.Text = "16"
        f.cboFlange.SelectedIndex = 0 : f.cboWeb.SelectedIndex = 1
        f.txtDati0.Value = 6 : f.txtDati1.Value = 7 : f.txtDati2.Value = 35
        f.radMp1.Checked = True : f.txtDatf4.Text = "250"
        f.txtDatf5.Text = "1.3" : f.txtDatf6.Text = "1.2" : f.cboSteelMat.SelectedIndex = 2
    End Sub

    ' The page PrintDocument1 draws (PNG bytes), and its count of dark pixels.
    Private Function Page(ByVal f As frmMain, ByVal count As Integer, Optional ByRef ink As Integer = 0) As String
        ' PreviewPrintController keeps each printed page as an image instead of sending it to a
        ' printer, which lets Print run inside a test.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Both counters get the same count; with 0 the page comes out without ink, as
        ' PageOutsideAPreviewRunIsBlank checks.
        pr_page_count = count : pr_data_count = count
        f.PrintDocument1.Print()
        Dim pages = pc.GetPreviewPageInfo()
        Assert.Single(pages)
        Dim img As New Bitmap(pages(0).Image)
        ink = 0
        ' Every second pixel in each direction is read, a quarter of the page; a brightness under
        ' 0.5 counts as ink, so a white page gives 0.
        For y = 0 To img.Height - 1 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Dim ms As New MemoryStream
        img.Save(ms, ImageFormat.Png)
        ' The Base64 text of the PNG lets Assert.Equal compare two pages pixel for pixel.
        Return Convert.ToBase64String(ms.ToArray())
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndResultPanel()
        Dim f = StartMain()
        Assert.Equal("梁端接合部の設計", f.Text)
        Assert.Equal({"ファイル(&F)", "編集(&E)", "実行(&R)"}, f.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(m) m.Text))
        Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
        Assert.Equal({"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"}, f.cboShape.Items.Cast(Of String))
        Assert.Empty(f.cboMemb.Items)
        Assert.Equal({"突合せ溶接", "隅肉溶接"}, f.cboWeb.Items.Cast(Of String))
        Assert.Equal({"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}, f.cboSteelMat.Items.Cast(Of String))
        Assert.Equal({"全塑性モーメント", "下の入力値", "割増率を考慮しない"}, {f.radMp0.Text, f.radMp1.Text, f.chkAlpha.Text})
        Assert.Equal({"0", "1", "2", "3", "4"}, {f.lblResf0.Text, f.lblResf1.Text, f.lblResf2.Text, f.lblResf3.Text, f.lblResf4.Text})
        Assert.True(f.txtDatf6.Visible And f.txtDati2.Visible And f.lblResf4.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub PreviewPrintsOnePageOfTheInputsAndPrintingIsRefused()
        Dim f = StartMain()
        Fill(f, "G1 端部", "600")
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        Assert.Equal("梁端接合部の設計", pr_caption)
        ' The preview run leaves both counters at zero.
        Assert.Equal(0, pr_page_count + pr_data_count)
        f.mnuPrint.PerformClick() : f.btnPrint.PerformClick()
        ' Three refusals: one from the preview window's print button, then one each from mnuPrint
        ' and btnPrint.
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 3), Messages)

        ' The page holds the caption, the title and each input: changing one changes the page.
        Dim ink As Integer
        Dim p = Page(f, 1, ink)
        Assert.True(ink > 300, "ink " & ink)
        Assert.Equal(p, Page(f, 1))
        ' The caption is cleared for one page only and put back, so the later pages are compared
        ' with it present.
        pr_caption = "" : Assert.NotEqual(p, Page(f, 1)) : pr_caption = "梁端接合部の設計"
        Fill(f, "G2 端部", "600") : Assert.NotEqual(p, Page(f, 1))
        Fill(f, "G1 端部", "700") : Assert.NotEqual(p, Page(f, 1))
        Fill(f, "G1 端部", "600") : f.chkAlpha.Checked = True : Assert.NotEqual(p, Page(f, 1))
        Fill(f, "G1 端部", "600") : f.radMp0.Checked = True : Assert.NotEqual(p, Page(f, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub PageOutsideAPreviewRunIsBlank()
        Dim f = StartMain()
        Fill(f, "G1", "600")
        Dim ink As Integer
        Page(f, 0, ink)
        Assert.Equal(0, ink)
        f.Close()
    End Sub

End Class
