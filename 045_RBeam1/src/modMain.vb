''' <summary>
''' Designs a reinforced-concrete beam at three positions: left end, centre and right end (index i =
''' 0, 1, 2). All input, intermediate and result values live in shared module arrays, laid out per
''' position with strides of 10 in datf, 6 in dati and 21 in resf. ReadXml or the caller fills datf,
''' dati and opt. DoCalc then calls SetStress to derive short-term moments and tension-side flags,
''' calls SetBar (which uses CalcPt, GetPt and GetMa) to choose main-bar counts, and goes on through
''' bending capacity, shear factors, stirrup spacing and GetQa. DoCalc stores its position flags in
''' dati(26..28), and PrintData and WriteXml read them there, so both should run only after a
''' successful DoCalc.
''' </summary>
Module modMain
    Public Const JOB_NAME As String = "大梁の設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 2
    ''' <summary>
    ''' Each count equals the upper bound used in the matching array declaration below; a VB array
    ''' declared with (n) holds indices 0..n, and DoCalc clears resf with a loop from 0 To A_RESF.
    ''' </summary>
    Public Const A_DATF As Integer = 39 'pr_datf,datf の数
    Public Const A_DATI As Integer = 35 'pr_dati,dati の数
    Public Const A_OPT As Integer = 12  'pr_opt,opt の数
    Public Const A_RESF As Integer = 74 'resf(),pr_resf() の数
    Public Const A_KEI_MAT As Integer = 10

    Public Const A_HI_BAR As Integer = 7 '高強度筋のデータ個数

    Public Const MAX_BAR_LIST = 10    '鉄筋リストの最大値

    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    '鉄筋の材料強度
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' Diameter names indexed 0..10; bar_at is read with the same index as the area of one bar.
    ''' dati(18) selects the main bar, dati(19) the stirrup and dati(23) the slab bar. A stirrup
    ''' index above 10 switches to the hi_bar data instead.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}

    '*** 計算用グローバル変数 ***
    Public bar_ft(3, 2) As Double '引張鉄筋のft
    ''' <summary>
    ''' Per-position block datf(10*i + n): n=0 width B, 1 depth D, 2 dt, 3 ML, 4 ME' (face moment),
    ''' 5 QL, 7 ME. Shared slots read in this module: 6 QE, 8 span L, 9 and 29 left and right face
    ''' lengths, 28 clear span, 30 concrete strength, 31 the cover value passed to GetDt, 32 and 33
    ''' the QS factors n1 and n2, plus 34 and 35 for the X-bar length.
    ''' </summary>
    Public datf(39) As Double
    ''' <summary>
    ''' Per-position block dati(6*i + n): 0/1 top bar counts, 2/3 bottom bar counts (first/second
    ''' layer), 4 stirrup count, 5 stirrup spacing. Shared: 18 main bar index, 19 stirrup index, 20
    ''' X-bar count, 22/23 slab bar count and index, 24 use-short-term flag, 25 shear-crack option,
    ''' 26..28 saved position flags, 29 high-strength flag.
    ''' </summary>
    Public dati(35) As Integer
    ''' <summary>
    ''' Options as read here: 0 short-term shear method (1..4, 4 being damage control), 1/2 minimum
    ''' and maximum stirrup spacing, 5 cover mode, 6 concrete type, 7 (1 = manual stress, 0 =
    ''' short-term mode), 8 copy the left section size, 9 one-sided layout.
    ''' </summary>
    Public opt(12) As Integer
    ''' <summary>
    ''' Per-position block resf(21*i + n): 0/1 MS top/bottom, 2 pt, 3 ML capacity, 4/5 MS
    ''' capacities, 6..8 check ratios, 9 pw, 10/11 shear capacities, 12/13 shear ratios, 14/15
    ''' alpha, 16/17 My, 19 QS, 20 Mcr. Slots 18 and 63..69 are shared results, which is why the
    ''' right end's My reads as resf(58)/resf(59).
    ''' </summary>
    Public resf(74) As Double
    ''' <summary>
    ''' Maps a bar-diameter index to the row used in bar_ft and bar_m_c, so every stored value must
    ''' be 0..3.
    ''' </summary>
    Public kei_mat(10) As Integer
    Public title As String 'タイトル
    Public l_name As String 'パース左、右の名称
    Public r_name As String
    Public hi_bar_name As String '高強度筋の径名
    Public hi_bar(7) As Double  '高強度筋のデータ(径,Lc_ft(両引),fs(引張側),ft(両引側),ft/pt,control stress)

    ''' <summary>
    ''' DoCalc resets this to 0 and sets codes 1..8 on bad input; -1 only means no calculation has
    ''' run yet.
    ''' </summary>
    Public err_num As Integer = -1    '計算内でのエラー番号
    '*****************************************
    'メイン
    '*****************************************
    <STAThread()>
    Sub Main()
        ' When the user check returns False the program ends before any form is created.
        If RCS8.SetUserInfo(modMain.JOB_ID1, modMain.JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If

        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    '****************************************
    '計算を行う
    '   return value: 1の時正常
    '****************************************
    Function DoCalc() As Integer
        ' Returns 1 only when control reaches the end. Each error check jumps to Calc_end with f
        ' still 0 and err_num set, leaving resf partly filled.
        Dim i, k As Integer
        Dim f As Integer
        Dim d1, d2 As Double
        Dim pt, dt_w, pqa, x_len As Double
        ' Working size per position: (i,0) width, (i,1) depth, (i,2) distance dt from the face to
        ' the bar centroid.
        Dim dt(2, 2) As Double
        ' First holds the tensile bar ratio for top (k=0) and bottom (k=1). From the shear section
        ' on it is reused for the alpha factors (long-term, short-term).
        Dim pd(2, 1) As Double
        ' Index 0 is long-term and 1 is short-term. md carries the concrete allowable stress (Fc/3
        ' and twice that), and it is passed to SetBar and GetMa as their fc argument.
        Dim fc(1), ft(1), md(1) As Double
        Dim e_max, tmp, stress_p As Double
        Dim ad(7) As Double, temp(2) As Double
        Dim stress_sum(2) As Double
        Dim ud(2) As Integer

        f = 0
        err_num = 0
        ' Clearing every result means positions that are skipped later show 0 rather than values
        ' from an earlier run.
        For i = 0 To A_RESF
            resf(i) = 0.0
        Next i

        ' With opt(8)=0 the centre and right sections take the left width and depth.
        If opt(8) = 0 Then
            For i = 0 To 1
                datf(10 + i) = datf(i)
                datf(20 + i) = datf(i)
            Next i
        End If

        ' With opt(5)=0 the entered dt values are discarded, and dt is computed below from the bar
        ' layout.
        If opt(5) = 0 Then
            For i = 0 To 2
                datf(i * 10 + 2) = 0
            Next i
        End If

        ' Must come first: it derives ME', QE and MS, and it fills ud, where -1 marks an absent
        ' position and 0/1 mark the top or bottom as the tension side.
        SetStress(ud)

        '計算用各端部の寸法
        For i = 0 To 2
            ' Absent positions keep dt = 0 and are skipped by every later loop that tests ud.
            If ud(i) < 0 Then GoTo Next_i
            dt(i, 0) = datf(10 * i)
            dt(i, 1) = datf(10 * i + 1)
            ' GetDt receives the two layer counts of the tension side. With ud=0 these are the top
            ' counts dati(6i) and dati(6i+1); with ud=1 the bottom counts dati(6i+2) and
            ' dati(6i+3).
            If opt(5) = 0 Then
                'かぶり厚の減少を考慮する時
                dt(i, 2) = GetDt(dati(18), dati(19), dati(6 * i + 2 * ud(i)), dati(6 * i + 2 * ud(i) + 1), datf(31))
            Else
                dt(i, 2) = datf(2 + 10 * i)
            End If
            ' A width or depth below 10 gives error 1. A depth not exceeding 2*dt gives error 2,
            ' because the lever arm D - dt would vanish.
            If dt(i, 0) < 10 Or dt(i, 1) < 10 Then
                err_num = 1
            ElseIf dt(i, 1) - 2 * dt(i, 2) < 0.001 Then
                err_num = 2
            End If
            ' SetBar reads this stored dt as its cover term, and PrintData shows it.
            resf(67 + i) = dt(i, 2)
Next_i:
        Next i

        ' Size errors are reported before the remaining input checks run.
        If err_num > 0 Then GoTo Calc_end

        'データのエラーチェック
        If datf(30) < 0.001 Then
            err_num = 3
        ElseIf ud(0) < 0 And ud(2) < 0 Then
            err_num = 4
        ElseIf opt(0) <> 1 And opt(0) <> 4 And datf(8) < 0.001 Then
            'スパン長さがないとき
            err_num = 5
        ElseIf opt(0) <> 2 And datf(32) < 1 Then
            err_num = 6
        ElseIf opt(0) <> 1 And datf(33) < 1 Then
            err_num = 6
        ElseIf dati(20) > 0 And datf(8) < 0.001 And datf(34) < 0.001 Then
            err_num = 7
        End If
        ' A stirrup index above 10 sets the high-strength flag dati(29), and that mode needs a bar
        ' name or error 8 is raised.
        If dati(19) > 10 Then
            dati(29) = 1
            If hi_bar_name = "" Then
                err_num = 8
            End If
        Else
            dati(29) = 0
        End If

        If err_num > 0 Then GoTo Calc_end

        '========================================
        '計算用配筋を設定
        '========================================
        md(0) = datf(30) / 3.0
        ' Example: Fc 24 gives 8 long-term and 16 short-term.
        md(1) = md(0) * 2.0
        ' Tensile allowables of the main-bar material: column 0 long-term, column 1 short-term.
        ft(0) = bar_ft(kei_mat(dati(18)), 0)
        ft(1) = bar_ft(kei_mat(dati(18)), 1)
        ' Main-bar indices 6 and above (D29 upward in bar_d_c) take the long-term value from
        ' bar_si(6) instead.
        If dati(18) >= 6 Then
            ft(0) = bar_si(6)
        End If

        ' dati(24)=1 makes the long-term check use the short-term allowables.
        If dati(24) = 1 Then
            '短期の許容応力度を使用する時
            md(0) = md(1)
            ft(0) = ft(1)
        End If

        ' SetBar writes bar counts into dati only where none were entered. The ud array is shared
        ' by reference, so SetBar's -2 flag for failed positions is seen here.
        SetBar(md, ft, ud)

        pqa = 0

        ' X bars: pqa is their total area. dt_w is the horizontal run: datf(34) in metres, or the
        ' span if 34 is empty, converted to mm by *1000, plus twice datf(35).
        If dati(20) > 0 And opt(7) = 0 Then
            pqa = dati(20) * bar_at(dati(18))
            If datf(34) < 0.001 Then
                dt_w = 1000 * datf(8) + 2 * datf(35)
            Else
                dt_w = 1000 * datf(34) + 2 * datf(35)
            End If
            ' GetD1 returns the first-layer and second-layer centroid distances, and dati(21)
            ' chooses which one sets the vertical rise d1.
            GetD1(dati(18), dati(19), 2, 2, datf(31), d1, d2)
            If dati(21) = 0 Then
                d1 = datf(1) - 2 * d1
            Else
                d1 = datf(1) - 2 * d2
            End If
            ' Slope angle in radians. Example: D 800 with d1 70 gives a rise of 660; over dt_w
            ' 2000 that is atan(0.33) = 0.319 rad, about 18.3 degrees.
            resf(63) = System.Math.Abs(System.Math.Atan(d1 / dt_w))
            ' Kept for the required-pw calculation at the end.
            x_len = dt_w
        End If

        For i = 0 To 2
            If ud(i) < 0 Then GoTo Next_i1
            For k = 0 To 1
                ' Area on one face (both layers times one bar area) over B*(D-dt). Example: 4 D25
                ' = 2028; with B 400 and D-dt 730, pd = 0.00694.
                d1 = (dati(i * 6 + 2 * k) + dati(i * 6 + 2 * k + 1)) * bar_at(dati(18))
                pd(i, k) = d1 / (dt(i, 0) * (dt(i, 1) - dt(i, 2)))
                ' Yield moments are needed only for methods 2/3 in short-term mode.
                If opt(7) = 1 Or opt(0) = 1 Or opt(0) = 4 Then
                    GoTo Next_k
                End If
                If dati(20) > 0 Then
                    ' The X bars add their horizontal component pqa*cos(theta).
                    d1 = d1 + pqa * System.Math.Cos(resf(63))
                End If
                ' My = 0.9*As*ft*(D-dt). For the top face (k=0) the slab bars add their share, and
                ' the final factor 1e-6 converts N*mm to kN*m.
                resf(i * 21 + 16 + k) = 0.9 * d1 * ft(1) * (dt(i, 1) - dt(i, 2))
                If k = 0 And dati(22) > 0 Then
                    d1 = dati(22) * bar_at(dati(23))
                    resf(i * 21 + 16 + k) = resf(i * 21 + 16 + k) + 0.9 * d1 * bar_ft(kei_mat(dati(23)), 1) * (dt(i, 1) - dt(i, 2))
                End If
                resf(i * 21 + 16 + k) = resf(i * 21 + 16 + k) * 0.000001
Next_k:
            Next k
            ' Stores pt of the tension side chosen by ud(i).
            resf(i * 21 + 2) = pd(i, ud(i))
Next_i1:
        Next i

        '========================================
        '断面の耐力計算を行い耐力をもとめる
        '========================================
        For i = 0 To 2
            If ud(i) < 0 Then GoTo Next_i2
            ' stress_p is the tension-side ratio, and pt becomes the compression-to-tension ratio
            ' passed to GetMa as r.
            stress_p = pd(i, ud(i))
            pt = pd(i, (ud(i) + 1) Mod 2) / pd(i, ud(i))
            ' The centre with opt(3) set uses the simple lever arm of 7/8 of (D-dt) instead of
            ' GetMa.
            If i <> 1 Or opt(3) = 0 Then
                d1 = GetMa(dt(i, 0), dt(i, 1), dt(i, 2), dt(i, 2), stress_p, pt, md(0), ft(0), RCS8.GetN(datf(30)), tmp)
            Else
                d1 = stress_p * dt(i, 0) * (dt(i, 1) - dt(i, 2))
                d1 = 0.000001 * d1 * ft(0) * (dt(i, 1) - dt(i, 2)) * 7.0 / 8.0
            End If
            ' A ratio is stored only for a positive capacity; otherwise both slots keep 0 from the
            ' reset.
            If d1 > 0.001 Then
                resf(21 * i + 3) = d1
                resf(21 * i + 6) = System.Math.Abs(datf(10 * i + 3) / d1)
            End If
            ' The cracking moment is stored for reference only, and nothing else in DoCalc reads
            ' it.
            resf(i * 21 + 20) = GetMcr(dt(i, 0), dt(i, 1), dt(i, 2), dt(i, 2), stress_p, pt, datf(30), RCS8.GetN(datf(30)))
Next_i2:
        Next i

        ' Short-term bending for both directions: k=0 top in tension, k=1 bottom in tension,
        ' checked against the MS values from SetStress.
        For i = 0 To 2
            If opt(7) <> 0 Or ud(i) < 0 Then GoTo Next_i3
            '短期１　応力の時
            For k = 0 To 1
                ' At the ends with X bars, their horizontal area ratio is added to both faces
                ' before the ratio r is formed.
                If dati(20) = 0 Or i = 1 Then
                    stress_p = pd(i, k)
                    pt = pd(i, (k + 1) Mod 2) / pd(i, k)
                Else
                    d1 = pqa * System.Math.Cos(resf(63)) / (dt(i, 0) * (dt(i, 1) - dt(i, 2)))
                    stress_p = pd(i, k) + d1
                    pt = (pd(i, (k + 1) Mod 2) + d1) / stress_p
                End If
                ' GetMa is given r no larger than 1.
                If pt > 1 Then pt = 1.0
                d1 = GetMa(dt(i, 0), dt(i, 1), dt(i, 2), dt(i, 2), stress_p, pt, md(1), ft(1), RCS8.GetN(datf(30)), tmp)
                If d1 > 0.001 Then
                    resf(21 * i + 4 + k) = d1
                    ' Ratio = MS / capacity. MS is resf(21i+k), set by SetStress.
                    resf(21 * i + 7 + k) = resf(21 * i + k) / d1
                End If
            Next k
Next_i3:
        Next i

        'コンクリートのft
        ReDim fc(1)
        ' From here fc and ft mean the concrete shear allowables and the stirrup tensile strength,
        ' with the short-term concrete value at 1.5 times the long-term one.
        fc(0) = RCS8.ConcreteFs(datf(30), opt(6))
        fc(1) = 1.5 * fc(0)
        '応力が高強度筋の時は、径のデータを入れ替える
        If dati(29) > 0 Then '高強度筋の時
            ft(0) = hi_bar(2)
            ft(1) = hi_bar(3)
        Else
            ft(0) = bar_si(7)
            ft(1) = bar_ft(kei_mat(dati(19)), 1)
        End If
        '短期の許容応力度を使用する時
        If dati(24) = 1 Then
            ' The same switch as for bending, now applied to the shear allowables.
            md(0) = md(1)
            ft(0) = ft(1)
        End If

        ' Everything up to the matching End If fills QS (resf slot 19) and the X-bar values. In
        ' manual mode these stay 0.
        If opt(7) = 0 Then 'マニュアル応力の時は短期時の検討は行わない
            '========================================
            '短期時のQsを決定
            '========================================
            If dati(20) > 0 Then
                ' dQa = X-bar area * short-term ft * sin(theta) / 1000, which gives kN. It is
                ' doubled for methods 1..3.
                resf(65) = pqa * bar_ft(kei_mat(dati(18)), 1) * System.Math.Sin(resf(63)) / 1000
                If opt(0) < 4 Then
                    resf(65) = resf(65) * 2
                End If

                '左右大きいほうのMEが引張側からのMEか
                d1 = datf(3) - datf(7)
                ' d1 is the left moment with ME subtracted, and d2 the opposite-sign combination
                ' at the right end (or at the left when the right is absent).
                If ud(2) < 0 Then
                    d2 = datf(3) + datf(7)
                Else
                    d2 = datf(23) + datf(27)
                End If
                ' If the two values differ in sign, the zero point lies at fraction d1/(d1-d2)
                ' along the beam; the larger part is kept and gamma = 0.5/part. Example: d1 -100,
                ' d2 300 gives 0.25, then 0.75, so gamma = 0.667. Without a sign change resf(64)
                ' keeps its reset value 0.
                If d1 * d2 < 0 And System.Math.Abs(d1 - d2) > 0.001 Then
                    dt_w = System.Math.Abs(d1 / (d1 - d2))
                    If dt_w < 0.5 Then dt_w = 1.0 - dt_w
                    resf(64) = 0.5 / dt_w
                End If
                ' The other seismic direction is checked the same way, and the smaller gamma is
                ' kept.
                If ud(2) >= 0 Then
                    d1 = datf(3) + datf(7)
                    d2 = datf(23) - datf(27)
                    dt_w = 0.0
                    If d1 * d2 < 0 And System.Math.Abs(d1 - d2) > 0.001 Then
                        dt_w = System.Math.Abs(d1 / (d1 - d2))
                        If dt_w < 0.5 Then dt_w = 1.0 - dt_w
                        dt_w = 0.5 / dt_w
                    End If
                    If dt_w < resf(64) Then
                        resf(64) = dt_w
                    End If
                End If
            End If


            ' 100000 fills both Qd and Qs1 slots so that an unused candidate never wins the
            ' minimum taken later.
            For i = 0 To 2
                For k = 0 To 1
                    ad(i * 2 + k) = 100000
                Next k
            Next i

            ' Qd candidates per position: QL + n1*QE, where damage control (method 4) uses QE
            ' without the factor.
            If opt(0) <> 2 Then
                For i = 0 To 2
                    If ud(i) <> -1 Then
                        If dati(20) = 0 Then
                            'X筋なしの時
                            If opt(0) <> 4 Then
                                ad(i * 2) = datf(i * 10 + 5) + datf(32) * datf(6) 'Qd
                            Else
                                'ダンパーの時
                                ad(i * 2) = datf(i * 10 + 5) + datf(6)
                            End If
                        Else
                            ' With X bars, their share gamma*dQa is taken off QE first. If QE is
                            ' no larger than that share, only QL remains.
                            If datf(6) > resf(64) * resf(65) Then
                                If opt(0) <> 4 Then
                                    ad(i * 2) = datf(i * 10 + 5) + datf(32) * (datf(6) - resf(64) * resf(65)) 'Qd
                                Else
                                    'ダンパーの時
                                    ad(i * 2) = datf(i * 10 + 5) + datf(6) - resf(64) * resf(65)
                                End If
                            Else
                                ad(i * 2) = datf(i * 10 + 5)
                            End If
                        End If
                    End If
                Next i
            End If
            ' Qs1 from the mechanism: d1 = left top My + right bottom My, d2 = left bottom My +
            ' right top My. With no right end, both fall back to the left pair. The larger sum is
            ' divided by the clear span datf(28). Example: 300 + 250 over 5.0 gives 110.
            If (opt(0) = 2 Or opt(0) = 3) And datf(28) > 0.001 Then
                If resf(59) > 0.001 Then
                    d1 = resf(16) + resf(59)
                Else
                    d1 = resf(16) + resf(17)
                End If
                If resf(58) > 0.001 Then
                    d2 = resf(17) + resf(58)
                Else
                    d2 = resf(16) + resf(17)
                End If
                If d1 > d2 Then
                    resf(18) = d1 / datf(28)
                Else
                    resf(18) = d2 / datf(28)
                End If
                For i = 0 To 2
                    If ud(i) = -1 Then GoTo Next_i4
                    If dati(20) = 0 Then
                        'X筋なしの時
                        ad(i * 2 + 1) = datf(i * 10 + 5) + datf(33) * resf(18) 'Qd
                    Else
                        ' As for Qd, the X-bar share dQa is taken off before n2 is applied.
                        If resf(18) > resf(65) Then
                            ad(i * 2 + 1) = datf(i * 10 + 5) + datf(33) * (resf(18) - resf(65)) 'Qd
                        Else
                            ad(i * 2 + 1) = datf(i * 10 + 5)
                        End If
                    End If
Next_i4:
                Next i
            End If

            'Qs1,Qs2の小さい方をとる
            If dati(20) > 0 Then
                ' e_max is reused here as the method number. Method 3 picks the candidate whose
                ' left-end value is smaller, and method 4 acts as method 1.
                e_max = opt(0) '計算方法
                If e_max = 3 Then
                    If ad(0) < ad(1) Then
                        e_max = 1
                    Else
                        e_max = 2
                    End If
                ElseIf e_max = 4 Then
                    e_max = 1
                End If
                ' Both ends take the chosen candidate. Method 1 stores the reduced share gamma*dQa
                ' back into resf(65); method 2 sets gamma to 1.
                If e_max = 1 Then
                    resf(19) = ad(0)
                    resf(61) = ad(4)
                    resf(65) = resf(64) * resf(65)
                Else
                    resf(19) = ad(1)
                    resf(61) = ad(5)
                    resf(64) = 1.0
                End If
            End If

            ' Without X bars each position takes Qd, Qs1 or the smaller of the two according to
            ' the method. With X bars only the centre is set here, because the ends were set just
            ' above.
            For i = 0 To 2
                If dati(20) > 0 And i <> 1 Then
                    'X筋がある時は端部は検討しない
                    GoTo Next_i5
                End If
                If opt(0) = 1 Or opt(0) = 4 Then
                    'Qd
                    resf(i * 21 + 19) = ad(i * 2)
                ElseIf opt(0) = 2 Then
                    'Qs1
                    resf(i * 21 + 19) = ad(i * 2 + 1)
                ElseIf ad(i * 2) < ad(i * 2 + 1) Then
                    'Qd
                    resf(i * 21 + 19) = ad(i * 2)
                Else
                    'Qs1
                    resf(i * 21 + 19) = ad(i * 2 + 1)
                End If
Next_i5:
            Next i
        End If

        '========================================
        'せん断力の負担率
        '========================================
        For i = 0 To 2
            ' pd is reset to 1 so that it now holds alpha, the shear factor, for long-term (k=0)
            ' and short-term (k=1).
            For k = 0 To 1
                pd(i, k) = 1
            Next k
        Next i

        ' Effective depths in metres. The smaller end value is used, and the right end is ignored
        ' when it is about 0.
        d1 = 0.001 * (dt(0, 1) - dt(0, 2))	'左端
        dt_w = 0.001 * (dt(2, 1) - dt(2, 2))	'右端
        If dt_w < 0.001 Then	'小さい方をとる
            e_max = d1
        ElseIf d1 < dt_w Then
            e_max = d1
        Else
            e_max = dt_w
        End If

        ' M is the largest absolute moment among the present positions, and Q the largest end
        ' shear.
        d1 = System.Math.Abs(datf(3))	'左端
        If ud(2) <> -1 Then
            If d1 < System.Math.Abs(datf(23)) Then d1 = System.Math.Abs(datf(23))	'右端はMEが大きい方
        End If
        If ud(1) <> -1 Then
            If d1 < System.Math.Abs(datf(13)) Then d1 = System.Math.Abs(datf(13)) '中央
        End If

        dt_w = System.Math.Abs(datf(5))
        If ud(2) <> -1 Then
            If dt_w < System.Math.Abs(datf(25)) Then dt_w = System.Math.Abs(datf(25))
        End If
        If dt_w > 0.001 Then
            ' alpha = 4/(M/(Q*d) + 1), limited to 1..2. Example: M 200, Q 150, d 0.7 give 200/105
            ' = 1.905, so alpha = 1.377.
            tmp = d1 / (dt_w * e_max)
            tmp = 4.0 / (tmp + 1)
            If tmp < 1 Then
                tmp = 1.0
            ElseIf tmp > 2 Then
                tmp = 2.0
            End If
            For i = 0 To 2
                pd(i, 0) = tmp
            Next i
        End If

        ' The short-term alpha uses |ML| + |ME'| and QL + QE in the same formula.
        If opt(7) = 0 Then '短期２の時
            d1 = System.Math.Abs(datf(3)) + System.Math.Abs(datf(4))
            If ud(2) <> -1 Then
                If d1 < System.Math.Abs(datf(23)) + System.Math.Abs(datf(24)) Then d1 = System.Math.Abs(datf(23)) + System.Math.Abs(datf(24))
            End If
            dt_w = datf(5) + datf(6)
            If ud(2) <> -1 Then
                If dt_w < datf(25) + datf(6) Then dt_w = datf(25) + datf(6)
            End If
            If dt_w > 0.001 Then
                tmp = d1 / (dt_w * e_max)
                tmp = 4.0 / (tmp + 1)
                If tmp < 1 Then
                    tmp = 1.0
                ElseIf tmp > 2 Then
                    tmp = 2.0
                End If
                For i = 0 To 2
                    pd(i, 1) = tmp
                Next i
            End If
        End If

        ' Both alphas are stored for every present position, including the centre, whose values
        ' PrintData does not show.
        For i = 0 To 2
            If ud(i) = -1 Then GoTo Next_i7
            For k = 0 To 1
                If opt(7) = 1 And k = 1 Then
                    GoTo Next_k0
                End If
                resf(i * 21 + 14 + k) = pd(i, k)
Next_k0:
            Next k
Next_i7:
        Next i


        '========================================
        '必要があるときpw
        '========================================
        If dati(29) > 0 Then '高強度筋がある時
            ' Area of one stirrup leg. For high-strength bars it is 100*hi_bar(1).
            temp(1) = 100.0 * hi_bar(1)
        Else
            temp(1) = bar_at(dati(19))
        End If

        ' A spacing is computed only where none was entered (dati slot 5 is 0) and the position is
        ' present.
        For i = 0 To 2
            If dati(i * 6 + 5) > 0 Then GoTo Next_i6
            If ud(i) = -1 Then GoTo Next_i6
            For k = 0 To 1
                stress_sum(k) = 0.0
                If opt(7) = 1 And k = 1 Then
                    'マニュアル応力の時短期の検討はしない
                    GoTo Next_k1
                End If
                ' Lever arm j = 7/8 of (D - dt).
                tmp = (dt(i, 1) - dt(i, 2)) * 7.0 / 8.0
                If k = 0 Then
                    stress_p = 1000 * datf(i * 10 + 5) '長期
                Else
                    stress_p = 1000 * resf(i * 21 + 19) '短期
                End If
                If stress_p > 0.001 Then
                    If k = 1 And dati(29) > 0 Then '高強度筋がある時
                        d1 = hi_bar(4)
                    Else
                        d1 = 0.002
                    End If
                    ' Required pw = 2*(Q - alpha*b*j*fs)/(b*j*ft) + base, with base 0.002 or
                    ' hi_bar(4). A design shear not above 0.001 leaves 0.
                    stress_sum(k) = 2 * (stress_p - resf(i * 21 + 14 + k) * dt(i, 0) * tmp * fc(k))
                    stress_sum(k) = stress_sum(k) / (dt(i, 0) * tmp * ft(k)) + d1
                End If
Next_k1:
            Next k
            ' The larger of the long-term and short-term needs is kept, with a floor of 0.002.
            If stress_sum(0) > stress_sum(1) Then
                stress_sum(2) = stress_sum(0)
            Else
                stress_sum(2) = stress_sum(1)
            End If
            If stress_sum(2) < 0.002 Then stress_sum(2) = 0.002
            ' Spacing that meets the need = legs*area/(B*pw). Example: 2 legs of 71 with B 400 and
            ' pw 0.003 give 142/1.2 = 118.3.
            d1 = dati(i * 6 + 4) * temp(1) / (dt(i, 0) * stress_sum(2))
            ' CInt rounds half to even. Counting down from opt(2) in steps of 25, the first step
            ' not above the needed value is used, but never below opt(1). E.g. a need
            ' of 160 with opt(1) 100 and opt(2) 200 gives 150. When the need is below opt(1) the
            ' spacing stays 0, and the pw and capacity steps below skip the position.
            If CInt(d1) >= opt(1) Then
                tmp = opt(2)
                While tmp > opt(1)
                    If tmp <= CInt(d1) Then Exit While
                    tmp = tmp - 25
                End While
                dati(i * 6 + 5) = tmp
            End If
Next_i6:
        Next i

        For i = 0 To 2
            ' CType of an Integer to Boolean is False only for 0, so a position lacking a stirrup
            ' count or spacing gets no pw.
            If CType(dati(i * 6 + 4), Boolean) = False Or CType(dati(i * 6 + 5), Boolean) = False Then
                GoTo Next_i8
            End If
            If ud(i) = -1 Then GoTo Next_i8
            ' Actual pw = legs*area/(B*spacing).
            resf(i * 21 + 9) = dati(i * 6 + 4) * temp(1) / (dt(i, 0) * dati(i * 6 + 5))
Next_i8:
        Next i

        '上下条件による設定
        If opt(0) = 4 Then '損傷制御設計時
            ' tmp is passed to GetQa as opt2. The value 1 (damage control) makes the short-term
            ' case cap ft at 390 and scale the concrete term by 0.667.
            tmp = 1
        Else
            tmp = 0
        End If


        '========================================
        '斜張力に対する計算
        '========================================
        For i = 0 To 2
            If CType(dati(i * 6 + 4), Boolean) = False Or CType(dati(i * 6 + 5), Boolean) = False Then
                GoTo Next_i9
            End If
            If ud(i) = -1 Then GoTo Next_i9
            For k = 0 To 1
                If opt(7) = 1 And k = 1 Then '短期１
                    GoTo Next_k2
                End If
                ' dati(25) chooses the long-term formula that uses the concrete term only.
                pqa = GetQa(dt(i, 0), dt(i, 1), dt(i, 2), fc(k), ft(k), resf(21 * i + 14 + k), resf(21 * i + 9), k, dati(25), tmp)
                If pqa > 0.001 Then
                    resf(21 * i + 10 + k) = pqa
                    If k = 0 Then
                        resf(21 * i + 12) = datf(i * 10 + 5) / pqa
                    Else
                        resf(21 * i + 13) = resf(21 * i + 19) / pqa
                    End If
                End If
Next_k2:
            Next k
Next_i9:
        Next i

        '========================================
        'X筋を入れた時に必要なpw
        '========================================
        If dati(20) > 0 And opt(7) = 0 Then
            ' Tension area at the left end (pt*b*d) plus the right end, or twice the left when no
            ' right end is present.
            d1 = resf(2) * (dt(0, 0) * (dt(0, 1) - dt(0, 2)))
            If ud(2) > 0 Then
                d1 = d1 + resf(44) * (dt(2, 0) * (dt(2, 1) - dt(2, 2)))
            Else
                d1 = 2 * d1
            End If
            If dati(29) > 0 Then '中央筋が高強度筋の時
                dt_w = hi_bar(3)
            Else
                dt_w = bar_si(8)
            End If
            ' Required pw = area*main-bar short ft / (B*stirrup strength*horizontal length x_len),
            ' never below 0.002.
            resf(66) = d1 * bar_ft(kei_mat(dati(18)), 1)
            resf(66) = resf(66) / (dt(0, 0) * dt_w * x_len)
            If resf(66) < 0.002 Then
                resf(66) = 0.002
            End If
        End If

        '結果表示データの保存
        For i = 0 To 2
            ' The flags here include SetBar's -2 for failed positions, and PrintData and WriteXml
            ' treat every negative flag as absent.
            dati(26 + i) = ud(i)
        Next i
        ' Reached only when every check passed.
        f = 1

Calc_end:
        Return f
    End Function

    '応力の設定
    '戻り値 ud: -1:なし
    Private Sub SetStress(ByRef ud() As Integer)
        ' Short-term mode first derives the clear span, QE and the face moments from the entered
        ' values. Because these are written back into datf, a repeated DoCalc sees the derived
        ' values as input.
        If opt(7) = 0 Then
            '短期２の時
            '内のりを設定
            If datf(27) < 0.001 And datf(29) < 0.001 Then
                ' With no right ME and no right face length the beam is treated as symmetric.
                ' Example: L 6.0 with face 0.4 gives 5.2.
                datf(28) = datf(8) - 2 * datf(9)
            Else
                datf(28) = datf(8) - datf(9) - datf(29)
            End If
            ' A negative clear span is stored as 0.
            If datf(28) < 0.001 Then datf(28) = 0

            ' A missing QE is derived from the end moments: 2*ME/L, or the sum of both end MEs
            ' over L.
            If datf(6) < 0.001 And datf(8) > 0.001 Then
                If datf(27) < 0.001 Then
                    datf(6) = 2 * datf(7) / datf(8)
                Else
                    datf(6) = (datf(7) + datf(27)) / datf(8)
                End If
            End If
            ' With opt(4)=0 the face moment is |ME - QE*face length|. Example: ME 300, QE 100,
            ' face 0.4 give 260.
            If opt(4) = 0 Then
                datf(4) = System.Math.Abs(datf(7) - datf(6) * datf(9))
                datf(24) = System.Math.Abs(datf(27) - datf(6) * datf(29))
            Else
                datf(4) = System.Math.Abs(datf(7))
                datf(24) = System.Math.Abs(datf(27))
            End If
            ' The centre uses its ME without reduction.
            datf(14) = System.Math.Abs(datf(17))
        End If

        Dim i, k As Integer
        For i = 0 To 2
            ud(i) = 0
            ' A position with both ML and ME' about 0 is absent (-1). ud = 1 puts tension on the
            ' bottom, for a positive centre ML or a non-positive end ML; otherwise ud stays 0
            ' (top).
            If System.Math.Abs(datf(i * 10 + 3)) < 0.001 And System.Math.Abs(datf(i * 10 + 4)) < 0.001 Then
                ud(i) = -1
            ElseIf datf(i * 10 + 3) > 0.001 And i = 1 Then
                ud(i) = 1 '中央は引張側
            ElseIf datf(i * 10 + 3) < 0.001 And i <> 1 Then
                ud(i) = 1 '左右はその反対
            End If
            ' opt(9)=1 drops the right end, and opt(9)=2 keeps only the left end.
            If opt(9) = 1 Then '片側上段筋の時
                If i = 2 Then ud(i) = -1
            ElseIf opt(9) = 2 AndAlso i > 0 Then '片側下段筋の時
                ud(i) = -1
            End If

            ' MS top/bottom = ML + ME' and ME' - ML at the ends, with the roles swapped at the
            ' centre. Negatives become 0. Example end: ML 150, ME' 260 give 410 and 110.
            If opt(7) = 0 And ud(i) <> -1 Then
                If i <> 1 Then '中央以外
                    resf(21 * i + 0) = datf(10 * i + 3) + datf(10 * i + 4)
                    resf(21 * i + 1) = datf(10 * i + 4) - datf(10 * i + 3)
                Else
                    resf(21 * i + 1) = datf(i * 10 + 3) + datf(i * 10 + 4)
                    resf(21 * i + 0) = datf(i * 10 + 4) - datf(i * 10 + 3)
                End If
                For k = 0 To 1
                    If resf(21 * i + k) < 0.001 Then resf(21 * i + k) = 0
                Next k
            End If
        Next i

    End Sub

    '設計曲げ耐力から鉄筋を決定する
    'Call from DoCalc()
    '   input: 断面サイズ(fc,ft)、ud 位置
    '   output: 配筋(array dati)
    Private Sub SetBar(ByVal fc() As Double, ByVal ft() As Double, ByVal ud() As Integer)
        ' For each present position whose top or bottom first-layer count is still 0, finds the
        ' required areas and writes counts into dati. The arrays fc and ft come from DoCalc as
        ' concrete and steel allowables.
        Dim i, k, kk, n As Integer
        Dim bc, d, dt_1, n_bar As Double
        Dim as1tmp(3, 2), pt_mej, pt_sim As Double

        ' The Young's-ratio value from RCS8.GetN is shared by every CalcPt call below.
        n_bar = RCS8.GetN(datf(30))
        '主筋の計算
        For i = 0 To 2
            If dati(i * 6) > 0 And dati(i * 6 + 2) > 0 Then GoTo Next_i
            If ud(i) < 0 Then GoTo Next_i
            bc = datf(i * 10)
            d = datf(i * 10 + 1)
            dt_1 = resf(67 + i)
            For k = 0 To 2
                For kk = 0 To 1
                    as1tmp(k, kk) = 0
                Next kk
            Next k
            ' The centre with opt(3) set uses pt = M/(ft*j*b*d) with j = 7/8 d, and it fails when
            ' pt reaches 0.02.
            If i <> 1 Or opt(3) = 0 Then '中央梁の損傷制御のため計算を行わない
                n = CalcPt(System.Math.Abs(datf(i * 10 + 3)), bc, d, dt_1, dt_1, fc(0), ft(0), n_bar, pt_mej, pt_sim)
            Else
                pt_mej = 0
                pt_sim = 1000000 * System.Math.Abs(datf(i * 10 + 3)) / (ft(0) * (d - dt_1) * 7.0 / 8.0)
                pt_sim = pt_sim / (bc * (d - dt_1))
                If pt_sim < 0.02 Then
                    n = 1
                Else
                    n = 0
                End If
            End If
            ' A failure marks the position -2; later every count for it is set to 99.
            If n = 0 Then
                ud(i) = -2 '鉄筋のセットができないときud<0とする
            Else
                ' as1tmp rows: 0 long-term, 1 short-term top tension, 2 short-term bottom tension;
                ' columns: 0 top face, 1 bottom face. The tension face gets pt*b*d and the other
                ' face r times that.
                as1tmp(0, ud(i)) = pt_sim * bc * (d - dt_1)
                as1tmp(0, (ud(i) + 1) Mod 2) = pt_mej * pt_sim * bc * (d - dt_1)
            End If
            If opt(7) = 0 And ud(i) >= 0 Then 'マニュアル応力時は短期１は計算しない
                n = CalcPt(resf(i * 21), bc, d, dt_1, dt_1, fc(1), ft(1), n_bar, pt_mej, pt_sim)
                If n = 0 Then
                    ud(i) = -2
                Else
                    as1tmp(1, 0) = pt_sim * bc * (d - dt_1)
                    as1tmp(1, 1) = pt_mej * pt_sim * bc * (d - dt_1)
                End If
                n = CalcPt(resf(i * 21 + 1), bc, d, dt_1, dt_1, fc(1), ft(1), n_bar, pt_mej, pt_sim)
                If n = 0 Then
                    ud(i) = -2
                Else
                    as1tmp(2, 0) = pt_mej * pt_sim * bc * (d - dt_1)
                    as1tmp(2, 1) = pt_sim * bc * (d - dt_1)
                End If
            End If
            ' Row 0 becomes the larger value of each face across the three cases.
            For k = 1 To 2
                If ud(i) = -2 Then
                    GoTo Next_k
                End If
                For kk = 0 To 1
                    If as1tmp(0, kk) < as1tmp(k, kk) Then as1tmp(0, kk) = as1tmp(k, kk)
                Next kk
Next_k:
            Next k
            For k = 0 To 1
                If ud(i) >= 0 Then
                    ' Count = truncated area/bar area + 1, minimum 2. Example: 1500/507 = 2.96, so
                    ' 3; an exact 1014/507 also gives 3.
                    n = CInt(System.Math.Truncate(as1tmp(0, k) / bar_at(dati(18))) + 1)
                    If n < 2 Then n = 2
                Else
                    n = 99
                End If
                dati(i * 6 + 2 * k) = n
                ' The second layer is cleared, so all chosen bars sit in the first layer.
                dati(i * 6 + 2 * k + 1) = 0
            Next k
Next_i:
        Next i

    End Sub

    'かぶり厚を含まない時の寸法
    '  kei1 x kei2 径, n1 x n2 本数, dt_s スターラップ内のり
    '  戻り値　計算寸法
    Private Function GetDt(ByVal kei1 As Integer, ByVal kei2 As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal dt_s As Double) As Double
        ' The first table is added as outer sizes, the second scales the second-layer gap. The
        ' first-layer centroid is cover + stirrup size + half the main-bar size; the second layer
        ' lies max(1.5*nominal, 31.25) + bar size further in. The result is the count-weighted
        ' average.
        Dim d1, d2, d3 As Double
        Dim abar_d1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim as_d1() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        ' Stirrup indices above 10 take their size from hi_bar(0).
        If kei2 > 10 Then
            d1 = hi_bar(0) '高強度筋の時
        Else
            d1 = abar_d1(kei2)
        End If

        d2 = dt_s + d1 + 0.5 * abar_d1(kei1)
        ' Example: D25 with a D10 stirrup and 40 cover gives 65 for the first layer and 65 + 37.5
        ' + 28 = 130.5 for the second; 4 and 2 bars average 86.8.
        If n2 > 0 Then
            d3 = 1.5 * as_d1(kei1)
            If d3 < 31.25 Then d3 = 31.25
            d3 = d2 + d3 + abar_d1(kei1)
            d2 = (n1 * d2 + n2 * d3) / (n1 + n2)
        End If
        Return d2
    End Function

    '一番上端および下端の取り出し
    Private Sub GetD1(ByVal kei1 As Integer, ByVal kei2 As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal dt_s As Double, ByRef d1 As Double, ByRef d2 As Double)
        ' Uses the same layout rules as GetDt but returns the two layer distances separately.
        ' Without a second layer, d2 equals d1.
        Dim d0 As Double
        Dim abar_d1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim as_d1() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        If kei2 > 10 Then
            d0 = hi_bar(0) '高強度筋の時
        Else
            d0 = abar_d1(kei2)
        End If

        d1 = dt_s + d0 + 0.5 * abar_d1(kei1)
        If n2 > 0 Then
            d2 = 1.5 * as_d1(kei1)
            If d2 < 31.25 Then d2 = 31.25
            d2 = d1 + d2 + abar_d1(kei1)
        Else
            d2 = d1
        End If

    End Sub

    '========================================
    '各種の関数
    '========================================

    '設計曲げ耐力mdから鉄筋比ptを計算する
    'Call from SetBar
    'INPUT:
    '   md ... 設計曲げ耐力
    '   b,d,dt,dc ... 寸法
    '   fc,ft ... 許容応力度
    '   n ... ヤング係数比
    'OUTPUT:
    '   r ... 圧縮側鉄筋負担率
    '   pt ... 鉄筋比
    '戻り値: 1 正常, 0 異常
    Function CalcPt(ByVal md As Double, ByVal b As Double, ByVal d As Double, ByVal dt As Double, ByVal dc As Double, ByVal fc As Double, ByVal ft As Double, ByVal n As Double, ByRef r As Double, ByRef pt As Double) As Integer
        ' Finds the tension ratio pt and compression ratio r for moment md. It tests the
        ' capacities at the balanced ratios for r = 0 and r = 1, then solves on the matching
        ' branch.
        Dim ml, ft_w, r_w, d_w, tmp As Double

        CalcPt = 0
        ' A moment about 0 returns success with both outputs 0.
        If md < 0.001 Then
            r = 0
            pt = 0
            Return 1
        End If

        d_w = 0.0
        r_w = 1.0
        tmp = 0.0001
        ft_w = ft / fc
        ml = dc / (d - dt)
        Dim pt_mej, rate, pt_sim, ptl, ml1, ml2, pt_w As Double
        ' Balanced pt with no compression steel, where concrete and steel reach their allowables
        ' together. Example: fc 8, ft 195, n 15 give ft/fc 24.375 and pt = 1/127.97 = 0.00781.
        rate = 1 / (2 * (1 + ft_w / n) * ft_w)
        ml1 = GetMa(b, d, dt, dc, rate, 0.0, fc, ft, n, pt_mej)
        ' Balanced pt when the compression steel equals the tension steel (r = 1).
        ptl = 1 / (2 * (1 + ft_w / n) * (ft_w * (1 + ml) - n * (1 - ml)))
        ml2 = GetMa(b, d, dt, dc, ptl, 1.0, fc, ft, n, pt_mej)

        ' Below the r=0 balanced capacity, GetPt solves for pt with no compression steel. Above
        ' the r=1 capacity, it solves with r=1. In between, r is bisected along the balanced
        ' curve.
        If md < ml1 Then
            CalcPt = GetPt(md, b, d, dt, dc, fc, ft, n, 0.0, pt_w)
            r = 0
        ElseIf md > ml2 Then
            CalcPt = GetPt(md, b, d, dt, dc, fc, ft, n, 1.0, pt_w)
            r = 1.0
        Else
            ' Each pass halves the r interval and keeps the half whose upper capacity exceeds md;
            ' it stops once the width is at most 1e-4.
            Do
                pt_sim = (d_w + r_w) / 2
                pt_w = 1 / (2 * (1 + ft_w / n) * (ft_w * (1 + pt_sim * ml) - n * pt_sim * (1 - ml)))
                ml2 = GetMa(b, d, dt, dc, pt_w, pt_sim, fc, ft, n, pt_mej)
                If ml2 > md Then
                    r_w = pt_sim
                Else
                    d_w = pt_sim
                End If
            Loop While r_w - d_w > tmp

            ' r takes the upper bound. pt is the balanced ratio from the last pass.
            r = r_w
            CalcPt = 1
        End If
        pt = pt_w
    End Function

    'Call from CalcPt()
    '   input: md, b, d, dt, dc, fc, ft, n, r
    '   output: pt
    Function GetPt(ByVal md As Double, ByVal b As Double, ByVal d As Double, ByVal dt As Double, ByVal dc As Double, ByVal fc As Double, ByVal ft As Double, ByVal n As Double, ByVal r As Double, ByRef pt As Double) As Integer
        Dim d_w, r_w, tmp As Double

        ' pt is searched in [0, 0.02]. A moment above the capacity at 0.02 returns 0 (failure).
        d_w = 0.0
        r_w = 0.02
        tmp = 0.0001
        If md < 0.001 Then
            pt = 0
            Return 1
        End If

        Dim m_w, pt_mej, pt_w As Double
        m_w = GetMa(b, d, dt, dc, r_w, r, fc, ft, n, pt_mej)
        If md > m_w Then
            Return 0
        End If

        ' Bisection: the interval halves until its width is at most 1e-4, about eight halvings
        ' from 0.02.
        Do
            pt_w = (d_w + r_w) / 2
            m_w = GetMa(b, d, dt, dc, pt_w, r, fc, ft, n, pt_mej)
            If m_w > md Then
                r_w = pt_w
            Else
                d_w = pt_w
            End If
        Loop While r_w - d_w > tmp

        ' The upper bound is returned, so the capacity at pt is at least md.
        pt = r_w
        Return 1
    End Function

    '許容曲げ耐力を求める式 ml
    '    ***鉄筋比に小数を用いる***
    '   input: 寸法, pt 引張鉄筋比, r 圧縮側鉄筋比率, 材料強度, ヤング係数比n
    '   output: c 計算基となる応力度
    Public Function GetMa(ByVal b As Double, ByVal d As Double, ByVal dt As Double, ByVal dc As Double, ByVal pt As Double, ByVal r As Double, ByVal fc As Double, ByVal ft As Double, ByVal n As Double, ByRef c As Double) As Double
        Dim fa, ft_w, nd, kd, kd_w, fcm, ftm, ml As Double

        ' Here ft_w is dc/(d-dt), the compression-steel depth ratio rather than a stress ratio.
        ft_w = dc / (d - dt)
        nd = n * (1 + r)
        kd_w = nd - r
        ' Neutral-axis quadratic with compression steel r*pt. Multiplying the root by pt gives the
        ' neutral axis as a fraction of d - dt.
        kd = Math.Sqrt(kd_w * kd_w + 2 * ((n * (1 + r * ft_w)) - (r * ft_w)) / pt) - kd_w
        kd = kd * pt '中立軸を計算用変数に変換

        fa = n * (1 - kd) * (3 - kd) - r * (n - 1) * (kd - ft_w) * (3 * ft_w - kd)
        ' fcm is the moment coefficient when concrete reaches fc, ftm when steel reaches ft. The
        ' smaller governs and is returned in c.
        fcm = pt * fc * fa / (3 * kd)
        ftm = pt * ft * fa / (3 * n * (1 - kd))
        If fcm < ftm Then
            c = fcm
        Else
            c = ftm
        End If
        ' Capacity = c*b*(d-dt)^2, and the factor 1e-6 converts N*mm to kN*m.
        ml = c * b * (d - dt) * (d - dt) * 0.000001
        Return ml
    End Function

    'ひび割れモーメントMcr = Zd・σtb
    Private Function GetMcr(ByVal b As Double, ByVal d As Double, ByVal dt As Double, ByVal dc As Double, ByVal pt As Double, ByVal r As Double, ByVal fc As Double, ByVal n As Double) As Double
        Dim mcr, ppt, ga, za, fa, b1, b2 As Double
        n = 10.0
        If r > 1.0 Then r = 1.0

        ' ga locates the neutral axis of the uncracked section with both steel faces transformed
        ' by n, as a fraction of d.
        ga = 0.5 + n * pt * (1.0 - dt / d + r * dc / d)
        ga = ga / (1.0 + n * pt * (1.0 + r))
        b1 = 1.0 - ga - dt / d
        b2 = ga - dc / d
        fa = 12.0 * (1.0 / 3.0 - ga + ga * ga) + 12 * n * pt * (b1 * b1 + b2 * b2 * r)
        ' za is the second moment of the transformed section, and ppt divides it by the distance
        ' to the tension face to give a section modulus.
        za = fa * b * d * d * d / 12.0
        ppt = za / (d * (1.0 - ga))
        ' Mcr = 0.56*sqrt(Fc)*Z, where the factor 1e-6 goes to kN*m.
        mcr = 0.00000056 * System.Math.Sqrt(fc) * ppt
        Return mcr
    End Function

    '斜張力に対する負担するせん断力　q
    '   input: 寸法, 材料, 鉄筋(pw)

    Public Function GetQa(ByVal b As Double, ByVal d As Double, ByVal dt As Double, ByVal fs As Double, ByVal ft As Double, ByVal alp As Double, ByVal pw As Double, ByVal load_case As Integer, ByVal opt1 As Integer, ByVal opt2 As Integer) As Double
        Dim q, a, p_min, p_max, pw_w As Double

        ' The long-term case with opt1 = 1 counts concrete only: Q = b*j*alpha*fs with j =
        ' 0.875*(d-dt); 0.001 converts N to kN.
        If load_case = 0 And opt1 = 1 Then
            q = 0.001 * b * (d - dt) * 0.875 * alp * fs '長期時Q=bj(αfc)
        Else
            a = 1.0
            ' Short-term with high-strength stirrups takes its pw limits from hi_bar slots 4 and 5
            ' in percent. Otherwise the limits are 0.2% to 0.6% long-term and 0.2% to 1.2%
            ' short-term.
            If load_case = 1 And (dati(29) > 0) Then '短期の時
                p_min = 0.01 * hi_bar(4)
                p_max = 0.01 * hi_bar(5)
            Else
                p_min = 0.002
                If load_case = 0 Then 'pw=0.6%または1.2%
                    p_max = 0.006
                Else
                    p_max = 0.012
                    If opt2 = 1 Then 'ft<390
                        a = 0.667
                        If ft > 390 Then ft = 390
                    End If
                End If
            End If
            ' pw above p_max counts only as p_max.
            If pw > p_max Then
                pw_w = p_max
            Else
                pw_w = pw
            End If
            ' Example: b 400, d-dt 730, alpha 1, fs 1.1, ft 295, pw 0.004 give 255.5*(1.1 + 0.295)
            ' = 356.4.
            q = 0.001 * b * (d - dt) * 0.875 * (a * alp * fs + 0.5 * ft * (pw_w - p_min)) '短期時Q=bj(alp*fc+0.5pwwft)
        End If
        Return q
    End Function

    '出力文字の設定
    '   input: 寸法、材料,鉄筋
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        ' Draws the result sheet. The left part has one row per quantity, with three columns
        ' placed at character offsets for the left, centre and right positions; the right part
        ' holds notes. Positions are shown only when the saved flag dati(26+i) is 0 or more.
        Dim i, j As Integer
        Dim chr() As String
        Dim t_font As System.Drawing.Font
        Dim id(2) As Integer
        Dim x As Single
        Dim tx As String
        ReDim chr(2)
        ' The font is created per call and disposed at the end.
        t_font = New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)
        x = 0
        For i = 0 To 2
            chr(i) = ""
        Next i
        For i = 0 To 2
            id(i) = dati(26 + i)
        Next i
        ' Column headers show a name only if one was entered, and the right header needs the right
        ' position present.
        If l_name <> "" Then chr(0) = l_name + "端"
        If id(1) <> -1 Then chr(1) = "中央"
        If id(2) <> -1 Then
            If r_name <> "" Then chr(2) = r_name + "端"
        End If

        'タイトル
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 16, chr(0), 29, chr(1), 42, chr(2))
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "B x D", 8, "mm")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "主筋", 6, "上")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 6, "下")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "dt,", 6, "pt %")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 1, "ST.")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 6, "pw %")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "ML", 5, "(検定)")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "ME,", 6, "ME'")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "MS上", 5, "(検定)")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "MS下", 5, "(検定)")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "QL", 5, "(検定)")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 1, "QE")
        RCS8.Print_2(g, t_font, RCS8.Inc(x), 1, "QS", 5, "(検定)")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 1, "αL, αS")
        RCS8.Print_1(g, t_font, RCS8.Inc(x), 1, "参考 Mcr")

        '計算結果の出力
        x = 1
        For i = 0 To 2
            If id(i) >= 0 Then
                ' The size row prints B x D in whole units.
                chr(i) = datf(i * 10).ToString("###0")
                If chr(i) <> "" Then
                    chr(i) = chr(i) + " x " + datf(i * 10 + 1).ToString("###0")
                End If
            Else
                chr(i) = ""
            End If
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 13, chr(0), 26, chr(1), 39, chr(2))
        For j = 0 To 1
            For i = 0 To 2
                If id(i) >= 0 Then
                    ' Bar rows print as "count[/second]-Dxx", with j = 0 for the top face and 1
                    ' for the bottom.
                    chr(i) = dati(i * 6 + 2 * j)
                    If dati(i * 6 + 2 * j + 1) > 0 Then
                        chr(i) = chr(i) & "/" & dati(i * 6 + 2 * j + 1)
                    End If
                    chr(i) = chr(i) + "-" + bar_d_c(dati(18))
                    chr(i) = RCS8.AddSpace(chr(i), 10)
                Else
                    chr(i) = ""
                End If
            Next i
            RCS8.Print_3(g, t_font, RCS8.Inc(x), 13, chr(0), 26, chr(1), 39, chr(2))
        Next j

        For i = 0 To 2
            If id(i) >= 0 Then
                ' dt and pt % share one row.
                chr(i) = RCS8.Form_60(resf(67 + i), 0)
                tx = RCS8.Form_22(100 * resf(i * 21 + 2))
                chr(i) = chr(i) + "," + tx
            Else
                chr(i) = ""
            End If
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        For i = 0 To 2
            If id(i) >= 0 Then
                ' The stirrup row shows legs, diameter or high-strength name, and spacing.
                chr(i) = dati(i * 6 + 4) & "-"
                If dati(29) = 0 Then
                    chr(i) = chr(i) + bar_d_c(dati(19))
                Else
                    chr(i) = chr(i) + hi_bar_name
                End If
                chr(i) = chr(i) & "@" & dati(i * 6 + 5)
                chr(i) = RCS8.AddSpace(chr(i), 10)
            Else
                chr(i) = ""
            End If
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 13, chr(0), 26, chr(1), 39, chr(2))
        For i = 0 To 2
            If id(i) >= 0 Then
                chr(i) = RCS8.Form_22(100 * resf(i * 21 + 9))
                chr(i) = RCS8.AddSpace(chr(i), 10)
            Else
                chr(i) = ""
            End If
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 13, chr(0), 26, chr(1), 39, chr(2))

        For i = 0 To 2
            chr(i) = Form_Stress(datf(i * 10 + 3), resf(i * 21 + 6), id(i))
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        'マニュアル応力の時は検討しない
        If opt(7) = 0 Then
            For i = 0 To 2
                ' In short-term mode this row prints ME with ME' for the ends.
                chr(i) = RCS8.Form_60(datf(i * 10 + 7), 0)
                If chr(i) <> "" And (i <> 1) Then
                    chr(i) = chr(i) + "," + RCS8.Form_50(datf(i * 10 + 4), 0)
                End If
            Next i
            RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        Else
            ' In manual mode a row is skipped with no text, which keeps later rows aligned.
            RCS8.Inc(x)
        End If

        If opt(7) = 0 Then
            'マニュアル応力の時は検討しない
            For i = 0 To 2
                chr(i) = Form_Stress(resf(i * 21), resf(i * 21 + 7), id(i))
            Next i
            RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        Else
            RCS8.Inc(x)
        End If

        If opt(7) = 0 Then
            'マニュアル応力の時は検討しない
            For i = 0 To 2
                chr(i) = Form_Stress(resf(i * 21 + 1), resf(i * 21 + 8), id(i))
            Next i
            RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        Else
            RCS8.Inc(x)
        End If

        ' Shear rows show the ends only, with the centre column left empty.
        chr(0) = Form_Stress(datf(5), resf(12), id(0))
        'せん断力は中央は表示しない
        chr(1) = ""
        chr(2) = Form_Stress(datf(25), resf(54), id(2))
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        If opt(7) = 0 Then
            'マニュアル応力の時は検討しない
            RCS8.Print_1(g, t_font, RCS8.Inc(x), 11, RCS8.Form_60(datf(6), 0))
            For i = 0 To 2
                chr(i) = Form_Stress(resf(i * 21 + 19), resf(i * 21 + 13), id(i))
            Next i
            RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))
        Else
            ' Skipping two rows replaces the QE and QS rows.
            x = x + 2
        End If

        For i = 0 To 2
            chr(i) = ""
            ' Alpha is shown only for the ends: the long-term value, with the short-term value
            ' added in short-term mode.
            If i <> 1 And id(i) <> -1 Then
                chr(i) = RCS8.Form_22(resf(i * 21 + 14))
                If opt(7) = 0 Then
                    tx = RCS8.Form_22(resf(i * 21 + 15))
                    chr(i) = chr(i) + "," + tx
                End If
            End If
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 12, chr(0), 25, chr(1), 38, chr(2))

        For i = 0 To 2
            ' Mcr is printed for all three columns, whether or not the position is present.
            chr(i) = RCS8.Form_60(resf(i * 21 + 20), 0)
        Next i
        RCS8.Print_3(g, t_font, RCS8.Inc(x), 11, chr(0), 24, chr(1), 37, chr(2))


        '右欄
        Dim x1 As Single
        x1 = 52
        x = 1
        ' Face and clear lengths appear only when a span was entered.
        If datf(8) > 0.001 Then
            chr(0) = "フェイス長 左 " + datf(9).ToString("#0.00") + "m"
            chr(0) = chr(0) + ", 右 " + datf(29).ToString("#0.00") + "m"
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, chr(0))
            chr(0) = "内のり長 " + (datf(8) - datf(9) - datf(29)).ToString("#0.00") + "m"
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, chr(0))
        End If
        chr(0) = "長期荷重時のせん断ひび割れ："
        If dati(25) = 0 Then chr(1) = "許容する" Else chr(1) = "許容しない"
        RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, chr(0) + chr(1))

        If opt(7) = 0 Then
            'マニュアル応力の時は検討しない
            chr(0) = "短期荷重時のせん断力の検討："
            If opt(0) = 4 Then
                chr(1) = "損傷制御"
            Else
                chr(1) = "安全性の確保"
            End If
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, chr(0) + chr(1))

            If opt(0) = 1 Then
                chr(0) = "QS = QL + " + datf(32).ToString("#0.00") + "QE"
            ElseIf opt(0) = 2 Then
                chr(0) = "QS = QL + " + datf(33).ToString("#0.00") + "ΣMy/L'"
            ElseIf opt(0) = 3 Then
                chr(0) = "QS = QL + min(" + datf(32).ToString("#0.00") + "QE"
                chr(0) = chr(0) + ", " + datf(33).ToString("#0.00") + "ΣMy/L')"
            Else
                chr(0) = "QS = QL + QE"
            End If
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(0))
            If opt(0) <> 1 And opt(0) <> 4 Then
                '終局設計の時
                chr(0) = RCS8.Form_50(resf(16), 0)
                chr(1) = RCS8.Form_50(resf(17), 0)
                chr(2) = "左端 My" + chr(0) + "(上)," + chr(1) + "(下)"
                RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(2))
                chr(0) = RCS8.Form_50(resf(58), 0)
                chr(1) = RCS8.Form_50(resf(59), 0)
                chr(2) = "右端 My" + chr(0) + "(上)," + chr(1) + "(下)"
                RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(2))
                If (dati(22) > 0) Then
                    'スラブ筋があるとき
                    chr(0) = "考慮するスラブ筋 " + CType(dati(22), String) + "-" + bar_d_c(dati(23))
                    RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(0))
                End If
            End If
        End If

        If dati(20) > 0 Then
            'X形あり
            chr(0) = "X形筋 " + CType(dati(20), String) + "-" + bar_d_c(dati(18))
            ' Radians become degrees using 3.14159.
            chr(1) = " (勾配角 θ = " + (resf(63) * 180 / 3.14159).ToString("#0.0") + "゜)"
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, chr(0) + chr(1))
            chr(0) = RCS8.Form_60(resf(65), 0)
            chr(0) = "dQa = " + resf(65).ToString("####0")
            chr(1) = " (耐力低減係数 γ = " + resf(64).ToString("0.00") + " )"
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(0) + chr(1))
            chr(0) = "せん断補強筋の最小鉄筋比 rpw = " + (100 * resf(66)).ToString("#0.00") + "%"
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1 + 2, chr(0))
        End If

        If opt(6) = 0 Then 'コンクリートの種類
            chr(0) = "Fc"
        Else
            chr(0) = "Lc"
        End If
        chr(0) = chr(0) + datf(30).ToString("##0")
        chr(1) = bar_m_c(kei_mat(dati(18))) + "(主筋)"
        If dati(29) > 0 Then
            chr(2) = "高強度筋"
        Else
            chr(2) = bar_m_c(kei_mat(dati(19)))
        End If
        chr(2) = chr(2) + "(ST.)"
        RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, "使用コンクリート " + chr(0))
        RCS8.Print_2(g, t_font, RCS8.Inc(x), x1, "使用鉄筋", x1 + 9, chr(1) + ", " + chr(2))
        If dati(24) = 1 Then
            RCS8.Print_1(g, t_font, RCS8.Inc(x), x1, "(短期の許容応力度を使用)")
        End If

        ' The unit note goes on a fixed row near the bottom, not on the running row.
        RCS8.Print_1(g, t_font, RCS8.pr_yw - 2, x1, "力の単位  M：kN･m,  Q：kN")


        '-- ライン描画
        RCS8.PrintLine(g, 0, 2 * RCS8.line_h, 51 * RCS8.chrx, 2 * RCS8.line_h, 0, 1)
        ' Horizontal rules split the table at rows 2, 8, 12 and 16, and vertical rules at columns
        ' 12, 25, 38 and 51 bound the three position columns.
        RCS8.PrintLine(g, 0, 8 * RCS8.line_h, 51 * RCS8.chrx, 8 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0, 12 * RCS8.line_h, 51 * RCS8.chrx, 12 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0, 16 * RCS8.line_h, 51 * RCS8.chrx, 16 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 12 * RCS8.chrx, RCS8.line_h, 12 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 25 * RCS8.chrx, RCS8.line_h, 25 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 38 * RCS8.chrx, RCS8.line_h, 38 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 51 * RCS8.chrx, RCS8.line_h, 51 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)
        t_font.Dispose()
    End Sub

    '応力と検定比の表示
    '　input: 応力, 検定比, id(-1:なし)
    Private Function Form_Stress(ByVal v1 As Double, ByVal v2 As Double, ByVal id As Integer) As String
        ' Returns "value(ratio)" for a present position, and an empty string when the position is
        ' absent or the value formats as empty.
        Dim chr As String = ""
        If id >= 0 Then
            chr = RCS8.Form_60(v1, 0)
            If chr <> "" Then chr = chr + "(" + RCS8.Form_22(v2) + ")"
        End If

        Return chr
    End Function

    '***************************************************
    '*  ＸＭＬデータの書き込み
    '***************************************************
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        ' Writes the input and results as XML elements whose names ReadXml matches. tmp holds 1 in
        ' short-term mode and gates the short-term elements below.
        Dim chr, prop As String
        Dim id, tmp, i As Integer

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "L", "", datf(8).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "Lf左", "", datf(9).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "Lf右", "", datf(29).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "Ld", "", (datf(8) - datf(9) - datf(29)).ToString("##0.00"), 1, 0)

        If opt(7) = 0 Then '短期設計モード
            tmp = 1
        Else
            tmp = 0
        End If
        ' ID 1 means short-term mode, and ReadXml maps ID 0 back to opt(7) = 1.
        chr = XmlMod.MakeStrProp("ID", tmp)
        XmlMod.PutElement(sw, "短期応力", chr, "", 1, 0)
        If dati(20) > 0 Then 'X形あり
            XmlMod.PutTagOpen(sw, "X形配筋", "", 1)
            chr = CType(dati(20), String) + "-" + bar_d_c(dati(18))
            XmlMod.PutElement(sw, "主筋", "", chr, 2, 0)
            XmlMod.PutElement(sw, "θ", "", (resf(63) * 180 / 3.14159).ToString("#0.0"), 2, 0)
            XmlMod.PutElement(sw, "dQA", "", resf(65).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "γ", "", resf(64).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "必要pw", "", (100 * resf(66)).ToString("#0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "X形配筋", 1)
        End If

        ' Method is written as opt(0) - 1, and ReadXml adds the 1 back.
        chr = XmlMod.MakeStrProp("Method", opt(0) - 1)
        XmlMod.PutTagOpen(sw, "短期設計せん断力", chr, 1)
        ' The factors n1 and n2 and QM are written only for methods 1..3 in short-term mode.
        If tmp = 1 And opt(0) < 4 Then
            XmlMod.PutElement(sw, "n1", "", datf(32).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "n2", "", datf(33).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "QM", "", resf(18).ToString("#####0"), 2, 0)
            If (resf(16) > 0.1 Or resf(58) > 0.1) And dati(22) > 0 Then
                chr = CType(dati(22), String) + "-" + bar_d_c(dati(23))
                XmlMod.PutElement(sw, "スラブ筋", "", chr, 2, 0)
            End If
        End If
        XmlMod.PutTagClose(sw, "短期設計せん断力", 1)

        chr = XmlMod.MakeStrProp("ID", dati(24))
        XmlMod.PutElement(sw, "短期扱い", chr, "", 1, 0)

        prop = XmlMod.MakeStrProp("ID", opt(6))
        If opt(6) = 0 Then
            chr = "Fc"
        Else
            chr = "Lc"
        End If
        chr = chr + datf(30).ToString("###0")
        XmlMod.PutElement(sw, "コンクリート材料", prop, chr, 1, 0)

        prop = XmlMod.MakeStrProp("ID", kei_mat(dati(18)))
        XmlMod.PutElement(sw, "主筋材料", prop, bar_m_c(kei_mat(dati(18))), 1, 0)

        ' High-strength stirrups write material ID 3 with their name; others write the material
        ' row of their diameter.
        If dati(19) > 10 Then '高強度筋の時
            id = 3
            chr = hi_bar_name
        Else
            id = kei_mat(dati(19))
            chr = bar_m_c(kei_mat(dati(19)))
        End If
        prop = XmlMod.MakeStrProp("ID", id)
        prop = prop + XmlMod.MakeStrProp("かぶり厚", datf(31).ToString("####0"))
        XmlMod.PutElement(sw, "スタラップ筋材料", prop, chr, 1, 0)

        For i = 0 To 2
            ' Status: 0 absent, 1 an end in short-term mode, 2 the centre or any position in
            ' manual mode. Every Place element is written, so ReadXml can count three of them.
            If dati(26 + i) >= 0 Then
                If opt(7) = 0 And (i <> 1) Then '中央は検討しない
                    id = 1
                Else
                    id = 2
                End If
            Else
                id = 0
            End If
            prop = XmlMod.MakeStrProp("Status", id)
            If id > 0 Then
                If i = 0 Then
                    ' The end names get a trailing 端, which ReadXml strips again.
                    prop = prop + XmlMod.MakeStrProp("Name", Trim(l_name) + "端")
                ElseIf i = 1 Then '中央
                    prop = prop + XmlMod.MakeStrProp("Name", "中央")
                Else
                    prop = prop + XmlMod.MakeStrProp("Name", Trim(r_name) + "端")
                End If
            End If
            XmlMod.PutTagOpen(sw, "Place", prop, 1)
            If dati(26 + i) >= 0 Then
                If i > 0 Then '中央と右端
                    ' An empty centre or right width or depth is replaced by the left value, and
                    ' this change stays in datf.
                    If datf(i * 10) < 0.1 Then datf(i * 10) = datf(0)
                End If
                XmlMod.PutElement(sw, "B", "", datf(i * 10).ToString("####0"), 2, 0)
                If i > 0 Then '中央と右端
                    If datf(i * 10 + 1) < 0.1 Then datf(i * 10 + 1) = datf(1)
                End If
                XmlMod.PutElement(sw, "D", "", datf(i * 10 + 1).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "dt", "", datf(i * 10 + 2).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "ML", "", datf(i * 10 + 3).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "ME", "", datf(i * 10 + 7).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "MEd", "", datf(i * 10 + 4).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "MS上", "", resf(i * 21).ToString("####0"), 2, 0)
                XmlMod.PutElement(sw, "MS下", "", resf(i * 21 + 1).ToString("####0"), 2, 0)

                ' Bar text takes the form "count[/second]-Dxx", as parsed by XmlMod.SetBarData1.
                chr = dati(i * 6)
                If dati(i * 6 + 1) > 0 Then
                    chr = chr & "/" & dati(i * 6 + 1)
                End If
                chr = chr + "-" + bar_d_c(dati(18))
                XmlMod.PutElement(sw, "上端主筋", "", chr, 2, 0)
                chr = dati(i * 6 + 2)
                If dati(i * 6 + 3) > 0 Then
                    chr = chr & "/" & dati(i * 6 + 3)
                End If
                chr = chr + "-" + bar_d_c(dati(18))
                XmlMod.PutElement(sw, "下端主筋", "", chr, 2, 0)
                XmlMod.PutElement(sw, "pt", "", (100 * resf(i * 21 + 2)).ToString("#0.00"), 2, 0)
                XmlMod.PutElement(sw, "耐力ML", "", resf(i * 21 + 3).ToString("#####0"), 2, 0)
                XmlMod.PutElement(sw, "検定比ML", "", resf(i * 21 + 6).ToString("#0.00"), 2, 0)

                If tmp = 1 Then '短期モードの時
                    XmlMod.PutElement(sw, "耐力MS上", "", resf(i * 21 + 4).ToString("#####0"), 2, 0)
                    XmlMod.PutElement(sw, "耐力MS下", "", resf(i * 21 + 5).ToString("#####0"), 2, 0)
                    XmlMod.PutElement(sw, "検定比MS上", "", resf(i * 21 + 7).ToString("#0.00"), 2, 0)
                    XmlMod.PutElement(sw, "検定比MS下", "", resf(i * 21 + 8).ToString("#0.00"), 2, 0)
                    If i <> 1 Then '中央以外
                        XmlMod.PutElement(sw, "My上", "", resf(i * 21 + 16).ToString("#####0"), 2, 0)
                        XmlMod.PutElement(sw, "My下", "", resf(i * 21 + 17).ToString("#####0"), 2, 0)
                    End If
                End If
                XmlMod.PutElement(sw, "Mcr", "", resf(i * 21 + 20).ToString("#####0"), 2, 0)

                XmlMod.PutElement(sw, "QL", "", datf(i * 10 + 5).ToString("#####0"), 2, 0)
                If tmp = 1 Then '短期モードの時
                    XmlMod.PutElement(sw, "QE", "", datf(6).ToString("#####0"), 2, 0)
                    XmlMod.PutElement(sw, "QS", "", resf(i * 21 + 19).ToString("#####0"), 2, 0)
                End If
                chr = dati(i * 6 + 4) & "-"
                ' For high-strength stirrups the diameter is left out of the text.
                If dati(19) <= 10 Then
                    chr = chr + bar_d_c(dati(19))
                End If
                chr = chr + "@" + Format(dati(i * 6 + 5), "####")
                XmlMod.PutElement(sw, "ST", "", chr, 2, 0)
                XmlMod.PutElement(sw, "pw", "", (100 * resf(i * 21 + 9)).ToString("#0.00"), 2, 0)
                XmlMod.PutElement(sw, "耐力QL", "", resf(i * 21 + 10).ToString("#####0"), 2, 0)
                XmlMod.PutElement(sw, "α長期", "", resf(i * 21 + 14).ToString("#0.00"), 2, 0)
                XmlMod.PutElement(sw, "検定比QL", "", resf(i * 21 + 12).ToString("#0.00"), 2, 0)
                If tmp = 1 Then '短期モードの時
                    XmlMod.PutElement(sw, "耐力QS", "", resf(i * 21 + 11).ToString("#####0"), 2, 0)
                    XmlMod.PutElement(sw, "α短期", "", resf(i * 21 + 15).ToString("#0.00"), 2, 0)
                    XmlMod.PutElement(sw, "検定比QS", "", resf(i * 21 + 13).ToString("#0.00"), 2, 0)
                End If
            End If
            XmlMod.PutTagClose(sw, "Place", 1)
        Next i

    End Sub

    '********************************************************************************
    '*  ＸＭＬデータの読み込み
    '*   input: reader
    '********************************************************************************
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        ' Returns 1 when a Record end tag is reached and 0 on any exception. If the stream ends
        ' without that tag, it shows an error and returns 0. Values are written straight into the
        ' shared arrays as they are read.
        Dim rec_num As Integer
        Dim str_v, str_t, str_id As String
        Dim i, l, id_r As Integer

        Dim to_type As Integer = 0
        id_r = -1
        str_t = ""
        Try
            While reader.Read()
                ' str_t keeps the name of the last start element, and text nodes are routed by it.
                If reader.NodeType = System.Xml.XmlNodeType.Element Then
                    str_t = reader.Name
                    ' to_type marks that an X形配筋 element was seen, so its 主筋 text is read as X-bar
                    ' data.
                    If str_t = "X形配筋" Then
                        to_type = 1
                    End If
                    Select Case str_t
                        Case "短期応力"
                            ' ID 0 means manual stress, which is opt(7) = 1.
                            i = XmlMod.GetIntAttr(reader, "ID")
                            If i = 0 Then
                                opt(7) = 1
                            Else
                                opt(7) = 0
                            End If
                        Case "短期設計せん断力"
                            opt(0) = XmlMod.GetIntAttr(reader, "Method") + 1
                        Case "短期扱い"
                            dati(24) = XmlMod.GetIntAttr(reader, "ID")
                        Case "スタラップ筋材料"
                            datf(31) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        Case "Place"
                            ' id_r counts Place elements 0, 1, 2 and selects the datf and dati
                            ' block for their child values.
                            id_r = id_r + 1
                            str_id = XmlMod.GetStrAttr(reader, "Name")
                            ' A trailing 端 is removed from the name; a name that is only 端 stays
                            ' as it is.
                            l = str_id.LastIndexOf("端")
                            If l > 0 Then str_id = str_id.Substring(0, l)
                            If id_r = 0 Then
                                l_name = str_id
                            ElseIf id_r = 2 Then
                                r_name = str_id
                            End If
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.Text Then
                    str_v = reader.Value
                    Select Case str_t
                        Case "Name"
                            title = str_v
                        Case "L"
                            datf(8) = RCS8.StrToFloat(str_v)
                        Case "Lf左"
                            datf(9) = RCS8.StrToFloat(str_v)
                        Case "Lf右"
                            datf(29) = RCS8.StrToFloat(str_v)
                        Case "主筋"
                            If to_type > 0 Then
                                ' l is passed as the slot for the second count, which is not used
                                ' for X bars.
                                XmlMod.SetBarData1(str_v, bar_d_c, 11, dati(20), l, dati(18))
                            End If
                        Case "n1"
                            datf(32) = RCS8.StrToFloat(str_v)
                        Case "n2"
                            datf(33) = RCS8.StrToFloat(str_v)
                        Case "スラブ筋"
                            XmlMod.SetBarData1(str_v, bar_d_c, 11, dati(22), l, dati(23))
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(str_v, opt(6), datf(30))
                        Case "B"
                            If id_r <> -1 Then datf(id_r * 10) = RCS8.StrToFloat(str_v)
                        Case "D"
                            If id_r <> -1 Then datf(id_r * 10 + 1) = RCS8.StrToFloat(str_v)
                        Case "ML"
                            If id_r <> -1 Then datf(id_r * 10 + 3) = RCS8.StrToFloat(str_v)
                        Case "ME"
                            If id_r <> -1 Then datf(id_r * 10 + 7) = RCS8.StrToFloat(str_v)
                        Case "MEd"
                            If id_r <> -1 Then datf(id_r * 10 + 4) = RCS8.StrToFloat(str_v)
                        Case "上端主筋"
                            If id_r <> -1 Then
                                XmlMod.SetBarData1(str_v, bar_d_c, 11, dati(id_r * 6), dati(id_r * 6 + 1), dati(18))
                            End If
                        Case "下端主筋"
                            If id_r <> -1 Then
                                XmlMod.SetBarData1(str_v, bar_d_c, 11, dati(id_r * 6 + 2), dati(id_r * 6 + 3), dati(18))
                            End If
                        Case "QL"
                            If id_r <> -1 Then datf(id_r * 10 + 5) = RCS8.StrToFloat(str_v)
                        Case "QE"
                            If id_r <> -1 Then datf(id_r * 10 + 6) = RCS8.StrToFloat(str_v)
                        Case "ST"
                            If id_r <> -1 Then
                                XmlMod.SetBarData2(str_v, bar_d_c, 11, dati(id_r * 6 + 4), dati(19), dati(id_r * 6 + 5))
                            End If
                        Case "MEd"
                            If id_r <> -1 Then datf(id_r * 10 + 4) = RCS8.StrToFloat(str_v)
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.EndElement Then
                    If str_t = "X形配筋" Then
                        to_type = 0
                    Else
                        ' After the third Place closes, id_r returns to -1, so later size elements
                        ' are ignored until another Place starts.
                        If reader.Name = "Place" Then
                            If id_r = 2 Then id_r = -1
                        ElseIf reader.Name = "Record" Then
                            rec_num = 1
                            GoTo sentence_exit
                        End If
                    End If
                End If
            End While
        Catch
            rec_num = 0
            GoTo sentence_exit
        End Try

        ' Reached only when the reader runs out before a Record end tag.
        RCS8.ShowError(1)
        Return 0

sentence_exit:
        Return rec_num
    End Function
End Module
