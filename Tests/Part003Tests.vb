Option Strict Off

Imports System.Reflection
Imports Microsoft.Win32
Imports UserShape

' 003_UserShape: the user's own sections in RCS8.tbl. Each test starts the window against its own
' folder, given through the registry as the program reads it.
Public Class Part003Tests
    Implements IDisposable

    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
    Private f As frmMain
    Private ReadOnly H() As String = {"300", "150", "6.5", "9", "13"}
    Private ReadOnly W() As String = {"120", "60", "5", "8", "15.84", "348", "55.6", "58", "13.2", "1.9"}
    Private ReadOnly C() As String = {"100", "50", "20", "2.3", "5.17", "80.7", "19", "16.1", "6.06", "1.86"}
    Private ReadOnly L() As String = {"50", "", "6", "", "5.644", "12.6", "20", "5.22", "3.55", "1.44"}

    Public Sub New()
        IO.Directory.CreateDirectory(dir)
        Using key As Microsoft.Win32.RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.SetValue("UserFolder", dir) : End Using
        UiTestHelper.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using key As Microsoft.Win32.RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.DeleteValue("UserFolder", False) : End Using
        MessageAnswer = DialogResult.OK
        If f IsNot Nothing Then f.Dispose()
    End Sub

    ' MainModule.Main's window.
    Private Function Start() As frmMain
        If f IsNot Nothing Then f.Dispose()
        f = New frmMain
        f.Show()
        Return f
    End Function

    Private Shared Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ' The next dialog T: each row is typed into txtDatf0.. and OK pressed; a dialog still open is
    ' then closed with its cancel button. check sees the dialog first.
    Private Shared Sub Answer(Of T As Form)(ByVal rows()() As String, Optional ByVal check As Action(Of T) = Nothing)
        WhenShown(Of T)(Sub(d)
                            If check IsNot Nothing Then check(d)
                            For Each r As String() In rows
                                For i As Integer = 0 To r.Length - 1 : d.Controls("txtDatf" & i).Text = r(i) : Next
                                CType(d.Controls("btnOK"), Button).PerformClick()
                            Next
                            If d.DialogResult = DialogResult.None Then CType(d.Controls("btnCancel"), Button).PerformClick()
                        End Sub)
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowWithItsFourEmptyLists()
        Start()
        Assert.Equal("形鋼の追加登録", f.Text)
        Assert.Equal({"0", "0", "0", "0"}, {f.lblSumH.Text, f.lblSumW.Text, f.lblSumC.Text, f.lblSumL.Text})
        Assert.Equal(0, f.ListBoxH.Items.Count + f.ListBoxW.Items.Count + f.ListBoxC.Items.Count + f.ListBoxL.Items.Count)
    End Sub

    <Fact>
    Public Sub LoadRewritesAForeignFileAndFindsTheTableWhereSetUserInfoDoes()
        IO.File.WriteAllBytes(IO.Path.Combine(dir, "RCS8.tbl"), {1, 2, 3, 4, 5, 6})
        Start()
        Dim b() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(dir, "RCS8.tbl"))
        Assert.Equal(132, b.Length)
        Assert.Equal(810, BitConverter.ToInt32(b, 0))
        Assert.Equal(dir & "\RCS8.tbl", UserFileName)
        SetUserInfo(2, 1)
        Assert.Equal(dir & "\RCS8.tbl", UserFileName)

        ' No folder in the registry: My Documents\RC-S-Chart, made if missing.
        Using key As Microsoft.Win32.RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.DeleteValue("UserFolder") : End Using
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\RC-S-Chart"
        Dim had As Boolean = IO.Directory.Exists(home)
        Start()
        Assert.Equal(home & "\RCS8.tbl", UserFileName)
        Assert.True(IO.File.Exists(UserFileName))
        SetUserInfo(2, 1)
        Assert.Equal(home & "\RCS8.tbl", UserFileName)
        If Not had Then IO.Directory.Delete(home, True)
    End Sub

    <Fact>
    Public Sub ADamagedTableIsReadAsEmpty()
        ' The H count 25 runs past the 21 rows the list holds, so the read fails partway.
        Dim b As New List(Of Byte)(BitConverter.GetBytes(810))
        For k As Integer = 0 To 31 : b.AddRange(BitConverter.GetBytes(If(k = 0, 133, If(k = 1, 25, 0)))) : Next
        For k As Integer = 1 To 25 : For Each v As String In H : b.AddRange(BitConverter.GetBytes(CSng(v))) : Next : Next
        IO.File.WriteAllBytes(IO.Path.Combine(dir, "RCS8.tbl"), b.ToArray())
        Start()
        Assert.Equal({"0", "0"}, {f.lblSumH.Text, CStr(f.ListBoxH.Items.Count)})
        Assert.Equal(0, BitConverter.ToInt32(IO.File.ReadAllBytes(IO.Path.Combine(dir, "RCS8.tbl")), 8))
    End Sub

    <Fact>
    Public Sub AddAppendsEveryRowAndStopsAtTheLimit()
        Start()
        Dim caption As String = ""
        Answer(Of frmShapeH)({H, H}, Sub(d) caption = d.btnOK.Text)
        Click(f.LinkAddH)
        Assert.Equal({"追加", "2", "H- 300 x 150 x 6.5 x 9"}, {caption, f.lblSumH.Text, CStr(f.ListBoxH.Items(1))})

        Answer(Of frmShapeW)(Enumerable.Repeat(W, 10).ToArray())
        Click(f.LinkAddW)
        Assert.Equal({"10", "[- 120 x 60 x 5 x 8"}, {f.lblSumW.Text, CStr(f.ListBoxW.Items(9))})
        Click(f.LinkAddW)
        Assert.Equal({"これ以上データを追加できません"}, Messages.ToArray())
        Assert.Equal(10, f.ListBoxW.Items.Count)
    End Sub

    <Fact>
    Public Sub TheOpenAddDialogStopsAtTheLimitToo()
        Start()
        ' Answer clears Messages, so each dialog's messages are kept here.
        Dim seen As New List(Of String)
        Answer(Of frmShapeH)(Enumerable.Repeat(H, 21).ToArray()) : Click(f.LinkAddH) : seen.AddRange(Messages)
        Answer(Of frmShapeW)(Enumerable.Repeat(W, 11).ToArray()) : Click(f.LinkAddW) : seen.AddRange(Messages)
        Answer(Of frmShapeC)(Enumerable.Repeat(C, 11).ToArray()) : Click(f.LinkAddC) : seen.AddRange(Messages)
        Answer(Of frmShapeL)(Enumerable.Repeat(L, 11).ToArray()) : Click(f.LinkAddL) : seen.AddRange(Messages)
        Assert.Equal(Enumerable.Repeat("これ以上データを追加できません", 4).ToArray(), seen.ToArray())
        Assert.Equal({"20", "10", "10", "10"}, {f.lblSumH.Text, f.lblSumW.Text, f.lblSumC.Text, f.lblSumL.Text})
        ' The spare rows that DeleteData copies from stay zero.
        Assert.Equal({0.0F, 0.0F, 0.0F, 0.0F}, {ListH(20, 0), ListW(10, 0), ListC(10, 0), ListL(10, 0)})
    End Sub

    <Fact>
    Public Sub EditWritesTheRowBackAndCancelKeepsIt()
        Start()
        Answer(Of frmShapeC)({C})
        Click(f.LinkAddC)
        f.ListBoxC.SelectedIndex = 0
        Dim seen() As String = Nothing
        Answer(Of frmShapeC)({New String() {"150"}}, Sub(d) seen = {d.btnOK.Text, d.txtDatf3.Text, d.txtDatf8.Text})
        Click(f.LinkEditC)
        Assert.Equal({"完了", "2.3", "6.06"}, seen)
        Assert.Equal("C- 150 x 50 x 20 x 2.3", f.ListBoxC.Items(0))
        Assert.Equal(150.0F, ListC(0, 0))

        ' A double click opens the same dialog; 中止 leaves the row as it was.
        WhenShown(Of frmShapeC)(Sub(d)
                                    seen = {d.txtDatf0.Text}
                                    d.txtDatf0.Text = "999"
                                    d.btnCancel.PerformClick()
                                End Sub)
        GetType(ListBox).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ListBoxC, {EventArgs.Empty})
        Assert.Equal({"150"}, seen)
        Assert.Equal(150.0F, ListC(0, 0))
    End Sub

    <Fact>
    Public Sub DeleteAsksThenMovesTheLaterRowsUp()
        Start()
        Answer(Of frmShapeH)({H, New String() {"400", "200", "8", "13", "13"}, New String() {"500", "200", "10", "16", "13"}})
        Click(f.LinkAddH)
        f.ListBoxH.SelectedIndex = 0
        MessageAnswer = DialogResult.No
        Click(f.LinkDeleteH)
        Assert.Equal(3, f.ListBoxH.Items.Count)

        MessageAnswer = DialogResult.Yes
        Click(f.LinkDeleteH)
        Assert.Equal({"選択されたデータを削除してもよろしいですか？", "選択されたデータを削除してもよろしいですか？"}, Messages.ToArray())
        Assert.Equal({"2", "H- 400 x 200 x 8 x 13", "H- 500 x 200 x 10 x 16"}, {f.lblSumH.Text, CStr(f.ListBoxH.Items(0)), CStr(f.ListBoxH.Items(1))})
        Assert.Equal(0.0F, ListH(2, 0))
        Assert.False(f.LinkDeleteH.Enabled)
    End Sub

    <Fact>
    Public Sub SelectingARowEnablesOnlyItsKindsLinks()
        Start()
        Answer(Of frmShapeL)({L})
        Click(f.LinkAddL)
        Assert.False(f.LinkEditL.Enabled Or f.LinkDeleteL.Enabled)
        f.ListBoxL.SelectedIndex = 0
        Assert.True(f.LinkEditL.Enabled And f.LinkDeleteL.Enabled)
        Assert.False(f.LinkEditH.Enabled Or f.LinkEditW.Enabled Or f.LinkEditC.Enabled)
    End Sub

    <Fact>
    Public Sub OKSavesEveryKindAndARestartReadsItBack()
        Start()
        Answer(Of frmShapeH)({H}) : Click(f.LinkAddH)
        Answer(Of frmShapeW)({W}) : Click(f.LinkAddW)
        Answer(Of frmShapeC)({C}) : Click(f.LinkAddC)
        Answer(Of frmShapeL)({L}) : Click(f.LinkAddL)
        f.btnOK.PerformClick()
        Assert.True(f.IsDisposed)

        Start()
        Assert.Equal({"H- 300 x 150 x 6.5 x 9", "[- 120 x 60 x 5 x 8", "C- 100 x 50 x 20 x 2.3", "L- 50 x 50 x 6"},
                     {CStr(f.ListBoxH.Items(0)), CStr(f.ListBoxW.Items(0)), CStr(f.ListBoxC.Items(0)), CStr(f.ListBoxL.Items(0))})
        ' Each value comes back through its column's fixed-point code.
        For j As Integer = 4 To 9
            Assert.Equal(CSng(W(j)), ListW(0, j))
            Assert.Equal(CSng(C(j)), ListC(0, j))
            Assert.Equal(CSng(L(j)), ListL(0, j))
        Next
        Assert.Equal(13.0F, ListH(0, 4))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheTableAsItWas()
        Start()
        Dim before() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(dir, "RCS8.tbl"))
        Answer(Of frmShapeW)({W}) : Click(f.LinkAddW)
        f.btnCancel.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(before, IO.File.ReadAllBytes(IO.Path.Combine(dir, "RCS8.tbl")))
    End Sub

    <Fact>
    Public Sub HDialogRefusesAZeroSizeButNotAZeroRadius()
        Start()
        Answer(Of frmShapeH)({New String() {"300", "150", "6.5", "0", "13"}, New String() {"300", "150", "6.5", "9", ""}})
        Click(f.LinkAddH)
        Assert.Equal({"入力値に誤りがあります"}, Messages.ToArray())
        Assert.Equal(1, NumH)
        Assert.Equal(0.0F, ListH(0, 4))
    End Sub

    <Fact>
    Public Sub TenValueDialogsRefuseZeroAndTheAngleRepeatsItsLeg()
        Start()
        Dim noZy() As String = CType(W.Clone(), String())
        noZy(8) = "0"
        Answer(Of frmShapeW)({noZy})
        Click(f.LinkAddW)
        Assert.Equal({"入力値に誤りがあります"}, Messages.ToArray())
        Dim noCx() As String = CType(C.Clone(), String())
        noCx(9) = ""
        Answer(Of frmShapeC)({noCx})
        Click(f.LinkAddC)
        Assert.Equal({"入力値に誤りがあります"}, Messages.ToArray())
        Assert.Equal(0, NumW + NumC)

        Answer(Of frmShapeL)({L})
        Click(f.LinkAddL)
        Assert.Equal({50.0F, 50.0F, 0.0F}, {ListL(0, 0), ListL(0, 1), ListL(0, 3)})
    End Sub

End Class
