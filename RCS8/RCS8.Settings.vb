Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Partial Public Module RCS8

    Public Const KEY_STARTUP As String = "Software\Structure\RCS8\Startup"
    Public Const KEY_BARMAT As String = "Software\Structure\RCS8\BarMat"
    Public Const KEY_BARDEF As String = "Software\Structure\RCS8\BarDef"

    ' 印刷の頁と次に印刷するデータ (0 = 終了)
    Public pr_page_count As Integer
    Public pr_data_count As Integer
    Public max_page As Integer

    ' 荷重入力画面の表示形式 (0:簡易 1:詳細)
    Public cybebex_view As Integer

    ' The section lists are sized from these before any part's Sub Main runs, so they are set
    ' when the module is first used.
    Sub New()
        NUM_W_LIST1 = 74
        NUM_W_LIST2 = 85
        NUM_C_LIST1 = 106
        NUM_C_LIST2 = 124
        NUM_L_LIST1 = 145
        NUM_L_LIST2 = 161
        NUM_H_LIST1 = 182
        MAX_SHAPE_LIST = 300
        MAX_USER_SHAPE = 59
        ReDim UserContents(15, 1)
        rgb_1 = 224
        rgb_2 = 224
        rgb_3 = 224
        ' First page number until frmPrnStyle or a part's mnuNew sets it.
        pr_page_num = 1
    End Sub

    '数値変換
    Public Function StrToFloat(ByVal s As String) As Double
        Try
            Return Val(Trim(s))
        Catch
            Return 0
        End Try
    End Function

    Public Function StrToInt(ByVal s As String) As Integer
        Try
            Return CInt(Math.Round(StrToFloat(s)))
        Catch
            Return 0
        End Try
    End Function

    ' An empty text for a value near zero marks the end of a list (GetMembStr). n = 0 keeps
    ' as many decimals as the value needs (at most 4), n > 0 at most n.
    Public Function FloatToStr(ByVal v As Double, ByVal n As Integer) As String
        If Math.Abs(v) < 0.001 Then Return ""
        If n <= 0 Then n = 4
        Return v.ToString("0." & New String("#"c, n), Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function BoolToInt(ByVal b As Boolean) As Integer
        If b Then Return 1
        Return 0
    End Function

    Public Function IntToBool(ByVal n As Integer) As Boolean
        Return n <> 0
    End Function

    'コマンドラインのデータファイル
    Public Function GetCmdLine() As String
        Dim args() As String = Environment.GetCommandLineArgs()
        If args.Length < 2 Then Return ""
        Return args(1).Trim(""""c)
    End Function

    'ﾕｰｻﾞ情報収得: the user-section table, the Startup key and the load dialog view.
    Public Function SetUserInfo(ByVal id1 As Integer, ByVal id2 As Integer) As Boolean
        Dim regkey As RegistryKey
        Dim strFolder As String

        regkey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
        strFolder = regkey.GetValue("UserFolder", "")
        cybebex_view = CInt(regkey.GetValue("CybebexView", 0))
        regkey.Close()

        ' The same folder as 003_UserShape writes the table to.
        If strFolder = "" Then
            strFolder = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            If Microsoft.VisualBasic.Right(strFolder, 1) <> "\" Then
                strFolder += "\"
            End If
            strFolder += "RC-S-Chart"
        End If
        UserFileName = strFolder + "\RCS8.tbl"
        Return True
    End Function

    Public Sub PutCybebexView()
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
        regkey.SetValue("CybebexView", cybebex_view)
        regkey.Close()
    End Sub

    '鉄筋材料 (D10..D41 → SD295, SD345, SD390, SD490 の番号)
    Public Sub GetBarMat(ByRef kei_mat() As Integer)
        Dim def() As Integer = {0, 0, 0, 1, 1, 1, 2, 2, 2, 2, 2}
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey(KEY_BARMAT)
        Dim i As Integer

        For i = 0 To 10
            kei_mat(i) = def(i)
            If Not regkey Is Nothing Then kei_mat(i) = CInt(regkey.GetValue("D" & CStr(i), def(i)))
        Next i
        If Not regkey Is Nothing Then regkey.Close()
    End Sub

    Public Sub PutBarMat(ByVal kei_mat() As Integer)
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_BARMAT)
        Dim i As Integer

        For i = 0 To 10
            regkey.SetValue("D" & CStr(i), kei_mat(i))
        Next i
        regkey.Close()
    End Sub

    '標準配筋: def_bar(0..n) of program id; nothing stored leaves def_bar as it is.
    Public Sub GetBarDef(ByVal id As Integer, ByVal n As Integer, ByRef def_bar() As Integer)
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey(KEY_BARDEF)
        Dim s As String
        Dim v() As String
        Dim i As Integer

        If regkey Is Nothing Then Exit Sub
        s = regkey.GetValue("Job" & CStr(id), "")
        regkey.Close()
        If s = "" Then Exit Sub
        v = s.Split(","c)
        For i = 0 To Math.Min(n, UBound(v))
            def_bar(i) = StrToInt(v(i))
        Next i
    End Sub

    Public Sub PutBarDef(ByVal id As Integer, ByVal n As Integer, ByVal def_bar() As Integer)
        Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_BARDEF)
        Dim s As String = ""
        Dim i As Integer

        For i = 0 To n
            If i > 0 Then s &= ","
            s &= CStr(def_bar(i))
        Next i
        regkey.SetValue("Job" & CStr(id), s)
        regkey.Close()
    End Sub

    'コンクリートの長期許容応力度 (N/mm2), kind 0:普通 1:軽量
    Public Function ConcreteFs(ByVal fc As Double, ByVal kind As Integer) As Double
        Dim fs As Double = Math.Min(fc / 30, 0.49 + fc / 100)
        If kind = 1 Then fs *= 0.9
        Return fs
    End Function

    '付着 (その他の鉄筋)
    Public Function ConcreteFa(ByVal fc As Double, ByVal kind As Integer) As Double
        Dim fa As Double = fc / 60 + 0.6
        If kind = 1 Then fa *= 0.8
        Return fa
    End Function

    'ヤング係数 (N/mm2)
    Public Function ConcreteE(ByVal fc As Double, ByVal gamma As Double) As Double
        Return 33500 * (gamma / 24) ^ 2 * (fc / 60) ^ (1 / 3)
    End Function

    ' VB file numbers belong to the assembly that opened the file. ReadOldString and WriteOldString
    ' work on a part's open file fn, so the part's channel is lent to this library under that number,
    ' and taken back (caller Nothing) when they end: a stale channel would block the library's own
    ' FileOpen of that number once the part has closed its file.
    Private Sub LendFile(ByVal caller As Reflection.Assembly, ByVal fn As Integer)
        Dim bf As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static
        Dim pd As Object = GetType(CompilerServices.ProjectData).GetMethod("GetProjectData", bf).Invoke(Nothing, Nothing)
        Dim data As Reflection.MethodInfo = pd.GetType().GetMethod("GetAssemblyData", bf)
        Dim files As Reflection.FieldInfo = data.ReturnType.GetField("m_Files")
        CType(files.GetValue(data.Invoke(pd, {GetType(RCS8).Assembly})), ArrayList)(fn) = If(caller Is Nothing, Nothing, CType(files.GetValue(data.Invoke(pd, {caller})), ArrayList)(fn))
    End Sub

End Module
