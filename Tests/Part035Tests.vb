Option Strict Off

Imports System.IO
Imports RBeam3

' 035_RBeam3: bond of cut-off and through main bars at RC beam ends (梁の付着の検討), started as
' My.Application starts it. The part has no calculation: results are those a data file holds.
Public Class Part035Tests

    ' The record of the binary data file, field for field as the program reads it.
    Private Structure Rec
        ''' <summary>
        ''' Shown in the title list; an empty title is listed as 無題 once that case is stored, as the
        ''' switching test checks.
        ''' </summary>
        Public title As String
        ''' <summary>
        ''' Twelve values, shown in the order 0, 1, 5, 2, 3, 4, 6, 9, then 10 in txtFc and 11 last,
        ''' as Inputs lists them, so B1's 6.4 at index 5 appears third.
        ''' </summary>
        Public datf() As Double
        ''' <summary>
        ''' Nineteen values. In the two cases, 0 to 11 fill txtDati0 to txtDati11, 12 and 13 pick
        ''' the cboBar1 and cboBar2 entries, and 14 to 18 set the five check boxes. For example,
        ''' B1's 5 and 11 show D25 and 高強度, and its 0, 0, 1, 1, 1 show False|False|True|True|True.
        ''' </summary>
        Public dati() As Integer
        Public resf() As Double
        Public kei_mat() As Integer
        ''' <summary>
        ''' 0 marks a calculated case whose results are shown; B2's -1 leaves all 36 result labels
        ''' empty.
        ''' </summary>
        Public err_num As Integer
    End Structure

    ''' <summary>
    ''' Builds one record. Every case gets the same 36 results k + 0.25 (0.25, 1.25 .. 35.25), so
    ''' the shown labels can be matched against i + 0.25 formatted with "0.##". kei_mat is all zero
    ''' with 11 entries, since New Integer(10) has upper bound 10.
    ''' </summary>
    Private Shared Function R(ByVal t As String, ByVal f() As Double, ByVal i() As Integer, ByVal err As Integer) As Rec
        Dim d As Rec
        d.title = t : d.datf = f : d.dati = i : d.err_num = err
        d.resf = Enumerable.Range(0, 36).Select(Function(k) k + 0.25).ToArray()
        d.kei_mat = New Integer(10) {}
        Return d
    End Function

    ' B1 (calculated): cut-off length typed, 損傷制御 off, D25 and a high-strength ST, Lc27.
    ' B2 (not calculated); then the new-case slot.
    Private Shared Sub WriteCases(ByVal file As String, ByVal id As Short)
        ' The blank third record still carries full-length arrays (12 doubles, 19 integers), so it
        ' is written with the same layout as the two cases; the header's count of 2 does not
        ' include it.
        Dim d() As Rec = {
            R("B1", {400, 700, 120, 80, 250, 6.4, 1800, 0, 0, 50, 27, 1.2}, {4, 2, 3, 0, 2, 150, 3, 0, 4, 1, 2, 200, 5, 11, 0, 0, 1, 1, 1}, 0),
            R("B2", {300, 600, 60, 40, 90, 5, 0, 0, 0, 40, 21, 1.1}, {2, 0, 2, 0, 2, 100, 2, 0, 2, 0, 2, 200, 3, 1, 1, 1, 0, 0, 0}, -1),
            R("", New Double(11) {}, New Integer(18) {}, -1)}
        ' File number 1 is fixed, so no other file may hold that number while this runs;
        ' FileClose(1) releases it.
        FileOpen(1, file, OpenMode.Binary, OpenAccess.Write)
        ' Header of four shorts: the count 2, then the id the reader checks (5019 opens and 5018
        ' is refused as incompatible in the tests below), then two zeros; the records follow
        ' straight after it.
        FilePut(1, CShort(2)) : FilePut(1, id) : FilePut(1, 0S) : FilePut(1, 0S)
        FilePut(1, d)
        FileClose(1)
    End Sub

    ' The runner's command line names Tests.dll by a relative path: the data file is put at that
    ' path under a folder of its own, made current while the window loads (id 0: no file).
    Private Shared Function Start(ByVal id As Short) As frmMain
        UiTestHelper.Start()
        Dim cmd As String = GetCmdLine()
        ' Path.Combine returns a rooted second path unchanged, so a rooted command line would put
        ' the file outside dir; the assertion stops the test here in that case.
        Assert.False(Path.IsPathRooted(cmd))
        Dim dir As String = Path.Combine(Path.GetTempPath(), "p035")
        Dim old As String = Environment.CurrentDirectory
        ' The relative path may include folders, so they are created under dir before the file is
        ' written.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(dir, cmd)))
        ' A file left by an earlier test is removed (File.Delete is silent when none exists), so
        ' id 0 really starts without a file and the reader reports its load error.
        File.Delete(Path.Combine(dir, cmd))
        If id <> 0 Then WriteCases(Path.Combine(dir, cmd), id)
        ' Set after the file is written and before the form is created, so the window's relative
        ' read resolves to that file.
        Environment.CurrentDirectory = dir
        Try
            Dim f As frmMain = StartMainForm(New RBeam3.My.MyApplication)
            f.Show()
            Return f
        Finally
            ' Restored whether or not the start throws; the form is returned open, and each test's
            ' Using disposes it.
            Environment.CurrentDirectory = old
        End Try
    End Function

    ''' <summary>
    ''' Joins with "|"; booleans print True/False and the Decimal values of the dati boxes print
    ''' plainly, e.g. 2 or 200, which the expected strings rely on.
    ''' </summary>
    Private Shared Function Join(ParamArray ByVal v() As Object) As String
        Return String.Join("|", v)
    End Function
    ''' <summary>
    ''' The order of this list, not the control numbering, fixes the expected strings: txtDatf5 sits
    ''' between txtDatf1 and txtDatf2, and txtFc shows datf(10), as B1's 27 shows.
    ''' </summary>
    Private Shared Function Inputs(ByVal f As frmMain) As String
        Return Join(f.txtTitle.Text, f.txtDatf0.Text, f.txtDatf1.Text, f.txtDatf5.Text, f.txtDatf2.Text, f.txtDatf3.Text, f.txtDatf4.Text,
                    f.txtDatf6.Text, f.txtDatf9.Text, f.txtFc.Text, f.txtDatf11.Text, f.cboBar1.Text, f.cboBar2.Text,
                    f.txtDati0.Value, f.txtDati1.Value, f.txtDati2.Value, f.txtDati3.Value, f.txtDati4.Value, f.txtDati5.Value,
                    f.txtDati6.Value, f.txtDati7.Value, f.txtDati8.Value, f.txtDati9.Value, f.txtDati10.Value, f.txtDati11.Value,
                    f.chkLd1.Checked, f.chkMethod0.Checked, f.chkMethod1.Checked, f.chkCrack.Checked, f.chkGamma.Checked)
    End Function
    ''' <summary>
    ''' Find searches nested controls, and (0) fails if a label is absent. lblWarning is appended
    ''' with no separator, so 36 empty labels and no warning give 35 commas, the NONE value.
    ''' </summary>
    Private Shared Function Results(ByVal f As frmMain) As String
        Return String.Join(",", Enumerable.Range(0, 36).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text)) & f.lblWarning.Text
    End Function
    Private Shared Function Enabled(ByVal f As frmMain) As String
        Return Join(f.txtDatf6.Enabled, f.txtDatf2.Enabled, f.txtDatf4.Enabled, f.chkCrack.Enabled, f.txtDatf11.Enabled)
    End Function
    Private Shared ReadOnly NONE As New String(","c, 35)
    ''' <summary>
    ''' An empty title and seven empty sizes, followed by the default concrete, bars, twelve counts
    ''' and checks. Substring(2) drops the first two fields so that a record setting only Name and B
    ''' can reuse the rest.
    ''' </summary>
    Private Shared ReadOnly DEFAULTS As String = "||||||||40|21|1.1|D22|D10|2|0|2|0|2|200|2|0|2|0|2|200|True|True|True|False|False"

    <Fact>
    Public Sub StartShowsTheDefaultsAndEmptyResults()
        ' Start(0) leaves no file at the command-line path.
        Using f As frmMain = Start(0)
            ' The command-line file is missing: the reader says so and the window starts empty.
            Assert.Equal({"ファイルの読み込み時にエラーが発生しました"}, Messages.ToArray())
            Assert.Equal("無題 - 梁の付着の検討", f.Text)
            Assert.StartsWith("梁の付着の検討(*.R19)|*.R19|", f.OpenFileDialog1.Filter)
            Assert.Equal({"新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
            Assert.Equal(DEFAULTS, Inputs(f))
            Assert.Equal(12, f.cboBar2.Items.Count)
            Assert.Equal(NONE, Results(f))
            ' With the defaults, only txtDatf6 is disabled.
            Assert.Equal("False|True|True|True|True", Enabled(f))
            Assert.False(f.mnuSave.Enabled Or f.btnNext.Enabled Or f.mnuDuplicate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OpensTheBinaryFileNamedOnTheCommandLine()
        Using f As frmMain = Start(5019)
            Assert.Empty(Messages)
            Assert.Equal({"B1", "B2", "新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
            ' The title takes the command-line file's base name, Tests, and the counter reads case
            ' 1 of 2.
            Assert.Equal("1 / 2|Tests - 梁の付着の検討", Join(f.lblDataNum.Text, f.Text))
            Assert.Equal("B1|400|700|6.4|120|80|250|1800|50|27|1.2|D25|高強度|4|2|3|0|2|150|3|0|4|1|2|200|False|False|True|True|True", Inputs(f))
            ' B1 was calculated, so each label shows resf(i) as i + 0.25 formatted with "0.##",
            ' from 0.25 up to 35.25.
            Assert.Equal(String.Join(",", Enumerable.Range(0, 36).Select(Function(i) (i + 0.25).ToString("0.##"))), Results(f))
            ' B1's typed cut-off length keeps txtDatf6 enabled, while txtDatf2, txtDatf4 and
            ' chkCrack are disabled.
            Assert.Equal("True|False|False|False|True", Enabled(f))
            Assert.True(f.btnNext.Enabled And f.mnuSave.Enabled And f.btnNewData.Enabled)
            Assert.False(f.btnBefore.Enabled Or f.btnPutData.Enabled Or f.mnuDuplicate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingCasesShowsEachAndKeepsTheEditsOfTheCaseLeft()
        Using f As frmMain = Start(5019)
            f.cboTitle.SelectedIndex = 1
            ' B2 was never calculated: its stored results stay hidden.
            Assert.Equal("B2|300|600|5|60|40|90||40|21|1.1|D19|D13|2|0|2|0|2|100|2|0|2|0|2|200|True|True|False|False|False", Inputs(f))
            ' The counter is appended to the results, so B2's empty labels and its position 2 of 2
            ' are checked together.
            Assert.Equal(NONE & "|2 / 2", Results(f) & "|" & f.lblDataNum.Text)
            Assert.Equal("False|True|True|True|False", Enabled(f))
            Assert.True(f.btnBefore.Enabled And Not f.btnNext.Enabled)
            ' Edits made to B2 before leaving it; the later return to index 1 checks that they
            ' survived the switch.
            f.txtDatf0.Text = "320" : f.txtTitle.Text = "" : f.txtDati5.Value = 125
            ' Choosing the new-case slot stores B2 with its edits. Its empty title is listed as
            ' 無題, and the counter reads 3 / 2, a position past the stored cases.
            f.cboTitle.SelectedIndex = 2
            Assert.Equal("3 / 2|無題", f.lblDataNum.Text & "|" & f.cboTitle.Items(1))
            ' The new case was stored as it stood at load, its empty title as 無題.
            Assert.Equal("無題" & DEFAULTS, Inputs(f))
            Assert.True(f.btnPutData.Enabled And f.mnuDuplicate.Enabled And Not f.btnNext.Enabled)
            ' The new case keeps what was typed into it, materials included.
            f.txtFc.Text = "30" : f.chkGamma.Checked = True : f.cboBar1.SelectedIndex = 6
            ' Back on B2, the stored 320 and 125 come back, so leaving a case stored every field.
            f.cboTitle.SelectedIndex = 1
            Assert.StartsWith("無題|320|", Inputs(f))
            Assert.Equal(125, f.txtDati5.Value)
            ' The unsaved new slot also kept its typed values when it was left.
            f.cboTitle.SelectedIndex = 2
            Assert.Equal("30|D29|True", Join(f.txtFc.Text, f.cboBar1.Text, f.chkGamma.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub XmlRecordsAreReadEachFromItsDefaults()
        ' The same folder Start uses; this XML file is read directly by FileToData, not through
        ' the command line.
        Dim p As String = Path.Combine(Path.GetTempPath(), "p035", "p035.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        ' X1's bar strings map onto the counts: 3/2-D19 gives 3 and 2, a plain 2-D19 gives 2 and
        ' 0, and 4-高強度@100 gives 4 and 100. The bar names pick D19 and 高強度, and Lc24 puts 24 in
        ' txtFc.
        File.WriteAllText(p, "<梁の付着の検討><Record><Name>X1</Name><B>350</B><D>650</D><L>5.6</L>" &
            "<端部上端主筋>3/2-D19</端部上端主筋><端部下端主筋>2-D19</端部下端主筋><中央上端主筋>2-D19</中央上端主筋>" &
            "<中央下端主筋>3/1-D19</中央下端主筋><端部ST>4-高強度@100</端部ST><中央ST>2-高強度@150</中央ST><かぶり厚>45</かぶり厚>" &
            "<損傷制御 ID=""0""/><安全性の確保 ID=""1""/><せん断ひび割れ ID=""1""/><端部ML>90</端部ML><中央ML>70</中央ML>" &
            "<端部ME>180</端部ME><カットオフ筋の長さ ID=""0"">1500</カットオフ筋の長さ><Myの割増係数>1.25</Myの割増係数>" &
            "<コンクリート材料 ID=""1"">Lc24</コンクリート材料></Record><Record><Name>X2</Name><B>300</B></Record></梁の付着の検討>")
        Using f As frmMain = Start(0)
            Messages.Clear()
            ' FileToData returns the number of records read and shows no message on success.
            Assert.Equal(2, f.FileToData(p))
            Assert.Empty(Messages)
            ' List the two cases as Load does after reading, then choose each.
            f.cboTitle.Tag = 0 : f.cboTitle.Items.Insert(0, "X1") : f.cboTitle.Items.Insert(1, "X2")
            ' The new-case slot is chosen while Tag is still 0, and Tag becomes 1 before the read
            ' cases are chosen, in Load's order.
            f.cboTitle.SelectedIndex = 2 : f.cboTitle.Tag = 1
            f.cboTitle.SelectedIndex = 0
            Assert.Equal("X1|350|650|5.6|90|70|180|1500|45|24|1.25|D19|高強度|3|2|2|0|4|100|2|0|3|1|2|150|False|False|True|True|True", Inputs(f))
            Assert.Equal(NONE, Results(f))
            f.cboTitle.SelectedIndex = 1
            ' X2 sets only Name and B; every other field shows the default rather than X1's value,
            ' so each record starts from the defaults.
            Assert.Equal("X2|300|" & DEFAULTS.Substring(2), Inputs(f))
        End Using
    End Sub

    <Fact>
    Public Sub FilesOfAnotherPartOrBrokenAreRefused()
        ' Id 5018 is refused: the compatibility message appears once, and the window stays
        ' untitled with only the new-case slot.
        Using f As frmMain = Start(5018)
            Assert.Equal({"このデータは互換性がありません"}, Messages.ToArray())
            Assert.Equal("無題 - 梁の付着の検討|新しいデータ", f.Text & "|" & String.Join(",", f.cboTitle.Items.Cast(Of String)))
            Dim p As String = Path.Combine(Path.GetTempPath(), "p035", "broken.xml")
            ' The text stops inside the first record's B element.
            File.WriteAllText(p, "<梁の付着の検討><Record><Name>X1</Name><B>3")
            ' A record cut short is skipped: no case is read.
            Assert.Equal(0, f.FileToData(p))
        End Using
    End Sub

End Class
