Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports PSlab1

' 044_PSlab1 (スラブの振動): as My.Application starts it, with the runner's first argument
' (Tests.dll, a relative path) as the command-line data file.
Public Class Part044Tests
    Implements IDisposable

    ''' <summary>
    ''' Starts PSlab1 through its application object, first writing a binary data file of cases at
    ''' the command line's path when cases are given. The tests then check the defaults, loading
    ''' cases from binary and XML files, and printing through the preview. R, TwoCases and StartMain
    ''' build the file, and every started window is added to forms, which Dispose closes and
    ''' disposes. Inks prints PrintDocument1 into a PreviewPrintController and counts dark pixels on
    ''' each page.
    ''' </summary>
    Private forms As New List(Of Form)

    ' The record of the binary data file, field for field as the program reads it.
    Private Structure Rec
        ''' <summary>
        ''' FilePut writes each record's fields in this declaration order, so reordering them
        ''' changes the file the program is given.
        ''' </summary>
        Public title As String
        Public datf() As Double
        Public dati() As Integer
    End Structure

    ''' <summary>
    ''' The arrays are stored as passed, not copied, so each case in TwoCases supplies ten doubles
    ''' and six integers.
    ''' </summary>
    Private Shared Function R(ByVal t As String, ByVal f() As Double, ByVal i() As Integer) As Rec
        Dim d As Rec
        d.title = t : d.datf = f : d.dati = i
        Return d
    End Function

    ' Starts the program; with cases, the binary file of those cases (and the new-case slot) is
    ' put at the command line's path under a temp folder made current while the window loads.
    Private Function StartMain(ByVal ParamArray d() As Rec) As frmMain
        UiTestHelper.Start()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p044")
        Dim file As String = Path.Combine(dir, GetCmdLine())
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' Removes any file left by an earlier start, so StartMain with no cases starts without a
        ' data file and the first test expects the read-error message.
        IO.File.Delete(file)
        If d.Length > 0 Then
            Dim n As Integer = FreeFile()
            FileOpen(n, file, OpenMode.Binary, OpenAccess.Write)
            ' The header holds the record count minus one: TwoCases passes three records, so 2 is
            ' written, then the fixed value 7007, then the records.
            FilePut(n, CShort(d.Length - 1))
            FilePut(n, CShort(7007))
            FilePut(n, d)
            FileClose(n)
        End If
        Dim old As String = Environment.CurrentDirectory
        ' The command line gives the file by a relative path, so the folder is made current while
        ' the window loads; Finally restores it even if startup throws.
        Environment.CurrentDirectory = dir
        Try
            Dim f As frmMain = StartMainForm(New PSlab1.My.MyApplication)
            forms.Add(f)
            f.Show()
            Application.DoEvents()
            Return f
        Finally
            Environment.CurrentDirectory = old
        End Try
    End Function

    Private Function TwoCases() As frmMain
        Return StartMain(R("S1", {4.5, 6, 180, 30, 0.05, 0.03, 0, 1.2, 24, 23}, {0, 2, 3, 1, 0, 0}),
                         R("S2", {5, 7.5, 200, 0, 0, 0.05, 15, 1, 21, 24}, {1, 1, 1, 0, 0, 1}),
                         R("", New Double(9) {}, New Integer(5) {}))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In forms
            f.Close() : f.Dispose()
        Next
    End Sub

    Private Shared Function Items(ByVal c As ToolStripComboBox) As String
        Return String.Join(",", c.Items.Cast(Of String))
    End Function

    <Fact>
    Public Sub StartShowsTheDefaultsAndRefusesANonDataFile()
        Dim f = StartMain()
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
        Assert.Equal("無題 - スラブの振動", f.Text)
        Assert.Equal("0.05|1|21|24|", String.Join("|", f.txtDatf15.Text, f.txtDatf17.Text, f.txtFc.Text, f.txtGamma.Text, f.lblResf0.Text))
        Assert.Equal("鉄筋コンクリート構造計算規準|環境係数2 ( 住宅・病院 )|V - 70", String.Join("|", f.cboGuide.Text, f.cboLevel1.Text, f.cboLevel2.Text))
        Assert.True(f.cboLevel1.Enabled And Not f.cboLevel2.Enabled And f.txtDatf13.Enabled And Not f.txtDatf16.Enabled)
        Assert.Equal(New Size(336, 336), f.picGraph.Size)
        Assert.Null(f.picGraph.Image)
        Assert.Equal("新しいデータ", Items(f.cboTitle))
        Assert.Equal("1 / 0", f.lblDataNum.Text)
        Assert.StartsWith("スラブの振動(*.P07)|*.P07|", f.OpenFileDialog1.Filter)
        Assert.False(f.btnPreview.Enabled Or f.mnuPreview.Enabled Or f.mnuPrint.Enabled)
    End Sub

    <Fact>
    Public Sub CommandLineFileShowsTheFirstCaseAndEachChosenCase()
        Dim f = TwoCases()
        Assert.Empty(Messages)
        Assert.Equal("S1,S2,新しいデータ", Items(f.cboTitle))
        Assert.Equal("S1|4.5|180|1.2|24|23|1 / 2|環境係数4 ( 事務所・学校 )", String.Join("|", f.txtTitle.Text, f.txtDatf10.Text, f.txtDatf12.Text, f.txtDatf17.Text, f.txtFc.Text, f.txtGamma.Text, f.lblDataNum.Text, f.cboLevel1.Text))
        Assert.True(f.chkHoko.Checked And f.cboLevel1.Enabled And Not f.btnBefore.Enabled And f.btnNext.Enabled)
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("S2|7.5|15|2 / 2|V - 30", String.Join("|", f.txtTitle.Text, f.txtDatf11.Text, f.txtDatf16.Text, f.lblDataNum.Text, f.cboLevel2.Text))
        Assert.True(f.chkDirect.Checked And f.txtDatf16.Enabled And Not f.txtDatf13.Enabled And f.cboLevel2.Enabled)

        ' An XML file: one Record a case, tags after the window's labels, defaults for the rest.
        Dim xml As String = Path.Combine(Path.GetTempPath(), "p044.xml")
        IO.File.WriteAllText(xml, "<?xml version=""1.0"" encoding=""utf-8""?><スラブの振動>" &
            "<Record><Name>X1</Name><Lx>3</Lx></Record>" &
            "<Record><Name>X2</Name><Ly>8</Ly><準拠規準>1</準拠規準><性能レベル>4</性能レベル><一方向版>1</一方向版></Record></スラブの振動>")
        ' FileToData returns the number of records read, here 2; fields missing from a Record keep
        ' their defaults, as X1's 0.05 and 21 show.
        Assert.Equal(2, f.FileToData(xml))
        f.cboTitle.SelectedIndex = 0
        Assert.Equal("X1|3|0.05|21", String.Join("|", f.txtTitle.Text, f.txtDatf10.Text, f.txtDatf15.Text, f.txtFc.Text))
        f.cboTitle.SelectedIndex = 1
        Assert.Equal("X2|8|V - 90|True", String.Join("|", f.txtTitle.Text, f.txtDatf11.Text, f.cboLevel2.Text, f.chkHoko.Checked))
        ' A truncated document makes FileToData return 0. Messages was empty before this call, so
        ' the single entry comes from this failure.
        IO.File.WriteAllText(xml, "<スラブの振動><Record><Name>X1</Name>")
        Assert.Equal(0, f.FileToData(xml))
        Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages)
    End Sub

    ' Ink of each page PrintDocument1 draws, printing from case `from` on.
    Private Shared Function Inks(ByVal f As frmMain, ByVal from As Integer) As List(Of Integer)
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        ' Resets the page counter and makes pr_data_count the first case printed, so from = 2
        ' skips S1.
        pr_page_count = 1 : pr_data_count = from
        f.PrintDocument1.Print()
        Inks = New List(Of Integer)
        For Each p In pc.GetPreviewPageInfo()
            Dim img As New Bitmap(p.Image), n As Integer = 0
            ' Only every second pixel in each direction is sampled, so a count is roughly a
            ' quarter of the full dark-pixel count.
            For y = 0 To img.Height - 1 Step 2
                For x = 0 To img.Width - 1 Step 2
                    If img.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1
                Next
            Next
            Inks.Add(n)
        Next
    End Function

    <Fact>
    Public Sub PreviewPrintsEveryCaseAndPrintingIsRefused()
        Dim f = TwoCases()
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(2, pages)
        ' The preview's print run is expected to leave both print globals summing to 0.
        Assert.Equal(0, pr_page_count + pr_data_count)
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
        ' A 92 x 40 block for each case (one a page here); from the second case on, one page.
        Dim both = Inks(f, 1), second = Inks(f, 2)
        Assert.Equal(2, both.Count) : Assert.Single(second)
        Assert.True(both.Min() > 600 And second(0) > 600, both(0) & " " & both(1) & " " & second(0))
    End Sub

End Class
