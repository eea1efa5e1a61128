' Holds the shared input and result arrays for a steel column check and drives the whole cycle
' around them. Main starts the form only after SetUserInfo succeeds. DoCalc reads datf1, datf2,
' dati and opt, gets section properties, and writes allowable stresses, stresses and check ratios
' into resf and width-thickness ranks into resi. PrintData and WriteXml only read those arrays, so
' DoCalc must run after the last input change for their output to match it. ReadXml refills the
' input arrays from a saved record, and err_num carries the reason the last DoCalc stopped.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Module modMain
    '**********************************************************************
    '   定数ファイル
    '**********************************************************************

    '職名，技名の宣言
    Public Const JOB_NAME As String = "柱の設計"
    ''' <summary>
    ''' Both job ids are passed to SetUserInfo in Main; a False result ends the program before any
    ''' form opens.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 7
    ''' <summary>
    ''' These are upper bounds, not counts: datf1(A_DATF1) declares indices 0 to 25, so each array
    ''' holds one element more than its constant.
    ''' </summary>
    Public Const A_DATF1 As Integer = 25
    Public Const A_DATF2 As Integer = 7
    Public Const A_DATI As Integer = 25
    Public Const A_OPT As Integer = 4
    Public Const A_RESF As Integer = 57
    Public Const A_RESI As Integer = 1

    ''' <summary>
    ''' stl_c, stl_f and stl_40 are parallel and indexed by opt(0). For example, opt(0) = 2 gives
    ''' SM490 with F = 325, or 295 when the governing thickness exceeds 40 in DoCalc. Indices 5 to 8
    ''' are accepted by DoCalc only when dati(0) = 4.
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295}
    Public bolt_si() As Double = {70, 120, 150, 160, 800, 1000, 1100}
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    Public blt_r() As Double = {12, 16, 20, 22, 24}
    Public htb_c() As String = {"F8T", "F10T", "F11T"}

    ''' <summary>
    ''' From the XML tags in ReadXml: 0 and 1 are the X and Y buckling lengths, 2 is lb, 3-4 NL, 5-6
    ''' NE, 7-10 ML top/bottom, 11-14 ME top/bottom, 15-16 QL and 17-18 QE (X then Y in each pair).
    ''' 19 is the concrete Fc, 21 the web efficiency and 22 the seismic factor for box sections.
    ''' </summary>
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' Section dimensions for sections given by size (dati(0) = 3, 4, 5, 7). For catalogue shapes
    ''' DoCalc copies sp(0..3) into indices 4 to 7.
    ''' </summary>
    Public datf2(A_DATF2) As Double
    ''' <summary>
    ''' dati(0) is the section kind 0 to 7, dati(1) swaps X and Y against the section axes, and
    ''' dati(3) is the catalogue member number. dati(8) = 0 means biaxial bending is considered, and
    ''' dati(10) = 1 means short-term allowables are used for the long-term check.
    ''' </summary>
    Public dati(A_DATI) As Integer
    Public opt(A_OPT) As Integer
    ''' <summary>
    ''' Result layout. 0-5 hold axial forces, 6-13 moments and shears, 14-33 ratios, 34-40
    ''' allowables, 41-42 slenderness, 43-44 width-thickness ratios, and 45-47 the area and section
    ''' moduli.
    ''' </summary>
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' Width-thickness ranks for flange and web: 0 to 3, or -1 when not ranked.
    ''' </summary>
    Public resi(A_RESI) As Integer
    Public title As String

    ''' <summary>
    ''' Stays -1 until the first DoCalc. DoCalc sets it to 0, or to 1 through 5 when validation
    ''' fails.
    ''' </summary>
    Public err_num As Integer = -1
    Public shape_list(MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(MAX_USER_SHAPE, 10) As Integer
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Indexed by dati(0) and passed to GetShapeData, which is reached only for dati(0) = 0, 1, 2
    ''' and 6. The -1 entries belong to kinds that are built from datf2 instead.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, -1, -1, 4, 6}

    ''' <summary>
    ''' SetUserInfo must succeed before visual styles are enabled and the main form runs.
    ''' </summary>
    Public Sub Main()
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End If
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

    '-------------------------------------------------------------
    '       計算処理
    '-------------------------------------------------------------
    Public Function DoCalc() As Integer
        ' Returns 1 when all checks were computed and 0 when validation stopped the run, with the
        ' reason in err_num. Results are cleared first, so a failed run leaves zeros and unranked
        ' flags rather than stale values.
        Dim i, j, j1, ml(1) As Integer
        Dim fc, fb, coef, mu, mg As Double
        Dim sp(4) As Double, ai(7) As Double
        Dim memb_id, ns, ct_type, jmp, mul_flag As Integer
        Dim tan, mg_e, mh_p, dep, wid, yd, ycp, wd, iphai, irl, irm, wb As Double
        Dim tmp_int(7) As Integer
        ' tmp_int maps dati(0) (0 to 7) to the section code ns: 4 gives 13 (box), 5 gives 14
        ' (pipe), 6 gives 9 (built-up angle), and 7 gives 0.
        Dim tmp_double(2) As Double

        ' Lookup for ns = tmp_int(dati(0)); a dati(0) outside 0..7 raises an index error here.
        tmp_int(0) = 0
        tmp_int(1) = 1
        tmp_int(2) = 2
        tmp_int(3) = 3
        tmp_int(4) = 13
        tmp_int(5) = 14
        tmp_int(6) = 9
        tmp_int(7) = 0


        jmp = 0
        err_num = 0

        '   計算結果の初期化

        For i = 0 To A_RESF
            ' resi starts at -1 so an unranked section, or a run that fails, reports no rank.
            resf(i) = 0
        Next
        For i = 0 To A_RESI
            resi(i) = -1
        Next

        ' Moments and shears (7 to 18) are made non-negative, but the axial forces 3 to 6 keep
        ' their sign, because the NS+ and NS- combinations and the mu > 0 branch depend on it.
        For i = 7 To 18
            datf1(i) = System.Math.Abs(datf1(i))
        Next
        ' Every ratio is divided by datf1(20); fixing it to 1 leaves those divisions without
        ' effect.
        datf1(20) = 1.0#    '  aw/as

        ns = tmp_int(dati(0))

        ' The first failing test wins: 1 for a buckling length under 0.1, 2 for a box with the
        ' seismic factor flag and a factor under 0.99, and 3 for steel indices above 5 on anything
        ' but dati(0) = 4.
        If datf1(0) < 0.1 Or datf1(1) < 0.1 Then
            err_num = 1                       '  座屈長さを入力して下さい。
        ElseIf dati(0) = 4 And dati(9) = 1 And datf1(22) < 0.99 Then
            err_num = 2
        ElseIf dati(0) <> 4 And opt(0) > 5 Then
            err_num = 3
        ElseIf err_num > 0 Then
            '   計算を行わない
        ElseIf (ns < 3) Or (ns = 9) Then     '  山形, 組山形鋼, H形鋼, 算定プログラム
            ' Catalogue shapes with no member chosen (dati(3) = 0) fail with code 4 before any
            ' properties are looked up.
            If dati(3) = 0 Then
                memb_id = 1
                err_num = 4
            Else
                If dati(0) <> 7 Then
                    ' sp and ai are filled by GetShapeData from the group, the member number and
                    ' the steel F. The first four dimensions are then copied into datf2(4..7).
                    Call GetShapeData(ShapeGroup(dati(0)), dati(3), sp, ai, user_shape_list, stl_f(opt(0)))
                    For j = 0 To 3
                        datf2(4 + j) = sp(j)
                    Next
                Else
                    '   H形鋼の計算
                    For j = 0 To 4
                        ' dati(0) = 7 takes its five dimensions straight from datf2 and computes
                        ' ai through MembHp, with no catalogue lookup.
                        sp(j) = datf2(j)
                    Next
                    Call MembHp(sp, ai, stl_f(opt(0)))
                End If
            End If
        Else                                '  BH, □形鋼，鋼管
            ' BH needs its first four dimensions to be at least 0.1; box and pipe need only the
            ' first two. Anything smaller sets code 5 and skips the section routines.
            For j = 0 To 4
                sp(j) = datf2(j)
                If ns = 3 And j < 4 And sp(j) < 0.1 Then          '  BH
                    err_num = 5
                ElseIf j < 2 And sp(j) < 0.1 Then                 '  ボックス, 鋼管
                    err_num = 5
                End If
            Next
            If err_num = 0 Then
                Select Case ns
                    Case 3
                        '   ＢＨ・ＢＴの計算
                        Call MembBH(sp, ai, stl_f(opt(0)))
                    Case 13
                        '   ボックスの計算
                        If sp(0) < 2 * sp(2) + 0.1 Then
                            err_num = 5
                        ElseIf sp(3) > 0.1 And sp(3) < sp(2) + 0.1 Then
                            err_num = 5
                        Else
                            Call MembBox(sp, ai)
                        End If
                    Case 14
                        '   鋼管の計算
                        If sp(0) < 2 * sp(1) + 0.1 Then
                            err_num = 5
                        Else
                            Call MembPipe(sp, ai)
                        End If
                End Select
            End If
        End If

        If err_num > 0 Then
            '   計算を行わない
        Else

            ct_type = 0
            mul_flag = 0
            ' Concrete filling is used only for box and pipe (ns 13 or 14), with dati(2) = 1 and
            ' an Fc above 0.1.
            If ns >= 13 And dati(2) = 1 And datf1(19) > 0.1 Then
                ct_type = 1
            End If
            ' When set, the seismic parts of the short-term forces are scaled by datf1(22) below.
            If ns = 13 And dati(9) = 1 Then
                mul_flag = 1
            End If

            '   短期応力の許容値

            fc = stl_f(opt(0)) / 1.5

            ' The thickness that triggers stl_40 depends on the shape: sp(3) for BH and dati(0) =
            ' 7, sp(2) for box and sp(1) for pipe. For example, SM490 gives 325/1.5 = 216.7, or
            ' 295/1.5 = 196.7 above 40.
            If (ns = 3 Or dati(0) = 7) And sp(3) > 40 Then
                fc = stl_40(opt(0)) / 1.5
            ElseIf ns = 13 And sp(2) > 40 Then                   '  ボックス
                fc = stl_40(opt(0)) / 1.5
            ElseIf ns = 14 And sp(1) > 40 Then                   '  鋼管
                fc = stl_40(opt(0)) / 1.5
            End If

            '   断面算定用座屈長さの設定

            If dati(1) = 0 Or ns >= 13 Then
                wd = datf1(0)
                wid = datf1(1)
            Else
                wid = datf1(0)
                wd = datf1(1)
            End If

            ' fb here is the compressive allowable that becomes resf(35). Filled tubes use fc
            ' directly, other sections get it from SteelFc1 or SteelFc2, which also return two
            ' slenderness values in tmp_double.
            If ct_type = 1 Then                '   充填CFT
                fb = fc
            Else
                If ns <> 9 Then                      '   通常の場合   
                    fb = SteelFc1(ns, ai, sp(3), wd, wid, stl_f(opt(0)), stl_40(opt(0)), tmp_double)
                Else                                 '   組山形鋼の場合
                    ' Built-up angles pass the integers dati(5) and dati(6) as Double values.
                    tan = dati(5)
                    mg_e = dati(6)
                    fb = SteelFc2(ns, ai, wd, wid, tan, mg_e, stl_f(opt(0)), tmp_double)
                End If
            End If

            '   中間結果

            resf(34) = fc
            ' resf(35) is the long-term compressive allowable and resf(36) its short-term value at
            ' 1.5 times.
            resf(35) = fb
            resf(36) = 1.5 * fb

            If dati(1) = 0 Or ns >= 13 Then
                resf(41) = tmp_double(0)      '   lamda-y
                resf(42) = tmp_double(1)      '   lamda-x
            Else
                resf(41) = tmp_double(1)      '   lamda-y
                resf(42) = tmp_double(0)      '   lamda-x
            End If

            ' Both bending allowables start at fc. Only direction j = dati(1) is replaced through
            ' SteelFb, and only for open sections with lb above 0.1. The other direction stays at
            ' fc.
            resf(37) = resf(34)
            resf(38) = resf(34)
            coef = 0

            If ns < 13 And datf1(2) > 0.1 Then
                For j = 0 To 1
                    If j = dati(1) Then
                        ' irl and irm are the absolute top and bottom long-term moments in this
                        ' direction. Their small-to-large ratio r lies in 0..1 and is negated when
                        ' dati(11) = 1. Then iphai = 1.75 - 1.05r + 0.3r², clamped to 1..2.3. For
                        ' example, r = 0.5 gives 1.3, r = 1 gives 1.0, and r = -1 gives 3.1,
                        ' clamped to 2.3.
                        irl = System.Math.Abs(datf1(7 + j))
                        irm = System.Math.Abs(datf1(9 + j))

                        ' With both end moments near zero the factor is 1 and coef stays 0.
                        If irl < 0.1 And irm < 0.1 Then
                            iphai = 1
                        Else
                            If irl < irm Then
                                irl = irl / irm
                            Else
                                irl = irm / irl
                            End If

                            If dati(11) = 1 Then
                                irl = -irl
                            End If

                            iphai = 1.75 - 1.05 * irl + 0.3 * irl * irl

                            If iphai > 2.3 Then
                                iphai = 2.3
                            ElseIf iphai < 1 Then
                                iphai = 1
                            End If

                            ' coef passes the signed ratio to SteelFb along with iphai.
                            coef = irl
                        End If
                        If ns <> 9 Then
                            mg = SteelFb(ns, sp, ai, datf1(2), stl_f(opt(0)), stl_40(opt(0)), iphai, coef, dati(24))
                        Else
                            wb = dati(6)
                            mg = SteelFb_2C(sp, ai, datf1(2), wb, stl_f(opt(0)), iphai, coef)
                        End If
                        resf(37 + j) = mg
                    End If
                Next
            End If
            ' Short-term bending allowables default to 1.5 times fc. The loop below repeats the
            ' long-term one, but with long-term plus seismic end moments, and the result is
            ' multiplied by 1.5.
            resf(39) = 1.5 * resf(34)
            resf(40) = resf(39)
            coef = 0
            If ns < 13 And datf1(2) > 0.1 Then
                For j = 0 To 1
                    If j = dati(1) Then
                        ' Each end sums the absolute long-term moment (7/9) and the absolute
                        ' seismic moment (11/13) in this direction.
                        irl = System.Math.Abs(datf1(7 + j)) + System.Math.Abs(datf1(11 + j))
                        irm = System.Math.Abs(datf1(9 + j)) + System.Math.Abs(datf1(13 + j))
                        If (irl < 0.1) And (irm < 0.1) Then
                            iphai = 1
                        Else
                            If irl < irm Then
                                irl = irl / irm
                            Else
                                irl = irm / irl
                            End If

                            If dati(11) = 1 Then
                                irl = -irl
                            End If

                            iphai = 1.75 - 1.05 * irl + 0.3 * irl * irl
                            If iphai > 2.3 Then
                                iphai = 2.3
                            ElseIf iphai < 1 Then
                                iphai = 1
                            End If

                            coef = irl
                        End If

                        If ns <> 9 Then
                            mg = SteelFb(ns, sp, ai, datf1(2), stl_f(opt(0)), stl_40(opt(0)), iphai, coef, dati(24))
                        Else
                            wb = dati(6)
                            mg = SteelFb_2C(sp, ai, datf1(2), wb, stl_f(opt(0)), iphai, coef)
                        End If
                        resf(39 + j) = 1.5 * mg
                    End If
                Next
            End If

            '   検定のための断面諸係数の決定　HPRL

            If ns < 4 Then
                ' For H and BH sections, sp(0) is the depth, sp(1) the flange width, sp(2) the web
                ' thickness and sp(3) the flange thickness, as used in SetRank. Ignoring the web
                ' replaces ai(3) by the two-flange modulus 2·B(H³-h³)/12/H. For example, 300, 200,
                ' _, 15 gives B = 20, H = 30, h = 27, I = 12195 and ai(3) = 813.
                If dati(7) <> 0 Then                        '  強軸ウェブ曲げ耐力無視
                    wd = 0.1 * sp(0)
                    wid = 0.1 * (sp(0) - 2 * sp(3))
                    yd = 0.1 * sp(1)
                    ycp = yd * (wd * wd * wd - wid * wid * wid) / 12
                    ai(3) = 2 * ycp / wd
                ElseIf datf1(21) < 0.99 Then            '  ウェブ有効率
                    wd = 0.1 * (sp(0) - 2 * sp(3))
                    dep = 0.1 * (1 - datf1(21)) * sp(2)
                    ai(3) = ai(3) - dep * wd * wd / 6
                End If

            ElseIf ns = 9 Then

                '   組山形鋼の弱軸全塑性耐力の計算

                dep = 0.1 * dati(6)                                '  dt
                ' ai describes one angle on entry and the pair after this block. This block must
                ' run exactly once per DoCalc, or the doubling would compound.
                yd = dep / 2 + ai(5)                               '  yc
                ai(2) = 2 * (ai(2) + yd * yd * ai(0))              '  Ip = 2*(Iv+yc^2*A)
                ai(4) = ai(2) / (0.1 * sp(1) + dep / 2)            '  Zp   
                ai(0) = 2 * ai(0)                                   '  全断面2本
                ai(1) = 2 * ai(1)                                   '  全断面2本
                ai(3) = 2 * ai(3)                                   '  全断面2本
            End If

            ' resf(46) and resf(47) are filed by the X and Y input directions, so the strong-axis
            ' modulus ai(3) goes to Y when dati(1) = 1.
            resf(45) = ai(0)

            If dati(1) = 0 Or ns >= 13 Then
                resf(46) = ai(3)             '  Zx
                resf(47) = ai(4)             '  Zy
            Else
                resf(46) = ai(4)             '  Zx
                resf(47) = ai(3)             '  Zy
            End If


            '   検定応力度の計算

            For j = 0 To 1
                ' resf(0..1) hold the long-term axial forces. resf(2..3) hold NL + NE (NS+) and
                ' resf(4..5) hold NL - NE (NS-). For example, NL = 500 and NE = 200 give 700 and
                ' 300.
                resf(j) = datf1(3 + j)     '   最大軸力
            Next

            If mul_flag = 0 Then
                resf(2) = datf1(3) + datf1(5)
                resf(3) = datf1(4) + datf1(6)
                resf(4) = datf1(3) - datf1(5)
                resf(5) = datf1(4) - datf1(6)
            Else
                resf(2) = datf1(3) + datf1(22) * datf1(5)
                resf(3) = datf1(4) + datf1(22) * datf1(6)
                resf(4) = datf1(3) - datf1(22) * datf1(5)
                resf(5) = datf1(4) - datf1(22) * datf1(6)
            End If

            For j = 0 To 1
                ' resf(6+j) is the larger absolute long-term end moment. resf(8+j) is the larger
                ' of the top and bottom sums of long-term and seismic moments.
                wd = System.Math.Abs(datf1(7 + j))
                wid = System.Math.Abs(datf1(9 + j))

                If wd > wid Then
                    resf(6 + j) = wd
                Else
                    resf(6 + j) = wid
                End If

                If mul_flag = 0 Then
                    wd = System.Math.Abs(datf1(7 + j)) + System.Math.Abs(datf1(11 + j))
                    wid = System.Math.Abs(datf1(9 + j)) + System.Math.Abs(datf1(13 + j))
                Else
                    wd = System.Math.Abs(datf1(7 + j)) + datf1(22) * System.Math.Abs(datf1(11 + j))
                    wid = System.Math.Abs(datf1(9 + j)) + datf1(22) * System.Math.Abs(datf1(13 + j))
                End If

                If wd > wid Then
                    resf(8 + j) = wd
                Else
                    resf(8 + j) = wid
                End If

                resf(10 + j) = System.Math.Abs(datf1(15 + j))
                If mul_flag = 0 Then
                    resf(12 + j) = resf(10 + j) + System.Math.Abs(datf1(17 + j))
                Else
                    resf(12 + j) = resf(10 + j) + datf1(22) * System.Math.Abs(datf1(17 + j))
                End If

                ' Under biaxial bending, the other direction's long-term moment at the same end is
                ' added only to decide which end governs. ml(j) = 0 means the top end and 1 the
                ' bottom end, and it later picks datf1(7 + 2·ml(j) + j1).
                If dati(8) = 0 Then                             '  二軸曲げ考慮
                    If j = 0 Then
                        wd = wd + System.Math.Abs(datf1(8))
                        wid = wid + System.Math.Abs(datf1(10))
                    Else
                        wd = wd + System.Math.Abs(datf1(7))
                        wid = wid + System.Math.Abs(datf1(9))
                    End If
                End If

                If wd > wid Then
                    ml(j) = 0
                Else
                    ml(j) = 1
                End If
            Next

            '   短期許容応力度の割り増し

            If dati(10) = 1 Then
                ' Only the long-term allowables are raised; resf(36), resf(39) and resf(40) are
                ' short-term already.
                resf(35) = 1.5 * resf(35)
                resf(37) = 1.5 * resf(37)
                resf(38) = 1.5 * resf(38)
            End If

            '   検定比

            For j = 0 To 1
                ' j1 is the other direction, 1 for j = 0 and 0 for j = 1.
                j1 = (j + 1) Mod 2
                '   検定比


                If ct_type = 1 Then                          '   充填型CFT
                    ' Filled tubes are checked by CalcCft with the steel allowable and Fc/3
                    ' long-term, or 1.5 times the steel allowable with 2Fc/3 when short-term
                    ' values are used. The outputs are the bending, axial and total ratios.
                    If dati(10) = 0 Then
                        Call CalcCft(ai, resf(34), datf1(19) / 3, resf(j), resf(6 + j), resf(6 + j1), tmp_double)
                    Else
                        Call CalcCft(ai, 1.5 * resf(34), datf1(19) * 2 / 3, resf(j), resf(6 + j), resf(6 + j1), tmp_double)
                    End If
                    resf(14 + j) = tmp_double(0)
                    resf(14 + j) = resf(14 + j) / datf1(20)
                    resf(16 + j) = tmp_double(1)
                    resf(18 + j) = tmp_double(2)
                Else
                    ' Bending ratio = 1000·M/Z/fb, plus the other axis under biaxial bending.
                    ' Axial ratio = 10·N/A/fc. For example, M = 100, Z = 500 and fb = 200 give
                    ' 1.0, while N = 500, A = 100 and fc = 200 give 0.25.
                    resf(14 + j) = 1000 * resf(6 + j) / resf(46 + j) / resf(37 + j)
                    If dati(8) = 0 Then               ' 二軸曲げ（検定比）
                        resf(14 + j) = resf(14 + j) + 1000 * resf(6 + j1) / resf(46 + j1) / resf(37 + j1)
                    End If
                    resf(14 + j) = resf(14 + j) / datf1(20)

                    resf(16 + j) = 10 * resf(j) / resf(45) / resf(35)
                    resf(18 + j) = resf(14 + j) + resf(16 + j)
                End If
            Next

            '   短期の検定応力度と検定比

            fb = 1.5 * 0.1 * resf(34)
            fc = 0.1 * resf(36)

            ' i = 0 is NS+ and i = 1 is NS-. The axial and total ratios go to 22/24 + 4i + j, so
            ' NS+ fills 22 to 25 and NS- fills 26 to 29. resf(20+j) is overwritten, so it keeps
            ' the NS- bending ratio.
            For i = 0 To 1
                For j = 0 To 1
                    j1 = (j + 1) Mod 2
                    If ct_type = 1 Then                          '   充填型CFT
                        ' md2 here is the other direction's long-term moment at the governing end
                        ' chosen through ml(j).
                        Call CalcCft(ai, 1.5 * resf(34), datf1(19) * 2 / 3, resf(2 + 2 * i + j), resf(8 + j), datf1(7 + 2 * ml(j) + j1), tmp_double)
                        resf(20 + j) = tmp_double(0)
                        resf(22 + 4 * i + j) = tmp_double(1)
                        resf(24 + 4 * i + j) = tmp_double(2)
                    Else
                        ' mg_e is the short-term bending allowable scaled by 0.1, and mh_p is the
                        ' bending stress 100·M/Z.
                        mg_e = 0.1 * resf(39 + j)
                        mu = resf(2 + 2 * i + j) / resf(45)
                        mh_p = 100 * resf(8 + j) / resf(46 + j)
                        tmp_double(0) = 0 : tmp_double(1) = 0 : tmp_double(2) = 0

                        If dati(8) = 0 Then
                            ' Under biaxial bending, tmp_double(0) is the other axis's long-term
                            ' bending stress. Indices 1 and 2 are its ratio against that axis's
                            ' bending allowable and against fb. Without biaxial bending all three
                            ' stay 0.
                            tmp_double(0) = 100 * datf1(7 + 2 * ml(j) + j1) / resf(46 + j1)
                            tmp_double(1) = 10 * tmp_double(0) / resf(39 + j1)
                            tmp_double(2) = tmp_double(0) / fb
                        End If
                        ' In compression the larger of two sums governs: compression with bending,
                        ' or net tension. For example, mu = 10, fc = 20, mh_p = 15, mg_e = 20 and
                        ' fb = 22.5 give 1.25 against -0.22, so the compression branch is taken.
                        If mu > 0 Then
                            yd = mu / fc + mh_p / mg_e
                            ycp = mu / fb - mh_p / fb
                            If yd > ycp Then
                                resf(22 + 4 * i + j) = mu / fc
                                resf(20 + j) = mh_p / mg_e + tmp_double(1)
                            Else
                                resf(22 + 4 * i + j) = mu / fb / datf1(20)
                                resf(20 + j) = mh_p / fb + tmp_double(2)
                            End If
                        Else
                            ' In tension the roles reverse: a net-tension sum is compared with a
                            ' compression-side sum.
                            yd = -mu / fb + mh_p / fb
                            ycp = mu / mg_e + mh_p / mg_e
                            If yd > ycp Then
                                resf(22 + 4 * i + j) = -mu / fb / datf1(20)
                                resf(20 + j) = mh_p / fb + tmp_double(2)
                            Else
                                resf(22 + 4 * i + j) = mu / mg_e / datf1(20)
                                resf(20 + j) = mh_p / mg_e + tmp_double(1)
                            End If
                        End If

                        resf(24 + 4 * i + j) = resf(20 + j) + resf(22 + 4 * i + j)
                    End If
                Next
            Next

            '   ＨＰＲＬの水平分担長さの設定

            If ns <= 3 Then
                ' The shear areas come from section dimensions. The web term uses the web
                ' efficiency datf1(21), built-up angles use sp(3) in place of the web, and tubes
                ' take half the area in each direction. The pair is swapped when dati(1) = 1 so it
                ' follows the input directions.
                tmp_double(0) = 0.01 * sp(2) * (sp(0) - 2 * sp(3)) * datf1(21)
                tmp_double(1) = 0.04 * sp(1) * sp(3) / 3
            ElseIf ns = 9 Then
                tmp_double(0) = 0.02 * sp(3) * (sp(0) - 2 * sp(3))
                tmp_double(1) = 0.04 * sp(1) * sp(3) / 3
            Else
                tmp_double(0) = ai(0) / 2
                tmp_double(1) = tmp_double(0)
            End If

            If dati(1) = 1 Then
                dep = tmp_double(0)
                tmp_double(0) = tmp_double(1)
                tmp_double(1) = dep
            End If

            ' mh_p is reused as the shear allowable base, derived from resf(34) and scaled by 0.1.
            mh_p = 0.1 * resf(34) / 1.73205

            '   応力度と検定比の計算

            For j = 0 To 1
                ' For example, QL = 100 with resf(34) = 216.7 gives mh_p = 12.5, and a shear area
                ' of 20 gives a ratio of 0.4. The short-term ratio uses 1.5 times mh_p.
                resf(30 + j) = resf(10 + j) / mh_p / tmp_double(j)
                resf(32 + j) = resf(12 + j) / (1.5 * mh_p) / tmp_double(j)
            Next

            ' With short-term allowables in use, the long-term shear ratio is divided by 1.5 to
            ' match the raised allowables.
            If dati(10) = 1 Then
                resf(30) = resf(30) / 1.5
                resf(31) = resf(31) / 1.5
            End If

            '   幅厚比

            If ns <> 9 Then
                ' Built-up angles get no width-thickness ratio or rank. The other sections get
                ' them from SetRank.
                SetRank(ns, sp, tmp_double, resi)
                resf(43) = tmp_double(0)
                resf(44) = tmp_double(1)
            Else
                resf(43) = 0
                resf(44) = 0
                resi(0) = -1
                resi(1) = -1
            End If
            ' Only a run that passed every validation reaches this point and returns 1.
            jmp = 1
        End If

        DoCalc = jmp
    End Function

    '   充填コンクリートを用いた柱の検定

    Private Sub CalcCft(ByVal ai() As Double, ByVal ft As Double, ByVal fc As Double, ByVal nd As Double, ByVal md1 As Double, ByVal md2 As Double, ByRef wk() As Double)
        ' ft and fc arrive as stresses and are scaled by 0.1; they are ByVal, so the caller's
        ' values are untouched. wk(1) stays 0 while the axial force lies between 0 and the
        ' concrete share nu = fc·ai(5). Compression above nu, or any tension, is carried by the
        ' steel area ai(0).
        Dim nu As Double

        ft = ft * 0.1 : fc = fc * 0.1
        wk(1) = 0

        '   鉄骨柱の検定
        '   検定比

        If dati(8) = 0 Then
            ' Under biaxial bending the other direction's moment is added before dividing by the
            ' strong-axis modulus ai(3).
            wk(0) = 100 * (md1 + md2) / ai(3) / ft
        Else
            wk(0) = 100 * md1 / ai(3) / ft
        End If

        '   コンクリート部の検定

        nu = fc * ai(5)
        If nd > nu Then
            ' For example, nu = 600 and nd = 800 give a ratio of 200/(ai(0)·ft).
            wk(1) = (nd - nu) / (ai(0) * ft)
        ElseIf nd < 0 Then
            wk(1) = -nd / (ai(0) * ft)
        End If

        '   合計の検定比

        wk(2) = wk(0) + wk(1)
    End Sub

    '   幅厚比のランク付け

    Private Sub SetRank(ByVal ns As Integer, ByVal sp() As Double, ByRef hr() As Double, ByRef rnk() As Integer)
        ' hr receives the width-thickness ratios and rnk the ranks. The rank is the first j whose
        ' limit is at least the ratio, or 3 when the ratio exceeds the last limit. Table rows are
        ' the H flange, the H web, the box and the pipe.
        Dim temp(2) As Double
        Dim k, j As Integer
        Dim table(,) As Double
        Dim cf, fu As Double

        ReDim table(3, 2)
        table(0, 0) = 9.5
        table(0, 1) = 12.0
        table(0, 2) = 15.5  '  山形鋼
        table(1, 0) = 43.0
        table(1, 1) = 45.0
        table(1, 2) = 48.0  '  H形鋼
        table(2, 0) = 33.0
        table(2, 1) = 37.0
        table(2, 2) = 48.0
        table(3, 0) = 50.0
        table(3, 1) = 70.0
        table(3, 2) = 100.0 '  鋼管

        ' Plate limits scale by the square root of 235/F, and pipe limits by 235/F itself. F = 235
        ' keeps a factor of 1. For example, SM490 (325) gives 0.850, so the flange limits become
        ' 8.08, 10.2 and 13.2.
        cf = 1
        fu = stl_f(opt(0))
        If ns <= 3 Then
            If fu > 235.1 Then
                cf = Math.Sqrt(235 / fu)
            End If
            hr(0) = sp(1) / 2 / sp(3)
            hr(1) = (sp(0) - 2 * sp(3)) / sp(2)
            For j = 0 To 2
                temp(j) = cf * table(0, j)
            Next
            ' For example, a flange ratio of 11 against 8.08, 10.2 and 13.2 fails the first two
            ' limits and gets rank 1.
            If hr(0) <= temp(2) Then
                For j = 0 To 2
                    If hr(0) <= temp(j) Then
                        rnk(0) = j
                        Exit For
                    End If
                ' ( HT/2Tf <Flange width-thick ratio )
                Next
            Else
                rnk(0) = 3
            End If

            For j = 0 To 2
                temp(j) = cf * table(1, j)
            Next
            If hr(1) <= temp(2) Then
                For j = 0 To 2
                    If hr(1) <= temp(j) Then
                        rnk(1) = j
                        Exit For
                    End If
                    ' ( H/t <Web width-thick ratio )
                Next
            Else
                rnk(1) = 3
            End If
        Else
            If ns = 13 Then
                If fu > 235.1 Then
                    cf = Math.Sqrt(235 / fu)
                End If
                ' A box uses the larger of its two outer sizes over the wall thickness.
                If sp(0) > sp(1) Then
                    hr(0) = sp(0) / sp(2)
                Else
                    hr(0) = sp(1) / sp(2)
                End If
                k = 2
            Else
                If fu > 235.1 Then
                    cf = 235 / fu
                End If
                hr(0) = sp(0) / sp(1)
                k = 3
                ' ( B/t <diameter/thickness ratio )
            End If
            For j = 0 To 2
                temp(j) = cf * table(k, j)
            Next
            If hr(0) <= temp(2) Then
                For j = 0 To 2
                    If hr(0) <= temp(j) Then
                        rnk(0) = j
                        Exit For
                    End If
                Next
            Else
                rnk(0) = 3
            End If
            ' Tubes have a single ratio, so the web slot is cleared and left unranked.
            hr(1) = 0
            rnk(1) = -1
        End If

    End Sub

    '
    '          計算書
    '
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        ' Draws the report from the arrays left by DoCalc. Each data row places the X value and
        ' ratio at columns 15 and 23, the Y value and ratio at 31 and 39, and the unit at 48.
        ' Notes go from column 59, one line per Inc(ypos).
        Dim i, j, k, ns, ct_type As Integer
        Dim sp(4) As Double, ai(7) As Double
        Dim ch(5) As String
        Dim prn_font As System.Drawing.Font
        Dim str_name As String
        Dim memb_type As Integer
        Dim xpos, ypos As Single
        Dim tmp_str As String

        ' The font is created per call and disposed at the end.
        prn_font = New System.Drawing.Font(pr_font_name, pr_font_size1)
        pr_scale_x = 1 : pr_scale_y = 1

        '   タイトル
        Call PrintTitle(g, title, 0)

        '■罫線
        Call PrintBox(g, 0, line_h, (pr_xw) * chrx, (pr_yw - 1) * line_h, 1)

        memb_type = 0
        ' This maps 7 to 15 for the section name, while DoCalc uses 0. memb_type is 1 for box, 2
        ' for pipe, 3 for built-up angle and 0 otherwise.
        Select Case dati(0)
            Case 0, 1, 2, 3
                ns = dati(0)
            Case 4                       '  冷間成形角形鋼管
                ns = 13 : memb_type = 1
            Case 5                       '  冷間成型鋼管
                ns = 14 : memb_type = 2
            Case 6
                ns = 9 : memb_type = 3
            Case 7                       '  H-400
                ns = 15
        End Select

        str_name = PrintSteelMemb(ns, datf2, -1, "")

        ' The section name is centred in a 32-character span starting at column 15. For example, a
        ' 12-character name starts at column 25.
        xpos = (32 - str_name.Length) / 2 + 15
        Call Print_2(g, prn_font, 1, 2, "部材断面", xpos, str_name)

        Call Print_3(g, prn_font, 2, 20, "X方向", 36, "Y方向", 50, "単位")
        ' The area is the same in both directions, so one value fills both columns.
        ch(0) = Form_51(resf(45)) : ch(1) = ch(0)
        For i = 0 To 1
            ch(2 + i) = Form_60(resf(46 + i), 0)
        Next
        Call Print_4(g, prn_font, 3, 2, "Ae", 9, "Ze", 14, ch(0), 23, ch(2))
        Call Print_3(g, prn_font, 3, 30, ch(1), 39, ch(3), 48, "cm2, cm3")

        For i = 0 To 1
            ch(i) = Form_32(datf1(i))
        Next
        For i = 0 To 1
            ch(2 + i) = Form_41(resf(41 + i))
        Next
        Call Print_4(g, prn_font, 4, 2, "lk", 9, "λ", 15, ch(0), 23, ch(2))
        Call Print_3(g, prn_font, 4, 31, ch(1), 39, ch(3), 48, "m")


        For i = 0 To 1
            ch(i) = Form_60(resf(i), 0)
        Next
        Call Print_5(g, prn_font, 5, 2, "長期", 9, "NL", 15, ch(0), 31, ch(1), 48, "kN")

        ' ch(0) and ch(1) are the top moments for X and Y, and ch(2) and ch(3) the bottom ones.
        ' The print order puts X top and bottom, then Y top and bottom.
        For i = 0 To 3
            ch(i) = Form_60(datf1(7 + i), 0)
        Next
        Call Print_2(g, prn_font, 6, 2, "ML上", 9, "ML下")
        Call Print_5(g, prn_font, 6, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN･m")

        ch(0) = Form_60(resf(35), 0)
        ch(1) = ch(0)
        For i = 0 To 1
            ch(2 + i) = Form_60(resf(37 + i), 0)
        Next
        Call Print_2(g, prn_font, 7, 2, "fc", 9, "fb")
        Call Print_5(g, prn_font, 7, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "N/mm2")

        ' A ratio in brackets follows a value only when the formatted value text is not empty.
        For i = 0 To 1
            ch(i) = Form_60(resf(6 + i), 0)
            If ch(i) <> "" Then
                ch(2 + i) = "(" + Form_22(resf(18 + i)) + ")"
            Else
                ch(2 + i) = ""
            End If
        Next
        Call Print_2(g, prn_font, 8, 2, "ML", 6, "(検定比)")
        Call Print_5(g, prn_font, 8, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN")

        For i = 0 To 1
            ch(i) = Form_60(resf(10 + i), 0)
            If ch(i) <> "" Then
                ch(2 + i) = "(" + Form_22(resf(30 + i)) + ")"
            Else
                ch(2 + i) = ""
            End If
        Next
        Call Print_2(g, prn_font, 9, 2, "QL", 6, "(検定比)")
        Call Print_5(g, prn_font, 9, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN")

        For i = 0 To 1
            ch(i) = Form_60(datf1(5 + i), 0)
        Next
        Call Print_5(g, prn_font, 10, 2, "短期", 9, "NE", 15, ch(0), 31, ch(1), 48, "kN")

        For i = 0 To 3
            ch(i) = Form_60(datf1(11 + i), 0)
        Next
        Call Print_2(g, prn_font, 11, 2, "ME上", 9, "ME下")
        Call Print_5(g, prn_font, 11, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN･m")

        ' Short-term allowables are formatted with the second argument 1, unlike the long-term
        ' rows.
        ch(0) = Form_60(resf(36), 1)
        ch(1) = ch(0)
        For i = 0 To 1
            ch(2 + i) = Form_60(resf(39 + i), 1)
        Next
        Call Print_2(g, prn_font, 12, 2, "fc", 9, "fb")
        Call Print_5(g, prn_font, 12, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "N/mm2")

        For i = 0 To 1
            ch(i) = Form_60(resf(8 + i), 0)
        Next
        Call Print_1(g, prn_font, 13, 2, "MS")
        Call Print_3(g, prn_font, 13, 15, ch(0), 31, ch(1), 48, "kN･m")

        ' Row 14 shows NS+ with the ratios at resf(24..25), and row 15 shows NS- with
        ' resf(28..29).
        For i = 0 To 1
            For j = 0 To 1
                ch(j) = Form_60(resf(2 + 2 * i + j), 0)
                If ch(j) <> "" Then
                    ch(2 + j) = "(" + Form_22(resf(24 + 4 * i + j)) + ")"
                Else
                    ch(2 + j) = ""
                End If
            Next
            If i = 0 Then tmp_str = "NS+" Else tmp_str = "NS-"
            Call Print_2(g, prn_font, 14 + i, 2, tmp_str, 6, "(検定比)")
            Call Print_5(g, prn_font, 14 + i, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN")
        Next

        For j = 0 To 1
            ch(j) = Form_60(resf(12 + j), 0)
            If ch(j) <> "" Then
                ch(2 + j) = "(" + Form_22(resf(32 + j)) + ")"
            Else
                ch(2 + j) = ""
            End If
        Next
        Call Print_2(g, prn_font, 16, 2, "QS", 6, "(検定比)")
        Call Print_5(g, prn_font, 16, 15, ch(0), 23, ch(2), 31, ch(1), 39, ch(3), 48, "kN")

        xpos = 59
        ypos = 0

        ' The axis assignment and lb are printed only for open sections, since tubes have no
        ' strong or weak axis here.
        If memb_type <> 1 And memb_type <> 2 Then
            ch(0) = "X方向：" : ch(1) = ", Y方向："
            If dati(1) = 0 Then
                ch(0) = ch(0) + "強軸" : ch(1) = ch(1) + "弱軸"
            Else
                ch(1) = ch(1) + "強軸" : ch(0) = ch(0) + "弱軸"
            End If
            Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0) + ch(1))
            If datf1(2) > 0.1 Then
                ch(0) = "lb = " + datf1(2).ToString("##0.00") + "m"
                Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0))
            End If
        End If

        ' Box and pipe sections rename steel indices 0 and 2 as tube grades. The other indices
        ' keep the stl_c name.
        ch(0) = stl_c(opt(0))
        If dati(0) = 4 Then
            If opt(0) = 0 Then
                ch(0) = "STKR400"
            ElseIf opt(0) = 2 Then
                ch(0) = "STKR490"
            End If
        ElseIf dati(0) = 5 Then
            If opt(0) = 0 Then
                ch(0) = "STK400"
            ElseIf opt(0) = 2 Then
                ch(0) = "STK490"
            End If
        End If
        Call Print_1(g, prn_font, Inc(ypos), xpos, "使用鋼材：" + ch(0))

        If dati(10) = 1 Then
            Call Print_1(g, prn_font, Inc(ypos), xpos, " ( 短期の許容応力度を使用 )")
        End If
        If memb_type = 1 Or memb_type = 2 Then
            If dati(2) = 1 And datf1(19) > 0.1 Then
                ch(0) = "充填コンクリート：Fc" + datf1(19).ToString("####")
                Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0))
            End If
        End If

        ' Built-up angles print no rank, and the web line is printed only for memb_type 0.
        If memb_type <> 3 Then
            ' A rank of 0, 1 or 2 prints FA, FB or FC; anything else, including -1 and 3, prints
            ' FD.
            For j = 0 To 1
                If resi(j) = 0 Then
                    ch(j + 1) = " ( FA )"
                ElseIf resi(j) = 1 Then
                    ch(j + 1) = " ( FB )"
                ElseIf resi(j) = 2 Then
                    ch(j + 1) = " ( FC )"
                Else
                    ch(j + 1) = " ( FD )"
                End If
            Next
            ch(0) = (resf(43)).ToString("###0.0")
            If memb_type = 0 Then
                ch(0) = "フランジ " + ch(0)
            End If

            Call Print_2(g, prn_font, Inc(ypos), xpos, "幅厚比：", xpos + 8, ch(0) + ch(1))

            If memb_type = 0 Then
                ch(0) = "ウェブ  " + (resf(44)).ToString("###0.0")
                Call Print_1(g, prn_font, Inc(ypos), xpos + 8, ch(0) + ch(2))
            End If
        End If

        If memb_type = 0 Then
            ch(0) = "ウェブの曲げ耐力："
            If dati(7) = 0 Then
                ch(1) = "考慮"
            Else
                ch(1) = "無視"
            End If
            Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0) + ch(1))

            ch(0) = "ウェブの有効率：" + datf1(21).ToString("##0.00")
            Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0))
        End If

        ch(0) = "長期の二軸曲げ："
        If dati(8) = 0 Then
            ch(1) = "考慮"
        Else
            ch(1) = "無視"
        End If
        Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0) + ch(1))
        
        If dati(0) = 4 And dati(9) = 1 Then
            Call Print_1(g, prn_font, Inc(ypos), xpos, "冷間成形角形鋼管の")
            ch(0) = "地震時応力割増し率：" + datf1(22).ToString("##0.00")
            Call Print_1(g, prn_font, Inc(ypos), xpos, ch(0))
        End If
        '■罫線
        Call PrintLine(g, 0, 3 * line_h, 58 * chrx, 3 * line_h, 0, 1)
        Call PrintLine(g, 0, 5 * line_h, 47 * chrx, 5 * line_h, 0, 1)
        Call PrintLine(g, 0, 10 * line_h, 47 * chrx, 10 * line_h, 0, 1)
        Call PrintLine(g, 15 * chrx, 2 * line_h, 47 * chrx, 2 * line_h, 0, 1)
        Call PrintLine(g, 47 * chrx, line_h, 47 * chrx, (pr_yw - 1) * line_h, 0, 1)
        Call PrintLine(g, 58 * chrx, line_h, 58 * chrx, (pr_yw - 1) * line_h, 0, 1)
        Call PrintLine(g, 15 * chrx, line_h, 15 * chrx, (pr_yw - 1) * line_h, 0, 1)
        Call PrintLine(g, 31 * chrx, 2 * line_h, 31 * chrx, (pr_yw - 1) * line_h, 0, 1)
        prn_font.Dispose()
    End Sub

    '
    '                XML形式で保存する
    '
    Public Sub WriteXml(ByVal sw As StreamWriter)
        ' Writes one record in the element layout that ReadXml reads back. An X and a Y Place
        ' element carry that direction's forces and ratios, followed by the shared settings.
        ' str_name is an Integer section code here, not text.
        Dim attr As String, str_name, strstatus, memb_type, ind As Integer, c_name, g_name As String
        Dim str(3) As String

        ' Rank labels are indexed by resi. They are written only for memb_type below 3, and
        ' built-up angles keep resi at -1.
        str(0) = "FA" : str(1) = "FB" : str(2) = "FC" : str(3) = "FD"

        Call PutElement(sw, "Name", "", title, 1, 0)

        memb_type = 0

        Select Case dati(0)
            Case 0, 1, 2, 3
                str_name = dati(0) '                 LightH, MiddleH, 山形, 組山形
            Case 4                      '  冷間成形角形鋼管
                str_name = 13 : memb_type = 1
            Case 5                      '  冷間成型鋼管
                str_name = 14 : memb_type = 2
            Case 6                      '  組山形鋼2T230
                str_name = 9 : memb_type = 3
            Case 7                      '  H形鋼400
                str_name = 15
            Case Else
                str_name = 0
        End Select

        g_name = PrintSteelMemb(str_name, datf2, -1, "")
        attr = MakeStrProp("ID", memb_type)
        Call PutElement(sw, "部材種別", attr, "", 1, 0)

        For ind = 0 To 1
            If ind = 0 Then
                attr = MakeStrProp("Name", "X")
            Else
                attr = MakeStrProp("Name", "Y")
            End If
            Call PutTagOpen(sw, "Place", attr, 1)

            ' For open sections, Status is 1 for the direction equal to dati(1) and 2 for the
            ' other; tubes write 0. ReadXml reads dati(1) back from the X Place: Status 1 gives 0,
            ' and anything else gives 1.
            If memb_type <> 1 And memb_type <> 2 Then         '  角形鋼管、鋼管以外
                If ind = dati(1) Then
                    strstatus = 1
                Else
                    strstatus = 2
                End If
            Else
                strstatus = 0
            End If

            attr = MakeStrProp("ID", dati(0))
            attr = attr & MakeStrProp("Status", strstatus)
            Call PutElement(sw, "部材", attr, g_name, 2, 0)

            Call PutElement(sw, "Ae", "", resf(45).ToString("#####0"), 2, 0)
            Call PutElement(sw, "Ze", "", resf(46 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "fc", "", resf(35).ToString("#####0"), 2, 0)
            Call PutElement(sw, "fb", "", resf(37 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "NL", "", resf(ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "ML上", "", datf1(7 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "ML下", "", datf1(9 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "NE", "", datf1(5 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "ME上", "", datf1(11 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "ME下", "", datf1(13 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "NS1", "", resf(2 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "NS2", "", resf(4 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "MS", "", resf(8 + ind).ToString("#####0"), 2, 0)

            Call PutElement(sw, "検定比ML", "", resf(18 + ind).ToString("##0.00"), 2, 0)
            Call PutElement(sw, "検定比MS1", "", resf(24 + ind).ToString("##0.00"), 2, 0)
            Call PutElement(sw, "検定比MS2", "", resf(28 + ind).ToString("##0.00"), 2, 0)
            Call PutElement(sw, "QL", "", resf(10 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "QS", "", resf(12 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "QE", "", datf1(17 + ind).ToString("#####0"), 2, 0)
            Call PutElement(sw, "検定比QL", "", resf(30 + ind).ToString("##0.00"), 2, 0)
            Call PutElement(sw, "検定比QS", "", resf(32 + ind).ToString("##0.00"), 2, 0)

            Call PutTagClose(sw, "Place", 1)
        Next

        Call PutElement(sw, "lkx", "", datf1(0).ToString("##0.00"), 1, 0)
        Call PutElement(sw, "lky", "", datf1(1).ToString("##0.00"), 1, 0)
        Call PutElement(sw, "λx", "", resf(41).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "λy", "", resf(42).ToString("###0.0"), 1, 0)

        ' Open sections write their lb with the concrete Status forced to 0. Tubes write lb as 0
        ' and carry dati(2) with the Fc text.
        If memb_type = 0 Or memb_type = 3 Then
            Call PutElement(sw, "lb", "", datf1(2).ToString("##0.00"), 1, 0)
            attr = MakeStrProp("Status", "0")
            Call PutElement(sw, "充填コンクリート", attr, "", 1, 0)
        Else
            Call PutElement(sw, "lb", "", "0", 1, 0)
            attr = MakeStrProp("Status", dati(2))
            If dati(2) = 1 Then
                c_name = "Fc" + (datf1(19).ToString("####"))
            Else
                c_name = ""
            End If
            Call PutElement(sw, "充填コンクリート", attr, c_name, 1, 0)
        End If

        If memb_type < 3 Then
            attr = MakeStrProp("Status", "1")
            Call PutTagOpen(sw, "幅厚比", attr, 1)
            attr = MakeStrProp("Rank", str(resi(0)))
            Call PutElement(sw, "フランジ", attr, resf(43).ToString("###0.0"), 3, 0)
            If memb_type = 0 Then
                attr = MakeStrProp("Rank", str(resi(1)))
                Call PutElement(sw, "ウェブ", attr, resf(44).ToString("###0.0"), 3, 0)
            End If
            Call PutTagClose(sw, "幅厚比", 1)
        Else
            attr = MakeStrProp("Status", "0")
            Call PutElement(sw, "幅厚比", attr, "", 2, 0)
        End If

        ' The tube grade names written here are mapped back to opt(0) 0 or 2 by ReadXml.
        If dati(0) = 4 And (opt(0) = 0 Or opt(0) = 2) Then      '  角形鋼管
            If opt(0) = 0 Then
                c_name = "STKR400"
            Else
                c_name = "STKR490"
            End If

        ElseIf dati(0) = 5 And (opt(0) = 0 Or opt(0) = 2) Then      '  鋼管
            If opt(0) = 0 Then
                c_name = "STK400"
            Else
                c_name = "STK490"
            End If
        Else
            c_name = stl_c(opt(0))
        End If
        Call PutElement(sw, "鉄骨材料", MakeStrProp("ID", opt(0)), c_name, 1, 0)

        attr = MakeStrProp("ID", dati(10))
        Call PutElement(sw, "短期扱い", attr, "", 1, 0)

        If memb_type = 0 Then
            If dati(7) = 0 Then
                c_name = datf1(21).ToString("#0.00")
            Else
                c_name = "0"
            End If
            Call PutElement(sw, "ウェブの有効率", "", c_name, 1, 0)
        End If


        ' The stored ID is the inverse of dati(8): 1 means biaxial bending is considered. ReadXml
        ' undoes this inversion.
        If dati(8) = 0 Then
            attr = "1" : c_name = "考慮"
        Else
            attr = "0" : c_name = "無視"
        End If
        Call PutElement(sw, "二軸曲げ", MakeStrProp("ID", attr), c_name, 1, 0)

        If dati(0) = 4 And dati(9) = 1 Then
            Call PutElement(sw, "冷間成形角形鋼管の地震時応力割増率", "", datf1(22).ToString("#0.00"), 1, 0)
        End If

        ' l1 and t are written only for built-up angles and read back into dati(5) and dati(6).
        If memb_type = 3 Then
            Call PutElement(sw, "l1", "", dati(5), 1, 0)
            Call PutElement(sw, "t", "", dati(6), 1, 0)
        End If
    End Sub
    '
    '               XMLファイルを取り込む
    '
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' Streams nodes with one pass. A start element records its name and reads attributes, and
        ' the following text node is routed by that remembered name. Inside a Place element, ind
        ' selects the X or Y slot. The end of Record returns 1, while the end of input or any
        ' exception returns 0. Fields absent from the file keep their previous values.
        Dim tagname, str_start, ret_str As String
        Dim ival, datai, ind, memb_no As Integer
        Dim conv_data(15) As Integer

        ' Maps the section code from SetMembIndex back to dati(0): 0-3 unchanged, 9 to 6, 13 to 4,
        ' 14 to 5 and 15 to 7. Codes not listed map to 0.
        conv_data(0) = 0 : conv_data(1) = 1 : conv_data(2) = 2 : conv_data(3) = 3
        conv_data(4) = 0 : conv_data(5) = 0 : conv_data(6) = 0 : conv_data(7) = 0
        conv_data(8) = 0 : conv_data(9) = 6 : conv_data(10) = 0 : conv_data(11) = 0
        conv_data(12) = 0 : conv_data(13) = 4 : conv_data(14) = 5 : conv_data(15) = 7

        tagname = ""

        Try
            ind = -1
            While reader.Read
                If reader.NodeType = XmlNodeType.Element Then
                    tagname = reader.Name
                    Select Case tagname
                        Case "充填コンクリート"
                            dati(2) = GetIntAttr(reader, "Status")
                        Case "鉄骨材料"
                            opt(0) = GetIntAttr(reader, "ID")
                        Case "短期扱い"
                            dati(10) = GetIntAttr(reader, "ID")
                        Case "二軸曲げ"
                            ival = GetIntAttr(reader, "ID")
                            ' This inverts the WriteXml encoding, so ID 0 means biaxial bending is
                            ' ignored.
                            If ival = 0 Then
                                dati(8) = 1
                            Else
                                dati(8) = 0
                            End If
                        Case "Place"
                            str_start = GetStrAttr(reader, "Name")
                            If str_start = "X" Then
                                ind = 0
                            ElseIf str_start = "Y" Then
                                ind = 1
                            Else
                                ind = -1
                            End If
                        Case "部材"
                            ival = GetIntAttr(reader, "Status")
                            ' Only the X Place sets dati(1), so the Status in the Y Place is read
                            ' but not applied.
                            If ind = 0 Then
                                If ival = 1 Then
                                    dati(1) = 0
                                Else
                                    dati(1) = 1
                                End If
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    ret_str = reader.Value
                    Select Case tagname
                        Case "Name"
                            title = ret_str
                        Case "lkx"
                            datf1(0) = StrToFloat(ret_str)
                        Case "lky"
                            datf1(1) = StrToFloat(ret_str)
                        Case "lb"
                            datf1(2) = StrToFloat(ret_str)
                        Case "充填コンクリート"
                            If ret_str <> "" Then
                                ' ival still holds the Status just read from this element's start
                                ' tag, because the text node follows it.
                                Call SetConcreteData(ret_str, ival, datf1(19))
                            End If
                        Case "鉄骨材料"
                            ' The text is read after the ID attribute and overrides it for tube
                            ' grade names; both 400 names map to 0 and both 490 names to 2.
                            If ret_str = "STKR400" Then
                                opt(0) = 0
                            ElseIf ret_str = "STKR490" Then
                                opt(0) = 2
                            ElseIf ret_str = "STK400" Then
                                opt(0) = 0
                            ElseIf ret_str = "STK490" Then
                                opt(0) = 2
                            End If
                        Case "ウェブの有効率"
                            datf1(21) = StrToFloat(ret_str)
                        Case "冷間成形角形鋼管の地震時応力割増率"
                            datf1(22) = StrToFloat(ret_str)
                        Case "l1"
                            dati(5) = StrToInt(ret_str)
                        Case "t"
                            dati(6) = StrToInt(ret_str)
                        Case "部材"
                            If ind <> -1 Then
                                ' Both Places carry the same member text, so the section is set
                                ' twice with the same result. Member text outside a Place is
                                ' ignored.
                                Call SetMembIndex(ret_str, shape_index, shape_list, datai, memb_no, datf2)
                                dati(0) = conv_data(datai)
                                dati(3) = memb_no
                            End If
                        Case "NL"
                            ' The X or Y values fill the pair index for that direction; without an
                            ' open Place they are dropped.
                            If ind <> -1 Then datf1(3 + ind) = StrToFloat(ret_str)
                        Case "NE"
                            If ind <> -1 Then datf1(5 + ind) = StrToFloat(ret_str)
                        Case "ML上"
                            If ind <> -1 Then datf1(7 + ind) = StrToFloat(ret_str)
                        Case "ML下"
                            If ind <> -1 Then datf1(9 + ind) = StrToFloat(ret_str)
                        Case "ME上"
                            If ind <> -1 Then datf1(11 + ind) = StrToFloat(ret_str)
                        Case "ME下"
                            If ind <> -1 Then datf1(13 + ind) = StrToFloat(ret_str)
                        Case "QL"
                            If ind <> -1 Then datf1(15 + ind) = StrToFloat(ret_str)
                        Case "QE"
                            If ind <> -1 Then datf1(17 + ind) = StrToFloat(ret_str)
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    Select Case reader.Name
                        Case "Place"
                            ' Leaving a Place clears ind, so later text outside any Place cannot
                            ' land in a direction slot.
                            ind = -1
                        Case "Record"
                            Return 1
                    End Select
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try
        Return 0
    End Function


End Module
