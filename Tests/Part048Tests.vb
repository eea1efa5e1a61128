Option Strict Off

Imports System.IO
Imports System.Reflection
Imports Wall1

' 048_Wall1 (地下外壁の設計): its jobs, run from the program's start.
Public Class Part048Tests
    Implements IDisposable

    ''' <summary>
    ''' The folder is created when the class is built; the XML and binary files are written here.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Part048")).FullName
    ''' <summary>
    ''' Holds the window from the latest Start, which is disposed by the next Start and by Dispose.
    ''' </summary>
    Private Cur As Form
    ' D13, 自動設定 at the five places.
    Private Shared ReadOnly AutoBars() As Integer = {2, 11, 2, 11, 2, 11, 2, 11, 2, 11}

    ' The bar materials as found, put back at the end.
    Private ReadOnly OldMat(10) As Integer

    Public Sub New()
        ' xUnit builds a new instance for each test, so the materials are read before every test
        ' and put back in Dispose.
        GetBarMat(OldMat)
    End Sub

    ' My.Application's main form (its default instance, so the one before is closed first); the
    ' stored default bars (unless kept) and bar materials are set first.
    Private Function Start(Optional ByVal keepDefaults As Boolean = False) As frmMain
        If Cur IsNot Nothing Then Cur.Dispose()
        UiTestHelper.Start()
        MessageAnswer = DialogResult.OK
        ' The stored defaults return to AutoBars unless keepDefaults is set; the two tests about
        ' stored default bars pass True.
        If Not keepDefaults Then PutBarDef(9, 9, AutoBars)
        PutBarMat({0, 0, 0, 1, 1, 1, 2, 2, 2, 2, 2})
        ' StartMainForm runs the startup of a new MyApplication and returns its main form.
        Dim f As frmMain = CType(StartMainForm(New Wall1.My.MyApplication), frmMain)
        Cur = f
        f.Show()
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Cur IsNot Nothing Then Cur.Dispose()
        ' Restores the materials read in the constructor and writes AutoBars back as the stored
        ' defaults.
        PutBarMat(OldMat) : PutBarDef(9, 9, AutoBars)
    End Sub

    ' H 3 m, L 6 m, t 200 mm (dt 50), 四辺固定, long term; the loads computed from soil 18 kN/m3,
    ' K 0.5 and a surcharge of 10 kN/m2 with the ground at the top edge: 5 and 32 kN/m2.
    Private Sub Fill(ByVal f As frmMain, Optional ByVal h As String = "3", Optional ByVal l As String = "6")
        ' The loads follow as K times the vertical pressure: 0.5 × 10 = 5 at the top and 0.5 × (10
        ' + 18 × 3) = 32 at the bottom. Callers pass empty h or l to force input errors.
        f.txtTitle.Text = "W1" : f.txtDatw0.Text = h : f.txtDatw1.Text = l : f.txtDatw4.Text = "200"
        f.txtOpt20.Text = "18" : f.txtOpt21.Text = "0.5" : f.txtOpt22.Text = "10" : f.txtOpt23.Text = "0"
    End Sub

    Private Function Res(ByVal f As frmMain, ByVal ParamArray n() As Integer) As String()
        ' Labels are found by name among PanelResult's own controls and trimmed, so padded numbers
        ' compare as plain text.
        Return n.Select(Function(i) f.PanelResult.Controls("lblResf" & i).Text.Trim()).ToArray()
    End Function

    Private Function Titles(ByVal f As frmMain) As String()
        Return f.cboTitle.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsTheConditionsAndTheStoredDefaultBars()
        ' Start(True) keeps these values instead of AutoBars; the bars shown below come from them.
        PutBarDef(9, 9, {4, 6, 2, 11, 0, 8, 2, 6, 2, 11})
        Dim f As frmMain = Start(True)
        Assert.Equal("無題 - 地下外壁の設計", f.Text)
        Assert.Equal({"四辺固定", "三辺固定上辺ピン", "三辺固定上辺自由", "上下辺固定", "上辺ピン下辺固定", "下辺固定上辺自由", "左右辺固定"},
                     f.cboBound.Items.Cast(Of String))
        Assert.Equal({"   D16", "@200", "   D10", "@250", "自動設定"}, {f.cboBarKei0.Text, f.cboBarPitch0.Text, f.cboBarKei2.Text, f.cboBarPitch2.Text, f.cboBarPitch4.Text})
        Assert.Equal({"50", "21", "自動計算", "@200"}, {f.txtDatw5.Text, f.txtFc.Text, f.cboEarth.Text, f.cboBarPitch6.Text})
        Assert.Equal({"新しいデータ"}, Titles(f))
        ' The runner's command line names Tests.dll, which is no data file.
        Assert.Equal(1, Messages.Count)
    End Sub

    <Fact>
    Public Sub CalculateFillsTheResultsAndShowsInputErrors()
        Dim f As frmMain = Start()
        Fill(f)
        f.btnCalc.PerformClick()
        ' L/H 2: M = (5 c + 27 c') H^2 from the plate table; at = M/(0.875 ft d), ft 195, d 150.
        Assert.Equal({"11.8", "6.8", "15.8", "9.7", "1.6", "619", "20.5", "", "36.8", "27.4", ""}, Res(f, 0, 1, 2, 3, 4, 7, 10, 11, 12, 13, 14))
        ' Earth face: 縦筋上部/下部/横筋端部; room face: 縦筋中央 and 横筋中央; auto pitch up to @200.
        Assert.Equal({"D13@200", "635", "", "D13@200", "D13@200", "D13@200"}, Res(f, 19, 20, 17, 25, 27, 33))
        ' The ratios divide the required area by the provided area. D13@200 gives 5 × 127 = 635
        ' mm2, and 619 / 635 = 0.97.
        Assert.Equal({"0.97", "0.28", "< 0.70"}, Res(f, 37, 40, 41))
        Assert.Equal("", f.lblWarning.Text)
        ' D13@250 provides 4 × 127 = 508 mm2, so 619 / 508 = 1.22 exceeds 1 and turns OrangeRed.
        f.cboBarPitch6.SelectedIndex = 10 : f.cboBarPitch2.SelectedIndex = 8
        f.mnuCalc.PerformClick()
        Assert.Equal({"D13@300", "D13@250", "1.22"}, Res(f, 33, 19, 37))
        Assert.Equal(Color.OrangeRed, f.lblResf37.ForeColor)
        ' Each row gives H, L and the expected warning, and lblResf0 stays empty on error. L 12
        ' over H 3 is the refused ratio.
        For Each c As String() In {({"", "6", "Hの値に誤りがある"}), ({"3", "", "Lの値に誤りがある"}), ({"3", "12", "辺長比が適用外"})}
            Fill(f, c(0), c(1))
            f.btnCalc.PerformClick()
            Assert.Equal({c(2), ""}, {f.lblWarning.Text, f.lblResf0.Text})
        Next
        ' A dt equal to t, 200 each, is refused.
        Fill(f) : f.txtDatw5.Text = "200"
        f.btnCalc.PerformClick()
        Assert.Equal("tまたはdtの値に誤りがある", f.lblWarning.Text)
        f.txtDatw5.Text = "50" : f.txtOpt21.Text = "" : f.txtOpt22.Text = ""
        f.btnCalc.PerformClick()
        Assert.Equal("荷重の値に誤りがある", f.lblWarning.Text)
    End Sub

    ' The computed load: water under its level adds γw = 9.8 and lifts the soil by as much.
    ' H 3, water 1 m below the top: 0 and 9.8*2 + 0.5*(18*3 - 9.8*2) = 36.8 kN/m2.
    <Fact>
    Public Sub EarthAndWaterPressureGiveTheDirectLoadsTheyMake()
        Dim f As frmMain = Start()
        Fill(f) : f.txtOpt22.Text = "" : f.chkWater.Checked = True : f.txtOpt24.Text = "1"
        f.btnCalc.PerformClick()
        Dim auto() As String = Res(f, 0, 1, 2, 3, 4, 10, 12, 13)
        ' Direct loads of 0 and 36.8 must reproduce the computed case's results, which confirms
        ' the traced pressures.
        f.cboEarth.SelectedIndex = 0 : f.txtDatw2.Text = "0" : f.txtDatw3.Text = "36.8"
        f.btnCalc.PerformClick()
        Assert.Equal(auto, Res(f, 0, 1, 2, 3, 4, 10, 12, 13))
        Assert.Equal("16.5", auto(2))
    End Sub

    ' Square wall fixed on four edges under 10 kN/m2: the published plate coefficients 0.0513 and
    ' 0.0176 w lx^2, 0.441 w lx. One-way conditions under 0 at the top, 30 kN/m2 at the bottom,
    ' H 3, L 4: fixed-fixed wH^2/30 and /20, propped /15, cantilever /6, horizontal strips wL^2/12
    ' and /24, wL/2.
    <Fact>
    Public Sub SupportConditionsFollowThePlateAndBeamRules()
        Dim f As frmMain = Start()
        Fill(f, "4", "4") : f.cboEarth.SelectedIndex = 0 : f.txtDatw2.Text = "10" : f.txtDatw3.Text = "10"
        f.btnCalc.PerformClick()
        ' 0.0513 × 10 × 16 = 8.2 and 0.0176 × 10 × 16 = 2.8.
        Assert.Equal({"8.2", "2.8", "8.2", "8.2", "2.8", "17.7", "17.7", "17.7"}, Res(f, 0, 1, 2, 3, 4, 10, 12, 13))
        Fill(f, "3", "4") : f.txtDatw2.Text = "0" : f.txtDatw3.Text = "30"
        ' Rows follow cboBound indices 3 to 6. With H 3 and 30 at the foot: 30 × 9/30 = 9.0, 30 ×
        ' 9/20 = 13.5, propped 30 × 9/15 = 18.0 and cantilever 30 × 9/6 = 45.0. With L 4: 30 ×
        ' 16/12 = 40.0, 30 × 16/24 = 20.0 and 30 × 4/2 = 60.0.
        Dim expect()() As String = {({"9.0", "5.8", "13.5", "", "", "13.5", "31.5", ""}), ({"", "8.0", "18.0", "", "", "9.0", "36.0", ""}),
                                   ({"", "", "45.0", "", "", "", "45.0", ""}), ({"", "", "", "40.0", "20.0", "", "", "60.0"})}
        For b As Integer = 3 To 6
            f.cboBound.SelectedIndex = b
            f.btnCalc.PerformClick()
            Assert.Equal(expect(b - 3), Res(f, 0, 1, 2, 3, 4, 10, 12, 13))
        Next
        ' A cantilever foot needing more than D13@50 gets "*"; τ over fs is flagged.
        f.cboBound.SelectedIndex = 5 : f.txtDatw3.Text = "300"
        f.btnCalc.PerformClick()
        Assert.Equal({"", "*", "> 0.70"}, Res(f, 1, 19, 41))
    End Sub

    <Fact>
    Public Sub CheckRatioListPutsTheChosenBarsAndRecalculates()
        Dim f As frmMain = Start()
        Dim names As New List(Of String), ratio As String = ""
        WhenShown(Of Slab.frmSelectBar)(Sub(d)
                                            names.AddRange(d.cboID.Items.Cast(Of String))
                                            d.cboID.SelectedIndex = 2
                                            ratio = d.Label51.Text
                                            ' Label has no PerformClick, so its protected OnClick
                                            ' is called through reflection to raise the label's
                                            ' Click handler.
                                            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.Label51, New Object() {EventArgs.Empty})
                                            d.btnOk.PerformClick()
                                        End Sub)
        Fill(f)
        ClickLink(f.LinkSelectBar)
        Assert.Equal({"縦筋上部", "縦筋中央", "縦筋下部", "横筋端部", "横筋中央"}, names)
        ' D16@200 (995 mm2) at the bottom: 619 / 995.
        Assert.Equal("0.62", ratio)
        Assert.Equal({"   D16", "@200"}, {f.cboBarKei2.Text, f.cboBarPitch2.Text})
        Assert.Equal({"D16@200", "995", "0.62"}, Res(f, 19, 20, 37))
        ' With H empty the link refuses with a message and the failed calculation's warning.
        f.txtDatw0.Text = ""
        ClickLink(f.LinkSelectBar)
        Assert.Equal({"データにエラーがあるため計算を実行できません"}, Messages)
        Assert.Equal("Hの値に誤りがある", f.lblWarning.Text)
    End Sub

    <Fact>
    Public Sub DefaultBarsAreStoredForTheNextStart()
        Dim f As frmMain = Start()
        Dim rows As New List(Of String), def(9) As Integer
        WhenShown(Of Brimenix.frmDefaultBar)(Sub(d)
                                                 ' Only visible labels are collected.
                                                 For Each l As Label In {d.Label56, d.Label55, d.Label52, d.Label50, d.Label40, d.Label39}
                                                     If l.Visible Then rows.Add(l.Text)
                                                 Next
                                                 ' The choice for the fifth place is stored as the
                                                 ' last pair, 4 and 8, and shows as D16 @250 on the
                                                 ' next start.
                                                 d.cboBarKei4.SelectedIndex = 4
                                                 d.cboBarPitch4.SelectedIndex = 8
                                                 d.btnOk.PerformClick()
                                             End Sub)
        ClickLink(f.LinkDefBar)
        Assert.Equal({"縦筋上部", "縦筋中央", "縦筋下部", "横筋端部", "横筋中央"}, rows)
        GetBarDef(9, 9, def)
        Assert.Equal({2, 11, 2, 11, 2, 11, 2, 11, 4, 8}, def)
        Dim g As frmMain = Start(True)
        Assert.Equal({"   D16", "@250"}, {g.cboBarKei4.Text, g.cboBarPitch4.Text})
    End Sub

    <Fact>
    Public Sub BarMaterialReachesTheRequiredArea()
        Dim f As frmMain = Start()
        WhenShown(Of frmBarMat)(Sub(d)
                                    ' The area scales by the ratio of allowable stresses: 619 ×
                                    ' 195 / 215 = 561.
                                    d.cboMat(1).SelectedIndex = 1
                                    d.btnOK.PerformClick()
                                End Sub)
        ClickLink(f.LinkBarMat)
        Fill(f)
        f.btnCalc.PerformClick()
        ' D13 in SD345: ft 215.
        Assert.Equal(1, modMain.kei_mat(1))
        Assert.Equal("561", Res(f, 7)(0))
    End Sub

    <Fact>
    Public Sub XmlFileListsItsCasesAndShowsTheChosenOne()
        Dim fn As String = Path.Combine(Dir, "wall048.xml")
        ' W2 omits L, and its 水圧 entry with ID 1 turns the water switch on with 1.5.
        File.WriteAllText(fn, "<?xml version=""1.0"" encoding=""UTF-8""?><地下外壁の設計>" &
            "<Record><Name>W1</Name><H>3</H><L>6</L><t>200</t><dt>50</dt><支持条件 ID=""0"">四辺固定</支持条件>" &
            "<荷重計算 ID=""1"">自動計算</荷重計算><土の重量>18</土の重量><土圧係数>0.5</土圧係数><表面載荷>10</表面載荷>" &
            "<コンクリート材料>Fc24</コンクリート材料><Place Name=""縦筋下部""><配筋>D16@150</配筋></Place></Record>" &
            "<Record><Name>W2</Name><H>3.5</H><t>250</t><支持条件 ID=""5"">下辺固定上辺自由</支持条件><荷重種別 ID=""1"">短期</荷重種別>" &
            "<荷重計算 ID=""0"">直接入力</荷重計算><壁上辺>5</壁上辺><壁下辺>40</壁下辺><水圧 ID=""1"">1.5</水圧>" &
            "<最大ピッチ 縦筋=""@250"" 横筋=""@300"" /><鉄筋材料 D13=""SD345"" /></Record></地下外壁の設計>")
        Dim f As frmMain = Start()
        ' W1 shows first: Fc24 becomes 24, D16@150 goes to the bottom place, and places with no 配筋
        ' keep 自動設定.
        f.OpenFile(fn)
        Assert.Equal({"W1", "W2", "新しいデータ"}, Titles(f))
        Assert.Equal({"W1", "3", "6", "24", "   D16", "@150", "自動設定"}, {f.txtTitle.Text, f.txtDatw0.Text, f.txtDatw1.Text, f.txtFc.Text, f.cboBarKei2.Text, f.cboBarPitch2.Text, f.cboBarPitch0.Text})
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"3.5", "250", "下辺固定上辺自由", "短期", "直接入力", "40", "1.5", "@250", "@300"},
                     {f.txtDatw0.Text, f.txtDatw4.Text, f.cboBound.Text, f.cboLoad.Text, f.cboEarth.Text, f.txtDatw3.Text, f.txtOpt24.Text, f.cboBarPitch5.Text, f.cboBarPitch6.Text})
        Assert.True(f.chkWater.Checked)
        ' Cases read from XML carry no results until they are calculated.
        Assert.Equal("", f.lblResf2.Text)
        f.btnCalc.PerformClick()
        ' 5*3.5^2/2 + 35*3.5^2/6
        Assert.Equal("102.1", f.lblResf2.Text.Trim())
        ' Reading XML leaves the window title as 無題, unlike the binary read below.
        Assert.Equal("無題 - 地下外壁の設計", f.Text)
    End Sub

    ' The binary file as FileGet reads it: count, id, two words, then the cases and the new slot.
    Private Structure Rec
        ''' <summary>
        ''' FilePut writes the fields in declaration order, so this order and the array sizes set by
        ''' the tests shape the file.
        ''' </summary>
        Public title As String
        Public datf() As Double
        Public dati() As Integer
        Public resf() As Double
        Public bar_pla() As Integer
        Public kei_mat() As Integer
        Public err_num As Integer
    End Structure

    <Fact>
    Public Sub BinaryFileIsReadAndAForeignOneRefused()
        Dim d(1) As Rec
        For i As Integer = 0 To 1
            d(i).title = If(i = 0, "壁W3", "")
            ' ReDim to an upper bound n gives n + 1 elements, so datf has 12 and kei_mat 11.
            ReDim d(i).datf(11), d(i).dati(15), d(i).resf(21), d(i).bar_pla(14), d(i).kei_mat(10)
        Next
        ' dati(0) = 3 selects the fourth support condition, 上下辺固定.
        d(0).datf(0) = 2.8 : d(0).dati(0) = 3 : d(0).resf(2) = 12.3 : d(0).resf(20) = 0.2
        Dim fn As String = Path.Combine(Dir, "wall048.R09")
        ' The same cases are written under two ids; 5009 opens and 5001 is refused, leaving only
        ' the new slot.
        For Each id As Short In {5009, 5001}
            Dim n As Integer = FreeFile()
            FileOpen(n, fn, OpenMode.Binary, OpenAccess.Write)
            ' Count 1, the id and two zero words precede both records, the second being the blank
            ' slot.
            FilePut(n, 1S) : FilePut(n, id) : FilePut(n, 0S) : FilePut(n, 0S) : FilePut(n, d)
            FileClose(n)
            Dim f As frmMain = Start()
            f.OpenFile(fn)
            If id = 5009 Then
                Assert.Equal({"壁W3", "新しいデータ"}, Titles(f))
                Assert.Equal({"2.8", "上下辺固定", "12.3"}, {f.txtDatw0.Text, f.cboBound.Text, f.lblResf2.Text.Trim()})
                Assert.Equal("wall048 - 地下外壁の設計", f.Text)
            Else
                Assert.Equal("このデータは互換性がありません", Messages.Last())
                Assert.Equal({"新しいデータ"}, Titles(f))
            End If
        Next
    End Sub

    ' A binary file that breaks off in its first case fails to read and leaves the cases held before.
    <Fact>
    Public Sub AFailedBinaryOpenKeepsTheCasesHeld()
        Dim d(2) As Rec
        For i As Integer = 0 To 2
            d(i).title = If(i = 2, "", "壁W" & (i + 3))
            ReDim d(i).datf(11), d(i).dati(15), d(i).resf(21), d(i).bar_pla(14), d(i).kei_mat(10)
        Next
        ' The different heights tell the two cases apart.
        d(0).datf(0) = 2.8 : d(1).datf(0) = 3.5
        Dim good As String = Path.Combine(Dir, "good048.R09"), bad As String = Path.Combine(Dir, "bad048.R09")
        Dim n As Integer = FreeFile()
        FileOpen(n, good, OpenMode.Binary, OpenAccess.Write)
        FilePut(n, 2S) : FilePut(n, 5009S) : FilePut(n, 0S) : FilePut(n, 0S) : FilePut(n, d)
        FileClose(n)
        File.WriteAllBytes(bad, {3, 0, &H91, &H13, 0, 0, 0, 0, &HFF, &H7F, 65})
        Dim f As frmMain = Start()
        ' The good file is read first so that there are cases the failed read could lose.
        f.OpenFile(good)
        f.OpenFile(bad)
        f.cboTitle.SelectedIndex = 1
        Assert.Equal({"壁W3", "壁W4", "新しいデータ"}, Titles(f))
        Assert.Equal("3.5", f.txtDatw0.Text)
    End Sub

End Class
