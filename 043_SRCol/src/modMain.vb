Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

' 柱の設計 (SRC): the start, the state the form reads, and the check of an SRC column in X and Y by
' the AIJ SRC standard in allowable stresses. The strengths of the steel part and the RC part are
' added (累加強度). Where the direction holds its own steel (GetMethod 0) the RC part takes the axial
' force up to its limits with the steel at its full moment sMo, and the steel takes the rest; where
' it holds none (GetMethod 1) the steel takes axial force only. The RC part is 046's N-M of a
' rectangle or a circle (SetNa_0/1, GetMa_0/1), or SetNa_T/SetMa_T for a tube column, whose filled
' concrete (充填被覆型) adds axial force Nt only. Shear is shared in proportion to the moments.
Module modMain
    Public Const JOB_NAME As String = "柱の設計"
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 2

    '鉄筋: 材料名 (kei_mat の番号), 許容応力度 (bar_ft の長期・短期の組, 6 は D29 以上の長期), 径, 断面積 (mm2)
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    Public bar_ft(3, 2) As Double
    Private ReadOnly bar_d1() As Double = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47} '最外径
    '鉄骨材料 (cboSteelMat0) と基準強度 F (N/mm2): BCP, BCR は角形鋼管だけ
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    '鉄骨の形式 (radType0..8) と X, Y 方向の H 形鋼の割合 (T 形の一方は H を半分にしたもの)
    Public type_c() As String = {"十字形", "T形 (X通し)", "T形 (Y通し)", "H形 (X方向)", "H形 (Y方向)", _
        "角形鋼管 被覆型", "角形鋼管 充填被覆型", "円形鋼管 被覆型", "円形鋼管 充填被覆型"}
    Private ReadOnly type_f(,) As Double = {{1, 1}, {1, 0.5}, {0.5, 1}, {1, 0}, {0, 1}}
    '断面種類 (H-細幅, H-中幅, H-広幅, BH, H-特殊) の shape_index のグループ, BH は直接入力
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}
    Public qs_c() As String = {"( rMd / M )･Qd", "Σ rMy / h'", "( rMd / M )･n･QE"}

    ''' <summary>
    ''' datf1 per direction d at 14*d: +0 B, +1 D, +3 NL, +4 NE, +5 ML, +6 ME, +7 QL, +8 QE, +9/+10
    ''' beam ΣMy top/bottom, +11 h' (m), +12 QE factor n, +13 calculation position (m); 28 Fc, 29
    ''' cover, 31 web efficiency. datf2(p) the H of member p (H, B, tw, tf, r), or of a tube in row 0
    ''' (Dx, Dy, t, r or D, t). dati1 per direction at 6*d: +0 main bars, +1 hoop legs, +2 pitch, +3
    ''' QS method, +4/+5 top/bottom 0 column 1 beam yielding. dati2 0/1 shape kind, 2/3 shape_list
    ''' row. opt: 0 circle, 1/2 X/Y checked, 3 face/node, 4 steel type, 5 steel grade, 6 main bar, 7
    ''' hoop, 8 lightweight, 9 web bending.
    ''' </summary>
    Public datf1(37), datf2(1, 7) As Double
    Public dati1(11), dati2(11), opt(15) As Integer
    ''' <summary>
    ''' resf per direction: 0 NL, 1/2 NS+/NS-, 3 ML, 4 MS, 5 QL, 6 QS = QL + QE, 7 rQS, 8 sMo/(sMo +
    ''' rM), 9 sNc, 10/11 sMo long/short, 12 Ma(NL), 13/14 Ma(NS+/NS-), 15/16 sQa long/short, 17 rQa
    ''' long, 18/19 rNt/rNc, 20 rQa short, 21 α, 22..27 ratios ML, MS+, MS-, QL, QS(S), QS(RC), 28
    ''' dt, 29 pw, 30 MEd, 31 Nt of the filled concrete, 35 largest RC moment. Capacities short-term
    ''' where not said.
    ''' </summary>
    Public resf(1, 41) As Double
    Public kei_mat(10) As Integer
    Public title As String
    Public err_num As Integer = -1
    'N-M 図の RC 部 (b, D, dt, pt または pg, 短期 fc, ft) と充填被覆型の鋼管の外形 (幅, せい)
    Public svf1(1, 5), svf3(1, 1) As Double

    '形鋼寸法リスト, 構造特性データリスト, その登録範囲
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    Public shape_index(6, 2) As Integer

    '鉄骨部の断面積, 断面係数 (方向ごと), 充填コンクリートの断面積, 許容応力度 (0 長期 1 短期)
    Private s_a(1), s_z(1), fill_a, fca(1), fta(1), sfa(1) As Double

    <STAThread()>
    Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    '方向 d に鉄骨がなければ 1 (鉄骨は軸力だけを負担), あれば 0
    Public Function GetMethod(ByVal d As Integer, ByVal nType As Integer) As Integer
        If (nType = 3 And d = 1) Or (nType = 4 And d = 0) Then Return 1
        Return 0
    End Function

    '****************************************
    '計算を行う   戻り値: 1 正常, 0 err_num にエラー番号
    '****************************************
    Function DoCalc() As Integer
        Dim d, k, p As Integer
        Dim b, dd, dt, ast, F, ext_d, ext_b, ws, saw, rnc, rnt, nb, beta, rb, rd, fs, wft, pw, m, q As Double
        Dim sp(4) As Double

        err_num = 0
        Array.Clear(resf, 0, resf.Length)
        Array.Clear(svf1, 0, svf1.Length)
        Array.Clear(svf3, 0, svf3.Length)
        '両方向とも計算する時の Y 方向は X 方向の B と D を入れ替えた断面, 長期軸力も同じ
        If opt(1) = 1 And opt(2) = 1 Then
            datf1(14) = datf1(1)
            datf1(15) = datf1(0)
            If opt(0) = 1 Then datf1(15) = datf1(1)
            datf1(17) = datf1(3)
        End If

        If opt(1) = 0 And opt(2) = 0 Then
            err_num = 1
        ElseIf opt(0) = 1 And opt(4) >= 5 Then
            err_num = 5
        ElseIf opt(5) >= 6 And (opt(4) < 5 Or opt(4) >= 7) Then
            err_num = 6
        ElseIf datf1(28) < 0.1 Then
            err_num = 7
        ElseIf opt(4) < 5 And opt(9) = 1 And (datf1(31) <= 0 Or datf1(31) > 1) Then
            err_num = 8
        ElseIf opt(4) < 5 Then
            For p = 0 To 1
                If type_f(opt(4), p) > 0 And err_num = 0 Then
                    GetSteel(p, sp)
                    If dati2(p) <> 3 And dati2(2 + p) = 0 Then
                        err_num = 3
                    ElseIf sp(0) <= 2 * sp(3) Or sp(1) <= sp(2) Or sp(2) <= 0 Or sp(3) <= 0 Then
                        err_num = 4
                    End If
                End If
            Next p
        ElseIf opt(4) < 7 Then
            If datf2(0, 2) <= 0 Or datf2(0, 0) <= 2 * datf2(0, 2) Or datf2(0, 1) <= 2 * datf2(0, 2) Then err_num = 4
        ElseIf datf2(0, 1) <= 0 Or datf2(0, 0) <= 2 * datf2(0, 1) Then
            err_num = 4
        End If
        If err_num > 0 Then Return 0

        '許容応力度 (0 長期, 1 短期): コンクリート Fc/3, 2Fc/3; 主筋 (D29 以上の長期は bar_si(6)); 鉄骨 F/1.5, F
        F = stl_f(opt(5))
        For k = 0 To 1
            fca(k) = datf1(28) * (k + 1) / 3
            fta(k) = bar_ft(kei_mat(opt(6)), k)
            sfa(k) = F / (1.5 - 0.5 * k)
        Next k
        If opt(6) >= 6 And fta(0) > bar_si(6) Then fta(0) = bar_si(6)
        fs = RCS8.ConcreteFs(datf1(28), opt(8))
        wft = Math.Min(bar_ft(kei_mat(opt(7)), 1), 390)

        For d = 0 To 1
            If opt(1 + d) = 0 Then Continue For
            k = 14 * d
            'RC 断面: 円形は直径 D (せん断などは同じ面積の正方形 rb); dt = かぶり + HOOP + 主筋/2
            dd = datf1(k + 1)
            b = datf1(k)
            rb = b
            If opt(0) = 1 Then b = 0 : rb = Math.Sqrt(Math.PI / 4) * dd
            dt = datf1(29) + bar_d1(opt(7)) + 0.5 * bar_d1(opt(6))
            ast = Bars(d) * bar_at(opt(6))
            SteelPart(d, ext_d, ext_b, ws, saw)

            If dd < 10 Or (opt(0) = 0 And b < 10) Then
                err_num = 2
            ElseIf dati1(6 * d + 3) = 1 And datf1(k + 11) < 0.001 Then
                err_num = 9
            ElseIf dati1(6 * d + 3) = 1 And ((dati1(6 * d + 4) = 1 And Math.Abs(datf1(k + 9)) < 0.001) Or _
                    (dati1(6 * d + 5) = 1 And Math.Abs(datf1(k + 10)) < 0.001)) Then
                err_num = 10
            ElseIf dati1(6 * d + 3) = 2 And datf1(k + 12) < 1 Then
                err_num = 11
            ElseIf opt(0) = 1 And Bars(d) < 8 Then
                err_num = 12
            ElseIf ext_d >= dd Or ext_b >= rb Then
                err_num = 14
            ElseIf dd - 2 * dt <= ext_d Then
                err_num = 13
            End If
            If err_num > 0 Then Return 0

            svf1(d, 0) = b
            svf1(d, 1) = dd
            svf1(d, 2) = dt
            If opt(0) = 1 Then svf1(d, 3) = ast / (Math.PI * dd * dd / 4) Else svf1(d, 3) = ast / (b * dd)
            svf1(d, 4) = fca(1)
            svf1(d, 5) = fta(1)
            resf(d, 28) = dt

            '応力: 地震時の曲げは部材フェイスで検定する時, 計算位置までの QE 分を減じる
            m = Math.Abs(datf1(k + 6))
            If opt(3) = 0 Then m = Math.Abs(m - Math.Abs(datf1(k + 8)) * datf1(k + 13))
            resf(d, 0) = datf1(k + 3)
            resf(d, 1) = datf1(k + 3) + Math.Abs(datf1(k + 4))
            resf(d, 2) = datf1(k + 3) - Math.Abs(datf1(k + 4))
            resf(d, 3) = Math.Abs(datf1(k + 5))
            resf(d, 30) = m
            resf(d, 4) = resf(d, 3) + m
            resf(d, 5) = Math.Abs(datf1(k + 7))
            resf(d, 6) = resf(d, 5) + Math.Abs(datf1(k + 8))

            '耐力: 鉄骨部, RC 部, 累加
            resf(d, 9) = s_a(d) * sfa(1) * 0.001
            resf(d, 10) = s_z(d) * sfa(0) * 0.000001
            resf(d, 11) = s_z(d) * sfa(1) * 0.000001
            MaRC(d, 1, 0, rnc, rnt, nb)
            resf(d, 18) = -rnt
            resf(d, 19) = rnc
            resf(d, 31) = fill_a * fca(1) * 0.001
            resf(d, 35) = MaRC(d, 1, nb, rnc, rnt, nb)
            resf(d, 12) = MaTotal(d, 0, resf(d, 0))
            resf(d, 13) = MaTotal(d, 1, resf(d, 1))
            resf(d, 14) = MaTotal(d, 1, resf(d, 2))

            '鉄骨部の負担率: sMo / (sMo + 長期軸力での RC 部の短期曲げ耐力)
            m = MaRC(d, 1, resf(d, 0), rnc, rnt, nb)
            beta = 0
            If resf(d, 11) > 0.001 Then beta = resf(d, 11) / (resf(d, 11) + m)
            resf(d, 8) = beta

            '鉄骨部の許容せん断力 sAw・F / (1.5√3), 短期は 1.5 倍
            resf(d, 15) = saw * sfa(0) / Math.Sqrt(3) * 0.001
            resf(d, 16) = 1.5 * resf(d, 15)
            'RC 部: b' = b - 鉄骨の幅, rj = 7/8 (D - dt),
            '長期 b'・rj・α・fs, 短期 b'・rj・(1.5 fs + 0.5 wft (pw - 0.002)), pw は 1.2% まで
            rd = rb - dt
            If opt(0) = 0 Then rd = dd - dt
            pw = 0
            If dati1(6 * d + 2) > 0 Then pw = dati1(6 * d + 1) * bar_at(opt(7)) / (rb * dati1(6 * d + 2))
            resf(d, 29) = pw
            resf(d, 21) = 1
            If resf(d, 5) > 0.001 Then resf(d, 21) = Math.Min(1.5, Math.Max(1, 4 / (1000 * resf(d, 3) / (resf(d, 5) * rd) + 1)))
            resf(d, 17) = (rb - ws) * 7 / 8 * rd * resf(d, 21) * fs * 0.001
            resf(d, 20) = (rb - ws) * 7 / 8 * rd * (1.5 * fs + 0.5 * wft * Math.Max(0, Math.Min(pw, 0.012) - 0.002)) * 0.001

            'RC 部の短期設計せん断力: Σ rMy / h' の柱降伏端は RC 部の降伏曲げ
            '0.8 at σy D + 0.5 N D (1 - N / (b D Fc)) (N は 0.4 b D Fc まで, RC 部の軸力の割合で)
            Select Case dati1(6 * d + 3)
                Case 0
                    q = (1 - beta) * resf(d, 6)
                Case 1
                    If opt(0) = 1 Then ast = If(Bars(d) <= 4, 2, 2 + (Bars(d) - 4) / 4) * bar_at(opt(6))
                    m = 1000 * Math.Max(0, resf(d, 0)) * resf(d, 19) / (resf(d, 19) + resf(d, 9))
                    m = Math.Min(m, 0.4 * rb * (rd + dt) * datf1(28))
                    m = (0.8 * ast * fta(1) * (rd + dt) + 0.5 * m * (rd + dt) * (1 - m / (rb * (rd + dt) * datf1(28)))) * 0.000001
                    q = 0
                    For p = 0 To 1
                        If dati1(6 * d + 4 + p) = 1 Then q += (1 - beta) * Math.Abs(datf1(k + 9 + p)) Else q += m
                    Next p
                    q = q / datf1(k + 11)
                Case Else
                    q = (1 - beta) * (resf(d, 5) + datf1(k + 12) * Math.Abs(datf1(k + 8)))
            End Select
            resf(d, 7) = q

            '検定比
            resf(d, 22) = Ratio(resf(d, 3), resf(d, 12))
            resf(d, 23) = Ratio(resf(d, 4), resf(d, 13))
            resf(d, 24) = Ratio(resf(d, 4), resf(d, 14))
            resf(d, 25) = Math.Max(Ratio(beta * resf(d, 5), resf(d, 15)), Ratio((1 - beta) * resf(d, 5), resf(d, 17)))
            resf(d, 26) = Ratio(beta * resf(d, 6), resf(d, 16))
            resf(d, 27) = Ratio(q, resf(d, 20))
        Next d

        Return 1
    End Function

    '方向 d の主筋の本数 (円形は X 方向の欄の全本数)
    Private Function Bars(ByVal d As Integer) As Integer
        Return dati1(If(opt(0) = 1, 0, 6 * d))
    End Function

    Private Function Ratio(ByVal v As Double, ByVal c As Double) As Double
        If v < 0.001 Then Return 0
        If c > 0.001 Then Return v / c
        Return 99.99
    End Function

    'H 形鋼の部材 p (0 X 方向, 1 Y 方向) の H, B, tw, tf, r
    Private Sub GetSteel(ByVal p As Integer, ByRef sp() As Double)
        Dim k As Integer
        For k = 0 To 4
            If dati2(p) = 3 Or dati2(p) = 4 Then sp(k) = datf2(p, k) Else sp(k) = shape_list(dati2(2 + p), k)
        Next k
    End Sub

    '方向 d の鉄骨部: 断面積 s_a, 断面係数 s_z (鉄骨のない方向は 0), せん断に有効な断面積 saw,
    'd 方向と直交方向の大きさ ext_d, ext_b と RC 部の幅から除く鉄骨の幅 ws
    Private Sub SteelPart(ByVal d As Integer, ByRef ext_d As Double, ByRef ext_b As Double, ByRef ws As Double, ByRef saw As Double)
        Dim sp(4), h, w, t, f, fo As Double

        fill_a = 0
        svf3(d, 0) = 0
        svf3(d, 1) = 0
        If opt(4) < 5 Then
            f = type_f(opt(4), d)
            fo = type_f(opt(4), 1 - d)
            s_a(d) = 0
            s_z(d) = 0
            ext_d = 0
            ext_b = 0
            ws = 0
            saw = 0
            If fo > 0 Then
                GetSteel(1 - d, sp)
                s_a(d) = fo * (2 * sp(1) * sp(3) + (sp(0) - 2 * sp(3)) * sp(2))
                If f > 0 Then s_z(d) = fo * sp(3) * sp(1) * sp(1) / 3
                ext_d = sp(1)
                ext_b = sp(0)
            End If
            If f > 0 Then
                GetSteel(d, sp)
                h = sp(0) - 2 * sp(3)
                s_a(d) += f * (2 * sp(1) * sp(3) + h * sp(2))
                s_z(d) += f * sp(1) * (sp(0) ^ 3 - h ^ 3) / (6 * sp(0))
                If opt(9) = 1 Then s_z(d) += f * datf1(31) * sp(2) * h ^ 3 / (6 * sp(0))
                saw = f * sp(2) * h
                ext_d = Math.Max(ext_d, sp(0))
                ext_b = Math.Max(ext_b, sp(1))
                ws = sp(1)
            End If
        ElseIf opt(4) < 7 Then
            '角形鋼管: d 方向のせい h, 幅 w (角の丸みは断面積から除く)
            h = datf2(0, d)
            w = datf2(0, 1 - d)
            t = datf2(0, 2)
            s_a(d) = h * w - (h - 2 * t) * (w - 2 * t)
            If datf2(0, 3) > t Then s_a(d) -= (4 - Math.PI) * (datf2(0, 3) ^ 2 - (datf2(0, 3) - t) ^ 2)
            s_z(d) = (w * h ^ 3 - (w - 2 * t) * (h - 2 * t) ^ 3) / (6 * h)
            saw = 2 * t * (h - 2 * t)
            If opt(4) = 6 Then fill_a = (h - 2 * t) * (w - 2 * t)
        Else
            h = datf2(0, 0)
            w = h
            t = datf2(0, 1)
            s_a(d) = Math.PI * (h * h - (h - 2 * t) ^ 2) / 4
            s_z(d) = Math.PI * (h ^ 4 - (h - 2 * t) ^ 4) / (32 * h)
            saw = s_a(d) / 2
            If opt(4) = 8 Then fill_a = Math.PI * (h - 2 * t) ^ 2 / 4
        End If
        If opt(4) >= 5 Then
            ext_d = h
            ext_b = w
            ws = w
            If fill_a > 0 Then
                svf3(d, 0) = w
                svf3(d, 1) = h
            End If
        End If
    End Sub

    '方向 d の RC 部の軸力 N (kN) での許容曲げモーメント (kN･m), t 0 長期 1 短期;
    'rnc, rnt は軸力の限界, nb は曲げ耐力の最も大きい軸力 (充填コンクリートは nb で Nt を負担)
    Private Function MaRC(ByVal d As Integer, ByVal t As Integer, ByVal N As Double, ByRef rnc As Double, ByRef rnt As Double, ByRef nb As Double) As Double
        Dim b1, b2, b3, nc, nt, tnc, tnt, ttb, md As Double
        Dim ny As Double = RCS8.GetN(datf1(28))
        Dim fc As Double = fca(t)
        Dim ft As Double = fta(t)

        md = 0
        If opt(4) >= 5 Then
            nt = fill_a * fc * 0.001
            SetNa_T(If(opt(4) < 7, 1, 2), svf1(d, 0), svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), svf3(d, 0), svf3(d, 1), ny, _
                    b1, b2, b3, nc, nb, tnc, tnt)
            rnc = nc + nt
            rnt = tnt
            If N > nb + nt Then
                N = N - nt
            ElseIf N > nb Then
                N = nb
            End If
            SetMa_T(If(opt(4) < 7, 1, 2), svf1(d, 0), svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), N, svf3(d, 0), svf3(d, 1), ny, _
                    b1, b2, b3, nc, nb, md)
        ElseIf opt(0) = 0 Then
            SetNa_0(svf1(d, 0), svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), ny, b1, b2, b3, rnc, rnt)
            nb = b2
            If N < rnc And N > rnt Then md = GetMa_0(svf1(d, 0), svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), ny, N, b1, b2, b3)
        Else
            SetNa_1(svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), ny, b1, b2, b3, rnc, rnt, ttb)
            nb = b2
            If N < rnc And N > rnt Then md = GetMa_1(svf1(d, 1), svf1(d, 2), fc, ft, svf1(d, 3), ny, N, b1, b2, b3, ttb)
        End If
        Return md
    End Function

    '方向 d の軸力 N での累加の許容曲げモーメント (GetMethod 1 の方向は鉄骨が軸力だけを負担)
    Private Function MaTotal(ByVal d As Integer, ByVal t As Integer, ByVal N As Double) As Double
        Dim rnc, rnt, nb, v As Double
        Dim sn As Double = s_a(d) * sfa(t) * 0.001
        Dim sm As Double = s_z(d) * sfa(t) * 0.000001

        v = MaRC(d, t, N, rnc, rnt, nb)
        If GetMethod(d, opt(4)) = 1 Then
            v = MaRC(d, t, Math.Max(N - sn, Math.Min(N + sn, nb)), rnc, rnt, nb)
        ElseIf N >= rnc Then
            v = sm * (1 - (N - rnc) / sn)
        ElseIf N <= rnt Then
            v = sm * (1 - (rnt - N) / sn)
        Else
            v = v + sm
        End If
        Return Math.Max(v, 0)
    End Function

    '鋼管柱の RC 部 (rb x rd, 各面の鉄筋比 ru, 縁から rt, fc = ukt, ft = rnt): 充填被覆型は鋼管の外形
    'pyx2 (幅) x pyy2 (せい) を除く (nsgn 2 の円形鋼管は同じ面積の正方形). 戻り値 (kN): tn0 全断面圧縮,
    'nd0 釣合い, Nb 全断面引張 (これより下は鉄筋だけ), Nc = tnc 圧縮の限界, tnt 引張の限界, tmz 曲げの最大
    Public Sub SetNa_T(ByVal nsgn As Integer, ByVal rb As Double, ByVal rd As Double, ByVal rt As Double, ByVal ukt As Double, _
            ByVal rnt As Double, ByVal ru As Double, ByVal pyx2 As Double, ByVal pyy2 As Double, ByVal n0 As Double, _
            ByRef tn0 As Double, ByRef nd0 As Double, ByRef Nb As Double, ByRef Nc As Double, ByRef tmz As Double, _
            ByRef tnc As Double, ByRef tnt As Double)
        Dim i As Integer
        Dim nn, mm, mx As Double

        HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, 0.000001, Nb, mm)
        HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, Math.Atan(1), tn0, mm)
        HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, Math.Atan(n0 * ukt * (rd - rt) / (rnt + n0 * ukt) / rd), nd0, mm)
        HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, Math.PI / 2 - 0.000001, Nc, mm)
        tnc = Nc
        tnt = -2 * ru * rb * rd * rnt * 0.001
        mx = -1
        For i = 1 To 99
            HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, i * Math.PI / 200, nn, mm)
            If mm > mx Then
                mx = mm
                tmz = nn
            End If
        Next i
    End Sub

    '鋼管柱の RC 部の軸力 N (kN) での許容曲げモーメント Md (kN･m): 中立軸の位置を二分法で求める
    Public Sub SetMa_T(ByVal nsgn As Integer, ByVal rb As Double, ByVal rd As Double, ByVal rt As Double, ByVal ukt As Double, _
            ByVal rnt As Double, ByVal ru As Double, ByVal N As Double, ByVal pyx2 As Double, ByVal pyy2 As Double, _
            ByVal n0 As Double, ByVal tn0 As Double, ByVal nd0 As Double, ByVal Nb As Double, ByVal Nc As Double, _
            ByVal tmz As Double, ByRef Md As Double)
        Dim i As Integer
        Dim a, th0, th1, nn As Double

        a = ru * rb * rd
        Md = 0
        If N >= Nc Or N <= -2 * a * rnt * 0.001 Then Exit Sub
        If N <= Nb Then
            Md = (rd / 2 - rt) * (2 * a * rnt + 1000 * N) * 0.000001
            Exit Sub
        End If
        th0 = 0
        th1 = Math.PI / 2
        For i = 1 To 60
            HoleNM(nsgn, rb, rd, rt, ukt, rnt, ru, n0, pyx2, pyy2, (th0 + th1) / 2, nn, Md)
            If nn < N Then th0 = (th0 + th1) / 2 Else th1 = (th0 + th1) / 2
        Next i
    End Sub

    '中立軸が縁から rd・tan(th) の時の軸力 nn (kN) と曲げ mm (kN･m): コンクリートの縁応力は fc 以下,
    '鉄筋の応力は ft / n 以下 (n 倍して ft 以下) の大きい方, コンクリートの引張は無視
    Private Sub HoleNM(ByVal nsgn As Integer, ByVal b As Double, ByVal dd As Double, ByVal dt As Double, ByVal fc As Double, _
            ByVal ft As Double, ByVal pt As Double, ByVal n As Double, ByVal bh As Double, ByVal dh As Double, _
            ByVal th As Double, ByRef nn As Double, ByRef mm As Double)
        Dim x, s, c, y2, a As Double

        If nsgn = 2 Then
            dh = dh * Math.Sqrt(Math.PI) / 2
            bh = dh
        End If
        x = dd * Math.Tan(th)
        c = dd / 2
        a = pt * b * dd
        s = fc
        If x < dd - dt Then s = Math.Min(s, ft * x / (n * (dd - dt - x)))
        If x > dt Then s = Math.Min(s, ft * x / (n * (x - dt)))
        y2 = Math.Min(x, dd)
        nn = 0
        mm = 0
        Strip(b, 0, y2, x, c, nn, mm)
        If bh > 0 And y2 > c - dh / 2 Then Strip(-bh, c - dh / 2, Math.Min(y2, c + dh / 2), x, c, nn, mm)
        nn = (nn + a * n * (2 * x - dd)) * s / x * 0.001
        mm = (mm + a * n * (dd - 2 * dt) * (c - dt)) * s / x * 0.000001
    End Sub

    '幅 w の帯 (縁から ya..yb) の圧縮力と中心まわりのモーメント (縁応力 1 あたり x 倍)
    Private Sub Strip(ByVal w As Double, ByVal ya As Double, ByVal yb As Double, ByVal x As Double, ByVal c As Double, _
            ByRef nn As Double, ByRef mm As Double)
        nn += w * (x * (yb - ya) - (yb * yb - ya * ya) / 2)
        mm += w * (x * c * (yb - ya) - (x + c) * (yb * yb - ya * ya) / 2 + (yb ^ 3 - ya ^ 3) / 3)
    End Sub
    '方向 d の鉄骨の文字列 (PrintSteelMemb の形): H は方向 d の部材, 鉄骨のない方向は ""
    Private Function SteelText(ByVal d As Integer) As String
        Dim sp(7) As Double
        Dim k As Integer
        If opt(4) >= 5 Then
            For k = 0 To 3
                sp(k) = datf2(0, k)
            Next k
            Return RCS8.PrintSteelMemb(If(opt(4) < 7, 13, 14), sp, -1, "")
        End If
        If type_f(opt(4), d) = 0 Then Return ""
        GetSteel(d, sp)
        For k = 0 To 3
            sp(4 + k) = sp(k)
        Next k
        Return RCS8.PrintSteelMemb(If(dati2(d) = 4, 15, dati2(d)), sp, -1, "")
    End Function

    Private Function Stress(ByVal v As Double, ByVal r As Double) As String
        Return v.ToString("0") & "(" & r.ToString("0.00") & ")"
    End Function

    '****************************************
    '1ケースの印刷 (pr_xw 88 x pr_yw 24): 項目, X 方向, Y 方向の欄
    '****************************************
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim d, k, y As Integer
        Dim fnt As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim c(20) As String
        Dim rows() As String = {"", "", "B x D", "主筋 (dt)", "HOOP (pw %)", "鉄骨", "NL, NE", "ML, ME (MEd)", "QL, QE", _
            "NS+, NS-", "MS", "sMo, sNc", "rNc, rNt", "ML   (Ma)", "MS+  (Ma)", "MS-  (Ma)", "sMo / (sMo + rM)", _
            "QL   (sQa, rQa)", "QS (S)   (sQa)", "QS (RC)  (rQa)", "短期設計せん断力"}

        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)
        For y = 2 To 20
            RCS8.Print_1(g, fnt, y, 1, rows(y))
        Next y
        RCS8.Print_2(g, fnt, 1, 1, "( ) 内は検定比", 66, "M：kN･m, N, Q：kN")
        For d = 0 To 1
            If opt(1 + d) = 0 Then Continue For
            k = 14 * d
            c(1) = If(d = 0, "X方向", "Y方向")
            If opt(0) = 1 Then c(2) = "φ" & datf1(k + 1) Else c(2) = datf1(k) & " x " & datf1(k + 1)
            c(3) = Bars(d) & "-" & bar_d_c(opt(6)) & " (" & resf(d, 28).ToString("0") & ")"
            c(4) = dati1(6 * d + 1) & "-" & bar_d_c(opt(7)) & "@" & dati1(6 * d + 2) & " (" & (100 * resf(d, 29)).ToString("0.00") & ")"
            c(5) = SteelText(d)
            c(6) = datf1(k + 3).ToString("0") & ", " & datf1(k + 4).ToString("0")
            c(7) = datf1(k + 5).ToString("0") & ", " & datf1(k + 6).ToString("0") & " (" & resf(d, 30).ToString("0") & ")"
            c(8) = datf1(k + 7).ToString("0") & ", " & datf1(k + 8).ToString("0")
            c(9) = resf(d, 1).ToString("0") & ", " & resf(d, 2).ToString("0")
            c(10) = resf(d, 4).ToString("0")
            c(11) = resf(d, 11).ToString("0") & ", " & resf(d, 9).ToString("0")
            c(12) = resf(d, 19).ToString("0") & ", " & (-resf(d, 18)).ToString("0")
            For y = 0 To 2
                c(13 + y) = Stress(resf(d, 3 + Math.Sign(y)), resf(d, 22 + y)) & "  (" & resf(d, 12 + y).ToString("0") & ")"
            Next y
            c(16) = resf(d, 8).ToString("0.00")
            c(17) = Stress(resf(d, 5), resf(d, 25)) & "  (" & resf(d, 15).ToString("0") & ", " & resf(d, 17).ToString("0") & ")"
            c(18) = Stress(resf(d, 8) * resf(d, 6), resf(d, 26)) & "  (" & resf(d, 16).ToString("0") & ")"
            c(19) = Stress(resf(d, 7), resf(d, 27)) & "  (" & resf(d, 20).ToString("0") & ")"
            c(20) = qs_c(dati1(6 * d + 3))
            If dati1(6 * d + 3) = 2 Then c(20) = c(20) & "  n = " & datf1(k + 12).ToString("0.00")
            If dati1(6 * d + 3) = 1 Then c(20) = c(20) & "  h' = " & datf1(k + 11).ToString("0.00")
            For y = 1 To 20
                RCS8.Print_1(g, fnt, y, 22 + 33 * d, c(y))
            Next y
        Next d

        y = 21
        RCS8.Print_1(g, fnt, y, 1, "鉄骨 " & type_c(opt(4)) & " " & stl_c(opt(5)) & If(opt(4) < 5, If(opt(9) = 1, _
            "   ウェブの有効率 " & datf1(31).ToString("0.00"), "   ウェブの曲げ耐力を考慮しない"), "") & _
            "   地震時の検定位置：" & If(opt(3) = 0, "部材フェイス", "節点"))
        RCS8.Print_1(g, fnt, y + 1, 1, "使用材料 " & If(opt(8) = 0, "Fc", "Lc") & datf1(28) & ", " & bar_m_c(kei_mat(opt(6))) & "(主筋), " & _
            bar_m_c(kei_mat(opt(7))) & "(HOOP)   かぶり厚 " & datf1(29) & "mm")

        '-- ライン描画
        For Each y In {2, 9, 13, 16, 21}
            RCS8.PrintLine(g, 0, y * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, y * RCS8.line_h, 0, 1)
        Next
        For k = 0 To 1
            RCS8.PrintLine(g, (21 + 33 * k) * RCS8.chrx, RCS8.line_h, (21 + 33 * k) * RCS8.chrx, 21 * RCS8.line_h, 0, 1)
        Next k
        fnt.Dispose()
    End Sub

    '***************************************************
    '*  ＸＭＬデータの書き込み (046 の語彙: 形状, 材料, 方向ごとの Place, 後に結果)
    '***************************************************
    Public Sub WriteXml(ByVal sw As StreamWriter)
        Dim d, k As Integer
        Dim s As String

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "形状", XmlMod.MakeStrProp("ID", opt(0)), If(opt(0) = 0, "長方形", "円形"), 1, 0)
        XmlMod.PutElement(sw, "コンクリート材料", XmlMod.MakeStrProp("ID", opt(8)), If(opt(8) = 0, "Fc", "Lc") & FloatToStr(datf1(28), 0), 1, 0)
        XmlMod.PutElement(sw, "主筋材料", XmlMod.MakeStrProp("ID", kei_mat(opt(6))), bar_m_c(kei_mat(opt(6))), 1, 0)
        s = XmlMod.MakeStrProp("ID", kei_mat(opt(7))) & XmlMod.MakeStrProp("かぶり厚", FloatToStr(datf1(29), 0))
        XmlMod.PutElement(sw, "フープ筋材料", s, bar_m_c(kei_mat(opt(7))), 1, 0)
        XmlMod.PutElement(sw, "鉄骨形式", XmlMod.MakeStrProp("ID", opt(4)), type_c(opt(4)), 1, 0)
        XmlMod.PutElement(sw, "鉄骨材料", XmlMod.MakeStrProp("ID", opt(5)), stl_c(opt(5)), 1, 0)
        s = XmlMod.MakeStrProp("曲げ", opt(9)) & XmlMod.MakeStrProp("有効率", FloatToStr(datf1(31), 0))
        XmlMod.PutElement(sw, "ウェブ", s, "", 1, 0)
        XmlMod.PutElement(sw, "地震時検定位置", XmlMod.MakeStrProp("ID", opt(3)), If(opt(3) = 0, "部材フェイス", "節点"), 1, 0)

        For d = 0 To 1
            k = 14 * d
            XmlMod.PutTagOpen(sw, "Place", XmlMod.MakeStrProp("Status", opt(1 + d)) & XmlMod.MakeStrProp("Name", If(d = 0, "X", "Y")), 1)
            If opt(0) = 0 Then XmlMod.PutElement(sw, "B", "", FloatToStr(datf1(k), 0), 2, 0)
            XmlMod.PutElement(sw, "D", "", FloatToStr(datf1(k + 1), 0), 2, 0)
            XmlMod.PutElement(sw, "Lf", "", FloatToStr(datf1(k + 13), 0), 2, 0)
            For Each s In {"NL", "NE", "ML", "ME", "QL", "QE"}
                XmlMod.PutElement(sw, s, "", FloatToStr(datf1(k + 3 + Array.IndexOf({"NL", "NE", "ML", "ME", "QL", "QE"}, s)), 0), 2, 0)
            Next
            XmlMod.PutElement(sw, "主筋", "", dati1(6 * d) & "-" & bar_d_c(opt(6)), 2, 0)
            XmlMod.PutElement(sw, "HOOP", "", dati1(6 * d + 1) & "-" & bar_d_c(opt(7)) & "@" & dati1(6 * d + 2), 2, 0)
            s = SteelText(d)
            If s <> "" Then XmlMod.PutElement(sw, "鉄骨", "", s, 2, 0)
            s = XmlMod.MakeStrProp("Method", dati1(6 * d + 3)) & XmlMod.MakeStrProp("柱頭", dati1(6 * d + 4)) & XmlMod.MakeStrProp("柱脚", dati1(6 * d + 5))
            XmlMod.PutTagOpen(sw, "短期設計せん断力", s, 2)
            XmlMod.PutElement(sw, "梁My上", "", FloatToStr(datf1(k + 9), 0), 3, 0)
            XmlMod.PutElement(sw, "梁My下", "", FloatToStr(datf1(k + 10), 0), 3, 0)
            XmlMod.PutElement(sw, "hd", "", FloatToStr(datf1(k + 11), 0), 3, 0)
            XmlMod.PutElement(sw, "n", "", FloatToStr(datf1(k + 12), 0), 3, 0)
            XmlMod.PutTagClose(sw, "短期設計せん断力", 2)
            If err_num = 0 And opt(1 + d) = 1 Then
                XmlMod.PutElement(sw, "NS1", "", resf(d, 1).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "NS2", "", resf(d, 2).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "MS", "", resf(d, 4).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "QS", "", resf(d, 7).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "pw", "", (100 * resf(d, 29)).ToString("0.00"), 2, 0)
                XmlMod.PutElement(sw, "sMo", "", resf(d, 11).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "rNc", "", resf(d, 19).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "rNt", "", (-resf(d, 18)).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "耐力ML", "", resf(d, 12).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "耐力MS1", "", resf(d, 13).ToString("0"), 2, 0)
                XmlMod.PutElement(sw, "耐力MS2", "", resf(d, 14).ToString("0"), 2, 0)
                For Each s In {"ML", "MS1", "MS2", "QL", "QS_S", "QS_RC"}
                    XmlMod.PutElement(sw, "検定比" & s, "", resf(d, 22 + Array.IndexOf({"ML", "MS1", "MS2", "QL", "QS_S", "QS_RC"}, s)).ToString("0.00"), 2, 0)
                Next
            End If
            XmlMod.PutTagClose(sw, "Place", 1)
        Next d
    End Sub

    '********************************************************************************
    '*  ＸＭＬデータの読み込み: </Record> で計算し直して 1; 応力だけのファイル (Place の B, D,
    '*  NL, NE, ML, ME, QL, QE) も読む
    '********************************************************************************
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim str_t As String = ""
        Dim v As String
        Dim j As Integer = -1, k As Integer
        Dim mat1 As Integer = -1, mat2 As Integer = -1
        Dim dims(7) As Double

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    str_t = reader.Name
                    Select Case str_t
                        Case "形状"
                            opt(0) = XmlMod.GetIntAttr(reader, "ID")
                        Case "主筋材料"
                            mat1 = XmlMod.GetIntAttr(reader, "ID")
                        Case "フープ筋材料"
                            mat2 = XmlMod.GetIntAttr(reader, "ID")
                            datf1(29) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        Case "鉄骨形式"
                            opt(4) = XmlMod.GetIntAttr(reader, "ID")
                        Case "鉄骨材料"
                            opt(5) = XmlMod.GetIntAttr(reader, "ID")
                        Case "ウェブ"
                            opt(9) = XmlMod.GetIntAttr(reader, "曲げ")
                            datf1(31) = XmlMod.GetFloatAttr(reader, "有効率")
                        Case "地震時検定位置"
                            opt(3) = XmlMod.GetIntAttr(reader, "ID")
                        Case "Place"
                            j = Array.IndexOf({"X", "Y"}, XmlMod.GetStrAttr(reader, "Name"))
                            If j >= 0 And XmlMod.GetStrAttr(reader, "Status") <> "" Then opt(1 + j) = XmlMod.GetIntAttr(reader, "Status")
                        Case "短期設計せん断力"
                            If j >= 0 Then
                                dati1(6 * j + 3) = XmlMod.GetIntAttr(reader, "Method")
                                dati1(6 * j + 4) = XmlMod.GetIntAttr(reader, "柱頭")
                                dati1(6 * j + 5) = XmlMod.GetIntAttr(reader, "柱脚")
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    v = reader.Value
                    If str_t = "Name" Then title = v
                    If str_t = "コンクリート材料" Then XmlMod.SetConcreteData(v, opt(8), datf1(28))
                    If j >= 0 Then
                        k = Array.IndexOf({"B", "D", "", "NL", "NE", "ML", "ME", "QL", "QE", "梁My上", "梁My下", "hd", "n", "Lf"}, str_t)
                        If k >= 0 Then datf1(14 * j + k) = StrToFloat(v)
                        Select Case str_t
                            Case "主筋"
                                XmlMod.SetBarData1(v, bar_d_c, 10, dati1(6 * j), k, opt(6))
                            Case "HOOP"
                                XmlMod.SetBarData2(v, bar_d_c, 10, dati1(6 * j + 1), opt(7), dati1(6 * j + 2))
                            Case "鉄骨"
                                If opt(4) >= 5 Then
                                    XmlMod.SetMembShape(v, k, dims)
                                    For k = 0 To 3
                                        datf2(0, k) = dims(k)
                                    Next k
                                Else
                                    SetSteel(j, v)
                                End If
                        End Select
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = "Place" Then
                        j = -1
                    ElseIf reader.Name = "Record" Then
                        If mat1 >= 0 Then kei_mat(opt(6)) = mat1
                        If mat2 >= 0 Then kei_mat(opt(7)) = mat2
                        DoCalc()
                        Return 1
                    End If
                End If
            End While
        Catch
            Return 0
        End Try
        Return 0
    End Function

    'H の文字列 (H-, BH-) を部材 id の断面種類と寸法に: リストにない H は H-特殊に登録
    Private Sub SetSteel(ByVal id As Integer, ByVal v As String)
        Dim dims(7), uh(4) As Double
        Dim nShape, nIndex, k As Integer

        XmlMod.SetMembIndex(v, shape_index, shape_list, nShape, nIndex, dims)
        If nShape >= 0 And nShape <= 2 Then
            dati2(id) = nShape
            dati2(2 + id) = nIndex
        ElseIf nShape = 3 Then
            dati2(id) = 3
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
