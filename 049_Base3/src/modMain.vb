''' <summary>
''' Holds the shared input and result arrays for a pile-cap design job, together with its startup,
''' calculation, printing and XML save/load routines. ReadXml fills datf, dati1, dati2, kei_mat and
''' title. DoCalc checks them, computes the per-pile reactions, slab moments and shears for the
''' long-term case (row 0) and the short-term case (row 1), then calls CalcMat for the reinforcement
''' and bond checks. All results go into resf, resi and status slots of dati2. PrintData, with
''' PrintShape, and WriteXml only read those arrays, so DoCalc must run first for their results to
''' mean anything. The pile-layout index dati2(4), from 0 to 10, selects the geometry and the pile
''' count in every routine.
''' </summary>
Module modMain
    Public Const JOB_NAME = "杭基礎の設計"
    Public Const JOB_ID1 = 1    '業務ＩＤ(mjob01)
    Public Const JOB_ID2 = 12   '業務ＩＤ(mjob02)
    ''' <summary>
    ''' These constants are upper indices, not lengths: New Double(A_DATF) creates A_DATF+1 slots,
    ''' so datf runs 0..24. Loops such as the ones in DoCalc and PrintShape use them inclusively.
    ''' </summary>
    Public Const A_DATF = 24    'gdatf (I/O)   実数入力ファイル
    Public Const A_DATI1 = 1    'gdati1(I/O)   整数入力ファイル１
    Public Const A_DATI2 = 29   'gdati2(I/O)   整数入力ファイル２
    ''' <summary>
    ''' resf therefore has columns 0..29 per load case. The routines here use columns 0 to 25.
    ''' </summary>
    Public Const A_RESF = 29    'gresf (I)     実数出力ファイル
    Public Const A_RESI = 1     'gresi (I)     整数出力ファイル
    ''' <summary>
    ''' kei_mat has one entry per bar size in bar_d_c (indices 0..10). Each entry is a material
    ''' index into bar_m_c and the first index of bar_ft.
    ''' </summary>
    Public Const A_KEI_MAT = 10 'kei_mat(I/O)  鉄筋の材類番号
    ''' <summary>
    ''' Indexed by a kei_mat value or by dati2(14), so the valid indices are 0..3.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"} '材料記号
    ''' <summary>
    ''' Indexed directly by position. The only read in this module is bar_si(6), in CalcMat.
    ''' </summary>
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490} '基準強度
    ''' <summary>
    ''' bar_d_c, bar_at and CalcMat's local mat table are parallel: one index, as stored in dati2(1)
    ''' for X and dati2(2) for Y, picks the bar name, its area and its diameter.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"} '鉄筋記号
    ''' <summary>
    ''' Areas are in mm², which matches the "kN･m,mm2" unit printed beside the required steel area.
    ''' For example, D19 gives 287.
    ''' </summary>
    Public bar_at() As Double = {71.0, 127.0, 199.0, 287.0, 387.0, 507.0, 642.0, 794.0, 957.0, 1140.0, 1340.0} '鉄筋の断面積
    ''' <summary>
    ''' CalcMat reads it as bar_ft(material, i), with i = 0 for the long-term case and 1 for the
    ''' short-term case. Column 2 is not read in this module.
    ''' </summary>
    Public bar_ft(,) As Double = New Double(3, 2) {} '鉄筋の許容応力度
    ''' <summary>
    ''' Input slots, matching the element names in WriteXml: 0 pile diameter, 2 NL, 3 NE, 4 Px, 5
    ''' Ex, 6 Py, 7 Ey, 8 Ax, 9 Ay, 10 D1, 11 D2, 12 dt, 13 Df, 14 MLx, 15 MEx, 16 MLy, 17 MEy, 18
    ''' ex, 19 ey, 20 Fc, 21 γ. Lengths are in mm and loads in kN.
    ''' </summary>
    Public datf() As Double = New Double(A_DATF) {}  'gdatf(I/O) の実体
    ''' <summary>
    ''' dati1(0) and dati1(1) hold the designed bar counts for X and Y. A value of 0 means no count
    ''' was given, and CalcMat then falls back to the required count.
    ''' </summary>
    Public dati1() As Integer = New Integer(A_DATI1) {}  'gdati1(I/O) の実体
    ''' <summary>
    ''' Slots used here: 1 and 2 are bar-size indices for X and Y, 3 enables moment from load
    ''' eccentricity, 4 is the pile layout, 6 is the two-layer flag, 7 and 8 control self weight, 9
    ''' picks which moment pair is dropped, 10 is the warning code, 11 the done flag, 12 the
    ''' bond-check method, 14 the material, and 15 and 16 enable the long and short cases.
    ''' </summary>
    Public dati2() As Integer = New Integer(A_DATI2) {}  'gdati2(I/O) の実体
    ''' <summary>
    ''' Row i is the load case. Columns: 0 axial load, 1 self weight, 2 total; 4/6 moments X/Y, 5/7
    ''' steel areas, 8/10 shears, 9/11 τa, 12/13 τ, 14/15 area ratios, 16/17 Mt; 18–21 corner
    ''' reactions (18/20 max side, 19/21 min side); 22/23 max/min; 24 fs, 25 fa.
    ''' </summary>
    Public resf(,) As Double = New Double(1, A_RESF) {}  'gresf(I) の実体
    ''' <summary>
    ''' resi(i, k) is the required bar count for load case i and direction k, as set by CalcMat.
    ''' </summary>
    Public resi(,) As Integer = New Integer(1, A_RESI) {} 'gresi(I) の実体
    Public kei_mat() As Integer = New Integer(A_KEI_MAT) {}  'kei_mat の実体
    Public title As String              'title(I)
    ''' <summary>
    ''' -1 means DoCalc has not run. DoCalc sets it to 0, then to 1..6 for the first input check
    ''' that fails.
    ''' </summary>
    Public err_num As Integer = -1      'err_num(O)
    '------------------------------------------------------------
    ' 機能      : メインプロシージャ
    '------------------------------------------------------------
    Public Sub Main()
        ' The main form opens only when RCS8.SetUserInfo accepts both job IDs. Otherwise the
        ' application exits without showing a window.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
        Else
            Application.EnableVisualStyles()
            Application.Run(New frmMain())
        End If
    End Sub

    '------------------------------------------------------------
    ' 機能      : 計算処理のメインプロシージャ
    ' 返り値    : Integer 0:NG, 1:OK
    '------------------------------------------------------------
    Function DoCalc() As Integer
        Dim ret_c, i, k, ln As Integer
        Dim pxy, lx, ly, pt, pw, px, py, ny, hty, z, nwh, zet, mm, mm_x, mm_y, qq, ht, ml, le, er, ew As Double
        ' Maps the layout index to the number of piles; for example layout 3 gives 3 piles and
        ' layout 9 gives 8. An index outside 0..10 throws. PrintData and WriteXml hold identical
        ' copies, which must be kept in step.
        Dim pile_count() As Integer = {1, 2, 3, 3, 4, 5, 6, 7, 8, 8, 9}
        ' Returns 0 unless every input check passes. err_num is reset here so that it reflects
        ' only this run.
        DoCalc = 0
        err_num = 0
        '出力ファイルの初期化
        For i = 0 To 1
            ' Both result rows are cleared because a disabled load case keeps zeros. Column 22
            ' (max reaction) also relies on starting at 0.
            For k = 0 To A_RESF
                resf(i, k) = 0.0
            Next
            For k = 0 To A_RESI
                resi(i, k) = 0
            Next
        Next
        ' The done flag stays 0 until the very end, so PrintData skips the τa rows after a failed
        ' run.
        dati2(11) = 0

        ' These three counters feed the single warning code chosen at the end. Each one is
        ' incremented at most once per load case.
        Dim num_dh_min As Integer = 0 '杭引張規制
        Dim num_qf_max As Integer = 0 '曲げ規制
        Dim num_dh_qf As Integer = 0  '二軸曲げ規制

        '杭反力計算用の荷重
        Select Case dati2(4)  '杭配置番号
            ' Footing plan size in mm: the edge distance on both sides plus the pile spacings
            ' along each axis. For example, layout 3 with Px=1000 and Ex=500 gives lx = 2·1000 +
            ' 2·500 = 3000. A single pile (layout 0) uses only the edge distances.
            Case 0
                lx = 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 1
                lx = datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 2, 4
                lx = datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case 3
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 6
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case 9
                lx = 3.0 * datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case Else
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(6) + 2.0 * datf(7)
        End Select

        'データチェック
        If lx < 0.001 Then
            ' The checks run in order and only the first failure is recorded: 1 and 2 for the plan
            ' size, 3 for effective depth D1−dt, 4 for Fc, 5 for column size.
            err_num = 1
        ElseIf ly < 0.001 Then
            err_num = 2
        ElseIf datf(10) - datf(12) < 0.001 Then
            err_num = 3
        ElseIf datf(20) < 0.001 Then
            err_num = 4
        ElseIf datf(8) < 0.001 Or datf(9) < 0.001 Then
            err_num = 5
        ElseIf (dati2(4) <> 0 And datf(4) < 0.001) Or (dati2(4) <> 0 And dati2(4) <> 1 And dati2(4) <> 3 And datf(6) < 0.001) Then
            err_num = 6
        End If

        ' Nothing below runs when a check failed, so resf stays cleared and the function returns
        ' 0.
        If err_num <= 0 Then
            ml = datf(14) : ew = datf(16)
            le = datf(15) : er = datf(17)
            ' The moment pairs are pruned only when both X and Y moments are present: dati2(9)=1
            ' drops the Y pair and 2 drops the X pair. Any other value keeps both.
            If Math.Abs(ml) + Math.Abs(le) > 0.001 And Math.Abs(ew) + Math.Abs(er) > 0.001 Then
                If dati2(9) = 1 Then
                    ew = 0.0 : er = 0.0
                ElseIf dati2(9) = 2 Then
                    ml = 0.0 : le = 0.0
                End If
            End If

            ' Converts to metres so that lx·ly is an area in m² and later spacings share the same
            ' unit.
            lx *= 0.001
            ly *= 0.001

            ' Self weight. It is zero when dati2(7)=1. When Df is 0, it is γ·area times the mean
            ' of D1 and D2 in m. For example, γ=24, lx=3, ly=2, D1=1000, D2=800 gives 24·6·0.9 =
            ' 129.6 kN. Otherwise the formula uses (γ+16)/2 and Df.
            If dati2(7) = 1 Then
                nwh = 0.0
            ElseIf datf(13) < 0.001 Then
                nwh = datf(21) * lx * ly * 0.001 * (datf(10) + datf(11)) / 2.0
            Else
                nwh = 0.5 * (datf(21) + 16.0) * lx * ly * 0.001 * datf(13)
            End If

            ' The long case runs only when NL > 0.001. The short case also needs NE, MEx or MEy to
            ' be nonzero after pruning, so pure long-term input skips it.
            dati2(15) = 0 '長期の計算をする
            dati2(16) = 0 '短期の計算をする

            If datf(2) > 0.001 Then dati2(15) = 1
            If datf(2) + datf(3) > 0.001 Then
                If Math.Abs(datf(3)) > 0.001 Or Math.Abs(le) > 0.001 Or Math.Abs(er) > 0.001 Then
                    dati2(16) = 1
                End If
            End If

            ' nh(k,0) is pile k's reaction in kN and nh(k,1) is its coordinate in m from the first
            ' pile line. The array holds 10 rows, enough for the largest count, 9.
            Dim nh(9, 2) As Double '反力計算用変数
            Dim q1(2) As Double, m1(2) As Double
            Dim q2(2) As Double

            '杭の反力計算
            For i = 0 To 1
                ' Row 1 is cumulative: short-term load, Mt-X and Mt-Y are the long-term values
                ' plus the seismic increments. Row 0 must therefore be filled first.
                If dati2(15 + i) <> 0 Then
                    resf(i, 0) = datf(2 + i)         '鉛直荷重

                    If i = 0 Then
                        resf(i, 16) = ml : resf(i, 17) = ew
                    Else
                        resf(i, 16) = le : resf(i, 17) = er
                        resf(i, 0) += resf(0, 0)
                        resf(i, 16) += resf(0, 16)
                        resf(i, 17) += resf(0, 17)
                    End If

                    ' There is no applied moment when eccentric moment is disabled or there is one
                    ' pile. Single-row layouts 1 and 3 cannot carry a Y moment.
                    If dati2(3) = 0 Or dati2(4) = 0 Then
                        resf(i, 16) = 0.0 : resf(i, 17) = 0.0
                    ElseIf dati2(4) = 1 Or dati2(4) = 3 Then
                        resf(i, 17) = 0.0
                    End If

                    resf(i, 1) = nwh                 '基礎自重
                    ' Columns 18–21 start at the average total reaction. For example, ΣN = 900
                    ' over 3 piles gives 300 each, before the moment increments are added.
                    resf(i, 2) = resf(i, 0) + nwh    '全軸力
                    For k = 18 To 21
                        resf(i, k) = resf(i, 2) / pile_count(dati2(4))  '平均杭反力
                    Next

                    ' py is each pile's share of the applied load only, and qq is its share of
                    ' self weight. zet is added to every pile reaction passed to CalcStr, and it
                    ' is nonzero only when dati2(8) ≠ 0.
                    py = resf(i, 0) / pile_count(dati2(4))
                    qq = nwh / pile_count(dati2(4))          '自重による反力
                    If dati2(8) = 0 Then '自重を考慮する
                        zet = 0.0
                    Else
                        zet = qq     '考慮しない
                    End If

                    '土圧の計算
                    mm = 0.0
                    ' Moment about X: Mt-X plus axial load times eccentricity, with ex converted
                    ' from mm to m. For example, Mt=100, N=1000, ex=50 gives 150 kN·m.
                    If dati2(3) > 0 Then
                        mm = resf(i, 16) + resf(i, 0) * 0.001 * datf(18)
                    End If
                    ' Every pile is reset to the average reaction at coordinate 0, so the layout
                    ' cases only overwrite the piles that move or carry an increment.
                    For k = 0 To pile_count(dati2(4)) - 1
                        nh(k, 0) = py : nh(k, 1) = 0.0
                    Next

                    m1(0) = mm
                    ' px is the pile spacing in m, hty the eccentricity in m, and ny half the
                    ' column width in m.
                    px = 0.001 * datf(4)
                    hty = 0.001 * datf(18)
                    ny = 0.001 * datf(8) / 2.0
                    mm_x = 0.0
                    ' In each case mm_x is the reaction increment of the outermost pile,
                    ' M·xmax/Σx² with x measured from the pile-group centre, and ht is the column
                    ' centre's coordinate. For example, layout 8 has corners at ±px and two piles
                    ' at ±px/2, so Σx² = 4.5px². The corner increment is M/(4.5px), and the mid
                    ' piles get half of it.
                    Select Case dati2(4)
                        Case 0  '0-`
                            ht = hty
                        Case 1  '1-沖止
                            mm_x = m1(0) / px
                            nh(0, 0) -= mm_x
                            nh(1, 0) += mm_x
                            nh(1, 1) = px
                            ht = px / 2.0 + hty
                        Case 2  '2-肥大
                            mm_x = m1(0) / px
                            nh(0, 0) -= mm_x
                            nh(1, 0) += mm_x
                            nh(1, 1) = px
                            nh(2, 1) = px / 2.0
                            ht = px / 2.0 + hty
                        Case 3  '3-八中
                            mm_x = m1(0) / (2.0 * px)
                            nh(0, 0) -= mm_x
                            nh(2, 0) += mm_x
                            nh(1, 1) = px
                            nh(2, 1) = 2.0 * px
                            ht = px + hty
                        Case 4  '4-6中
                            mm_x = m1(0) / px / 2.0
                            nh(0, 0) = py - mm_x
                            nh(2, 0) = py - mm_x
                            nh(1, 0) = py + mm_x
                            nh(3, 0) = py + mm_x
                            nh(1, 1) = px
                            nh(3, 1) = px
                            ht = px / 2.0 + hty
                        Case 5  '5-12中
                            mm_x = m1(0) / (2.0 * px) / 2.0
                            nh(0, 0) = py - mm_x
                            nh(3, 0) = py - mm_x
                            nh(1, 0) = py + mm_x
                            nh(4, 0) = py + mm_x
                            nh(1, 1) = 2.0 * px
                            nh(4, 1) = 2.0 * px
                            nh(2, 1) = px
                            ht = px + hty
                        Case 6  '6-てい中
                            mm_x = m1(0) / (2.0 * px) / 2.0
                            nh(0, 0) = py - mm_x
                            nh(3, 0) = py - mm_x
                            nh(2, 0) = py + mm_x
                            nh(5, 0) = py + mm_x
                            nh(1, 1) = px
                            nh(4, 1) = px
                            nh(2, 1) = 2.0 * px
                            nh(5, 1) = 2.0 * px
                            ht = px + hty
                        Case 7  '7-六中
                            mm_x = m1(0) / (3.0 * px)
                            nh(2, 0) = nh(2, 0) - mm_x
                            nh(4, 0) = nh(4, 0) + mm_x
                            nh(0, 0) = py - mm_x / 2.0
                            nh(5, 0) = py - mm_x / 2.0
                            nh(1, 0) = py + mm_x / 2.0
                            nh(6, 0) = py + mm_x / 2.0
                            nh(0, 1) = px / 2.0
                            nh(5, 1) = px / 2.0
                            nh(3, 1) = px
                            nh(4, 1) = 2.0 * px
                            nh(1, 1) = px * 3.0 / 2.0
                            nh(6, 1) = px * 3.0 / 2.0
                            ht = px + hty
                        Case 8  '8-80中
                            mm_x = m1(0) / (4.5 * px)
                            nh(0, 0) = py - mm_x
                            nh(5, 0) = py - mm_x
                            nh(2, 0) = py + mm_x
                            nh(7, 0) = py + mm_x
                            nh(3, 0) = py - mm_x / 2.0
                            nh(4, 0) = py + mm_x / 2.0
                            nh(1, 1) = px
                            nh(6, 1) = px
                            nh(2, 1) = 2.0 * px
                            nh(7, 1) = 2.0 * px
                            nh(3, 1) = px / 2.0
                            nh(4, 1) = px * 3.0 / 2.0
                            ht = px + hty
                        Case 9  '9-はし
                            ' Four lines of piles at ±1.5px and ±0.5px in two rows give Σx² =
                            ' 10px². The outer piles get 1.5M/(10px) and the inner piles one third
                            ' of that.
                            mm_x = 3.0 * m1(0) / (10.0 * px) / 2.0
                            nh(0, 0) = py - mm_x
                            nh(4, 0) = py - mm_x
                            nh(3, 0) = py + mm_x
                            nh(7, 0) = py + mm_x
                            nh(1, 0) = py - mm_x / 3.0
                            nh(5, 0) = py - mm_x / 3.0
                            nh(2, 0) = py + mm_x / 3.0
                            nh(6, 0) = py + mm_x / 3.0
                            nh(1, 1) = px
                            nh(5, 1) = px
                            nh(2, 1) = 2.0 * px
                            nh(6, 1) = 2.0 * px
                            nh(3, 1) = 3.0 * px
                            nh(7, 1) = 3.0 * px
                            ht = px * 3.0 / 2.0 + hty
                        Case 10  '10-かぎ手60
                            mm_x = m1(0) / (2.0 * px) / 3.0
                            nh(0, 0) = py - mm_x
                            nh(3, 0) = nh(0, 0)
                            nh(6, 0) = nh(0, 0)
                            nh(2, 0) = py + mm_x
                            nh(5, 0) = nh(2, 0)
                            nh(8, 0) = nh(2, 0)
                            nh(1, 1) = px
                            nh(4, 1) = nh(1, 1)
                            nh(7, 1) = nh(1, 1)
                            nh(2, 1) = 2.0 * px
                            nh(5, 1) = nh(2, 1)
                            nh(8, 1) = nh(2, 1)
                            ht = px + hty
                    End Select
                    ' Magnitudes are used, so the sign of the moment does not matter: column 18
                    ' becomes the maximum reaction and column 19 the minimum.
                    resf(i, 18) += Math.Abs(mm_x)
                    resf(i, 19) -= Math.Abs(mm_x)

                    ' In each loop q1 collects moment and q2 collects force. CalcStr returns the
                    ' force in pw and the moment in pt.
                    q1(0) = 0.0 : q1(1) = 0.0
                    q2(0) = 0.0 : q2(1) = 0.0
                    '土圧による曲げモーメントの計算
                    For k = 0 To pile_count(dati2(4)) - 1
                        ' The section is the left column face (ht − ny) and al is each pile's
                        ' distance beyond it. The second loop mirrors this for the right face. The
                        ' larger side becomes the design value.
                        CalcStr(nh(k, 0) + zet, 0.001 * datf(0), ht - nh(k, 1) - ny, pw, pt)
                        q1(0) += pt : q2(0) += pw
                    Next

                    For k = 0 To pile_count(dati2(4)) - 1
                        CalcStr(nh(k, 0) + zet, 0.001 * datf(0), nh(k, 1) - ht - ny, pw, pt)
                        q1(1) += pt : q2(1) += pw
                    Next

                    If q1(0) > q1(1) Then
                        resf(i, 4) = q1(0)
                    Else
                        resf(i, 4) = q1(1)
                    End If

                    If q2(0) > q2(1) Then
                        resf(i, 8) = q2(0)
                    Else
                        resf(i, 8) = q2(1)
                    End If

                    ' z = D1 − dt is the effective depth in mm. Shear stress is Q/(b·7/8·z), with
                    ' b in m and z in mm, which gives N/mm². For example, Q=500, ly=2, z=800 gives
                    ' 500/1400 ≈ 0.36.
                    z = datf(10) - datf(12)
                    resf(i, 12) = resf(i, 8) / (ly * z * 7.0 / 8.0)

                    '長さY
                    mm = 0.0
                    If dati2(3) > 0 Then
                        ' Same construction about Y: Mt-Y plus axial load times ey.
                        mm = resf(i, 17) + resf(i, 0) * 0.001 * datf(19)
                    End If

                    For k = 0 To pile_count(dati2(4)) - 1
                        nh(k, 0) = py : nh(k, 1) = 0.0
                    Next

                    m1(1) = mm
                    ' From here on px, hty and ny refer to the Y spacing, ey and the column size,
                    ' reusing the X variables.
                    px = 0.001 * datf(6)
                    hty = 0.001 * datf(19)
                    ny = 0.001 * datf(9) / 2.0
                    mm_y = 0.0
                    Select Case dati2(4)
                        Case 0, 1   '0-`, 1-沖止
                            ht = hty
                        Case 2  '2-肥大
                            ' Layout 2 is asymmetric: two piles at 0 and one at py, with the
                            ' centroid at py/3 and Σy² = (2/3)py². The far pile gets +M/py and the
                            ' near pair −M/(2py). Dividing by datf(6) and multiplying by 1000
                            ' equals dividing by px. The negative-moment branch gives the same
                            ' distribution and sets max and min to match.
                            If mm > 0.001 Then
                                mm_y = mm / datf(6)
                                mm_y *= 1000
                                resf(i, 20) += mm_y
                                resf(i, 21) -= mm_y / 2.0
                                nh(0, 0) = py - mm_y / 2.0
                                nh(1, 0) = py - mm_y / 2.0
                                nh(2, 0) = py + mm_y
                            Else
                                mm_y = mm / datf(6) / 2.0
                                mm_y *= 1000
                                resf(i, 20) -= mm_y
                                resf(i, 21) += 2.0 * mm_y
                                nh(0, 0) = py - mm_y
                                nh(1, 0) = py - mm_y
                                nh(2, 0) = py + 2.0 * mm_y
                            End If
                            nh(2, 1) = px
                            ht = px / 3.0 + hty
                        Case 3  '3-八中
                            ht = hty
                        Case 4  '4-6中
                            ' In the symmetric Y cases the divisor is Σy²/ymax. For example,
                            ' layout 9 has two rows of four piles at ±py/2, which gives M/py/4 per
                            ' pile.
                            mm_y = mm / px / 2.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = py - mm_y
                            nh(2, 0) = py + mm_y
                            nh(3, 0) = py + mm_y
                            nh(2, 1) = px
                            nh(3, 1) = px
                            ht = px / 2.0 + hty
                        Case 5  '5-12中
                            mm_y = mm / (2.0 * px) / 2.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = py - mm_y
                            nh(3, 0) = py + mm_y
                            nh(4, 0) = py + mm_y
                            nh(3, 1) = 2.0 * px
                            nh(4, 1) = 2.0 * px
                            nh(2, 1) = px
                            ht = px + hty
                        Case 6  '6-てい中
                            mm_y = mm / px / 3.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = nh(0, 0)
                            nh(2, 0) = nh(0, 0)
                            nh(3, 0) = py + mm_y
                            nh(4, 0) = nh(3, 0)
                            nh(5, 0) = nh(3, 0)
                            nh(3, 1) = px
                            nh(4, 1) = nh(3, 1)
                            nh(5, 1) = nh(3, 1)
                            ht = px / 2.0 + hty
                        Case 7  '7-六中
                            mm_y = mm / (2.0 * px) / 2.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = py - mm_y
                            nh(5, 0) = py + mm_y
                            nh(6, 0) = py + mm_y
                            nh(2, 1) = px
                            nh(3, 1) = px
                            nh(4, 1) = px
                            nh(5, 1) = 2.0 * px
                            nh(6, 1) = 2.0 * px
                            ht = px + hty
                        Case 8  '8-80中
                            mm_y = mm / (2.0 * px) / 3.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = nh(0, 0)
                            nh(2, 0) = nh(0, 0)
                            nh(5, 0) = py + mm_y
                            nh(6, 0) = nh(5, 0)
                            nh(7, 0) = nh(5, 0)
                            nh(3, 1) = px
                            nh(4, 1) = px
                            nh(5, 1) = 2.0 * px
                            nh(6, 1) = nh(5, 1)
                            nh(7, 1) = nh(5, 1)
                            ht = px + hty
                        Case 9  '9-はし
                            mm_y = mm / px / 4.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = py - mm_y
                            nh(2, 0) = py - mm_y
                            nh(3, 0) = py - mm_y
                            nh(4, 0) = py + mm_y
                            nh(5, 0) = py + mm_y
                            nh(6, 0) = py + mm_y
                            nh(7, 0) = py + mm_y
                            nh(4, 1) = px
                            nh(5, 1) = px
                            nh(6, 1) = px
                            nh(7, 1) = px
                            ht = px / 2.0 + hty
                        Case 10  '10-かぎ手60
                            mm_y = mm / (2.0 * px) / 3.0
                            nh(0, 0) = py - mm_y
                            nh(1, 0) = nh(0, 0)
                            nh(2, 0) = nh(0, 0)
                            nh(6, 0) = py + mm_y
                            nh(7, 0) = nh(6, 0)
                            nh(8, 0) = nh(6, 0)
                            nh(3, 1) = px
                            nh(4, 1) = nh(3, 1)
                            nh(5, 1) = nh(3, 1)
                            nh(6, 1) = 2.0 * px
                            nh(7, 1) = nh(6, 1)
                            nh(8, 1) = nh(6, 1)
                            ht = px + hty
                    End Select
                    ' Layout 2 already set columns 20 and 21 unevenly above, so the symmetric
                    ' ±|mm_y| update is skipped for it.
                    If dati2(4) <> 2 Then '2-肥大 以外は、qfを加算
                        resf(i, 20) += Math.Abs(mm_y)
                        resf(i, 21) -= Math.Abs(mm_y)
                    End If

                    q1(0) = 0.0 : q1(1) = 0.0
                    q2(0) = 0.0 : q2(1) = 0.0
                    '土圧による曲げモーメントの計算
                    For k = 0 To pile_count(dati2(4)) - 1
                        CalcStr(nh(k, 0) + zet, 0.001 * datf(0), ht - nh(k, 1) - ny, pw, pt)
                        q1(0) += pt : q2(0) += pw
                    Next

                    For k = 0 To pile_count(dati2(4)) - 1
                        CalcStr(nh(k, 0) + zet, 0.001 * datf(0), nh(k, 1) - ht - ny, pw, pt)
                        q1(1) += pt : q2(1) += pw
                    Next

                    If q1(0) > q1(1) Then
                        resf(i, 6) = q1(0)
                    Else
                        resf(i, 6) = q1(1)
                    End If
                    If q2(0) > q2(1) Then
                        resf(i, 10) = q2(0)
                    Else
                        resf(i, 10) = q2(1)
                    End If

                    resf(i, 13) = resf(i, 10) / (lx * z * 7.0 / 8.0)

                    ' Two-way layouts combine both directions at a corner when both moments and py
                    ' are nonzero. Column 18 becomes r18 + r20 − py − qq, that is, the average
                    ' plus both increments. For example, py=300, qq=30, dx=120, dy=90 gives 540.
                    If dati2(4) > 1 And dati2(4) <> 3 Then
                        If Math.Abs(m1(0)) > 0.001 And Math.Abs(m1(1)) > 0.001 And py > 0.001 Then
                            q1(0) = resf(i, 18) / py - 1.0
                            q1(1) = resf(i, 19) / py - 1.0
                            q2(0) = resf(i, 20) / py - 1.0
                            q2(1) = resf(i, 21) / py - 1.0
                            resf(i, 18) = (1.0 + q1(0) + q2(0)) * py
                            resf(i, 20) = resf(i, 18)
                            resf(i, 19) = (1.0 + q1(1) + q2(1)) * py
                            resf(i, 21) = resf(i, 19)
                            resf(i, 18) -= qq : resf(i, 19) -= qq
                            resf(i, 20) -= qq : resf(i, 21) -= qq
                            ' The warning counts when the combined increase or decrease,
                            ' (dx+dy)/py, exceeds 1. In the example, 210/300 = 0.7, so no warning
                            ' is raised.
                            If (q1(0) + q2(0)) - (2 * qq / py) > 1 Or (q1(1) + q2(1)) - (2 * qq / py) > 1 Then
                                num_dh_qf += 1
                            End If
                        End If
                    End If

                    ' A negative slab moment on either axis, or a minimum reaction at or below
                    ' zero, counts once per load case.
                    If resf(i, 4) < -0.001 Or resf(i, 6) < -0.001 Then num_qf_max += 1 '曲げ
                    If resf(i, 19) < 0.001 Or resf(i, 21) < 0.001 Then num_dh_min += 1 '引張

                    ' The minimum is seeded with a large value so that the first reaction replaces
                    ' it. The maximum relies on column 22 having been cleared at the start.
                    resf(i, 23) = 100000.0
                    For k = 18 To 21  '杭反力の最大最小
                        If resf(i, k) < resf(i, 23) Then resf(i, 23) = resf(i, k)
                        If resf(i, k) > resf(i, 22) Then resf(i, 22) = resf(i, k)
                    Next
                End If
            Next 'i

            '杭材料の計算
            CalcMat(lx, ly)
            '使用材料
            If dati2(1) < dati2(2) Then
                dati2(14) = kei_mat(dati2(1))
            Else
                dati2(14) = kei_mat(dati2(2))
            End If

            ' Only one warning is kept, in priority order: non-positive reaction (1), negative
            ' bending (2), then excessive biaxial eccentricity (3).
            dati2(10) = 0
            If num_dh_min > 0 Then
                dati2(10) = 1
            ElseIf num_qf_max > 0 Then
                dati2(10) = 2
            ElseIf num_dh_qf > 0 Then
                dati2(10) = 3
            End If
            ' Set only on success. PrintData checks this before printing the τa rows.
            dati2(11) = 1
            DoCalc = 1
        End If
    End Function

    ' //////////////////////////////////////////////////////////////
    ' //
    ' // 概要: 反力分布から、土圧と曲げモーメントを計算
    ' //
    ' // パラメータ:
    ' //     I double  nr   = 杭反力
    ' //       double  dp   = 杭径
    ' //       double  al   = スパン   (+内,−外)
    ' //       double  q    = 土圧      (O)
    ' //       double  m    = 曲げモーメント      (O)
    ' //
    ' //////////////////////////////////////////////////////////////
    Private Sub CalcStr(ByVal nr As Double, ByVal dp As Double, ByVal al As Double, ByRef q As Double, ByRef m As Double)
        Dim qr, at As Double
        ' al is the distance from the section to the pile centre, positive outward. A pile wholly
        ' beyond the section counts in full, a pile wholly inside counts for nothing, and a
        ' straddling pile counts by the fraction of its diameter outside. For example, nr=300,
        ' dp=0.6, al=0.1 gives 300·0.4/0.6 = 200.
        If al - dp / 2.0 > 0.0 Then
            qr = nr
        ElseIf al + dp / 2.0 < 0.0 Then
            qr = 0.0
        Else
            qr = nr * (al + dp / 2.0) / dp
        End If
        ' The moment is the full reaction times the lever arm, only for a positive arm and a
        ' non-negative force. In the example above it is 300·0.1 = 30.
        at = 0.0
        If qr < 0.0 Then
            qr = 0.0
        ElseIf al > 0.0 Then
            at = nr * al
        End If
        q = qr
        m = at
    End Sub

    ' //////////////////////////////////////////////////////////////
    ' //
    ' // 概要: 杭材料 強度
    ' //
    ' //////////////////////////////////////////////////////////////
    Private Sub CalcMat(ByVal lx As Double, ByVal ly As Double)
        ' Nominal bar diameters in mm, parallel to bar_d_c, used as dia in the alternative bond
        ' check.
        Dim mat() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41} '材料記号位置番号
        Dim dos(1) As Integer
        Dim az(1, 1) As Double
        Dim i, k, na As Integer
        Dim z As Double
        Dim dt_x, dt_y, hf, dia As Double
        ' dos(0) is the X bar-size index and dos(1) the Y index.
        dos(0) = dati2(1) : dos(1) = dati2(2)
        For i = 0 To 1
            For k = 0 To 1
                ' Allowable steel stress per load case and direction, taken from the material of
                ' the chosen bar size. In the long case, size indices 6 and above use bar_si(6)
                ' instead.
                az(i, k) = bar_ft(kei_mat(dos(k)), i)
                If i = 0 And dos(k) >= 6 Then
                    az(i, k) = bar_si(6)
                End If
            Next
        Next

        ' Lever arm j = 7/8 of the effective depth, in mm.
        z = (datf(10) - datf(12)) * 7.0 / 8.0
        For i = 0 To 1
            If dati2(15 + i) <> 0 Then
                For k = 0 To 1
                    ' Required steel area: M in kN·m times 1e6 gives N·mm, divided by ft·j gives
                    ' mm². For example, M=200, ft=195, j=700 gives about 1465 mm².
                    resf(i, 5 + k * 2) = resf(i, 4 + k * 2) * 1000000.0 / (az(i, k) * z)
                    ' The count is the truncated quotient plus one, at least 2, so an exact
                    ' multiple still adds a bar. For example, 1465/287 = 5.1 gives 6 bars of D19.
                    resi(i, k) = CInt(Fix(resf(i, 5 + k * 2) / bar_at(dati2(k + 1))) + 1.0)
                    If resi(i, k) < 2 Then resi(i, k) = 2
                Next

                For k = 0 To 1 '配筋間隔
                    ' Required area over provided area. For example, 1465/(6·287) ≈ 0.85.
                    resf(i, 14 + k) = resf(i, 5 + k * 2) / (resi(i, k) * bar_at(dati2(k + 1)))
                Next

                For k = 0 To 1 '本数
                    ' Uses the designed count when given, else the required count just computed.
                    If dati1(k) = 0 Then na = resi(i, k) Else na = dati1(k)
                    If dati2(12) = 0 Then
                        ' Bond stress τa: Q in kN times 1000 gives N, divided by na·(10·size index
                        ' + 30)·j. For example, Q=400, 6 bars of index 3 (which gives 60), j=700
                        ' gives about 1.59.
                        resf(i, 9 + k * 2) = resf(i, 8 + k * 2) * 1000.0 / (na * (10.0 * dati2(k + 1) + 30.0) * z)
                    Else
                        '柱間の有効間隔
                        If k = 0 Then
                            ' Distances in mm from each column face to the slab edge along this
                            ' axis, shifted by the eccentricity in opposite directions.
                            dt_x = (1000.0 * lx - datf(8)) / 2 + datf(18)
                            dt_y = (1000.0 * lx - datf(8)) / 2 - datf(18)
                        Else
                            dt_x = (1000.0 * ly - datf(9)) / 2 + datf(19)
                            dt_y = (1000.0 * ly - datf(9)) / 2 - datf(19)
                        End If

                        dia = mat(dati2(k + 1))
                        ' Keeps the shorter of the two distances when both exceed 0.1 mm,
                        ' otherwise the one that does. For example, 1300 and 1100 give 1100.
                        If dt_x < 0.1 Then
                            dt_x = dt_y
                        ElseIf dt_y > 0.1 And dt_y < dt_x Then
                            dt_x = dt_y
                        End If

                        dt_x = dt_x - 70.0
                        hf = az(i, k)

                        '二段以上の場合
                        If dati2(6) = 1 Then
                            dt_x = dt_x - 3.5 * dia
                            hf = hf * 2 / 3
                        End If

                        dt_x = dt_x - (datf(10) - datf(12))
                        ' τa = ft·dia/(4·length), with the length reduced by 70 and by the
                        ' effective depth. For example, 1100−70−800 = 230 gives 195·19/920 ≈ 4.03.
                        resf(i, 9 + k * 2) = hf * dia / (4.0 * dt_x)
                    End If
                Next
            End If
        Next

        ' Only the long values come from the concrete functions; the short values are 1.5 times
        ' them. Both rows are written even when a case is disabled.
        resf(0, 24) = ConcreteFs(datf(20), 0)   '長期付着
        resf(1, 24) = 1.5 * resf(0, 24)         '短期付着

        resf(0, 25) = ConcreteFa(datf(20), 0)
        ' The 0.8 factor applies exactly when the alternative bond check is selected, which
        ' matches the "0.8fa" label PrintData uses for that mode.
        If dati2(12) = 1 Then resf(0, 25) *= 0.8

        resf(1, 25) = 1.5 * resf(0, 25)

    End Sub

    '/////////////////////////////////////
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim mat_char As String = ""
        Dim str(3) As String
        Dim i, i0, yi, k As Integer
        Dim bar_kei As Font
        Dim bar_kei_big As Font
        Dim xls, xx1, xx2, xx3, dy As Single
        ' Must match the table in DoCalc so that the printed pile count agrees with the
        ' calculation.
        Dim pile_count() As Integer = {1, 2, 3, 3, 4, 5, 6, 7, 8, 8, 9}

        ' Both fonts are disposed at the end of the method, after PrintShape has run.
        bar_kei = New Font(pr_font_name, pr_font_size1)
        bar_kei_big = New Font("ＭＳ ゴシック", pr_font_size1)

        ' Text and the table are laid out at unit scale. The scale is changed only for the shape
        ' drawing at the end.
        pr_scale_x = 1.0 : pr_scale_y = 1.0
        PrintTitle(g, title, 0) '  タイトルを印刷

        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1) '     枠を印刷
        ' Prints count-diameter, for example "3-600φ" for layout 3 with 600 mm piles.
        mat_char = pile_count(dati2(4)) & "-" & datf(0).ToString("####0") & "φ"
        Print_1(g, bar_kei, 1, 2, mat_char)
        mat_char = "dt = " & datf(12).ToString("###0") & "mm"
        ' Df appears only under the same condition DoCalc uses for its Df-based self-weight
        ' formula.
        If datf(13) > 0.01 And dati2(7) = 0 Then '自重を考慮する
            mat_char &= ", Df = " & datf(13).ToString("###0") & "mm"
        End If
        Print_1(g, bar_kei, 20, 2, mat_char)
        mat_char = "使用材料：Fc" & datf(20).ToString("###0")
        mat_char &= " " & bar_m_c(dati2(14))
        Print_1(g, bar_kei, 21, 2, mat_char)
        mat_char = "軸力(kN) NL = " & FloatToStr(datf(2), 0)
        ' NE is listed only when the short case ran.
        If dati2(16) > 0 Then mat_char &= ", NE = " & FloatToStr(datf(3), 0)
        Print_1(g, bar_kei, 22, 2, mat_char)
        yi = 0
        ' Counts the X and Y moment pairs not excluded by dati2(9): 1 hides Y and 2 hides X. Both
        ' lines are printed whenever at least one pair remains.
        If (Math.Abs(datf(14)) + Math.Abs(datf(15))) > 0.01 And dati2(9) <> 2 Then
            yi += 1
        End If
        If (Math.Abs(datf(16)) + Math.Abs(datf(17))) > 0.01 And dati2(9) <> 1 Then
            yi += 1
        End If
        If yi = 0 Then
            Print_1(g, bar_kei, 23, 2, "曲げ(kN･m)：なし")
        Else
            mat_char = "MLx = " & FloatToStr(datf(14), 2) & ", MEx = " & FloatToStr(datf(15), 2)
            Print_2(g, bar_kei, 23, 2, "曲げ(kN･m)", 13, mat_char)
            mat_char = "MLy = " & FloatToStr(datf(16), 2) & ", MEy = " & FloatToStr(datf(17), 2)
            Print_1(g, bar_kei, 24, 13, mat_char)
        End If
        ' dy is the separator column and xx1, xx2, xx3 the table columns 55, 70 and 85. The grid
        ' lines at the end use the same values.
        dy = 40.0 : xx1 = dy + 15 : xx2 = xx1 + 15 : xx3 = xx2 + 15
        mat_char = "基礎自重(kN)："
        If dati2(7) = 0 Then '自重を考慮する
            mat_char &= resf(0, 1).ToString("####0")
        Else
            mat_char &= "考慮しない"
        End If
        Print_1(g, bar_kei, 1, dy + 2, mat_char)
        mat_char = "設計軸力(kN)：長期 "
        mat_char &= resf(0, 2).ToString("#####0")
        If dati2(16) > 0 Then '短期の計算をする
            mat_char &= ", 短期 " & resf(1, 2).ToString("#####0")
        End If
        Print_1(g, bar_kei, 2, dy + 2, mat_char)
        ' The message for the warning code chosen at the end of DoCalc.
        If dati2(10) > 0 Then
            mat_char = "警告："
            Select Case dati2(10)
                Case 1
                    mat_char &= "杭の反力が負になる"
                Case 2
                    mat_char &= "基礎スラブの曲げが負になる"
                Case 3
                    mat_char &= "二軸曲げの偏心量が制限を超える"
            End Select
            Print_1(g, bar_kei, 3, dy + 2, mat_char)
        End If
        ' The long-case table uses rows offset from 6 and the short-case table rows offset from
        ' 16. Headings always print, but values print only for a case that ran.
        For i = 0 To 1   '長期と短期
            If i = 0 Then
                xls = 6.0
                Print_1(g, bar_kei_big, xls, dy + 2, "長期の計算")
            Else
                xls = 16.0
                Print_1(g, bar_kei_big, xls, dy + 2, "短期の計算")
            End If
            Print_1(g, bar_kei_big, xls, xx1 + 6, "→")
            Print_1(g, bar_kei_big, xls, xx1 + 6, "←")
            Print_1(g, bar_kei_big, xls, xx2 + 6, "↓")
            Print_1(g, bar_kei_big, xls, xx2 + 6, "↑")
            Print_1(g, bar_kei, xls, xx3 + 1, "単位")
            Print_1(g, bar_kei, xls + 1, dy + 2, " Mt")
            Print_1(g, bar_kei, xls + 2, dy + 2, "Rmin Rmax")
            Print_1(g, bar_kei, xls + 3, dy + 2, " M     at")
            Print_1(g, bar_kei, xls + 4, dy + 2, " Q")
            Print_1(g, bar_kei, xls + 5, dy + 2, "τ     fs")
            If dati2(12) = 0 Then
                Print_1(g, bar_kei, xls + 6, dy + 2, "τa1   fa")
            Else
                Print_1(g, bar_kei, xls + 6, dy + 2, "τa2  0.8fa")
            End If
            Print_1(g, bar_kei, xls + 7, dy + 2, "必要配筋")
            Print_1(g, bar_kei, xls + 8, dy + 2, "設計配筋")
            Print_1(g, bar_kei, xls + 1, xx3, " kN･m")
            Print_1(g, bar_kei, xls + 2, xx3, " kN")
            Print_1(g, bar_kei, xls + 3, xx3, " kN･m,mm2")
            Print_1(g, bar_kei, xls + 4, xx3, " kN")
            Print_1(g, bar_kei, xls + 5, xx3, " N/mm2")
            Print_1(g, bar_kei, xls + 6, xx3, " N/mm2")
            If dati2(15 + i) <> 0 Then
                For k = 0 To 1
                    ' Moments with magnitude 0.001 or less print as a plain 0 instead of going
                    ' through Form_60.
                    If Math.Abs(resf(i, 16 + k)) > 0.001 Then
                        str(k) = Form_60(resf(i, 16 + k), 0)
                    Else
                        str(k) = "     0"
                    End If
                Next
                Print_2(g, bar_kei, xls + 1, xx1, str(0), xx2, str(1))
                ' Rmin is printed first, then Rmax, matching the "Rmin Rmax" heading.
                str(0) = Form_60(resf(i, 23), 0) : str(1) = Form_60(resf(i, 22), 0)
                Print_2(g, bar_kei, xls + 2, xx1, str(0), xx1 + 8, str(1))
                For k = 0 To 1
                    str(k * 2) = Form_60(resf(i, 4 + k * 2), 0)
                    str(k * 2 + 1) = Form_60(resf(i, 5 + k * 2), 0)
                Next
                Print_4(g, bar_kei, xls + 3, xx1, str(0), xx1 + 8, str(1), xx2, str(2), xx2 + 8, str(3))
                str(0) = Form_60(resf(i, 8), 0)
                str(1) = Form_60(resf(i, 10), 0)
                Print_2(g, bar_kei, xls + 4, xx1, str(0), xx2, str(1))
                For k = 0 To 1
                    ' Shear stress is compared against fs (column 24) with "<" or ">". Both cells
                    ' stay blank when the stress is 0.001 or less.
                    If resf(i, 12 + k) > 0.001 Then
                        str(k * 2) = Form_32(resf(i, 12 + k))
                        mat_char = resf(i, 24).ToString("##0.00")
                        If resf(i, 12 + k) < resf(i, 24) Then
                            str(1 + k * 2) = "< " & mat_char
                        Else
                            str(1 + k * 2) = "> " & mat_char
                        End If
                    Else
                        str(k * 2) = "" : str(1 + k * 2) = ""
                    End If
                Next
                Print_4(g, bar_kei, xls + 5, xx1, str(0), xx1 + 8, str(1), xx2, str(2), xx2 + 8, str(3))
                ' Bond rows appear only after a successful DoCalc. An empty Form_32 result is
                ' shown as 0.00.
                If dati2(11) > 0 Then
                    For k = 0 To 1
                        str(k * 2) = Form_32(resf(i, 9 + k * 2))
                        If str(k * 2) = "" Then str(k * 2) = "  0.00"
                        mat_char = resf(i, 25).ToString("##0.00")
                        If resf(i, 9 + k * 2) < resf(i, 25) Then
                            str(1 + k * 2) = "< " & mat_char
                        Else
                            str(1 + k * 2) = "> " & mat_char
                        End If
                    Next
                    Print_4(g, bar_kei, xls + 6, xx1, str(0), xx1 + 8, str(1), xx2, str(2), xx2 + 8, str(3))
                End If
                For k = 0 To 1
                    ' Required counts come from resi and designed counts from dati1, each paired
                    ' with the bar name of its direction.
                    If resi(i, k) > 0 Then
                        str(k) = Form_30(resi(i, k)) & "-" & bar_d_c(dati2(1 + k))
                    Else
                        str(k) = ""
                    End If
                Next
                Print_2(g, bar_kei, xls + 7, xx1 + 4, str(0), xx2 + 4, str(1))
                For k = 0 To 1
                    If dati1(k) > 0 Then
                        str(k) = Form_30(dati1(k)) & "-" & bar_d_c(dati2(1 + k))
                    Else
                        str(k) = ""
                    End If
                Next
                Print_2(g, bar_kei, xls + 8, xx1 + 4, str(0), xx2 + 4, str(1))

            End If
        Next

        ' The vertical separator plus horizontal rules at rows 7, 15 and 17 box the two load-case
        ' tables; the column rules use xx1 to xx3.
        PrintLine(g, dy * chrx, line_h, dy * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, dy * chrx, 7 * line_h, pr_xw * chrx, 7 * line_h, 0, 1)
        PrintLine(g, dy * chrx, 15 * line_h, pr_xw * chrx, 15 * line_h, 0, 1)
        PrintLine(g, dy * chrx, 17 * line_h, pr_xw * chrx, 17 * line_h, 0, 1)
        PrintLine(g, xx1 * chrx, 7 * line_h, xx1 * chrx, 15 * line_h, 0, 1)
        PrintLine(g, xx2 * chrx, 7 * line_h, xx2 * chrx, 15 * line_h, 0, 1)
        PrintLine(g, xx3 * chrx, 7 * line_h, xx3 * chrx, 15 * line_h, 0, 1)
        PrintLine(g, xx1 * chrx, 17 * line_h, xx1 * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, xx2 * chrx, 17 * line_h, xx2 * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, xx3 * chrx, 17 * line_h, xx3 * chrx, (pr_yw - 1) * line_h, 0, 1)

        '形状の印刷
        pr_scale_x = 0.15 * chrx
        ' The shape is drawn at 0.15 character widths per unit. pr_gap is saved and zeroed for the
        ' drawing, then restored.
        pr_scale_y = pr_scale_x
        i0 = pr_gap : pr_gap = 0
        PrintShape(g)
        pr_gap = i0
        bar_kei.Dispose()
        bar_kei_big.Dispose()
    End Sub
    '/////////////////////////////////////
    Private Sub PrintShape(ByVal g As System.Drawing.Graphics)
        Dim L1x, L1y, L1i, L1yi, M1y, Q1y, N1 As Single
        Dim L2x, L2y, btle, bh1, bhy, bh2 As Single
        Dim pt, bt As Single
        Dim px As Single
        Dim bar_kei As Font
        Dim buf As String
        Dim curx, cury As Single
        Dim sx, sy As Single
        Dim i, k As Integer
        Dim cpx() As Single = New Single(5) {}
        Dim nxp As Integer
        Dim cpy() As Single = New Single(4) {}
        Dim nyp As Integer
        Dim h() As Single
        ' h is a Single copy of datf. Lengths (pile diameter, spacings, edges, sizes, depths,
        ' eccentricities) are scaled by 0.1. Dimension labels multiply by 10 again to show mm.
        ReDim h(A_DATF)
        bar_kei = New Font(pr_font_name, pr_font_size2)
        For i = 0 To A_DATF
            h(i) = CType(datf(i), Single)
        Next
        h(0) *= 0.1
        For i = 4 To 13
            h(i) *= 0.1
        Next
        For i = 18 To 19
            h(i) *= 0.1
        Next

        ' Character width and height of the smaller font, used to centre dimension text.
        pt = chrx * CType(pr_font_size2, Single) / CType(pr_font_size1, Single)
        bt = chry * CType(pr_font_size2, Single) / CType(pr_font_size1, Single)

        curx = 35
        cury = 10

        '縦
        Select Case dati2(4)
            Case 0  '0-`
                L1x = 2.0 * h(5)
                L1y = 2.0 * h(7)
            Case 1  '1-沖止
                L1x = h(4) + 2.0 * h(5)
                L1y = 2.0 * h(7)
            Case 2, 4   '2-肥大,4-6中
                L1x = h(4) + 2.0 * h(5)
                L1y = h(6) + 2.0 * h(7)
            Case 3  '3-八中
                L1x = 2.0 * h(4) + 2.0 * h(5)
                L1y = 2.0 * h(7)
            Case 6  '6-てい中
                L1x = 2.0 * h(4) + 2.0 * h(5)
                L1y = h(6) + 2.0 * h(7)
            Case 9  '9-はし
                L1x = 3.0 * h(4) + 2.0 * h(5)
                L1y = h(6) + 2.0 * h(7)
            Case Else
                L1x = 2.0 * h(4) + 2.0 * h(5)
                L1y = 2.0 * h(6) + 2.0 * h(7)
        End Select
        ' Returns early, disposing the font, when the plan has no size.
        If L1x < 0.001 Or L1y < 0.001 Then bar_kei.Dispose() : Exit Sub
        ' px is the units per drawing step, chosen so the longer plan side spans 100 steps and D1
        ' spans at most 50. For example, L1x=300 and L1y=200 give px=3, and D1=100 gives 33 steps.
        If L1x > L1y Then
            px = L1x / 100.0
        Else
            px = L1y / 100.0
        End If
        If h(10) / px > 50.0 Then px = h(10) / 50.0

        L1i = L1x / px : L1yi = L1y / px
        Q1y = h(10) / px : M1y = h(11) / px
        L2x = h(8) / px : L2y = h(9) / px
        btle = h(4) / px : bh1 = h(6) / px
        bhy = h(5) / px : bh2 = h(7) / px
        '杭中心線とスラブの左下の座標との差
        sx = (L1i - L2x) / 2.0
        If dati2(4) <> 2 Then '肥大杭以外
            sy = (L1yi - L2y) / 2
        Else
            sy = bh2 + bh1 / 3 - L2y / 2
        End If
        sx += h(18) / px
        sy += h(19) / px

        '外枠の線
        PrintLine(g, curx, cury + 100, curx + L1i, cury + 100, 0, 1) '横
        PrintLine(g, curx + sx, cury + 100 - Q1y, curx, cury + 100 - M1y, 0, 1) '左
        PrintLine(g, curx + sx + L2x, cury + 100 - Q1y, curx + L1i, cury + 100 - M1y, 0, 1) '右
        PrintLine(g, curx + sx, cury + 100 - Q1y, curx + sx, cury + 100 - Q1y - 20, 0, 1) '内
        PrintLine(g, curx + sx + L2x, cury + 100 - Q1y, curx + sx + L2x, cury + 100 - Q1y - 20, 0, 1) '内
        PrintLine(g, curx, cury + 100 - M1y, curx, cury + 100, 0, 1) '左端
        PrintLine(g, curx + L1i, cury + 100 - M1y, curx + L1i, cury + 100, 0, 1) '右端
        '---------
        PrintLine(g, curx + sx + L2x / 2, cury + 70 - Q1y, curx + sx + L2x / 2, cury + 90 - Q1y, 0, 1)
        PrintLine(g, curx + sx + L2x / 2, cury + 90 - Q1y, curx + sx + L2x / 2 - 4, cury + 86 - Q1y, 0, 1)
        PrintLine(g, curx + sx + L2x / 2 + 4, cury + 86 - Q1y, curx + sx + L2x / 2, cury + 90 - Q1y, 0, 1)
        Print_0(g, bar_kei, curx + sx + L2x / 2 + 8, cury + 62 - Q1y, "N")


        ' Plan on the baseline cury+230, drawn upward by subtracting: the slab outline and the
        ' column outline.
        PrintBox(g, curx, cury + 230 - L1yi, curx + L1i, cury + 230, 1) '外枠
        PrintBox(g, curx + sx, cury + 230 - sy - L2y, curx + sx + L2x, cury + 230 - sy, 1) '内枠
        'X軸
        cpx(0) = curx : cpx(1) = curx + bhy
        Select Case dati2(4)
            Case 0 '0-`
                nxp = 2
            Case 1, 2, 4 '1-沖止 2-肥大 4-6中
                nxp = 3
            Case 9  '9-はし
                nxp = 5
                cpx(2) = cpx(1) + btle
                cpx(3) = cpx(2) + btle
            Case 3, 5, 7, 8  '3-八中, 5-12中, 7-六中, 8-80中
                nxp = 4
                cpx(2) = curx + L1i / 2 '中央
            Case Else
                nxp = 4
                cpx(2) = curx + L1i / 2 '中央
        End Select
        ' Set after the Select so that both edge positions depend on the chosen nxp.
        cpx(nxp) = curx + L1i
        cpx(nxp - 1) = cpx(nxp) - bhy

        'Y軸
        cpy(0) = cury + 230 : cpy(1) = cpy(0) - bh2
        Select Case dati2(4)
            Case 0, 1, 3   '0-` 1-沖止 3-八中
                nyp = 2
            Case 2, 4, 6, 9   '2-肥大 4-6中 6-てい中 9-はし
                nyp = 3
            Case Else
                nyp = 4
                cpy(2) = cpy(0) - L1yi / 2 '中央
        End Select
        cpy(nyp) = cpy(0) - L1yi
        cpy(nyp - 1) = cpy(nyp) + bh2

        '間隔
        '縦
        buf = (10.0 * h(5)).ToString("####0")
        Print_0(g, bar_kei, ((cpx(0) + cpx(1)) / 2) - Len(buf) * pt / 2, cury + 246, buf)
        Print_0(g, bar_kei, ((cpx(nxp - 1) + cpx(nxp)) / 2) - Len(buf) * pt / 2, cury + 246, buf)
        buf = (10.0 * h(4)).ToString("####0")
        If nxp > 2 Then
            For i = 1 To nxp - 2
                If (dati2(4) <> 9) Or (i <> 2) Then
                    Print_0(g, bar_kei, ((cpx(i) + cpx(i + 1)) / 2) - Len(buf) * pt / 2, cury + 246 + 1.5 * bt, buf)
                Else
                    Print_0(g, bar_kei, ((cpx(i) + cpx(i + 1)) / 2) - Len(buf) * pt / 2, cury + 246, buf)
                End If
            Next i
        End If
        '端
        If (L1x - h(8)) / 2.0 + h(18) > 0.001 Then   '杭端面の関係
            buf = (10.0 * ((L1x - h(8)) / 2.0 + h(18))).ToString("####0")
            Print_0(g, bar_kei, curx + sx / 2.0 - Len(buf) * pt / 2.0, cury + 254 + 3 * bt, buf)
        End If
        If (L1x - h(8)) / 2.0 - h(18) > 0.001 Then   '杭端面の関係
            buf = (10.0 * ((L1x - h(8)) / 2.0 - h(18))).ToString("####0")
            Print_0(g, bar_kei, curx + (sx + L2x + L1i) / 2.0 - Len(buf) * pt / 2.0, cury + 254 + 3 * bt, buf)
        End If
        buf = (10.0 * h(8)).ToString("####0")
        Print_0(g, bar_kei, curx + sx + L2x / 2.0 - Len(buf) * pt / 2.0, cury + 254 + 4.5 * bt, buf)

        '縦
        For i = 0 To nxp
            PrintLine(g, cpx(i), cury + 238, cpx(i), cury + 246, 0, 0)
        Next
        PrintLine(g, curx, cury + 246, curx + L1i, cury + 246, 0, 0) '横線

        PrintLine(g, curx, cury + 246 + 3 * bt, curx, cury + 254 + 3 * bt, 0, 0)   '連結
        PrintLine(g, curx + L1i, cury + 246 + 3 * bt, curx + L1i, cury + 254 + 3 * bt, 0, 0)   '連結

        PrintLine(g, curx + sx, cury + 246 + 3 * bt, curx + sx, cury + 254 + 3 * bt, 0, 0)   '連結
        PrintLine(g, curx + sx + L2x, cury + 246 + 3 * bt, curx + sx + L2x, cury + 254 + 3 * bt, 0, 0)   '連結

        PrintLine(g, curx, cury + 254 + 3 * bt, curx + L1i, cury + 254 + 3 * bt, 0, 0)   '横線

        'Y軸
        buf = (10.0 * h(7)).ToString("####0")
        Print_0(g, bar_kei, curx + L1i + 18, ((cpy(0) + cpy(1)) / 2) - bt / 2.0, buf)
        Print_0(g, bar_kei, curx + L1i + 18, ((cpy(nyp) + cpy(nyp - 1)) / 2) - bt / 2.0, buf)
        buf = (10.0 * h(6)).ToString("####0")
        If nyp > 2 Then
            For i = 1 To nyp - 2
                Print_0(g, bar_kei, curx + L1i + 18, (cpy(i) + cpy(i + 1)) / 2.0 - bt / 2.0, buf)
            Next
        End If

        ' Y-side face-to-edge distances, using the same centroid offset for layout 2 as the plan
        ' placement.
        If dati2(4) <> 2 Then '肥大杭以外
            N1 = CType((L1y - h(9)) / 2.0 + h(19), Single)   '杭端面の関係
        Else
            N1 = CType(h(7) + h(6) / 3.0 - h(9) / 2.0 + h(19), Single)
        End If
        If N1 > 0.001 Then
            buf = (10.0 * N1).ToString("####0")
            Print_0(g, bar_kei, curx + L1i + 58, cury + 226 - sy / 2, buf)
        End If

        If dati2(4) <> 2 Then '肥大杭以外
            N1 = CType((L1y - h(9)) / 2.0 - h(19), Single)   '杭端面の関係
        Else
            N1 = CType(h(7) + h(6) * 2.0 / 3.0 - h(9) / 2.0 - h(19), Single)
        End If

        If N1 > 0.001 Then
            buf = (10.0 * N1).ToString("####0")
            Print_0(g, bar_kei, curx + L1i + 58, cury + 230 - sy - L2y - (L1yi - sy - L2y) / 2 - bt / 2.0, buf)
        End If
        buf = (10.0 * h(9)).ToString("####0")
        Print_0(g, bar_kei, curx + L1i + 58, cury + 230 - sy - L2y / 2 - bt / 2.0, buf)
        For i = 0 To nyp
            PrintLine(g, curx + L1i + 8, cpy(i), curx + L1i + 16, cpy(i), 0, 0)
        Next
        PrintLine(g, curx + L1i + 16, cury + 230, curx + L1i + 16, cury + 230 - L1yi, 0, 0) '縦線
        PrintLine(g, curx + L1i + 56, cury + 230, curx + L1i + 56, cury + 230 - L1yi, 0, 0) '縦線
        PrintLine(g, curx + L1i + 48, cury + 230, curx + L1i + 56, cury + 230, 0, 0) '横線
        PrintLine(g, curx + L1i + 48, cury + 230 - L1yi, curx + L1i + 56, cury + 230 - L1yi, 0, 0) '横線

        PrintLine(g, curx + L1i + 48, cury + 230 - sy, curx + L1i + 56, cury + 230 - sy, 0, 0) '横線
        PrintLine(g, curx + L1i + 48, cury + 230 - sy - L2y, curx + L1i + 56, cury + 230 - sy - L2y, 0, 0) '横線
        '基礎を書く
        If Q1y - M1y > 0.001 Then
            buf = (10.0 * h(11)).ToString("####0")
            Print_0(g, bar_kei, curx + L1i + 18, cury + 100 - M1y / 2 - bt / 2.0, buf)
            PrintLine(g, curx + L1i + 8, cury + 100, curx + L1i + 16, cury + 100, 0, 0) '横線
            PrintLine(g, curx + L1i + 8, cury + 100 - M1y, curx + L1i + 16, cury + 100 - M1y, 0, 0) '横線
            PrintLine(g, curx + L1i + 16, cury + 100, curx + L1i + 16, cury + 100 - M1y, 0, 0) '縦線
        End If
        buf = (10.0 * h(10)).ToString("####0")
        Print_0(g, bar_kei, curx + L1i + 58, cury + 100 - Q1y / 2 - bt / 2.0, buf)
        PrintLine(g, curx + L1i + 56, cury + 100, curx + L1i + 56, cury + 100 - Q1y, 0, 0)
        PrintLine(g, curx + L1i + 48, cury + 100, curx + L1i + 56, cury + 100, 0, 0) '横線
        PrintLine(g, curx + L1i + 48, cury + 100 - Q1y, curx + L1i + 56, cury + 100 - Q1y, 0, 0) '横線
        '杭間
        px = h(0) / px / 2.0
        ' Pile stubs 20 steps below the elevation at each pile line, with bottoms drawn in line
        ' style 1.
        For i = 1 To nxp - 1
            PrintLine(g, cpx(i) - px, cury + 100, cpx(i) - px, cury + 120, 0, 0)
            PrintLine(g, cpx(i) + px, cury + 100, cpx(i) + px, cury + 120, 0, 0)
        Next
        For i = 1 To nxp - 1
            PrintLine(g, cpx(i) - px, cury + 120, cpx(i) + px, cury + 120, 1, 0)
        Next
        ' Staggered layouts place circles between grid lines. The other layouts put a circle at
        ' every crossing of the inner X and Y lines.
        Select Case dati2(4)
            Case 2  '2-肥大
                For i = 0 To 1
                    PrintCircle(g, cpx(i + 1), cpy(1), px, 1)
                Next
                PrintCircle(g, (cpx(1) + cpx(2)) / 2, cpy(2), px, 1)
            Case 5  '5-12中
                For i = 0 To 1
                    For k = 0 To 1
                        PrintCircle(g, cpx(i * 2 + 1), cpy(k * 2 + 1), px, 1)
                    Next
                Next
                PrintCircle(g, cpx(2), cpy(2), px, 1)
            Case 7  '7-六中
                For i = 0 To 2
                    PrintCircle(g, cpx(i + 1), cpy(2), px, 1)
                Next

                For i = 0 To 1
                    For k = 1 To 2
                        PrintCircle(g, (cpx(k) + cpx(k + 1)) / 2, cpy(i * 2 + 1), px, 1)
                    Next
                Next
            Case 8  '8-80中
                For i = 1 To 2
                    PrintCircle(g, (cpx(i) + cpx(i + 1)) / 2, cpy(2), px, 1)
                Next

                For i = 0 To 1
                    For k = 0 To 2
                        PrintCircle(g, cpx(k + 1), cpy(i * 2 + 1), px, 1)
                    Next
                Next
            Case Else
                For i = 1 To nxp - 1
                    For k = 1 To nyp - 1
                        PrintCircle(g, cpx(i), cpy(k), px, 1)
                    Next
                Next
        End Select

        '杭間線
        For i = 1 To nxp - 1
            PrintLine(g, cpx(i), cury + 90 - Q1y, cpx(i), cury + 235, 2, 0)
        Next
        For i = 1 To nyp - 1
            PrintLine(g, curx - 10, cpy(i), curx + L1i + 10, cpy(i), 2, 0)
        Next
        bar_kei.Dispose()
    End Sub

    '  //////////////////////////////////////////////////////////////
    '  //
    '  // 概要: ジョブのデータをテキスト形式で書き込む
    '  //
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim buf, atr, st As String
        Dim lx, ly As Double
        Dim k As Integer
        Dim hn(1) As String
        Dim pile_count() As Integer = {1, 2, 3, 3, 4, 5, 6, 7, 8, 8, 9}
        hn(0) = "長期"
        hn(1) = "短期"

        PutElement(sw, "Name", "", title, 1, 0)
        ' Changes the shared datf: unused spacings are set to zero, so any later calculation or
        ' print also sees the zeros.
        If dati2(4) = 0 Then
            datf(4) = 0.0 : datf(6) = 0.0
        ElseIf dati2(4) = 1 OrElse dati2(4) = 3 Then
            datf(6) = 0.0
        End If

        PutElement(sw, "杭径", "", datf(0).ToString("#####0"), 1, 0)
        ' The layout index goes in the ID attribute. ReadXml restores it from there and never
        ' reads the count text.
        atr = MakeStrProp("ID", CStr(dati2(4)))
        PutElement(sw, "杭本数", atr, CStr(pile_count(dati2(4))), 1, 0)

        PutElement(sw, "NL", "", datf(2).ToString("#####0"), 1, 0)
        PutElement(sw, "NE", "", datf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "Px", "", datf(4).ToString("#####0"), 1, 0)
        PutElement(sw, "Ex", "", datf(5).ToString("#####0"), 1, 0)
        PutElement(sw, "Py", "", datf(6).ToString("#####0"), 1, 0)
        PutElement(sw, "Ey", "", datf(7).ToString("#####0"), 1, 0)
        PutElement(sw, "Ax", "", datf(8).ToString("#####0"), 1, 0)
        PutElement(sw, "Ay", "", datf(9).ToString("#####0"), 1, 0)
        PutElement(sw, "D1", "", datf(10).ToString("#####0"), 1, 0)
        PutElement(sw, "D2", "", datf(11).ToString("#####0"), 1, 0)
        PutElement(sw, "dt", "", datf(12).ToString("#####0"), 1, 0)
        PutElement(sw, "Df", "", datf(13).ToString("#####0"), 1, 0)
        PutElement(sw, "MLx", "", datf(14).ToString("#####0"), 1, 0)
        PutElement(sw, "MEx", "", datf(15).ToString("#####0"), 1, 0)
        PutElement(sw, "MLy", "", datf(16).ToString("#####0"), 1, 0)
        PutElement(sw, "MEy", "", datf(17).ToString("#####0"), 1, 0)

        PutElement(sw, "ex", "", datf(18).ToString("#####0"), 1, 0)
        PutElement(sw, "ey", "", datf(19).ToString("#####0"), 1, 0)

        ' The same plan size as DoCalc, in mm, written for reference.
        Select Case dati2(4)  '杭配置番号
            Case 0
                lx = 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 1
                lx = datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 2, 4
                lx = datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case 3
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(7)
            Case 6
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case 9
                lx = 3.0 * datf(4) + 2.0 * datf(5)
                ly = datf(6) + 2.0 * datf(7)
            Case Else
                lx = 2.0 * datf(4) + 2.0 * datf(5)
                ly = 2.0 * datf(6) + 2.0 * datf(7)
        End Select
        PutElement(sw, "Lx", "", lx.ToString("#####0"), 1, 0)
        PutElement(sw, "Ly", "", ly.ToString("#####0"), 1, 0)
        ' One element per load case, with its enable flag as Status. Results are written only when
        ' that case ran.
        For k = 0 To 1
            atr = MakeStrProp("Status", CStr(dati2(15 + k)))
            PutTagOpen(sw, hn(k), atr, 1)
            If dati2(15 + k) > 0 Then
                PutElement(sw, "N", "", resf(k, 0).ToString("#####0"), 2, 0)
                PutElement(sw, "ΣN", "", resf(k, 2).ToString("#####0"), 2, 0)
                PutElement(sw, "Mt-X", "", resf(k, 16).ToString("#####0"), 2, 0)
                PutElement(sw, "Mt-Y", "", resf(k, 17).ToString("#####0"), 2, 0)
                PutElement(sw, "Rmin", "", resf(k, 23).ToString("#####0"), 2, 0)
                PutElement(sw, "Rmax", "", resf(k, 22).ToString("#####0"), 2, 0)
                PutElement(sw, "M-X", "", resf(k, 4).ToString("#####0"), 2, 0)
                PutElement(sw, "M-Y", "", resf(k, 6).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-X", "", resf(k, 8).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-Y", "", resf(k, 10).ToString("#####0"), 2, 0)
                PutElement(sw, "at-X", "", resf(k, 5).ToString("#####0"), 2, 0)
                PutElement(sw, "at-Y", "", resf(k, 7).ToString("#####0"), 2, 0)
                PutElement(sw, "τa-X", "", resf(k, 9).ToString("##0.00"), 2, 0)
                PutElement(sw, "τa-Y", "", resf(k, 11).ToString("##0.00"), 2, 0)
                PutElement(sw, "τ-X", "", resf(k, 12).ToString("##0.00"), 2, 0)
                PutElement(sw, "τ-Y", "", resf(k, 13).ToString("##0.00"), 2, 0)
                If resi(k, 0) > 0 Then
                    st = resi(k, 0) & "-" & bar_d_c(dati2(1))
                Else
                    st = "-"
                End If
                PutElement(sw, "必要配筋-X", "", st, 2, 0)
                If resi(k, 1) > 0 Then
                    st = resi(k, 1) & "-" & bar_d_c(dati2(2))
                Else
                    st = "-"
                End If
                PutElement(sw, "必要配筋-Y", "", st, 2, 0)

            End If
            PutTagClose(sw, hn(k), 1)
        Next

        If dati1(0) > 0 Then
            st = dati1(0) & "-" & bar_d_c(dati2(1))
        Else
            st = "-"
        End If
        PutElement(sw, "設計配筋-X", "", st, 1, 0)

        If dati1(1) > 0 Then
            st = dati1(1) & "-" & bar_d_c(dati2(2))
        Else
            st = "-"
        End If
        PutElement(sw, "設計配筋-Y", "", st, 1, 0)

        ' γ and both fs values are attributes and the Fc grade is the text. ReadXml takes γ from
        ' the attribute and Fc from the text.
        atr = MakeStrProp("γ", datf(21).ToString("##0.0"))
        atr &= MakeStrProp("fs-長期", resf(0, 24).ToString("#0.00"))
        atr &= MakeStrProp("fs-短期", resf(1, 24).ToString("#0.00"))
        buf = "Fc" & datf(20).ToString("####")
        PutElement(sw, "コンクリート材料", atr, buf, 1, 0)

        ' Records the material of the X bar size, and of the Y size only when it differs. ReadXml
        ' matches these attributes by bar name.
        atr = MakeStrProp(bar_d_c(dati2(1)), bar_m_c(kei_mat(dati2(1))))
        If dati2(1) <> dati2(2) Then atr &= MakeStrProp(bar_d_c(dati2(2)), bar_m_c(kei_mat(dati2(2))))
        PutElement(sw, "鉄筋材料", atr, "", 1, 0)

    End Sub

    Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim in1, in2, ik, er As Integer
        Dim buf, str, nam As String
        ' nam remembers the last element opened, and text nodes are dispatched by it. An element
        ' therefore must not contain text meant for another.
        nam = ""
        Try
            Do While (reader.Read())
                If reader.NodeType = Xml.XmlNodeType.Element Then
                    nam = reader.Name
                    Select Case nam
                        ' These are read from attributes on the start element.
                        Case "杭本数"
                            dati2(4) = GetIntAttr(reader, "ID")
                        Case "コンクリート材料"
                            datf(21) = GetFloatAttr(reader, "γ")
                        Case "鉄筋材料"
                            ' Tries every bar size. A value matching none of bar_m_c leaves that
                            ' kei_mat entry as it was.
                            For in1 = 0 To A_KEI_MAT
                                buf = GetStrAttr(reader, bar_d_c(in1))
                                For in2 = 0 To 3
                                    If buf = bar_m_c(in2) Then kei_mat(in1) = in2 : Exit For
                                Next
                            Next
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.Text Then
                    str = reader.Value
                    Select Case nam
                        Case "Name"
                            title = str
                        Case "杭径"
                            datf(0) = StrToFloat(str)
                        Case "NL"
                            datf(2) = StrToFloat(str)
                        Case "NE"
                            datf(3) = StrToFloat(str)
                        Case "Px"
                            datf(4) = StrToFloat(str)
                        Case "Ex"
                            datf(5) = StrToFloat(str)
                        Case "Py"
                            datf(6) = StrToFloat(str)
                        Case "Ey"
                            datf(7) = StrToFloat(str)
                        Case "Ax"
                            datf(8) = StrToFloat(str)
                        Case "Ay"
                            datf(9) = StrToFloat(str)
                        Case "D1"
                            datf(10) = StrToFloat(str)
                        Case "D2"
                            datf(11) = StrToFloat(str)
                        Case "dt"
                            datf(12) = StrToFloat(str)
                        Case "Df"
                            datf(13) = StrToFloat(str)
                        Case "MLx"
                            datf(14) = StrToFloat(str)
                        Case "MEx"
                            datf(15) = StrToFloat(str)
                        Case "MLy"
                            datf(16) = StrToFloat(str)
                        Case "MEy"
                            datf(17) = StrToFloat(str)
                        Case "ex"
                            datf(18) = StrToFloat(str)
                        Case "ey"
                            datf(19) = StrToFloat(str)
                        Case "設計配筋-X"
                            ' Receives text in WriteXml's count-bar form, such as "6-D19", or "-"
                            ' when no count was given.
                            SetBarData1(str, bar_d_c, 11, dati1(0), ik, dati2(1))
                        Case "設計配筋-Y"
                            SetBarData1(str, bar_d_c, 11, dati1(1), ik, dati2(2))
                        Case "コンクリート材料"
                            SetConcreteData(str, ik, datf(20))
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                    ' Returns 1 only on reaching a closing Record element. Running out of input,
                    ' or any exception, returns 0, but values read so far stay in the shared
                    ' arrays.
                    If reader.Name = "Record" Then er = 1 : Exit Do
                End If
            Loop
        Catch
            er = 0
        End Try
        ReadXml = er

    End Function
End Module
