Option Strict Off
Option Explicit On

Imports System.Xml

' 大梁の設計 (SRC): the start, the state and tables the form reads, and the check of an SRC girder
' at five sections (左端, 継手, 中央, 継手, 右端) by the AIJ SRC standard in allowable stresses: the
' strengths of the steel part and the RC part are added (累加強度), and the shear is shared in
' proportion to the moment each part carries.
Module modMain
    ''' <summary>
    ''' JOB_ID1 and JOB_ID2 go to RCS8.SetUserInfo at start, and frmMain builds the binary file's
    ''' type ID from them through GetDataID, so changing either stops existing files from loading as
    ''' the current format.
    ''' </summary>
    Public Const JOB_NAME As String = "大梁の設計"
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 1

    '鉄筋: 材料名 (kei_mat の番号), 許容応力度 (bar_ft の長期・短期の組, 6 は D29 以上の長期, 7 は
    'せん断補強筋の長期), 径, 断面積 (mm2)
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    ''' <summary>
    ''' DoCalc uses entry 6 as the cap on the long-term main-bar ft when opt(12) is 6 or more, and
    ''' entry 7 as the long-term stirrup strength wft(0).
    ''' </summary>
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    ''' <summary>
    ''' Indexed like bar_d_c. opt(12) picks the main bar and opt(13) the stirrup, so BarAt is the
    ''' bar count times bar_at(opt(12)).
    ''' </summary>
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    ''' <summary>
    ''' Row is a material number reached through kei_mat(bar index), column 0 long-term and 1
    ''' short-term.
    ''' </summary>
    Public bar_ft(3, 2) As Double
    'フランジのボルト
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    ''' <summary>
    ''' DoCalc adds 2 to this diameter for each flange hole it deducts at a joint.
    ''' </summary>
    Public blt_r() As Double = {12, 16, 20, 22, 24}
    '鉄骨材料と基準強度 F (N/mm2)
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}
    ''' <summary>
    ''' opt(4) picks the grade for the end members and opt(5) for the centre member, which the
    ''' joints also use.
    ''' </summary>
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440}
    '断面種類 (H-細幅, H-中幅, H-広幅, BH, H-特殊) の shape_index のグループ, BH は直接入力
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}
    '検定位置, 地震時の断面検定位置 (opt(10)), RC部の短期設計せん断力 (opt(11))
    Public sec_c() As String = {"左端", "継手", "中央", "継手", "右端"}
    ''' <summary>
    ''' face_c is indexed by opt(10) and qs_c by opt(11). The order of qs_c must match the cases 0,
    ''' 1 and else in DoCalc's Select Case.
    ''' </summary>
    Public face_c() As String = {"部材フェイス", "節点"}
    Public qs_c() As String = {"( rMd / M )・Qd", "( rMd / M )・QL + Σ rMy / L'", "( rMd / M )・( QL + n・QE )"}

    ''' <summary>
    ''' datf1 per end i (0 left, 1 centre, 2 right) at i*10: +0 B, +1 D, +3 ML, +4 ME, +5 QL (ends);
    ''' 6 QE, 7 member length (m), 8/28 calculation position, 9/29 joint length (m, left/right), 30
    ''' Fc, 31 cover, 32 QE factor n, 34/35 web efficiency at the ends / joints. datf2 per steel
    ''' member (0 left end, 1 centre, 2 right end): H, B, tw, tf, r.
    ''' </summary>
    Public datf1(41), datf2(2, 7) As Double
    ''' <summary>
    ''' dati1 per end at i*6: +0/+1 top bars (1st/2nd layer), +2/+3 bottom bars, +4 stirrup legs, +5
    ''' spacing. dati2 0..2 shape kind and 3..5 shape_list row of each steel member, 10..14 section
    ''' flags (-1 not checked). opt: 0 hunch, 1 left and centre only, 2 lightweight concrete, 3 bolt,
    ''' 4/5 steel grade end/centre, 6 web bending, 7 bolt holes at the joint, 8 right = left, 9 centre
    ''' = left, 10 seismic check position, 11 QS method, 12 main bar, 13 stirrup.
    ''' </summary>
    Public dati1(17), dati2(19), opt(19) As Integer
    ''' <summary>
    ''' resf per section d: 0 ML, 1/2 MS top/bottom tension, 3 ME, 4 α long, 5 QL, 6 QE, 7/8 sMa
    ''' long/short, 9 rMa long, 10 ΣrMy/L', 11/12 rMa short top/bottom, 13..19 ratios of ML, MS上,
    ''' MS下, QL(S), QL(RC), QS(S), QS(RC), 20/21 sQa long/short, 22 rQa long, 23 sMd/M, 24 pw, 25
    ''' rQa short, 26 RC design QS, 27 α short, 28 sZ (cm3).
    ''' </summary>
    Public resf(4, 28) As Double
    ''' <summary>
    ''' Maps a bar-size index to a material index for bar_m_c and bar_ft. ReadXml sets only the
    ''' entries at opt(12) and opt(13).
    ''' </summary>
    Public kei_mat(10) As Integer
    Public title As String
    Public l_name, r_name As String '左右端の名称
    ''' <summary>
    ''' -1 means not calculated. DoCalc sets 0 on success or 1 to 8, the codes ShowResult turns into
    ''' messages.
    ''' </summary>
    Public err_num As Integer = -1

    '形鋼寸法リスト, 構造特性データリスト, その登録範囲
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    ''' <summary>
    ''' Loaders clear this with ResetShapeIndex, and CheckUserH registers built-up H shapes into it.
    ''' </summary>
    Public shape_index(6, 2) As Integer

    '検定位置ごとの RC 断面 (datf1/dati1 の端) と鉄骨部材
    Private ReadOnly sec_rc() As Integer = {0, 1, 1, 1, 2}

    ''' <summary>
    ''' Windows Forms needs the UI thread in a single-threaded apartment, which this attribute sets
    ''' for Main.
    ''' </summary>
    <STAThread()>
    Sub Main()
        ' When RCS8.SetUserInfo returns False, the application exits before any form is created.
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
        ' Works on the shared working variables only, so a record must be loaded into them
        ' (GetOneData or ReadXml) before the call and stored afterwards (PutOneData).
        Dim d, i, k, p As Integer
        Dim x(4), bb(2), dd(2), ml(2), mev(2), ql(2), sp(4), dt(1), at(1), rmy(2, 1) As Double
        Dim L, fs, ft(1), wft(1), f, zf, zw, bn, eta, aw, m, q, qs, rd, rj, pw, beta, ms As Double

        ' All of resf is zeroed first, so an input error returns with every result at zero rather
        ' than leaving old values.
        err_num = 0
        For d = 0 To 4
            For k = 0 To 28
                resf(d, k) = 0
            Next k
        Next d

        '端部の値 (左端と中央のみの時は右端を左端と同じに)
        L = datf1(7)
        ' With opt(1) the right end takes the left end's loads. Without a hunch (opt(0)=0) all
        ' three B and D come from the left end.
        For i = 0 To 2
            p = i
            If opt(1) = 1 And i = 2 Then p = 0
            ml(i) = Math.Abs(datf1(10 * p + 3))
            mev(i) = Math.Abs(datf1(10 * p + 4))
            ql(i) = Math.Abs(datf1(10 * p + 5))
            '端部にハンチがなければ断面は左端に同じ
            If opt(0) = 0 Then p = 0
            bb(i) = datf1(10 * p)
            dd(i) = datf1(10 * p + 1)
        Next i
        ml(1) = Math.Abs(datf1(13))
        mev(1) = Math.Abs(datf1(14))
        ' Check positions in m from the left node. For example L=8, Lf 0.4 and Lj 1.2 on both
        ' sides give 0.4, 1.2, 4, 6.8 and 7.6.
        x(0) = datf1(8)
        x(1) = datf1(9)
        x(2) = L / 2
        x(3) = L - datf1(29)
        x(4) = L - datf1(28)
        ' Left-and-centre-only input mirrors the left positions to the right.
        If opt(1) = 1 Then
            x(3) = L - datf1(9)
            x(4) = L - datf1(8)
        End If

        '検定する位置 (継手長のない継手, 左端と中央のみの時の右側は検定しない)
        For d = 0 To 4
            ' Flags 0 mean checked. Sections are skipped with -1: a joint whose length is under
            ' 0.001, and both right-hand sections under opt(1).
            dati2(10 + d) = 0
        Next d
        If datf1(9) < 0.001 Then dati2(11) = -1
        If datf1(29) < 0.001 Or opt(1) = 1 Then dati2(13) = -1
        If opt(1) = 1 Then dati2(14) = -1

        For d = 0 To 4
            ' The err_num test stops at the first faulty section. Within a section the tests run
            ' in order: missing sizes 1, RC width under steel B 7, RC depth under steel H 8, bars
            ' too close 6.
            If dati2(10 + d) = 0 And err_num = 0 Then
                p = sec_rc(d)
                GetSteel(SteelPos(d), sp)
                If bb(p) < 10 Or dd(p) < 10 Or sp(0) < 0.001 Or sp(1) < 0.001 Or sp(2) < 0.001 Or sp(3) < 0.001 Then
                    err_num = 1
                ElseIf bb(p) < sp(1) Then
                    err_num = 7
                ElseIf dd(p) < sp(0) Then
                    err_num = 8
                Else
                    '主筋の重心が鉄骨の外になければ有効せいは確保できない
                    For k = 0 To 1
                        ' The bar centroid must lie outside the steel. For example D=800 and H=600
                        ' leave 100 on each side, so dt of 100 or more gives error 6.
                        If 2 * BarDt(d, k) >= dd(p) - sp(0) Then err_num = 6
                    Next k
                End If
            End If
        Next d
        If err_num = 0 Then
            ' Both calculation positions must lie on their own side of midspan, which also keeps
            ' x(0), x(2) and x(4) distinct for Parabola. For example L=8 with a right position of
            ' 4 gives x(4)=4 and error 2.
            If L < 0.001 Or x(0) >= L / 2 Or x(4) <= L / 2 Then
                err_num = 2
            ElseIf (dati2(11) = 0 And x(1) <= x(0)) Or (dati2(13) = 0 And x(3) >= x(4)) Or x(1) >= x(3) Then
                err_num = 3
            ElseIf datf1(30) < 0.001 Then
                err_num = 4
            ElseIf opt(11) = 2 And datf1(32) < 1 Then
                err_num = 5
            End If
        End If
        If err_num > 0 Then Return 0

        '許容応力度: コンクリートのせん断, 主筋 (D29 以上の長期は bar_si(6)), せん断補強筋 (短期 390 まで)
        fs = RCS8.ConcreteFs(datf1(30), opt(2))
        ft(0) = bar_ft(kei_mat(opt(12)), 0)
        ft(1) = bar_ft(kei_mat(opt(12)), 1)
        If opt(12) >= 6 And ft(0) > bar_si(6) Then ft(0) = bar_si(6)
        wft(0) = bar_si(7)
        ' The short-term stirrup strength is capped at 390 whatever the material.
        wft(1) = Math.Min(bar_ft(kei_mat(opt(13)), 1), 390)

        'ΣrMy/L': 両端の RC 部の降伏曲げ (0.9・at・σy・d), 上端引張と他端の下端引張の組の大きい方
        If opt(11) = 1 Then
            For i = 0 To 2 Step 2
                For k = 0 To 1
                    ' BarAt and BarDt with 2*i pick sections 0 and 4, the two ends. N·mm times
                    ' 1e-6 gives kN·m.
                    rmy(i, k) = 0.9 * BarAt(2 * i, k) * ft(1) * (dd(i) - BarDt(2 * i, k)) * 0.000001
                Next k
            Next i
            ' Sway in either direction pairs the top bars at one end with the bottom bars at the
            ' other, and the larger pair is kept.
            m = Math.Max(rmy(0, 0) + rmy(2, 1), rmy(0, 1) + rmy(2, 0))
            For d = 0 To 4
                ' Divided by the clear span x(4)-x(0) in m to give kN, the same for every section.
                ' For example 900 kN·m over 7.2 m gives 125 kN.
                resf(d, 10) = m / (x(4) - x(0))
            Next d
        End If

        For d = 0 To 4
            If dati2(10 + d) = -1 Then Continue For
            p = sec_rc(d)

            '応力: ML は両端と中央を通る放物線 (正は上端引張), ME は節点の値の直線 (部材フェイス
            'で検定する時の端部と継手), QL は両端の間の直線, QE は一定
            m = Parabola(x(d), x(0), ml(0), x(2), -ml(1), x(4), ml(2))
            ' ME runs linearly from +mev(0) at the left node to -mev(2) at the right. For example
            ' 300 at both ends with L=8 gives 150 at x=2.
            q = mev(0) - (mev(0) + mev(2)) * x(d) / L
            ' With opt(10)=1 the ends use the nodal values instead of the values at the
            ' calculation position. The centre takes the larger of its own input and the
            ' interpolated value.
            If d = 0 And opt(10) = 1 Then q = mev(0)
            If d = 4 And opt(10) = 1 Then q = -mev(2)
            If d = 2 Then q = Math.Max(mev(1), Math.Abs(q))
            resf(d, 0) = Math.Abs(m)
            resf(d, 3) = Math.Abs(q)
            ' With ML=200 and ME=300, MS top is 500 and bottom 100. At the centre with m=-100 and
            ' q=50, top is 0 and bottom 150.
            resf(d, 1) = Math.Max(0, m + resf(d, 3))
            resf(d, 2) = Math.Max(0, resf(d, 3) - m)
            ' QL runs from ql(0) at x(0) to -ql(2) at x(4), so equal end shears give 0 at midspan.
            resf(d, 5) = Math.Abs(ql(0) - (ql(0) + ql(2)) * (x(d) - x(0)) / (x(4) - x(0)))
            resf(d, 6) = Math.Abs(datf1(6))

            '鉄骨部: 断面係数 (継手のフランジはボルト孔を除き, ウェブは有効率を乗じる)
            GetSteel(SteelPos(d), sp)
            If SteelPos(d) = 1 Then f = stl_f(opt(5)) Else f = stl_f(opt(4))
            bn = sp(1)
            eta = 1
            ' The web efficiency is datf1(34) at the ends, datf1(35) at the joints and 1 at the
            ' centre.
            If d = 0 Or d = 4 Then eta = datf1(34)
            If d = 1 Or d = 3 Then
                eta = datf1(35)
                ' Four holes are deducted when B is 250 or more, else two, each bolt diameter plus
                ' 2. For example B=300 with M20 gives 300-4*22=212.
                If opt(7) = 1 Then bn = sp(1) - If(sp(1) >= 250, 4, 2) * (blt_r(opt(3)) + 2)
            End If
            zf = bn * (sp(0) ^ 3 - (sp(0) - 2 * sp(3)) ^ 3) / (6 * sp(0))
            zw = 0
            If opt(6) = 1 Then zw = eta * sp(2) * (sp(0) - 2 * sp(3)) ^ 3 / (6 * sp(0))
            resf(d, 28) = (zf + zw) / 1000
            ' Long-term is Z·F/1.5 and short-term Z·F, in kN·m.
            resf(d, 7) = (zf + zw) * f / 1.5 * 0.000001
            resf(d, 8) = (zf + zw) * f * 0.000001
            aw = sp(2) * (sp(0) - 2 * sp(3))
            ' Web shear capacity aw·F/(1.5√3) in kN, short-term 1.5 times that.
            resf(d, 20) = aw * f / (1.5 * Math.Sqrt(3)) * 0.001
            resf(d, 21) = 1.5 * resf(d, 20)

            'RC 部: rMa = at・ft・j (j = 7/8・d)
            rd = dd(p)
            ' Short-term rMa is found for top (k=0) and bottom (k=1). rd keeps the smaller
            ' effective depth, used for j and α.
            For k = 0 To 1
                dt(k) = BarDt(d, k)
                at(k) = BarAt(d, k)
                resf(d, 11 + k) = at(k) * ft(1) * 7 / 8 * (dd(p) - dt(k)) * 0.000001
                rd = Math.Min(rd, dd(p) - dt(k))
            Next k
            ' Long-term rMa uses the tension side of ML: top when m is 0 or more.
            If m >= 0 Then k = 0 Else k = 1
            resf(d, 9) = at(k) * ft(0) * 7 / 8 * (dd(p) - dt(k)) * 0.000001

            '曲げの検定比
            resf(d, 13) = resf(d, 0) / (resf(d, 7) + resf(d, 9))
            resf(d, 14) = resf(d, 1) / (resf(d, 8) + resf(d, 11))
            resf(d, 15) = resf(d, 2) / (resf(d, 8) + resf(d, 12))

            '鉄骨部の負担率 sMd/M: 大きい方の MS (なければ ML) の側の短期耐力の比
            If resf(d, 1) > 0.001 Or resf(d, 2) > 0.001 Then
                If resf(d, 1) >= resf(d, 2) Then k = 0 Else k = 1
            End If
            beta = resf(d, 8) / (resf(d, 8) + resf(d, 11 + k))
            resf(d, 23) = beta

            'RC 部の許容せん断力 b・j・(α・fs + 0.5・wft・(pw - 0.002)), pw は長期 0.6%, 短期 1.2% まで
            rj = 7 / 8 * rd
            ' pw is legs times stirrup area over b times spacing, and 0 when the spacing is 0. For
            ' example 2-D10 at 200 in b=400 gives 0.00178, under 0.2%, so the bars add nothing.
            If dati1(6 * BarPos(d) + 5) > 0 Then
                pw = dati1(6 * BarPos(d) + 4) * bar_at(opt(13)) / (bb(p) * dati1(6 * BarPos(d) + 5))
            Else
                pw = 0
            End If
            resf(d, 24) = pw
            ms = Math.Max(resf(d, 1), resf(d, 2))
            ' Long-term α uses ML and QL. Short-term α uses the larger MS and QL+QE.
            resf(d, 4) = Alpha(resf(d, 0), resf(d, 5), rd)
            resf(d, 27) = Alpha(ms, resf(d, 5) + resf(d, 6), rd)
            ' Stirrup strength counts only for pw above 0.2%, capped at 0.6% long-term and 1.2%
            ' short-term. Concrete takes 1.5·fs short-term. Result in kN.
            resf(d, 22) = bb(p) * rj * (resf(d, 4) * fs + 0.5 * wft(0) * Math.Max(0, Math.Min(pw, 0.006) - 0.002)) * 0.001
            resf(d, 25) = bb(p) * rj * (resf(d, 27) * 1.5 * fs + 0.5 * wft(1) * Math.Max(0, Math.Min(pw, 0.012) - 0.002)) * 0.001

            'RC 部の短期設計せん断力
            Select Case opt(11)
                Case 0
                    qs = (1 - beta) * (resf(d, 5) + resf(d, 6))
                Case 1
                    qs = (1 - beta) * resf(d, 5) + resf(d, 10)
                Case Else
                    qs = (1 - beta) * (resf(d, 5) + datf1(32) * resf(d, 6))
            End Select
            resf(d, 26) = qs

            'せん断の検定比
            resf(d, 16) = beta * resf(d, 5) / resf(d, 20)
            resf(d, 17) = (1 - beta) * resf(d, 5) / resf(d, 22)
            resf(d, 18) = beta * (resf(d, 5) + resf(d, 6)) / resf(d, 21)
            resf(d, 19) = qs / resf(d, 25)
        Next d

        Return 1
    End Function

    '検定位置 d の鉄骨部材 (0 左端, 1 中央, 2 右端): 継手は中央の部材
    Private Function SteelPos(ByVal d As Integer) As Integer
        ' Both joints and the centre use member 1.
        Return sec_rc(d)
    End Function

    '検定位置 d の配筋の端 (左端と中央のみの時の右端は左端)
    Private Function BarPos(ByVal d As Integer) As Integer
        ' Under opt(1) the right end uses the left end's bars.
        If opt(1) = 1 And sec_rc(d) = 2 Then Return 0
        Return sec_rc(d)
    End Function

    '主筋の断面積, k 0 上端 1 下端
    Private Function BarAt(ByVal d As Integer, ByVal k As Integer) As Double
        ' Both layers are counted, each bar of size opt(12).
        Return (dati1(6 * BarPos(d) + 2 * k) + dati1(6 * BarPos(d) + 2 * k + 1)) * bar_at(opt(12))
    End Function

    '縁から主筋の重心まで: かぶり + スタラップ + 主筋の半分, 2 段目は 1.5 径 (25 以上) あけて本数で平均
    Private Function BarDt(ByVal d As Integer, ByVal k As Integer) As Double
        ' Both tables are indexed like bar_d_c. The first is the per-bar size used for cover,
        ' stirrup and half bar, the second the nominal size.
        Dim abar_d1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim as_d1() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}
        Dim n1, n2 As Integer
        Dim d1, d2 As Double

        n1 = dati1(6 * BarPos(d) + 2 * k)
        n2 = dati1(6 * BarPos(d) + 2 * k + 1)
        ' Cover 40, D10 stirrup and D25 bars give 40+11+14=65. A second layer sits max(37.5,25)+28
        ' further, at 130.5. With 4 and 2 bars the centroid is (260+261)/6, about 86.8.
        d1 = datf1(31) + abar_d1(opt(13)) + 0.5 * abar_d1(opt(12))
        ' Averaging happens only when a second layer exists, and n1+n2 greater than 0 keeps the
        ' division defined.
        If n2 > 0 And n1 + n2 > 0 Then
            d2 = d1 + Math.Max(1.5 * as_d1(opt(12)), 25) + abar_d1(opt(12))
            d1 = (n1 * d1 + n2 * d2) / (n1 + n2)
        End If
        Return d1
    End Function

    '鉄骨部材 s の H, B, tw, tf, r (同じとした中央と右端は左端の部材); 戻り値は断面種類
    Private Function GetSteel(ByVal s As Integer, ByRef sp() As Double) As Integer
        Dim k As Integer
        ' opt(8) makes the right member, and opt(9) the centre member, take the left member's
        ' data.
        If (s = 2 And opt(8) = 1) Or (s = 1 And opt(9) = 1) Then s = 0
        For k = 0 To 4
            ' Type 3 (BH) takes its sizes from datf2. Other types read the shape_list row stored
            ' in dati2(3+s).
            If dati2(s) = 3 Then sp(k) = datf2(s, k) Else sp(k) = shape_list(dati2(3 + s), k)
        Next k
        Return dati2(s)
    End Function

    '(x0, y0), (x1, y1), (x2, y2) を通る放物線の x での値
    Private Function Parabola(ByVal x As Double, ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double) As Double
        ' Lagrange interpolation through three points, defined only when the x values are
        ' distinct.
        Return y0 * (x - x1) * (x - x2) / ((x0 - x1) * (x0 - x2)) + y1 * (x - x0) * (x - x2) / ((x1 - x0) * (x1 - x2)) + _
            y2 * (x - x0) * (x - x1) / ((x2 - x0) * (x2 - x1))
    End Function

    'α = 4 / (M / (Q・d) + 1), 1 以上 2 以下 (M kN･m, Q kN, d mm)
    Private Function Alpha(ByVal m As Double, ByVal q As Double, ByVal d As Double) As Double
        ' Shear under 0.001 returns 1, which avoids dividing by zero.
        If q < 0.001 Then Return 1
        ' M is changed to kN·mm to match Q·d. For example M=200, Q=150 and d=700 give 4/2.905,
        ' about 1.38, within the 1 to 2 range.
        Return Math.Min(2, Math.Max(1, 4 / (1000 * m / (q * d) + 1)))
    End Function

    '検定位置の名称
    Private Function SecName(ByVal d As Integer) As String
        ' A non-empty end name replaces the generic label for the end sections only.
        If d = 0 And l_name <> "" Then Return l_name & "端"
        If d = 4 And r_name <> "" Then Return r_name & "端"
        Return sec_c(d)
    End Function

    Private Function BarText(ByVal n1 As Integer, ByVal n2 As Integer) As String
        ' Gives "4/2-D25" with a second layer, otherwise "4-D25".
        If n2 > 0 Then Return n1 & "/" & n2 & "-" & bar_d_c(opt(12))
        Return n1 & "-" & bar_d_c(opt(12))
    End Function

    Private Function Stress(ByVal v As Double, ByVal r As Double) As String
        ' Gives text like "350(0.82)": the value, then its ratio.
        Return v.ToString("0") & "(" & r.ToString("0.00") & ")"
    End Function

    '****************************************
    '1ケースの印刷 (pr_xw 84 x pr_yw 29)
    '****************************************
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim d, k, y As Integer
        Dim fnt As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim sp(4) As Double
        Dim c(22) As String
        ' Rows 0 and 1 have no label. Row 1 carries each section's name.
        Dim rows() As String = {"", "", "B x D", "主筋 上", "主筋 下", "ST.", "pw %", "鉄骨 H x B", "  tw x tf", "sZ  cm3", _
            "ML", "ME", "MS上", "MS下", "QL", "QE", "sMd / M", "QL (S)", "QL (RC)", "QS (S)", "QS (RC)", "sMo", "rMo 上, 下"}

        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        For y = 2 To 22
            RCS8.Print_1(g, fnt, y, 1, rows(y))
        Next y
        ' Each checked section fills its own 14-character column starting at 14*d+13. Skipped
        ' sections leave their column blank.
        For d = 0 To 4
            If dati2(10 + d) = -1 Then Continue For
            k = BarPos(d)
            c(1) = SecName(d)
            ' Without a hunch every section prints the left end's B x D, as DoCalc uses.
            If opt(0) = 0 Then y = 0 Else y = sec_rc(d)
            c(2) = datf1(10 * y) & " x " & datf1(10 * y + 1)
            c(3) = BarText(dati1(6 * k), dati1(6 * k + 1))
            c(4) = BarText(dati1(6 * k + 2), dati1(6 * k + 3))
            c(5) = dati1(6 * k + 4) & "-" & bar_d_c(opt(13)) & "@" & dati1(6 * k + 5)
            c(6) = Trim(RCS8.Form_22(100 * resf(d, 24)))
            ' Type 3 prints as BH, and every other type as H.
            If GetSteel(SteelPos(d), sp) = 3 Then c(7) = "BH-" Else c(7) = "H-"
            c(7) = c(7) & sp(0) & "x" & sp(1)
            c(8) = sp(2) & "x" & sp(3)
            c(9) = resf(d, 28).ToString("0")
            c(10) = Stress(resf(d, 0), resf(d, 13))
            c(11) = resf(d, 3).ToString("0")
            c(12) = Stress(resf(d, 1), resf(d, 14))
            c(13) = Stress(resf(d, 2), resf(d, 15))
            c(14) = resf(d, 5).ToString("0")
            c(15) = resf(d, 6).ToString("0")
            c(16) = resf(d, 23).ToString("0.00")
            ' The printed QL and QS values are the steel and RC shares used in the ratios.
            c(17) = Stress(resf(d, 23) * resf(d, 5), resf(d, 16))
            c(18) = Stress((1 - resf(d, 23)) * resf(d, 5), resf(d, 17))
            c(19) = Stress(resf(d, 23) * (resf(d, 5) + resf(d, 6)), resf(d, 18))
            c(20) = Stress(resf(d, 26), resf(d, 19))
            c(21) = resf(d, 8).ToString("0")
            c(22) = resf(d, 11).ToString("0") & ", " & resf(d, 12).ToString("0")
            For y = 1 To 22
                RCS8.Print_1(g, fnt, y, 14 * d + 13, c(y))
            Next y
        Next d

        ' Footer lines run from row 23, below the table's last rule.
        y = 23
        RCS8.Print_1(g, fnt, y, 1, "部材長 " & datf1(7).ToString("0.00") & "m   計算位置 左 " & datf1(8).ToString("0.00") & _
            "m, 右 " & datf1(28).ToString("0.00") & "m   継手長 左 " & datf1(9).ToString("0.00") & "m, 右 " & datf1(29).ToString("0.00") & "m")
        RCS8.Print_1(g, fnt, y + 1, 1, "地震時の断面検定位置：" & face_c(opt(10)) & "   継手のボルト " & blt_c(opt(3)) & _
            If(opt(7) = 1, " (フランジの断面欠損を考慮)", ""))
        RCS8.Print_1(g, fnt, y + 2, 1, "RC部の短期設計せん断力：" & qs_c(opt(11)) & _
            If(opt(11) = 1, "   Σ rMy / L' = " & resf(0, 10).ToString("0"), If(opt(11) = 2, "   n = " & datf1(32).ToString("0.00"), "")))
        RCS8.Print_1(g, fnt, y + 3, 1, "鉄骨 端部 " & stl_c(opt(4)) & ", 中央 " & stl_c(opt(5)) & "   " & If(opt(6) = 1, "ウェブの有効率 端部 " & _
            datf1(34).ToString("0.00") & ", 継手部 " & datf1(35).ToString("0.00"), "ウェブの曲げ耐力を考慮しない"))
        RCS8.Print_1(g, fnt, y + 4, 1, "使用材料 " & If(opt(2) = 0, "Fc", "Lc") & datf1(30) & ", " & bar_m_c(kei_mat(opt(12))) & "(主筋), " & _
            bar_m_c(kei_mat(opt(13))) & "(ST.)")
        RCS8.Print_1(g, fnt, y + 4, 50, "( ) 内は検定比, M：kN･m, Q：kN")

        '-- ライン描画
        For Each y In {2, 10, 16, 21, 23}
            RCS8.PrintLine(g, 0, y * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, y * RCS8.line_h, 0, 1)
        Next
        For k = 0 To 4
            RCS8.PrintLine(g, (14 * k + 12) * RCS8.chrx, RCS8.line_h, (14 * k + 12) * RCS8.chrx, 23 * RCS8.line_h, 0, 1)
        Next k
        fnt.Dispose()
    End Sub

    '***************************************************
    '*  ＸＭＬデータの書き込み (入力, 鉄筋と材料, 後に結果)
    '***************************************************
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim i, d, k As Integer
        Dim sp(7) As Double
        Dim s As String

        ' Input elements come first, and ReadXml reads them by these names and attribute keys.
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "L", "", FloatToStr(datf1(7), 0), 1, 0)
        XmlMod.PutElement(sw, "Lf左", "", FloatToStr(datf1(8), 0), 1, 0)
        XmlMod.PutElement(sw, "Lf右", "", FloatToStr(datf1(28), 0), 1, 0)
        XmlMod.PutElement(sw, "Lj左", "", FloatToStr(datf1(9), 0), 1, 0)
        XmlMod.PutElement(sw, "Lj右", "", FloatToStr(datf1(29), 0), 1, 0)
        XmlMod.PutElement(sw, "入力制御", XmlMod.MakeStrProp("ハンチ", opt(0)) & XmlMod.MakeStrProp("左端と中央", opt(1)), "", 1, 0)
        XmlMod.PutElement(sw, "地震時検定位置", XmlMod.MakeStrProp("ID", opt(10)), face_c(opt(10)), 1, 0)
        XmlMod.PutElement(sw, "短期設計せん断力", XmlMod.MakeStrProp("Method", opt(11)) & XmlMod.MakeStrProp("n", FloatToStr(datf1(32), 0)), qs_c(opt(11)), 1, 0)
        XmlMod.PutElement(sw, "コンクリート材料", XmlMod.MakeStrProp("ID", opt(2)), If(opt(2) = 0, "Fc", "Lc") & FloatToStr(datf1(30), 0), 1, 0)
        XmlMod.PutElement(sw, "主筋材料", XmlMod.MakeStrProp("ID", kei_mat(opt(12))), bar_m_c(kei_mat(opt(12))), 1, 0)
        s = XmlMod.MakeStrProp("ID", kei_mat(opt(13))) & XmlMod.MakeStrProp("かぶり厚", FloatToStr(datf1(31), 0))
        XmlMod.PutElement(sw, "スタラップ筋材料", s, bar_m_c(kei_mat(opt(13))), 1, 0)
        s = XmlMod.MakeStrProp("端部", opt(4)) & XmlMod.MakeStrProp("中央", opt(5))
        XmlMod.PutElement(sw, "鉄骨材料", s, stl_c(opt(4)) & "/" & stl_c(opt(5)), 1, 0)
        XmlMod.PutElement(sw, "部材", XmlMod.MakeStrProp("右端は左端", opt(8)) & XmlMod.MakeStrProp("中央は左端", opt(9)), "", 1, 0)
        XmlMod.PutElement(sw, "継手", XmlMod.MakeStrProp("ボルト", opt(3)) & XmlMod.MakeStrProp("断面欠損", opt(7)), blt_c(opt(3)), 1, 0)
        s = XmlMod.MakeStrProp("曲げ", opt(6)) & XmlMod.MakeStrProp("有効率端部", FloatToStr(datf1(34), 0)) & XmlMod.MakeStrProp("有効率継手部", FloatToStr(datf1(35), 0))
        XmlMod.PutElement(sw, "ウェブ", s, "", 1, 0)

        ' Three Place elements, left end, centre and right end, in that order. ReadXml gives them
        ' id 0 to 2 by position and strips the trailing 端 from the name.
        For i = 0 To 2
            If i = 0 Then s = l_name & "端" Else If i = 1 Then s = "中央" Else s = r_name & "端"
            XmlMod.PutTagOpen(sw, "Place", XmlMod.MakeStrProp("Name", s), 1)
            XmlMod.PutElement(sw, "B", "", FloatToStr(datf1(10 * i), 0), 2, 0)
            XmlMod.PutElement(sw, "D", "", FloatToStr(datf1(10 * i + 1), 0), 2, 0)
            XmlMod.PutElement(sw, "ML", "", FloatToStr(datf1(10 * i + 3), 0), 2, 0)
            XmlMod.PutElement(sw, "ME", "", FloatToStr(datf1(10 * i + 4), 0), 2, 0)
            ' QL is written only for the ends and QE only once, under the left end, matching what
            ' ReadXml accepts.
            If i <> 1 Then XmlMod.PutElement(sw, "QL", "", FloatToStr(datf1(10 * i + 5), 0), 2, 0)
            If i = 0 Then XmlMod.PutElement(sw, "QE", "", FloatToStr(datf1(6), 0), 2, 0)
            XmlMod.PutElement(sw, "上端主筋", "", dati1(6 * i) & "/" & dati1(6 * i + 1) & "-" & bar_d_c(opt(12)), 2, 0)
            XmlMod.PutElement(sw, "下端主筋", "", dati1(6 * i + 2) & "/" & dati1(6 * i + 3) & "-" & bar_d_c(opt(12)), 2, 0)
            XmlMod.PutElement(sw, "ST", "", dati1(6 * i + 4) & "-" & bar_d_c(opt(13)) & "@" & dati1(6 * i + 5), 2, 0)
            ' The first four sizes are copied to 4..7 before formatting. Type 4 goes out as 15,
            ' which SetSteel reads back as a special H.
            k = GetSteel(i, sp)
            If sp(0) > 0.001 Then
                For d = 0 To 3
                    sp(4 + d) = sp(d)
                Next d
                XmlMod.PutElement(sw, "鉄骨", "", RCS8.PrintSteelMemb(If(k = 4, 15, k), sp, -1, ""), 2, 0)
            End If
            XmlMod.PutTagClose(sw, "Place", 1)
        Next i

        ' Results are written only for a successful calculation, so a record not yet calculated or
        ' in error carries input only.
        If err_num <> 0 Then Exit Sub
        For d = 0 To 4
            If dati2(10 + d) = -1 Then Continue For
            XmlMod.PutTagOpen(sw, "検定断面", XmlMod.MakeStrProp("Name", SecName(d)), 1)
            XmlMod.PutElement(sw, "MS", "", Math.Max(resf(d, 1), resf(d, 2)).ToString("0"), 2, 0)
            XmlMod.PutElement(sw, "QS", "", (resf(d, 5) + resf(d, 6)).ToString("0"), 2, 0)
            For k = 0 To 6
                ' The names follow resf 13 to 19 in order.
                s = {"ML", "MS上", "MS下", "QL_S", "QL_RC", "QS_S", "QS_RC"}(k)
                XmlMod.PutElement(sw, "検定比" & s, "", resf(d, 13 + k).ToString("0.00"), 2, 0)
            Next k
            XmlMod.PutElement(sw, "sMo", "", resf(d, 8).ToString("0"), 2, 0)
            XmlMod.PutElement(sw, "rMo", "", Math.Max(resf(d, 11), resf(d, 12)).ToString("0"), 2, 0)
            XmlMod.PutElement(sw, "sMdM", "", resf(d, 23).ToString("0.00"), 2, 0)
            XmlMod.PutElement(sw, "pw", "", (100 * resf(d, 24)).ToString("0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "検定断面", 1)
        Next d
    End Sub

    '********************************************************************************
    '*  ＸＭＬデータの読み込み: </Record> で 1; 応力だけのファイル (Place の B, D, ML, ME, QL,
    '*  QE) も読む
    '********************************************************************************
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' str_t keeps the last element name, so each text node is assigned by the element that
        ' encloses it.
        Dim str_t As String = ""
        Dim v As String
        Dim id As Integer = -1, n As Integer = -1
        Dim mat1 As Integer = -1, mat2 As Integer = -1

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    str_t = reader.Name
                    Select Case str_t
                        Case "Place"
                            ' Inside the first three Places id is 0 to 2. It is reset to -1 at
                            ' each end of Place, so the contents of a fourth Place are ignored.
                            n = n + 1
                            If n <= 2 Then id = n
                            v = XmlMod.GetStrAttr(reader, "Name")
                            ' Only one trailing 端 is removed, undoing what WriteXml adds.
                            If v.EndsWith("端") Then v = v.Substring(0, v.Length - 1)
                            If id = 0 Then l_name = v
                            If id = 2 Then r_name = v
                        Case "入力制御"
                            opt(0) = XmlMod.GetIntAttr(reader, "ハンチ")
                            opt(1) = XmlMod.GetIntAttr(reader, "左端と中央")
                        Case "地震時検定位置"
                            opt(10) = XmlMod.GetIntAttr(reader, "ID")
                        Case "短期設計せん断力"
                            opt(11) = XmlMod.GetIntAttr(reader, "Method")
                            datf1(32) = XmlMod.GetFloatAttr(reader, "n")
                        Case "主筋材料"
                            mat1 = XmlMod.GetIntAttr(reader, "ID")
                        Case "スタラップ筋材料"
                            mat2 = XmlMod.GetIntAttr(reader, "ID")
                            datf1(31) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        Case "鉄骨材料"
                            opt(4) = XmlMod.GetIntAttr(reader, "端部")
                            opt(5) = XmlMod.GetIntAttr(reader, "中央")
                        Case "部材"
                            opt(8) = XmlMod.GetIntAttr(reader, "右端は左端")
                            opt(9) = XmlMod.GetIntAttr(reader, "中央は左端")
                        Case "継手"
                            opt(3) = XmlMod.GetIntAttr(reader, "ボルト")
                            opt(7) = XmlMod.GetIntAttr(reader, "断面欠損")
                        Case "ウェブ"
                            opt(6) = XmlMod.GetIntAttr(reader, "曲げ")
                            datf1(34) = XmlMod.GetFloatAttr(reader, "有効率端部")
                            datf1(35) = XmlMod.GetFloatAttr(reader, "有効率継手部")
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    v = reader.Value
                    Select Case str_t
                        Case "Name"
                            title = v
                        Case "L"
                            datf1(7) = StrToFloat(v)
                        Case "Lf左"
                            datf1(8) = StrToFloat(v)
                        Case "Lf右"
                            datf1(28) = StrToFloat(v)
                        Case "Lj左"
                            datf1(9) = StrToFloat(v)
                        Case "Lj右"
                            datf1(29) = StrToFloat(v)
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(v, opt(2), datf1(30))
                    End Select
                    If id >= 0 Then
                        Select Case str_t
                            Case "B", "D", "ML", "ME"
                                ' The offsets 0, 1, 3 and 4 in this array match B, D, ML and ME in
                                ' datf1's per-end layout.
                                datf1(10 * id + Array.IndexOf({"B", "D", "", "ML", "ME"}, str_t)) = StrToFloat(v)
                            Case "QL"
                                If id <> 1 Then datf1(10 * id + 5) = StrToFloat(v)
                            Case "QE"
                                If id = 0 Then datf1(6) = StrToFloat(v)
                            Case "上端主筋"
                                ' Sets the two layer counts and, through opt(12), the main bar
                                ' size.
                                XmlMod.SetBarData1(v, bar_d_c, 10, dati1(6 * id), dati1(6 * id + 1), opt(12))
                            Case "下端主筋"
                                XmlMod.SetBarData1(v, bar_d_c, 10, dati1(6 * id + 2), dati1(6 * id + 3), opt(12))
                            Case "ST"
                                XmlMod.SetBarData2(v, bar_d_c, 10, dati1(6 * id + 4), opt(13), dati1(6 * id + 5))
                            Case "鉄骨"
                                SetSteel(id, v)
                        End Select
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ' Leaving a Place stops later B, D or bar text from landing in that end.
                    If reader.Name = "Place" Then
                        id = -1
                    ElseIf reader.Name = "Record" Then
                        ' Materials are applied at the end of the record, once the bar sizes in
                        ' opt(12) and opt(13) have been read from the Place elements.
                        If mat1 >= 0 Then kei_mat(opt(12)) = mat1
                        If mat2 >= 0 Then kei_mat(opt(13)) = mat2
                        Return 1
                    End If
                End If
            End While
        Catch
            ' A parse error returns 0 without a message. Reaching the end of the document without
            ' </Record> shows error 1.
            Return 0
        End Try

        RCS8.ShowError(1)
        Return 0
    End Function

    '鉄骨の文字列 (H-, BH-) を部材 id の断面種類と寸法に: リストにない H は H-特殊に登録
    Private Sub SetSteel(ByVal id As Integer, ByVal v As String)
        Dim dims(7), uh(4) As Double
        Dim nShape, nIndex, k As Integer

        XmlMod.SetMembIndex(v, shape_index, shape_list, nShape, nIndex, dims)
        ' Types 0 to 2 store the list row. Type 3 stores its sizes in datf2. 15 is registered as
        ' type 4 through CheckUserH. Any other result leaves the member unchanged.
        If nShape >= 0 And nShape <= 2 Then
            dati2(id) = nShape
            dati2(3 + id) = nIndex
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
            dati2(3 + id) = RCS8.CheckUserH(nIndex, uh, shape_index, shape_list)
            ' datf2 keeps the special H sizes, so a later binary load can re-register them with
            ' CheckUserH.
            For k = 0 To 4
                datf2(id, k) = uh(k)
            Next k
        End If
    End Sub
End Module
