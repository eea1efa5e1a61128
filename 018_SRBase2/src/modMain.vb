Option Strict Off
Option Explicit On

Imports System.Xml

' 埋込柱脚の設計: the start, the state and tables the form reads, and the check of the embedded
' base of an SRC (or concrete-filled / encased tube) column in X and Y by the AIJ SRC standard in
' allowable stresses: the moment is shared by the steel part and the RC part (累加強度); the
' steel part's moment and shear go into the foundation by bearing over the embedment bh, and what
' is left at the base plate (bM with the axial force bN) is checked against the base plate and
' its anchor bolts; the shear is checked for the steel part and the RC part.
Module modMain
    Public Const JOB_NAME As String = "埋込柱脚の設計"
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 4

    '鉄筋: 材料名 (kei_mat の番号), 許容応力度 (bar_ft の長期・短期の組), 名称, 断面積 (mm2)
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    Public bar_ft(3, 2) As Double
    '柱の鋼材 (cboSteelMat0; アンカーボルトは先頭の 6 種) と基準強度 F (N/mm2)
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    '断面種類 (H-細幅, H-中幅, H-広幅, BH, H-特殊) の shape_index のグループ, BH は直接入力
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}
    Public pos_c() As String = {"中柱", "側柱"}
    Public smd_c() As String = {"sMo / ( sMo + rM )", "sMo"}
    Public bn_c() As String = {"Nd - cN1", "ベース下部の曲げを最大にする軸力", "軸力を負担させない ( bN = 0 )"}

    ''' <summary>
    ''' datf1 per direction at 14*d: +0 B, +1 D (B = 0: a round column of diameter D), +3 NL, +4 NE,
    ''' +5 ML, +6 ME, +7 QL, +8 QE, +11 clear height (m), +13 calculation position (m); 9/23 base
    ''' plate Bx/By, 10/24 bolt spacing Ax/Ay, 28 Fc, 30 embedment bh. datf2 per direction: H, B, tw,
    ''' tf, r (row 0 also holds the tube: Dx, Dy, t, r or D, t).
    ''' </summary>
    Public datf1(37), datf2(1, 7) As Double
    ''' <summary>
    ''' dati1 per direction at 6*d: +0 main bars a face (round: all), +1 anchor bolts a side, +3 中柱
    ''' 0 / 側柱 1; 2 hoop spacing. dati2 0/1 shape kind, 2/3 shape_list row, 7/8 -1 for a direction
    ''' not checked. opt: 1/2 X/Y checked, 4 steel type (radType), 5 steel, 6 main bar, 7 hoop, 8
    ''' lightweight concrete, 9 bolt diameter, 10 bolt steel, 11 sMd method, 12 bN method.
    ''' </summary>
    Public dati1(11), dati2(11), opt(15) As Integer
    ''' <summary>
    ''' resf per direction: 0 NL, 1 NS+, 2 NS-, 3 ML, 4 MS, 5 QL, 6 QS (at the calculation position),
    ''' 7..9 sMo, 10..12 rMo, 17..19 bMa, 20..22 sMd, 39..41 sMd/M for the cases 長期, 短期+, 短期-;
    ''' 13 be, 14 fB (長期), 15/16 bML/bNL, 25/26 bMS+/bNS+, 29/30 bMS-/bNS-, 23/24 rQa and 27/28 sQa
    ''' (長期/短期), 31..33 ratios of bML, bMS+, bMS-, 34 QL, 35/36 QS (steel / RC), 37 bolt tension
    ''' (長期), 38 the embedment needed for no moment at the base.
    ''' </summary>
    Public resf(1, 44) As Double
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
        Dim d, k, j, o As Integer
        Dim n(2), m(2), q(2) As Double
        Dim bb, dd, z, a, aw, be, bp, dp, at, dt, pw, ab, bh As Double
        Dim sf, cf, fcc, ft, ftr, ftb, ta, bnc, bn, smo, rmo, smd, beta, fb, c As Double

        err_num = 0
        For d = 0 To 1
            For k = 0 To 44
                resf(d, k) = 0
            Next k
            dati2(7 + d) = If(opt(1 + d) = 1, 0, -1)
        Next d

        If opt(1) = 0 And opt(2) = 0 Then
            err_num = 1
        ElseIf (opt(4) = 3 And opt(1) = 0) Or (opt(4) = 4 And opt(2) = 0) Then
            err_num = 2
        End If
        For d = 0 To 1
            If dati2(7 + d) = 0 And err_num = 0 Then
                RcSize(d, bb, dd)
                If dd < 0.1 Or bb < 0 Then err_num = 3
            End If
        Next d
        For d = 0 To 1
            If dati2(7 + d) = 0 And err_num = 0 Then err_num = SteelProp(d, z, a, aw, be)
        Next d
        If err_num = 0 Then
            If datf1(28) < 0.1 Then
                err_num = 6
            ElseIf datf1(9) < 0.1 Or datf1(23) < 0.1 Then
                err_num = 7
            ElseIf (opt(1) = 1 And (datf1(10) < 0.1 Or datf1(10) >= datf1(9))) Or (opt(2) = 1 And (datf1(24) < 0.1 Or datf1(24) >= datf1(23))) Then
                err_num = 8
            ElseIf opt(9) < 1 Then
                err_num = 9
            ElseIf datf1(30) < 0.1 Then
                err_num = 10
            ElseIf opt(5) >= 6 And opt(4) <> 5 Then
                '冷間成形角形鋼管 (BCP, BCR) は角形鋼管の柱のみ
                err_num = 11
            Else
                For d = 0 To 1
                    RcSize(d, bb, dd)
                    If dati2(7 + d) = 0 And bb < 0.1 And dati1(RoundBars) < 8 Then err_num = 12
                Next d
            End If
        End If
        If err_num > 0 Then Return 0

        bh = datf1(30)
        ab = 0.75 * Math.PI * opt(9) * opt(9) / 4
        For d = 0 To 1
            If dati2(7 + d) = -1 Then Continue For
            o = 14 * d
            RcSize(d, bb, dd)
            SteelProp(d, z, a, aw, be)
            '円形は同じ面積の正方形, 主筋は 1/4 が引張側
            at = dati1(6 * d) * bar_at(opt(6))
            If bb < 0.1 Then
                dd = Math.Sqrt(Math.PI) / 2 * dd
                bb = dd
                at = dati1(RoundBars) * bar_at(opt(6)) / 4
            End If
            dt = 40 + BarDia(opt(7)) + BarDia(opt(6)) / 2
            If dati1(2) > 0 Then pw = 2 * bar_at(opt(7)) / (bb * dati1(2)) Else pw = 0
            dp = datf1(9 + o)
            bp = datf1(23 - o)

            '応力: 計算位置 (節点からの距離) の曲げ, 両方向の時の Y の NL は X の値
            n(0) = datf1(If(d = 1 And opt(1) = 1, 3, o + 3))
            n(1) = n(0) + datf1(o + 4)
            n(2) = n(0) - datf1(o + 4)
            m(0) = Math.Max(0, Math.Abs(datf1(o + 5)) - Math.Abs(datf1(o + 7)) * datf1(o + 13))
            m(1) = m(0) + Math.Max(0, Math.Abs(datf1(o + 6)) - Math.Abs(datf1(o + 8)) * datf1(o + 13))
            m(2) = m(1)
            q(0) = Math.Abs(datf1(o + 7))
            q(1) = q(0) + Math.Abs(datf1(o + 8))
            q(2) = q(1)
            resf(d, 0) = n(0) : resf(d, 1) = n(1) : resf(d, 2) = n(2)
            resf(d, 3) = m(0) : resf(d, 4) = m(1) : resf(d, 5) = q(0) : resf(d, 6) = q(1)
            resf(d, 13) = be

            For k = 0 To 2
                '長期 (k = 0) と短期の許容応力度
                j = Math.Min(k, 1)
                sf = If(k = 0, 1, 1.5)
                cf = If(k = 0, 1, 2)
                fcc = cf * datf1(28) / 3
                ft = sf * stl_f(opt(5)) / 1.5
                ftr = bar_ft(kei_mat(opt(6)), j)
                ftb = sf * stl_f(opt(10)) / 1.5
                ta = dati1(1 + 6 * d) * ab * ftb / 1000
                bnc = bp * dp * fcc / 1000
                If k = 0 Then resf(d, 37) = ta

                'ベース下部の軸力 bN (0 と Nd の間): RC 部のコンクリートの圧縮耐力 cN1 を除く, bMa が最大の軸力, 0
                Select Case opt(12)
                    Case 0
                        bn = n(k) - fcc * (bb * dd - a) / 1000
                    Case 1
                        bn = 3 / 8 * bnc - ta
                    Case Else
                        bn = 0
                End Select
                bn = Math.Max(Math.Min(0, n(k)), Math.Min(Math.Max(0, n(k)), bn))

                '鉄骨部 (軸力 bN) と RC 部 (軸力 Nd - bN) の許容曲げ, 鉄骨の負担曲げ sMd とせん断の負担率
                smo = z * ft * Math.Max(0, 1 - 1000 * Math.Abs(bn) / (a * ft)) / 1000000.0
                rmo = AllowM(bb, dd, fcc, 2 * at * ftr / 1000, at * ftr * (dd - 2 * dt) / 2000000.0, bb * dd * fcc / 1000, n(k) - bn)
                If opt(11) = 0 Then smd = m(k) * smo / Math.Max(smo + rmo, 0.001) Else smd = smo
                If m(k) > 0.001 Then beta = Math.Min(1, smd / m(k)) Else beta = smo / Math.Max(smo + rmo, 0.001)

                '支圧強度 fB = √(B / be)・fc (12・fc まで), 側柱は 2・ah・σ / (s・be) まで
                fb = Math.Min(Math.Sqrt(bb / be), 12) * fcc
                If dati1(3 + 6 * d) = 1 And dati1(2) > 0 Then
                    fb = Math.Min(fb, 2 * bar_at(opt(7)) * bar_ft(kei_mat(opt(7)), j) / (dati1(2) * be))
                End If
                If k = 0 Then resf(d, 14) = fb

                resf(d, 7 + k) = smo
                resf(d, 10 + k) = rmo
                resf(d, 20 + k) = smd
                resf(d, 39 + k) = beta
                resf(d, {15, 25, 29}(k)) = BaseM(smd, beta * q(k), bh, be, fb)
                resf(d, {16, 26, 30}(k)) = bn
                resf(d, 17 + k) = AllowM(bp, dp, fcc, 2 * ta, ta * datf1(10 + o) / 2000, bnc, bn)
                resf(d, 31 + k) = resf(d, {15, 25, 29}(k)) / Math.Max(resf(d, 17 + k), 0.001)

                'せん断: 鉄骨部 aw・ft / √3, RC 部 b・j・fs (短期 b・j・(1.5 fs + 0.5・wft・(pw - 0.002)))
                c = RCS8.ConcreteFs(datf1(28), opt(8))
                If k > 0 Then c = 1.5 * c + 0.5 * Math.Min(bar_ft(kei_mat(opt(7)), 1), 390) * Math.Max(0, Math.Min(pw, 0.012) - 0.002)
                resf(d, 27 + j) = aw * ft / Math.Sqrt(3) / 1000
                resf(d, 23 + j) = bb * 7 / 8 * (dd - dt) * c / 1000
                If k = 0 Then
                    resf(d, 34) = Math.Max(beta * q(0) / resf(d, 27), (1 - beta) * q(0) / resf(d, 23))
                Else
                    resf(d, 35) = Math.Max(resf(d, 35), beta * q(k) / resf(d, 28))
                    resf(d, 36) = Math.Max(resf(d, 36), (1 - beta) * q(k) / resf(d, 24))
                End If
            Next k

            '参考: 鉄骨の短期許容曲げ sMo と内のり高からのせん断 2・sMo / h0 で, ベース位置の曲げが 0 になる埋込み長さ
            smo = z * stl_f(opt(5)) / 1000000.0
            c = 0
            If datf1(o + 11) > 0.001 Then c = 2 * smo / datf1(o + 11) * 1000 / (be * fb)
            resf(d, 38) = c + Math.Sqrt(2 * c * c + 4000000.0 * smo / (be * fb))
        Next d

        Return 1
    End Function

    '方向 d の RC 断面: 幅 B, せい D (B = 0 は円形で D は直径); 両方向の時の Y は X の D x B
    Private Sub RcSize(ByVal d As Integer, ByRef bb As Double, ByRef dd As Double)
        If d = 1 And opt(1) = 1 Then
            bb = datf1(1)
            dd = datf1(0)
            If dd < 0.1 Then
                dd = bb
                bb = 0
            End If
        Else
            bb = datf1(14 * d)
            dd = datf1(14 * d + 1)
        End If
    End Sub

    '方向 d の鉄骨: 断面係数 z (mm3), 断面積 a, せん断に有効な断面積 aw (mm2), 支圧幅 be (mm)
    '(H 形鋼単材の弱軸側はウェブ面で受ける); 戻り値 0 か err_num (4 部材の指定なし, 5 寸法の誤り)
    Private Function SteelProp(ByVal d As Integer, ByRef z As Double, ByRef a As Double, ByRef aw As Double, ByRef be As Double) As Integer
        Dim sp(4), ai(7) As Double
        Dim s As Integer = d
        Dim k As Integer

        If opt(4) = 5 Then
            For k = 0 To 3
                sp(k) = datf2(0, k)
            Next k
            If sp(0) < 0.1 Or sp(1) < 0.1 Or 2 * sp(2) + 0.1 > Math.Min(sp(0), sp(1)) Or (sp(3) > 0.1 And sp(3) < sp(2) + 0.1) Then Return 5
            If d = 1 Then
                sp(0) = datf2(0, 1)
                sp(1) = datf2(0, 0)
            End If
            RCS8.MembBox(sp, ai)
            aw = 2 * sp(2) * (sp(0) - 2 * sp(2))
            be = 3.6 * sp(2)
        ElseIf opt(4) = 6 Then
            sp(0) = datf2(0, 0)
            sp(1) = datf2(0, 1)
            If sp(0) < 0.1 Or sp(1) < 0.1 Or 2 * sp(1) + 0.1 > sp(0) Then Return 5
            RCS8.MembPipe(sp, ai)
            aw = 50 * ai(0)
            be = 0.4 * sp(0)
        Else
            If opt(4) = 3 Then s = 0
            If opt(4) = 4 Then s = 1
            If GetSteel(s, sp) <> 3 And dati2(2 + s) = 0 Then Return 4
            If sp(0) < 0.1 Or sp(1) < 0.1 Or sp(2) < 0.1 Or sp(3) < 0.1 Or 2 * sp(3) + 0.1 > sp(0) Then Return 5
            RCS8.MembHp(sp, ai)
            If s = d Then
                aw = sp(2) * (sp(0) - 2 * sp(3))
                be = sp(2) + 2 * (sp(3) + sp(4))
            Else
                ai(3) = ai(4)
                aw = 2 * sp(1) * sp(3)
                be = sp(0)
            End If
        End If
        z = 1000 * ai(3)
        a = 100 * ai(0)
        Return 0
    End Function

    'H 形鋼 s の H, B, tw, tf, r; 戻り値は断面種類 (3 は BH)
    Private Function GetSteel(ByVal s As Integer, ByRef sp() As Double) As Integer
        Dim k As Integer
        For k = 0 To 4
            If dati2(s) = 3 Then sp(k) = datf2(s, k) Else sp(k) = shape_list(dati2(2 + s), k)
        Next k
        Return dati2(s)
    End Function

    '円形柱の主筋の全本数 (計算する最初の方向の本数)
    Private Function RoundBars() As Integer
        Return If(opt(1) = 1, 0, 6)
    End Function

    Private Function BarDia(ByVal i As Integer) As Double
        Return Val(Mid(bar_d_c(i), 2))
    End Function

    '埋込み部の支圧 (幅 be, 支圧強度 fb) で鉄骨の曲げ m (kN･m) とせん断 q (kN) を基礎に伝えた後の
    'ベース位置の曲げ: 上下の支圧域 (埋込み長さ bh) の釣合い
    Private Function BaseM(ByVal m As Double, ByVal q As Double, ByVal bh As Double, ByVal be As Double, ByVal fb As Double) As Double
        Dim c As Double = 1000 * q / (be * fb)
        If bh >= c Then
            m = m + q * bh / 2000 - be * fb * (bh * bh - c * c) / 4000000.0
        Else
            m = m + q * bh / 1000 - be * fb * bh * bh / 2000000.0
        End If
        Return Math.Max(0, m)
    End Function

    '軸力 nd (kN) の時の許容曲げ (kN･m): 幅 b, せい d (mm), 許容圧縮 fc の矩形の圧縮域に, 引張耐力 ant (kN)
    'の引張材 (ベースプレートとアンカーボルト, RC 部と主筋) の曲げ am0 を加える; bnc = b・d・fc (kN)
    Private Function AllowM(ByVal b As Double, ByVal d As Double, ByVal fc As Double, ByVal ant As Double, ByVal am0 As Double, ByVal bnc As Double, ByVal nd As Double) As Double
        Dim pc As Double = (nd + ant / 2) / bnc
        If nd <= -ant Or nd >= bnc + ant / 2 Then Return 0
        If pc <= 0 Then Return am0 * (nd + ant) / (ant / 2)
        If pc > 1 Then Return am0 * (bnc + ant / 2 - nd) / ant
        If pc < 0.5 Then Return am0 + pc * (0.75 - pc) * b * d * d * fc / 1500000.0
        Return am0 + (1 - pc) * b * d * d * fc / 6000000.0
    End Function

    '鉄骨の文字列 (H, BH は方向 d の部材; 鋼管は PrintSteelMemb の 13, 14)
    Private Function SteelText(ByVal d As Integer) As String
        Dim sp(7) As Double
        Dim k, s As Integer
        If opt(4) >= 5 Then
            For k = 0 To 3
                sp(k) = datf2(0, k)
            Next k
            Return RCS8.PrintSteelMemb(8 + opt(4), sp, -1, "")
        End If
        s = GetSteel(d, sp)
        If sp(0) < 0.001 Then Return ""
        For k = 0 To 3
            sp(4 + k) = sp(k)
        Next k
        Return RCS8.PrintSteelMemb(If(s = 4, 15, s), sp, -1, "")
    End Function

    '方向 d の表示値 (ラベルの順: NS+, NS-, MS, bML, bMS+, bNS+, bMS-, bNS-, 検定比 bML, bMS+, bMS-, QL,
    'QS, 必要 bh)
    Private Function ResText(ByVal d As Integer) As String()
        Dim r(13) As String
        Dim k As Integer
        Dim ind() As Integer = {1, 2, 4, 15, 25, 26, 29, 30, 31, 32, 33, 34, 35, 38}
        For k = 0 To 13
            If k >= 8 And k <= 12 Then
                r(k) = Math.Max(resf(d, ind(k)), If(k = 12, resf(d, 36), 0)).ToString("0.00")
            Else
                r(k) = resf(d, ind(k)).ToString("0")
            End If
        Next k
        Return r
    End Function

    '****************************************
    '1ケースの印刷 (pr_xw 88 x pr_yw 25)
    '****************************************
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim d, y, o As Integer
        Dim bb, dd As Double
        Dim r() As String
        Dim fnt As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim rows() As String = {"", "", "", "柱  B x D  mm", "主筋", "鉄骨", "NL, NE  kN", "ML, ME  kN･m", "QL, QE  kN", _
            "計算位置, 内のり高  m", "NS＋, NS－, MS", "sMo, rMo  長期", "sMo, rMo  短期", "be  mm, fB  N/mm2", _
            "bML, bNL", "bMS＋, bNS＋", "bMS－, bNS－", "bMa 長期, 短期＋, 短期－", "検定比 bML, bMS＋, bMS－", _
            "検定比 QL, QS(S), QS(RC)", "必要 bh  mm"}

        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)
        For y = 3 To 20
            RCS8.Print_1(g, fnt, y, 1, rows(y))
        Next y
        For d = 0 To 1
            RCS8.Print_1(g, fnt, 2, 28 + 30 * d, If(d = 0, "X方向", "Y方向"))
            If dati2(7 + d) = -1 Then Continue For
            o = 14 * d
            RcSize(d, bb, dd)
            r = ResText(d)
            RCS8.Print_1(g, fnt, 3, 28 + 30 * d, If(bb < 0.1, "φ " & dd, bb & " x " & dd))
            RCS8.Print_1(g, fnt, 4, 28 + 30 * d, dati1(6 * d) & "-" & bar_d_c(opt(6)) & "  " & pos_c(dati1(3 + 6 * d)))
            RCS8.Print_1(g, fnt, 5, 28 + 30 * d, SteelText(If(opt(4) = 3, 0, If(opt(4) = 4, 1, d))))
            RCS8.Print_1(g, fnt, 6, 28 + 30 * d, resf(d, 0) & ", " & datf1(o + 4))
            RCS8.Print_1(g, fnt, 7, 28 + 30 * d, datf1(o + 5) & ", " & datf1(o + 6))
            RCS8.Print_1(g, fnt, 8, 28 + 30 * d, datf1(o + 7) & ", " & datf1(o + 8))
            RCS8.Print_1(g, fnt, 9, 28 + 30 * d, datf1(o + 13).ToString("0.00") & ", " & datf1(o + 11).ToString("0.00"))
            RCS8.Print_1(g, fnt, 10, 28 + 30 * d, r(0) & ", " & r(1) & ", " & r(2))
            RCS8.Print_1(g, fnt, 11, 28 + 30 * d, resf(d, 7).ToString("0") & ", " & resf(d, 10).ToString("0"))
            RCS8.Print_1(g, fnt, 12, 28 + 30 * d, resf(d, 8).ToString("0") & ", " & resf(d, 11).ToString("0"))
            RCS8.Print_1(g, fnt, 13, 28 + 30 * d, resf(d, 13).ToString("0") & ", " & resf(d, 14).ToString("0.0"))
            RCS8.Print_1(g, fnt, 14, 28 + 30 * d, r(3) & ", " & resf(d, 16).ToString("0"))
            RCS8.Print_1(g, fnt, 15, 28 + 30 * d, r(4) & ", " & r(5))
            RCS8.Print_1(g, fnt, 16, 28 + 30 * d, r(6) & ", " & r(7))
            RCS8.Print_1(g, fnt, 17, 28 + 30 * d, resf(d, 17).ToString("0") & ", " & resf(d, 18).ToString("0") & ", " & resf(d, 19).ToString("0"))
            RCS8.Print_1(g, fnt, 18, 28 + 30 * d, r(8) & ", " & r(9) & ", " & r(10))
            RCS8.Print_1(g, fnt, 19, 28 + 30 * d, r(11) & ", " & resf(d, 35).ToString("0.00") & ", " & resf(d, 36).ToString("0.00"))
            RCS8.Print_1(g, fnt, 20, 28 + 30 * d, r(13))
        Next d

        y = 21
        RCS8.Print_1(g, fnt, y, 1, "ベース " & datf1(9) & " x " & datf1(23) & "mm  アンカーボルト X " & dati1(1) & "-M" & opt(9) & ", Y " & _
            dati1(7) & "-M" & opt(9) & ", Ax " & datf1(10) & ", Ay " & datf1(24) & "mm (" & stl_c(opt(10)) & ")")
        RCS8.Print_1(g, fnt, y + 1, 1, "埋込み長さ " & datf1(30) & "mm  使用材料 " & If(opt(8) = 0, "Fc", "Lc") & datf1(28) & ", " & bar_m_c(kei_mat(opt(6))) & _
            "(主筋), " & bar_m_c(kei_mat(opt(7))) & "(HOOP " & bar_d_c(opt(7)) & "@" & dati1(2) & "), 鉄骨 " & stl_c(opt(5)))
        RCS8.Print_1(g, fnt, y + 2, 1, "sMd：" & smd_c(opt(11)) & "   bN：" & bn_c(opt(12)))
        RCS8.Print_1(g, fnt, y + 2, 70, "M：kN･m, N, Q：kN")

        For Each y In {3, 10, 21}
            RCS8.PrintLine(g, 0, y * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, y * RCS8.line_h, 0, 1)
        Next
        For d = 0 To 1
            RCS8.PrintLine(g, (27 + 30 * d) * RCS8.chrx, 2 * RCS8.line_h, (27 + 30 * d) * RCS8.chrx, 21 * RCS8.line_h, 0, 1)
        Next d
        fnt.Dispose()
    End Sub

    '***************************************************
    '*  ＸＭＬデータの書き込み (入力, 鉄筋と材料, 後に結果)
    '***************************************************
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim d, k As Integer
        Dim s As String
        Dim tags() As String = {"B", "D", "", "NL", "NE", "ML", "ME", "QL", "QE", "", "", "内のり高", "", "計算位置"}
        Dim res() As String = {"NS1", "NS2", "MS", "bML", "bMS1", "bNS1", "bMS2", "bNS2", "検定比bML", "検定比bMS1", "検定比bMS2", "検定比QL", "検定比QS", "必要bh"}

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "計算方向", XmlMod.MakeStrProp("X", opt(1)) & XmlMod.MakeStrProp("Y", opt(2)), "", 1, 0)
        XmlMod.PutElement(sw, "コンクリート材料", "", If(opt(8) = 0, "Fc", "Lc") & FloatToStr(datf1(28), 0), 1, 0)
        XmlMod.PutElement(sw, "主筋材料", XmlMod.MakeStrProp("ID", kei_mat(opt(6))), bar_m_c(kei_mat(opt(6))), 1, 0)
        XmlMod.PutElement(sw, "HOOP材料", XmlMod.MakeStrProp("ID", kei_mat(opt(7))), bar_m_c(kei_mat(opt(7))), 1, 0)
        XmlMod.PutElement(sw, "HOOP", "", bar_d_c(opt(7)) & "@" & dati1(2), 1, 0)
        XmlMod.PutElement(sw, "鉄骨材料", XmlMod.MakeStrProp("ID", opt(5)), stl_c(opt(5)), 1, 0)
        XmlMod.PutElement(sw, "全体形状", XmlMod.MakeStrProp("ID", opt(4)), If(opt(4) >= 5, SteelText(0), ""), 1, 0)
        XmlMod.PutElement(sw, "ベースプレート", XmlMod.MakeStrProp("Bx", FloatToStr(datf1(9), 0)) & XmlMod.MakeStrProp("By", FloatToStr(datf1(23), 0)), "", 1, 0)
        s = XmlMod.MakeStrProp("ID", opt(10)) & XmlMod.MakeStrProp("径", opt(9)) & XmlMod.MakeStrProp("Ax", FloatToStr(datf1(10), 0)) & XmlMod.MakeStrProp("Ay", FloatToStr(datf1(24), 0))
        XmlMod.PutElement(sw, "アンカーボルト", s, stl_c(opt(10)), 1, 0)
        XmlMod.PutElement(sw, "埋込み長さ", "", FloatToStr(datf1(30), 0), 1, 0)
        XmlMod.PutElement(sw, "計算制御", XmlMod.MakeStrProp("sMd", opt(11)) & XmlMod.MakeStrProp("bN", opt(12)), "", 1, 0)

        For d = 0 To 1
            XmlMod.PutTagOpen(sw, "Place", XmlMod.MakeStrProp("Name", If(d = 0, "X方向", "Y方向")), 1)
            For k = 0 To 13
                If tags(k) <> "" Then XmlMod.PutElement(sw, tags(k), "", FloatToStr(datf1(14 * d + k), 0), 2, 0)
            Next k
            XmlMod.PutElement(sw, "柱位置", XmlMod.MakeStrProp("ID", dati1(3 + 6 * d)), pos_c(dati1(3 + 6 * d)), 2, 0)
            XmlMod.PutElement(sw, "主筋", "", dati1(6 * d) & "-" & bar_d_c(opt(6)), 2, 0)
            XmlMod.PutElement(sw, "アンカーボルト本数", "", CStr(dati1(1 + 6 * d)), 2, 0)
            If opt(4) < 5 Then
                s = SteelText(d)
                If s <> "" Then XmlMod.PutElement(sw, "鉄骨", "", s, 2, 0)
            End If
            XmlMod.PutTagClose(sw, "Place", 1)
        Next d

        If err_num <> 0 Then Exit Sub
        For d = 0 To 1
            If dati2(7 + d) = -1 Then Continue For
            XmlMod.PutTagOpen(sw, "検定", XmlMod.MakeStrProp("Name", If(d = 0, "X方向", "Y方向")), 1)
            For k = 0 To 13
                XmlMod.PutElement(sw, res(k), "", ResText(d)(k), 2, 0)
            Next k
            XmlMod.PutTagClose(sw, "検定", 1)
        Next d
    End Sub

    '****************************************
    '*  ＸＭＬデータの読み込み: </Record> で 1
    '****************************************
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim str_t As String = ""
        Dim v As String
        Dim id As Integer = -1, n As Integer = -1, k As Integer
        Dim mat1 As Integer = -1, mat2 As Integer = -1
        Dim dims(7) As Double
        Dim tags() As String = {"B", "D", "", "NL", "NE", "ML", "ME", "QL", "QE", "", "", "内のり高", "", "計算位置"}

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    str_t = reader.Name
                    Select Case str_t
                        Case "Place"
                            n = n + 1
                            If n <= 1 Then id = n
                        Case "計算方向"
                            opt(1) = XmlMod.GetIntAttr(reader, "X")
                            opt(2) = XmlMod.GetIntAttr(reader, "Y")
                        Case "主筋材料"
                            mat1 = XmlMod.GetIntAttr(reader, "ID")
                        Case "HOOP材料"
                            mat2 = XmlMod.GetIntAttr(reader, "ID")
                        Case "鉄骨材料"
                            opt(5) = XmlMod.GetIntAttr(reader, "ID")
                        Case "全体形状"
                            opt(4) = XmlMod.GetIntAttr(reader, "ID")
                        Case "ベースプレート"
                            datf1(9) = XmlMod.GetFloatAttr(reader, "Bx")
                            datf1(23) = XmlMod.GetFloatAttr(reader, "By")
                        Case "アンカーボルト"
                            opt(10) = XmlMod.GetIntAttr(reader, "ID")
                            opt(9) = XmlMod.GetIntAttr(reader, "径")
                            datf1(10) = XmlMod.GetFloatAttr(reader, "Ax")
                            datf1(24) = XmlMod.GetFloatAttr(reader, "Ay")
                        Case "計算制御"
                            opt(11) = XmlMod.GetIntAttr(reader, "sMd")
                            opt(12) = XmlMod.GetIntAttr(reader, "bN")
                        Case "柱位置"
                            If id >= 0 Then dati1(3 + 6 * id) = XmlMod.GetIntAttr(reader, "ID")
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    v = reader.Value
                    Select Case str_t
                        Case "Name"
                            title = v
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(v, opt(8), datf1(28))
                        Case "HOOP"
                            XmlMod.SetBarData2(v, bar_d_c, 10, 0, opt(7), dati1(2))
                        Case "全体形状"
                            XmlMod.SetMembShape(v, k, dims)
                            For k = 0 To 3
                                datf2(0, k) = dims(k)
                            Next k
                        Case "埋込み長さ"
                            datf1(30) = StrToFloat(v)
                    End Select
                    If id >= 0 Then
                        k = Array.IndexOf(tags, str_t)
                        If k >= 0 Then datf1(14 * id + k) = StrToFloat(v)
                        Select Case str_t
                            Case "主筋"
                                XmlMod.SetBarData1(v, bar_d_c, 10, dati1(6 * id), 0, opt(6))
                            Case "アンカーボルト本数"
                                dati1(1 + 6 * id) = StrToInt(v)
                            Case "鉄骨"
                                SetSteel(id, v)
                        End Select
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = "Place" Then
                        id = -1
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

    '鉄骨の文字列 (H-, BH-) を方向 id の断面種類と寸法に: リストにない H は H-特殊に登録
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
