Option Strict Off

Imports System.Drawing.Printing
Imports Zalrivo

' 007_Zalrivo (梁継手の設計) driven from its start: My.Application's main form.
Public Class Part007Tests

    Private Function StartMain() As frmMain
        UiTestHelper.Start()
        ' Builds the main form through the application object, as a real start would, and shows it
        ' before any test touches its controls.
        Dim f As frmMain = StartMainForm(New Zalrivo.My.MyApplication)
        f.Show()
        Return f
    End Function

    ' Dark pixels of the page that PrintDocument1 draws now.
    Private Function Ink(ByVal f As frmMain) As Integer
        ' The preview controller renders the page into an image instead of a printer, so the drawn
        ' page can be inspected pixel by pixel.
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        f.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        Dim n As Integer = 0
        ' Sampling every second pixel in each direction counts roughly a quarter of the dark
        ' pixels; callers compare counts only with each other, zero or small thresholds.
        For y = 0 To img.Height - 1 Step 2
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithBothTabsAndTheResultPanel()
        Dim f = StartMain()
        Assert.Equal("梁継手の設計", f.Text)
        Assert.Equal({"基本入力", "その他の設定"}, f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        Assert.Equal(2, f.ImgHifuku.Images.Count)
        Assert.Equal({"両端", "左端のみ", "右端のみ", "なし"}, f.cboHinge.Items.Cast(Of String))
        Assert.Equal("ねじ部がせん断面にかかるものとする", f.chkBolt.Text)
        Assert.True(f.PanelResult.Visible)
        Assert.Equal({"Mu", "Qu"}, {f.LabelMu.Text, f.LabelQu.Text})
        Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
        f.Close()
    End Sub

    <Fact>
    Public Sub PreviewShowsOnePageWithTheCaptionAndTitle()
        Dim f = StartMain()
        f.txtTitle.Text = "G1 梁継手 H-400x200x8x13"
        Dim pages As Integer = 0
        ' Counting PrintPage events lets the test check that the preview drew exactly one page.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' Registered before the click that opens the preview, so the dialog is answered as soon as
        ' it appears; DoEvents lets it finish drawing before its print button is clicked.
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(1, pages)
        Assert.Equal("梁継手の設計", pr_caption)
        Assert.Equal({"体験版では印刷は行えません"}, Messages)

        ' Both page counters are set to 1 before each Ink call; printing leaves both at 0, as
        ' asserted next.
        pr_page_count = 1 : pr_data_count = 1
        Dim titled As Integer = Ink(f)
        Assert.Equal({0, 0}, {pr_page_count, pr_data_count})
        f.txtTitle.Text = ""
        pr_page_count = 1 : pr_data_count = 1
        Dim captionOnly As Integer = Ink(f)
        ' Clearing the title must remove ink beyond the caption; the 30-pixel margins keep both
        ' checks clear of sampling noise.
        Assert.True(captionOnly > 30 And titled > captionOnly + 30, captionOnly & " " & titled)
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintIsRefusedFromMenuAndToolbar()
        Dim f = StartMain()
        f.mnuPrint.PerformClick()
        f.btnPrint.PerformClick()
        Assert.Equal({"体験版では印刷は行えません", "体験版では印刷は行えません"}, Messages)
        f.Close()
    End Sub

    ' Outside a started preview both counts are 0: a page event draws nothing.
    <Fact>
    Public Sub PageEventsOutsideAPreviewDrawNothing()
        Dim f = StartMain()
        f.txtTitle.Text = "G1"
        ' With either counter at 0, a page event draws nothing, even with a title set.
        pr_page_count = 0 : pr_data_count = 1
        Assert.Equal(0, Ink(f))
        pr_page_count = 1 : pr_data_count = 0
        Assert.Equal(0, Ink(f))
        f.Close()
    End Sub

End Class
