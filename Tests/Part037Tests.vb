Option Strict Off

Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Cyritro

' 037_Cyritro (横補剛の設計) driven from its start: Sub Main's setup, then the real frmMain.
Public Class Part037Tests
    Implements IDisposable

    ''' <summary>
    ''' Every form a test starts is kept here so that Dispose can release it, including the extra
    ''' window CmdDir opens.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form)

    ''' <summary>
    ''' xUnit disposes the class instance after each test. MessageAnswer is shared, so it is set
    ''' back to OK before the forms are released.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MessageAnswer = DialogResult.OK
        opened.ForEach(Sub(f) f.Dispose())
    End Sub

    ' cmdDir, when given, is the current folder while the window loads (the command line names
    ' Tests.dll by a relative path).
    Private Function StartMain(Optional ByVal cmdDir As String = Nothing) As frmMain
        UiTestHelper.Start()
        ' The user info must be set, and the call must succeed, before frmMain is created.
        Assert.True(SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2))
        Dim old As String = Environment.CurrentDirectory
        ' Changed only when a folder is given. The constructor and Show run inside Try so that
        ' Load sees the folder, and Finally restores the old one.
        If cmdDir IsNot Nothing Then Environment.CurrentDirectory = cmdDir
        Try
            Dim f As New frmMain
            opened.Add(f)
            f.Show()
            Return f
        Finally
            Environment.CurrentDirectory = old
        End Try
    End Function

    ' A data file of two cases at the path the command line names, below a new folder.
    Private Function CmdDir() As String
        Dim cmd As String = GetCmdLine()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p037cmd")
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        ' A first window reads p037.xml into modMain.Data, so that file must exist before CmdDir
        ' runs; the tests write it just before calling CmdDir.
        Dim f = StartMain()
        Assert.Equal(2, f.FileToData(Path.Combine(Path.GetTempPath(), "p037.xml")))
        ' FreeFile gives an unused number. The header has the same four shorts as Part035's: count
        ' 2, the id from GetDataID(2, 10) and two zeros, followed by modMain.Data as read from the
        ' XML.
        Dim n As Integer = FreeFile()
        FileOpen(n, Path.Combine(dir, cmd), OpenMode.Binary, OpenAccess.Write)
        FilePut(n, CShort(2)) : FilePut(n, GetDataID(2, 10)) : FilePut(n, CShort(0)) : FilePut(n, CShort(0))
        FilePut(n, modMain.Data)
        FileClose(n)
        Return dir
    End Function

    ''' <summary>
    ''' G1 sets most fields through attributes; G2 has only Name and L, so its other fields show
    ''' defaults.
    ''' </summary>
    Private Const XML As String = "<?xml version=""1.0"" encoding=""utf-8""?><横補剛の設計>" &
        "<Record><Name>G1</Name><配置 ID=""1""/><L>9.6</L><M左端>350</M左端><端部 種別=""1"" 部材=""3""/>" &
        "<中央 種別=""3"" H=""600"" B=""200"" tw=""9"" tf=""16""/><ヒンジ ID=""2""/><補剛の数 ID=""3""/>" &
        "<鋼材 端部=""2"" 中央=""3""/><間隔 区間=""12"">1.5</間隔><係数 No=""2"">160</係数></Record>" &
        "<Record><Name>G2</Name><L>7.2</L></Record></横補剛の設計>"

    Private Shared Function Items(ByVal c As Object) As String
        ' c is late-bound (Option Strict Off), so any control with an Items list works, provided
        ' each item is a String.
        Return String.Join(",", CType(c.Items, IList).Cast(Of String))
    End Function

    <Fact>
    Public Sub StartShowsTheEmptyWindowAndTheStoredCoefficients()
        ' Written before the window starts, since the window reads these values at start. 1.3 and
        ' 160 appear in txtSvf11 and txtSvf12, and with Keisu3 removed, txtSvf13 shows 130.
        Using key = Registry.CurrentUser.CreateSubKey("Software\Structure\RCS8\Startup")
            key.SetValue("Keisu0", "0.5") : key.SetValue("Keisu1", "1.3")
            key.SetValue("Keisu2", "160") : key.DeleteValue("Keisu3", False)
        End Using
        Dim f = StartMain()
        Assert.Equal("無題 - 横補剛の設計|1 / 0|新しいデータ", String.Join("|", f.Text, f.lblDataNum.Text, Items(f.cboTitle)))
        Assert.Equal(2, f.ImgHifuku.Images.Count)
        Assert.Equal({"1", "12"}, {f.DataGridRes.Item(0, 0), f.DataGridRes.Item(11, 0)})
        Assert.Equal({"1.2", "1.3", "160", "130"}, {f.txtSvf10.Text, f.txtSvf11.Text, f.txtSvf12.Text, f.txtSvf13.Text})
        Assert.False(f.btnPreview.Enabled)
    End Sub

    <Fact>
    Public Sub SectionChoiceListsMembersOrOpensTheBHSizes()
        Dim f = StartMain()
        f.cboShape1.SelectedIndex = 1
        ' Shape 1 lists 26 members, the second of them an H- section, and leaves all four BH size
        ' boxes disabled.
        Assert.Equal({26, 0}, {f.cboMem1.Items.Count, {f.txtDatf24, f.txtDatf25, f.txtDatf26, f.txtDatf27}.Count(Function(t) t.Enabled)})
        Assert.StartsWith("H-", f.cboMem1.Items(1))
        f.cboShape0.SelectedIndex = 3
        ' Shape 3 reduces the member list to the direct-input entry and disables it, while
        ' txtDatf20 is enabled for typed sizes.
        Assert.Equal({"直接入力による", "False", "True"}, {Items(f.cboMem0), f.cboMem0.Enabled.ToString(), f.txtDatf20.Enabled.ToString()})
    End Sub

    <Fact>
    Public Sub CommandLineFileShowsTheFirstCaseAndTheTitleListShowsTheOthers()
        File.WriteAllText(Path.Combine(Path.GetTempPath(), "p037.xml"), XML)
        Dim g = StartMain(CmdDir())
        Assert.Equal("G1,G2,新しいデータ|1 / 2|Tests - 横補剛の設計", String.Join("|", Items(g.cboTitle), g.lblDataNum.Text, g.Text))
        ' From G1: 間隔 区間=12 puts 1.5 in txtDatf115, 係数 No=2 puts 160 in txtSvf12, H=600 goes to
        ' txtDatf24, and 鋼材 端部=2 selects index 2.
        Assert.Equal({"G1", "9.6", "350", "1.5", "600", "160", "2"}, {g.txtTitle.Text, g.txtDatf10.Text, g.txtDatf12.Text, g.txtDatf115.Text, g.txtDatf24.Text, g.txtSvf12.Text, g.cboSteelMat0.SelectedIndex.ToString()})
        Assert.Equal({"H-中幅", "BH", "右端のみ", "3"}, {g.cboShape0.Text, g.cboShape1.Text, g.cboHinge.Text, g.cboHogo.Text})
        Assert.True(g.radMethod1.Checked)
        Assert.Equal(3, g.cboMem0.SelectedIndex)
        g.cboTitle.SelectedIndex = 1
        ' G2's unset fields come back empty or at their defaults, e.g. txtDatf12 empty and
        ' txtSvf10 at 1.2.
        Assert.Equal({"G2", "7.2", "", "H-細幅", "1.2"}, {g.txtTitle.Text, g.txtDatf10.Text, g.txtDatf12.Text, g.cboShape0.Text, g.txtSvf10.Text})
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub PreviewDrawsTheCasesAndPrintingIsRefused()
        File.WriteAllText(Path.Combine(Path.GetTempPath(), "p037.xml"), XML)
        Dim g = StartMain(CmdDir())
        Dim pages As Integer = 0
        AddHandler g.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        ' DoEvents lets the preview dialog finish showing before its print button is pressed.
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        g.btnPreview.PerformClick()
        ' One PrintPage came from the preview; the refused print added none.
        Assert.Equal(1, pages)
        Assert.Equal({"体験版では印刷は行えません"}, Messages)
        Messages.Clear()
        g.mnuPrintData.PerformClick()
        Assert.Equal({"体験版では印刷は行えません"}, Messages)

        ' The page holds both cases: the second block is drawn below the first.
        Dim pc As New PreviewPrintController
        g.PrintDocument1.PrintController = pc
        pr_page_count = 1 : pr_data_count = 1
        g.PrintDocument1.Print()
        Dim img As New Bitmap(pc.GetPreviewPageInfo()(0).Image)
        ' The second block's top, in page units, is scaled to image pixels by the ratio of image
        ' height to page height. For example, with a 1100-unit page and a 2200-pixel image, 500
        ' units map to row 1000.
        Dim y2 As Integer = CInt((origin_y + pr_yw * line_h + 4 * line_h) * img.Height / g.PrintDocument1.DefaultPageSettings.Bounds.Height)
        Dim ink As Integer = 0
        ' Scans 41 rows from that point, every second column, counting pixels below 0.5
        ' brightness; more than 20 means something was drawn where the second block starts.
        For y = y2 To Math.Min(img.Height - 1, y2 + 40)
            For x = 0 To img.Width - 1 Step 2
                If img.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
            Next
        Next
        Assert.True(ink > 20, ink.ToString())
    End Sub

End Class
