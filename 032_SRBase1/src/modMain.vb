Option Strict Off
Option Explicit On

Imports System.Xml

' 非埋込柱脚の設計: the start, the state and tables the form reads, and the check of a non-embedded
' SRC column base in X and Y by the AIJ SRC standard in allowable stresses. The capacity is the sum
' (累加) of the base plate part (anchor bolts aNt, concrete bearing under the plate bNc, bolt moment
' aMo) and the RC part around it (main bars mNt, mMo; concrete outside the plate cNc), as the N-M
' diagram of frmShowGraph draws it.
Module modMain
    Public Const JOB_NAME As String = "非埋込柱脚の設計"
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 3

    '鉄筋: 材料名 (kei_mat の番号), 許容応力度 (bar_ft の長期・短期の組), 径, 断面積 (mm2)
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    Public bar_ft(3, 2) As Double
    'アンカーボルトの材料と基準強度 F (N/mm2)
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440}
    '断面種類 (H-細幅, H-中幅, H-広幅, BH, H-特殊) の shape_index のグループ, BH は直接入力
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}

    ''' <summary>
    ''' datf1 per direction d at 14*d: +0 B, +1 D, +3 NL, +4 NE, +5 ML, +6 ME, +7 QL, +8 QE (kN, kN･m),
    ''' +9 base plate length along d (Bx, By), +10 bolt spacing along d (Ax, Ay), +13 calculation
    ''' position (m); 28 Fc, 29 cover. datf2 row i: H, B, tw, tf, r of the steel member along X (0)
    ''' or Y (1); row 0 also holds the square tube Dx, Dy, t, r or the circular tube D, t.
    ''' </summary>
    Public datf1(37), datf2(1, 7) As Double
    ''' <summary>
    ''' dati1 per direction at 6*d: +0 main bars (a face; all bars of a circular column), +1 anchor
    ''' bolts in a row, +2 vertical shear bars. dati2 0/1 shape kind, 2/3 shape_list row. opt: 1/2 X/Y
    ''' calculated, 4 steel type (0..2 both members, 3 X only, 4 Y only, 5 square tube, 6 circular
    ''' tube with a circular column), 6 main bar, 7 hoop, 8 lightweight concrete, 9 bolt diameter, 10
    ''' bolt steel.
    ''' </summary>
    Public dati1(11), dati2(11), opt(15) As Integer
    ''' <summary>
    ''' resf per direction: 0 NL, 1/2 NS+/NS-, 3 ML and 4 MS at the calculation position, 5 QL, 6 QS,
    ''' 7 Ma long at NL, 8/9 Ma short at NS+/NS-, 10 Qa long, 11 Qa short, 17 aNt, 18 bNc, 19 mNt, 20
    ''' cNc, 21 cN1 (N of cMo), 22 aMo, 23 mMo, 24 cMo, 27..31 ratios of ML, MS+, MS-, QL, QS.
    ''' svf0: concrete depth c and width Q1, plate width d1 and length t1, bearing and concrete fc.
    ''' </summary>
    Public resf(1, 35), svf0(1, 5) As Double
    Public kei_mat(10) As Integer
    Public title As String
    Public err_num As Integer = -1

    '形鋼寸法リスト, 構造特性データリスト, その登録範囲
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    Public shape_index(6, 2) As Integer

    <STAThread()>
    Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    '****************************************
    '計算を行う   戻り値: 1 正常, 0 err_num にエラー番号
    '****************************************
    Function DoCalc() As Integer
        Dim d, o As Integer
        Dim h As Double

        For d = 0 To 1
            For o = 0 To 35
                resf(d, o) = 0
            Next o
        Next d
        '両方向を計算する時, Y 方向の断面は X 方向の B と D を入れ替えたもの (円形柱は直径), NL は X 方向と同じ
        If opt(1) = 1 And opt(2) = 1 Then
            datf1(14) = datf1(1)
            datf1(15) = If(opt(4) = 6, datf1(1), datf1(0))
            datf1(17) = datf1(3)
        End If
        err_num = CheckData()
        If err_num > 0 Then Return 0

        For d = 0 To 1
            If opt(1 + d) = 0 Then Continue For
            o = 14 * d
            '計算位置の応力: 節点の M から Q・h を減じる
            h = datf1(o + 13)
            resf(d, 0) = datf1(o + 3)
            resf(d, 1) = datf1(o + 3) + Math.Abs(datf1(o + 4))
            resf(d, 2) = datf1(o + 3) - Math.Abs(datf1(o + 4))
            resf(d, 3) = Math.Max(0, Math.Abs(datf1(o + 5)) - Math.Abs(datf1(o + 7)) * h)
            resf(d, 4) = Math.Max(0, Math.Abs(datf1(o + 5)) + Math.Abs(datf1(o + 6)) - (Math.Abs(datf1(o + 7)) + Math.Abs(datf1(o + 8))) * h)
            resf(d, 5) = Math.Abs(datf1(o + 7))
            resf(d, 6) = resf(d, 5) + Math.Abs(datf1(o + 8))

            '長期の耐力, 次に短期の耐力 (表示と耐力線は短期)
            SetCapacity(d, 0)
            resf(d, 7) = GetMcap(d, resf(d, 0))
            resf(d, 10) = GetQcap(d, resf(d, 0), 0)
            SetCapacity(d, 1)
            resf(d, 8) = GetMcap(d, resf(d, 1))
            resf(d, 9) = GetMcap(d, resf(d, 2))
            resf(d, 11) = GetQcap(d, resf(d, 2), 1)

            resf(d, 27) = Ratio(resf(d, 3), resf(d, 7))
            resf(d, 28) = Ratio(resf(d, 4), resf(d, 8))
            resf(d, 29) = Ratio(resf(d, 4), resf(d, 9))
            resf(d, 30) = Ratio(resf(d, 5), resf(d, 10))
            resf(d, 31) = Ratio(resf(d, 6), resf(d, 11))
        Next d
        Return 1
    End Function

    '入力の確認: エラー番号 (frmMain.ShowResult の文言の順), なければ 0
    Private Function CheckData() As Integer
        Dim d, i As Integer
        Dim sp(4), ext(1), h As Double

        If opt(1) = 0 And opt(2) = 0 Then Return 1
        For d = 0 To 1
            If opt(1 + d) = 1 And (datf1(14 * d + 1) < 1 Or (datf1(14 * d) < 1 And opt(4) <> 6)) Then Return 2
        Next d
        For i = 0 To 1
            If Not HasSteel(i) Then Continue For
            GetSteel(i, sp)
            If sp(0) < 0.001 Then Return 3
        Next i
        For i = 0 To 1
            If Not HasSteel(i) Then Continue For
            GetSteel(i, sp)
            If opt(4) = 6 Then
                If sp(1) < 0.001 Or 2 * sp(1) >= sp(0) Then Return 4
            ElseIf opt(4) = 5 Then
                If sp(1) < 0.001 Or sp(2) < 0.001 Or 2 * sp(2) >= Math.Min(sp(0), sp(1)) Then Return 4
            ElseIf sp(1) < 0.001 Or sp(2) < 0.001 Or sp(3) < 0.001 Or 2 * sp(3) >= sp(0) Or sp(2) >= sp(1) Then
                Return 4
            End If
            '鉄骨の外形: H は自身のせいと他方の部材のフランジ幅
            If opt(4) < 5 Then
                ext(i) = Math.Max(ext(i), sp(0))
                ext(1 - i) = Math.Max(ext(1 - i), sp(1))
            Else
                ext(0) = sp(0)
                ext(1) = If(opt(4) = 5, sp(1), sp(0))
            End If
        Next i
        If datf1(28) < 1 Then Return 5
        For d = 0 To 1
            If datf1(14 * d + 9) < 1 Or datf1(14 * d + 9) < ext(d) Then Return 6
        Next d
        For d = 0 To 1
            If opt(1 + d) = 1 And (datf1(14 * d + 10) < 1 Or datf1(14 * d + 10) >= datf1(14 * d + 9)) Then Return 7
        Next d
        If opt(9) < 1 Then Return 8
        For d = 0 To 1
            If opt(1 + d) = 1 And opt(4) = 6 And dati1(6 * d) < 8 Then Return 9
        Next d
        For d = 0 To 1
            GetSection(d, sp)
            If opt(1 + d) = 1 And (sp(3) >= sp(0) Or sp(2) >= sp(1)) Then Return 11
        Next d
        '主筋の重心がベースプレートの外になければ RC 部の有効せいは確保できない
        For d = 0 To 1
            If opt(4) = 6 Then
                h = Math.Sqrt(datf1(9) ^ 2 + datf1(23) ^ 2)
            Else
                h = datf1(14 * d + 9)
            End If
            If opt(1 + d) = 1 And datf1(14 * d + 1) - 2 * BarDt() <= h Then Return 10
        Next d
        Return 0
    End Function

    '鉄骨部材 i (0 X, 1 Y) が断面種類にあるか
    Private Function HasSteel(ByVal i As Integer) As Boolean
        If opt(4) >= 5 Then Return i = 0
        Return Not ((opt(4) = 3 And i = 1) Or (opt(4) = 4 And i = 0))
    End Function

    '鉄骨部材 i の H, B, tw, tf, r (鋼管は行 0 の寸法)
    Private Sub GetSteel(ByVal i As Integer, ByRef sp() As Double)
        Dim k As Integer
        For k = 0 To 4
            If opt(4) >= 5 Or dati2(i) = 3 Then sp(k) = datf2(i, k) Else sp(k) = shape_list(dati2(2 + i), k)
        Next k
    End Sub

    '方向 d の RC 断面のせい c と幅 Q1 (円形柱は同じ面積の正方形), ベースプレートの幅 d1 と長さ t1
    Private Sub GetSection(ByVal d As Integer, ByRef sp() As Double)
        sp(0) = datf1(14 * d + 1)
        sp(1) = datf1(14 * d)
        If opt(4) = 6 Then
            sp(0) = sp(0) * Math.Sqrt(Math.PI) / 2
            sp(1) = sp(0)
        End If
        sp(2) = datf1(14 * (1 - d) + 9)
        sp(3) = datf1(14 * d + 9)
    End Sub

    '縁から主筋の重心まで: かぶり + HOOP + 主筋の半分
    Private Function BarDt() As Double
        Dim abar_d1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Return datf1(29) + abar_d1(opt(7)) + 0.5 * abar_d1(opt(6))
    End Function

    'アンカーボルト 1 本の有効断面積 (ねじ部 0.75) と許容引張応力度 (長期 F/1.5, 短期 F)
    Private Function BoltAt() As Double
        Return 0.75 * Math.PI * opt(9) ^ 2 / 4
    End Function

    Private Function BoltFt(ByVal k As Integer) As Double
        Return stl_f(opt(10)) / If(k = 0, 1.5, 1)
    End Function

    '方向 d の耐力 (k 0 長期, 1 短期) を resf(d, 17..24) と svf0(d, 0..5) に
    Private Sub SetCapacity(ByVal d As Integer, ByVal k As Integer)
        Dim sp(4) As Double
        Dim fc, ft, mnt As Double
        Dim m, na As Single

        GetSection(d, sp)
        fc = datf1(28) / 3 * (1 + k)
        ft = bar_ft(kei_mat(opt(6)), k)
        'ボルトは両側の列, 主筋は両側の面 (円形柱は全本数)
        resf(d, 17) = 2 * dati1(6 * d + 1) * BoltAt() * BoltFt(k) * 0.001
        resf(d, 18) = sp(2) * sp(3) * fc * 0.001
        mnt = If(opt(4) = 6, 1, 2) * dati1(6 * d) * bar_at(opt(6)) * ft * 0.001
        resf(d, 19) = mnt
        resf(d, 20) = fc * (sp(0) * sp(1) - sp(2) * sp(3)) * 0.001
        resf(d, 21) = resf(d, 20) / 2
        '一方の列が引張, 他方が 0 の時のボルトの曲げ; 主筋は引張側と圧縮側の面が ft
        resf(d, 22) = resf(d, 17) / 2 * datf1(14 * d + 10) / 2 * 0.001
        resf(d, 23) = mnt * (datf1(14 * d + 1) - 2 * BarDt()) / If(opt(4) = 6, Math.PI, 2) * 0.001
        svf0(d, 0) = sp(0)
        svf0(d, 1) = sp(1)
        svf0(d, 2) = sp(2)
        svf0(d, 3) = sp(3)
        svf0(d, 4) = fc
        svf0(d, 5) = fc
        SetNa(sp(0), sp(1), sp(2), sp(3), fc, m, na)
        resf(d, 24) = GetMa(sp(0), sp(1), sp(2), sp(3), fc, m, na, resf(d, 20), resf(d, 21))
    End Sub

    '''<summary>
    ''' The RC part's concrete outside the plate: a c x Q1 section less the central d1 x t1 plate,
    ''' under a uniform stress s5 over the compressed depth. Na (kN) is the force when the compressed
    ''' depth reaches the plate, m (kN/mm) the force per mm of depth beside the plate.
    '''</summary>
    Public Sub SetNa(ByVal c As Single, ByVal Q1 As Single, ByVal d1 As Single, ByVal t1 As Single, ByVal s5 As Double, ByRef m As Single, ByRef Na As Single)
        Na = s5 * Q1 * (c - t1) / 2 * 0.001
        m = s5 * (Q1 - d1) * 0.001
    End Sub

    ''' <summary>
    ''' The concrete's moment (kN･m) about the centre at axial force x (kN), 0 to t2 = cNc; beyond
    ''' t2 / 2 the compressed depth comes from the other side.
    ''' </summary>
    Public Function GetMa(ByVal c As Single, ByVal Q1 As Single, ByVal d1 As Single, ByVal t1 As Single, ByVal s5 As Double, ByVal m As Single, ByVal Na As Single, ByVal t2 As Single, ByVal x As Single) As Single
        Dim a, xn As Double

        If x > t2 / 2 Then x = t2 - x
        If x <= 0 Then Return 0
        a = (c - t1) / 2
        If x <= Na Then
            xn = x / (s5 * Q1 * 0.001)
            Return x * (c - xn) / 2 * 0.001
        End If
        xn = a + (x - Na) / m
        Return (Na * (c - a) + (x - Na) * (c - a - xn)) / 2 * 0.001
    End Function

    '耐力線の M (kN･m) at N (kN): 主筋, コンクリート, ボルト, ベースプレート下の支圧の累加 (frmShowGraph と同じ線)
    Private Function GetMcap(ByVal d As Integer, ByVal n As Double) As Double
        Dim b0, b2, t0, t2, p, d0, d2, e, x, k1 As Double

        b0 = resf(d, 17) : b2 = resf(d, 18) : t0 = resf(d, 19) : t2 = resf(d, 20)
        p = resf(d, 21) : d0 = resf(d, 22) : d2 = resf(d, 23) : e = resf(d, 24)
        x = n + b0 + t0
        If x < 0 Then Return 0
        If x < t0 Then Return d2 * x / t0
        x -= t0
        If x < p Then Return d2 + ConcreteM(d, x)
        x -= p
        If x < b0 / 2 Then Return d2 + e + d0 * x / (b0 / 2)
        x -= b0 / 2
        If x < b2 Then
            '支圧は三角形分布: 全面圧縮 (k1 >= 0.5) と一部圧縮
            k1 = x / b2
            If k1 < 0.5 Then x = k1 * (0.75 - k1) * 2 / 3 Else x = (1 - k1) / 6
            Return d2 + e + d0 + x * svf0(d, 2) * svf0(d, 3) ^ 2 * svf0(d, 4) * 0.000001
        End If
        x -= b2
        If x < b0 / 2 Then Return d2 + e + d0 * (1 - x / (b0 / 2))
        x -= b0 / 2
        If x < t2 - p Then Return d2 + ConcreteM(d, p + x)
        x -= t2 - p
        If x < t0 Then Return d2 * (1 - x / t0)
        Return 0
    End Function

    Private Function ConcreteM(ByVal d As Integer, ByVal x As Double) As Double
        Dim m, na As Single
        SetNa(svf0(d, 0), svf0(d, 1), svf0(d, 2), svf0(d, 3), svf0(d, 5), m, na)
        Return GetMa(svf0(d, 0), svf0(d, 1), svf0(d, 2), svf0(d, 3), svf0(d, 5), m, na, resf(d, 20), x)
    End Function

    '許容せん断力: ベースプレートの摩擦 0.4N とアンカーボルトのせん断の大きい方, 縦筋のせん断を加える
    Private Function GetQcap(ByVal d As Integer, ByVal n As Double, ByVal k As Integer) As Double
        Dim qb As Double = 2 * dati1(6 * d + 1) * BoltAt() * BoltFt(k) / Math.Sqrt(3) * 0.001
        Return Math.Max(0.4 * n, qb) + dati1(6 * d + 2) * bar_at(opt(6)) * bar_ft(kei_mat(opt(6)), k) / Math.Sqrt(3) * 0.001
    End Function

    '検定比: 耐力のない軸力 (耐力線の外) は 99.99
    Private Function Ratio(ByVal v As Double, ByVal a As Double) As Double
        If a > 0.001 Then Return v / a
        Return 99.99
    End Function

    '鉄骨部材 i の表記 (H-, BH-, □-, ○-); ない部材は ""
    Private Function SteelText(ByVal i As Integer) As String
        Dim sp(7) As Double
        Dim k As Integer
        If Not HasSteel(i) Then Return ""
        GetSteel(i, sp)
        If opt(4) >= 5 Then Return RCS8.PrintSteelMemb(8 + opt(4), sp, -1, "")
        If sp(0) < 0.001 Then Return ""
        For k = 0 To 3
            sp(4 + k) = sp(k)
        Next k
        Return RCS8.PrintSteelMemb(If(dati2(i) = 4, 15, dati2(i)), sp, -1, "")
    End Function

    Private Function Pair(ByVal a As Double, ByVal b As Double) As String
        Return FloatToStr(a, 0) & ", " & FloatToStr(b, 0)
    End Function

    Private Function Stress(ByVal v As Double, ByVal r As Double) As String
        Return v.ToString("0") & "(" & r.ToString("0.00") & ")"
    End Function

    '****************************************
    '1ケースの印刷 (pr_xw 84 x pr_yw 22): 左に入力と設計応力, 右に耐力と検定比
    '****************************************
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim d, o, y As Integer
        Dim fnt As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim c(13) As String
        Dim rows() As String = {"", "", "", "B x D", "NL, NE", "ML, ME", "QL, QE", "計算位置 m", "主筋", "縦筋", "アンカーボルト", "ボルト間隔", _
            "ML, MS", "QL, QS", "", "", "", "NS+, NS-", "aNt, bNc", "mNt, cNc", "aMo, mMo", "ML : Ma", "MS+ : Ma", "MS- : Ma", "QL : Qa", "QS : Qa"}

        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)
        For y = 3 To 13
            RCS8.Print_1(g, fnt, y, 1, rows(y))
            If y <= 11 Then RCS8.Print_1(g, fnt, y, 43, rows(y + 14))
        Next y
        For d = 0 To 1
            If opt(1 + d) = 0 Then Continue For
            o = 14 * d
            c(2) = If(d = 0, "X方向", "Y方向")
            c(3) = FloatToStr(datf1(o), 0) & " x " & FloatToStr(datf1(o + 1), 0)
            If opt(4) = 6 Then c(3) = "φ" & FloatToStr(datf1(o + 1), 0)
            c(4) = Pair(datf1(o + 3), datf1(o + 4))
            c(5) = Pair(datf1(o + 5), datf1(o + 6))
            c(6) = Pair(datf1(o + 7), datf1(o + 8))
            c(7) = FloatToStr(datf1(o + 13), 0)
            c(8) = dati1(6 * d) & "-" & bar_d_c(opt(6))
            c(9) = dati1(6 * d + 2) & "-" & bar_d_c(opt(6))
            c(10) = "2 x " & dati1(6 * d + 1) & "-M" & opt(9)
            c(11) = FloatToStr(datf1(o + 10), 0)
            c(12) = resf(d, 3).ToString("0") & ", " & resf(d, 4).ToString("0")
            c(13) = resf(d, 5).ToString("0") & ", " & resf(d, 6).ToString("0")
            For y = 2 To 13
                RCS8.Print_1(g, fnt, y, 16 + 13 * d, c(y))
            Next y
            c(3) = resf(d, 1).ToString("0") & ", " & resf(d, 2).ToString("0")
            c(4) = (-resf(d, 17)).ToString("0") & ", " & resf(d, 18).ToString("0")
            c(5) = (-resf(d, 19)).ToString("0") & ", " & resf(d, 20).ToString("0")
            c(6) = resf(d, 22).ToString("0") & ", " & resf(d, 23).ToString("0")
            For y = 7 To 11
                c(y) = Stress(resf(d, y), resf(d, y + 20))
            Next y
            For y = 2 To 11
                RCS8.Print_1(g, fnt, y, 57 + 14 * d, c(y))
            Next y
        Next d

        y = 15
        RCS8.Print_1(g, fnt, y, 1, "鉄骨 " & SteelText(0) & If(SteelText(1) = "", "", "  (Y) " & SteelText(1)))
        RCS8.Print_1(g, fnt, y + 1, 1, "ベースプレート " & FloatToStr(datf1(9), 0) & " x " & FloatToStr(datf1(23), 0) & _
            "   アンカーボルト M" & opt(9) & " (" & stl_c(opt(10)) & ")")
        RCS8.Print_1(g, fnt, y + 2, 1, "使用材料 " & If(opt(8) = 0, "Fc", "Lc") & FloatToStr(datf1(28), 0) & ", " & bar_m_c(kei_mat(opt(6))) & _
            "(主筋), " & bar_m_c(kei_mat(opt(7))) & "(HOOP " & bar_d_c(opt(7)) & ")   かぶり厚 " & FloatToStr(datf1(29), 0) & "mm")
        RCS8.Print_1(g, fnt, y + 3, 1, "( ) 内は検定比, N, Q：kN, M：kN･m, 耐力は長期 (ML, QL) と短期")

        '-- ライン描画
        For Each y In {3, 14}
            RCS8.PrintLine(g, 0, y * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, y * RCS8.line_h, 0, 1)
        Next
        RCS8.PrintLine(g, 42 * RCS8.chrx, RCS8.line_h, 42 * RCS8.chrx, 14 * RCS8.line_h, 0, 1)
        fnt.Dispose()
    End Sub

    '方向ごとの入力の要素名 (datf1 の 14*d からの位置)
    Private ReadOnly dir_tag() As String = {"B", "D", "", "NL", "NE", "ML", "ME", "QL", "QE", "ベースプレート", "ボルト間隔", "", "", "計算位置"}
    Private ReadOnly res_tag() As String = {"", "NS1", "NS2", "", "MS"}

    '***************************************************
    '*  ＸＭＬデータの書き込み (入力, 鉄筋と材料, 後に結果)
    '***************************************************
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim d, k As Integer

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "計算方向", XmlMod.MakeStrProp("X", opt(1)) & XmlMod.MakeStrProp("Y", opt(2)), "", 1, 0)
        XmlMod.PutElement(sw, "コンクリート材料", XmlMod.MakeStrProp("ID", opt(8)), If(opt(8) = 0, "Fc", "Lc") & FloatToStr(datf1(28), 0), 1, 0)
        XmlMod.PutElement(sw, "主筋材料", XmlMod.MakeStrProp("ID", kei_mat(opt(6))), bar_m_c(kei_mat(opt(6))), 1, 0)
        k = kei_mat(opt(7))
        XmlMod.PutElement(sw, "HOOP", XmlMod.MakeStrProp("ID", k) & XmlMod.MakeStrProp("かぶり厚", FloatToStr(datf1(29), 0)), bar_d_c(opt(7)), 1, 0)
        XmlMod.PutElement(sw, "アンカーボルト", XmlMod.MakeStrProp("径", opt(9)) & XmlMod.MakeStrProp("ID", opt(10)), stl_c(opt(10)), 1, 0)
        For k = 0 To 1
            If HasSteel(k) Then XmlMod.PutElement(sw, "鉄骨", XmlMod.MakeStrProp("Type", opt(4)) & XmlMod.MakeStrProp("Dir", k), SteelText(k), 1, 0)
        Next k
        For d = 0 To 1
            XmlMod.PutTagOpen(sw, "Direction", XmlMod.MakeStrProp("Name", If(d = 0, "X", "Y")), 1)
            For k = 0 To 13
                If dir_tag(k) <> "" Then XmlMod.PutElement(sw, dir_tag(k), "", FloatToStr(datf1(14 * d + k), 0), 2, 0)
            Next k
            XmlMod.PutElement(sw, "主筋", "", dati1(6 * d) & "-" & bar_d_c(opt(6)), 2, 0)
            XmlMod.PutElement(sw, "縦筋", "", dati1(6 * d + 2) & "-" & bar_d_c(opt(6)), 2, 0)
            XmlMod.PutElement(sw, "ボルト本数", "", CStr(dati1(6 * d + 1)), 2, 0)
            If err_num = 0 And opt(1 + d) = 1 Then
                For k = 1 To 4
                    If res_tag(k) <> "" Then XmlMod.PutElement(sw, res_tag(k), "", resf(d, k).ToString("0"), 2, 0)
                Next k
                For k = 27 To 31
                    XmlMod.PutElement(sw, "検定比" & {"ML", "MS1", "MS2", "QL", "QS"}(k - 27), "", resf(d, k).ToString("0.00"), 2, 0)
                Next k
                For k = 17 To 23
                    If k <> 21 Then XmlMod.PutElement(sw, {"aNt", "bNc", "mNt", "cNc", "", "aMo", "mMo"}(k - 17), "", resf(d, k).ToString("0"), 2, 0)
                Next k
            End If
            XmlMod.PutTagClose(sw, "Direction", 1)
        Next d
    End Sub

    '********************************************************************************
    '*  ＸＭＬデータの読み込み: </Record> で 1
    '********************************************************************************
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim str_t As String = ""
        Dim v As String
        Dim id As Integer = -1, d As Integer = -1, k As Integer
        Dim mat1 As Integer = -1, mat2 As Integer = -1

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    str_t = reader.Name
                    Select Case str_t
                        Case "計算方向"
                            opt(1) = XmlMod.GetIntAttr(reader, "X")
                            opt(2) = XmlMod.GetIntAttr(reader, "Y")
                        Case "主筋材料"
                            mat1 = XmlMod.GetIntAttr(reader, "ID")
                        Case "HOOP"
                            mat2 = XmlMod.GetIntAttr(reader, "ID")
                            datf1(29) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        Case "アンカーボルト"
                            opt(9) = XmlMod.GetIntAttr(reader, "径")
                            opt(10) = XmlMod.GetIntAttr(reader, "ID")
                        Case "鉄骨"
                            opt(4) = XmlMod.GetIntAttr(reader, "Type")
                            id = XmlMod.GetIntAttr(reader, "Dir")
                        Case "Direction"
                            If XmlMod.GetStrAttr(reader, "Name") = "Y" Then d = 1 Else d = 0
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    v = reader.Value
                    Select Case str_t
                        Case "Name"
                            title = v
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(v, opt(8), datf1(28))
                        Case "HOOP"
                            opt(7) = Math.Max(0, Array.IndexOf(bar_d_c, Trim(v)))
                        Case "鉄骨"
                            SetSteel(id, v)
                    End Select
                    If d >= 0 Then
                        k = Array.IndexOf(dir_tag, str_t)
                        If k >= 0 Then datf1(14 * d + k) = StrToFloat(v)
                        Select Case str_t
                            Case "主筋"
                                XmlMod.SetBarData2(v, bar_d_c, 10, dati1(6 * d), opt(6), k)
                            Case "縦筋"
                                XmlMod.SetBarData2(v, bar_d_c, 10, dati1(6 * d + 2), opt(6), k)
                            Case "ボルト本数"
                                dati1(6 * d + 1) = StrToInt(v)
                        End Select
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = "Direction" Then
                        d = -1
                    ElseIf reader.Name = "Record" Then
                        If mat1 >= 0 Then kei_mat(opt(6)) = mat1
                        If mat2 >= 0 Then kei_mat(opt(7)) = mat2
                        Return 1
                    End If
                End If
            End While
        Catch
            Return 0
        End Try

        RCS8.ShowError(1)
        Return 0
    End Function

    '鉄骨の文字列 (H-, BH-, □-, ○-) を部材 id の断面種類と寸法に: リストにない H は H-特殊に登録
    Private Sub SetSteel(ByVal id As Integer, ByVal v As String)
        Dim dims(7), uh(4) As Double
        Dim nShape, nIndex, k As Integer

        XmlMod.SetMembIndex(v, shape_index, shape_list, nShape, nIndex, dims)
        If nShape >= 0 And nShape <= 2 Then
            dati2(id) = nShape
            dati2(2 + id) = nIndex
        ElseIf nShape = 3 Or nShape = 13 Or nShape = 14 Then
            If nShape = 3 Then dati2(id) = 3
            For k = 0 To 3
                datf2(id, k) = dims(k)
            Next k
        ElseIf nShape = 15 Then
            For k = 0 To 4
                uh(k) = dims(k)
            Next k
            dati2(id) = 4
            dati2(2 + id) = RCS8.CheckUserH(nIndex, uh, shape_index, shape_list)
            For k = 0 To 4
                datf2(id, k) = uh(k)
            Next k
        End If
    End Sub
End Module
