' Designs a reinforced-concrete retaining wall, either the cantilever type (opt(14)=0) or the
' gravity type, using module-wide arrays: inputs in datf, opt and title, normal-case results in
' res1/res2, seismic results in res3/res4, and the chosen reinforcement in bar_pla. DoCalc
' validates the inputs and builds a rescaled working copy. It picks earth-pressure coefficients
' with CalcKa1 (Coulomb or Rankine), CalcKa2 (trial wedge) or CalcKa3 (seismic), then runs the
' stability check (Rotate_A or Rotate_B) and the sliding check (Slip_AB), and for the cantilever
' type the member forces and bar selection (CalcMat). PrintData, PrintDetail and WriteXml only
' read what the last DoCalc run stored, so DoCalc must run first. ReadXml refills datf, opt and
' title from one XML record written in WriteXml's element names.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Drawing
Imports System.Windows.Forms

Module modMain

    Public Const JOB_NAME As String = "擁壁の設計"
    Public Const JOB_ID1 As Integer = 1     'メニューID第1
    Public Const JOB_ID2 As Integer = 14    'メニューID第2

    '   鉄筋材料                SD295,   SD345,   SD390,   SD490
    Public bar_ft(3, 2) As Double           'fｔ
    ''' <summary>
    ''' kei_ft(arrangement, case) holds the allowable bar stress for each kei arrangement, with the
    ''' second index 0 for the normal case and 1 for the seismic case as CalcMat reads it. SetKeiFt
    ''' rebuilds it from bar_ft, whose row is a material code from kei_mat.
    ''' </summary>
    Public kei_ft(9, 2) As Double           'fｔ
    ''' <summary>
    ''' Indexed by kei arrangement (0..8) and pitch index in at_n order (0..10). CalcMat compares
    ''' the required steel area against these entries to choose a pitch, then divides by the chosen
    ''' entry to get the check ratio.
    ''' </summary>
    Public atf(8, 10) As Double             '鉄筋径とピッチによる断面積(mm2)
    Public atp(8, 10) As Double

    ''' <summary>
    ''' VB array declarations take the upper bound, not the count, so datf(A_DATF) holds indices 0
    ''' through 30. The other A_ constants and MAX_POS are used the same way, e.g. res2(A_RES24,
    ''' MAX_POS) is 6 rows by 4 columns.
    ''' </summary>
    Public Const A_DATF As Integer = 30     'datf の要素数
    Public Const A_OPT As Integer = 21      'opt の要素数
    Public Const A_BAR_PLA As Integer = 11  'bar_pla の要素数
    Public Const A_RES13 As Integer = 40    'res1,3の要素数
    Public Const A_RES24 As Integer = 5
    ''' <summary>
    ''' Column indices 0..3 of res2/res4 are wall base, wall middle, toe slab and heel slab, the
    ''' order of pos_name in WriteXml and ReadXml.
    ''' </summary>
    Public Const MAX_POS As Integer = 3     '計算位置の最大インデックス
    Public Const A_KEI_MAT As Integer = 10  'kei_mat の要素数
    Public Const A_DEF_BAR As Integer = 7

    ''' <summary>
    ''' Indexed by a material code taken from kei_mat or opt(19). This is also the row order of
    ''' bar_ft that SetKeiFt reads.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}     '材料の記号
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}   '材料の強度
    ''' <summary>
    ''' Position here is the bar-size index used by kei_mat and by the kk mapping in DoCalc.
    ''' WriteXml scans the first six names (D10 to D25), which are the sizes that appear in kei.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}   '鉄筋の径
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}   '断面積(mm2)
    ''' <summary>
    ''' Arrangement labels indexed by opt(1+3·pos) and bar_pla(4..7). A two-size entry such as
    ''' D10D13 takes the lower material code of both sizes in SetKeiFt. SetBarList compares trimmed
    ''' values, so the leading spaces do not affect parsing.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "   D22", "   D25"}   '配筋
    ''' <summary>
    ''' Pitch labels indexed by opt(2+3·pos) and bar_pla(8..11). Each label is exactly four
    ''' characters from the '@', which is the width SetBarList cuts out when reading a pitch back.
    ''' </summary>
    Public at_n() As String = {"@50 ", "@75 ", "@100", "@125", "@150", "@175", "@200", "@225", "@250", "@275", "@300"}   'ピッチ(mm)

    ''' <summary>
    ''' Input values, lengths in mm as the report and XML labels show. 0 direct coefficient, 1 base
    ''' friction, 2 surcharge, 3 soil unit weight, 4/5 H1/H2, 6/7 L1/L2 toe and heel length, 8/9
    ''' T1/T2 wall bottom and top width, 10/11 D1/D2 slab thickness, 12/13 cover to bar centroid, 14
    ''' wall-middle position as a fraction of H, 15 T3, 16 slope β, 17 φ, 18 fe, 19 Fc, 20 concrete
    ''' unit weight, 21 seismic coefficient, 22-24 shear key, 25/26 front soil, 27 H0, 28 added
    ''' weight.
    ''' </summary>
    Public datf(A_DATF) As Double       '入力データ
    ''' <summary>
    ''' Entries 0..11 come in threes per position: mode (0 choose pitch, 1 fixed), kei index and
    ''' pitch index. 12 is the earth-pressure method (0 direct, 1 Coulomb, 2 Rankine, 3 trial
    ''' wedge), 13 front-soil weight, 14 shape, 15 seismic case, 16 shear key, 17 front passive
    ''' resistance. 18 nonzero leaves res(32) untouched in CalcMat. DoCalc writes 19, the material
    ''' code.
    ''' </summary>
    Public opt(A_OPT) As Integer       '選択データ
    ''' <summary>
    ''' Index map read by the reports: 0 ka, 1-3 W1-W3, 4 ΣW, 5/6 horizontal earth and surcharge (or
    ''' seismic PE) forces, 7 total horizontal force, 8 MT, 9 MR, 10/11 overturning and sliding
    ''' factors, 12 d, 13 e, 14/15 toe/heel ground pressure, 16 pressure height, 17 load angle,
    ''' 18/19 vertical components, 20-24 and 27 lever arms, 25 e/L, 26 W4, 28-30 sliding
    ''' resistances, 31 wall ka, 32 wall load angle, 34-37 σmax, τ wall, τ slab, allowable τ.
    ''' </summary>
    Public res1(A_RES13) As Double       '常時に関する計算結果
    ''' <summary>
    ''' Rows are 0 moment, 1 required steel area, 2 shear, 4 shear stress and 5 check ratio; row 3
    ''' is never written. Columns are the four positions.
    ''' </summary>
    Public res2(A_RES24, MAX_POS) As Double     '常時に関する応力計算結果
    Public res3(A_RES13) As Double       '地震時に関する計算結果
    Public res4(A_RES24, MAX_POS) As Double     '地震時に関する応力計算結果
    ''' <summary>
    ''' Entries 0..3 give the status per position (0 choose, 1 pitch known, -1 no pitch in range
    ''' fits), 4..7 the kei index and 8..11 the pitch index. Each CalcMat call rebuilds it, so after
    ''' a seismic run it reflects the seismic case.
    ''' </summary>
    Public bar_pla(A_BAR_PLA) As Integer   '最終的な配筋結果
    ''' <summary>
    ''' Material code per bar-size index in bar_d_c order. It indexes bar_m_c and the rows of
    ''' bar_ft.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer   '鉄筋材料の区分コード
    Public title As String          'タイトル
    ''' <summary>
    ''' Error code: -1 before any run and 0 when DoCalc starts. A positive value from 1 to 19 names
    ''' the failing check, and later checks are skipped once it is positive.
    ''' </summary>
    Public err_num As Integer = -1
    Public def_bar() As Integer = {2, 11, 2, 11, 2, 11, 2, 11}

    ''' <summary>
    ''' Starts the main form only when RCS8.SetUserInfo returns True for the two menu IDs. Otherwise
    ''' it exits before Application.Run, so no form is shown.
    ''' </summary>
    Public Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End If
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

    '-------------------------------------------------------------------------------
    '計算実行
    '   戻り値 = 1 : 計算実行
    '          = 0 : エラー発生
    '-------------------------------------------------------------------------------
    Public Function DoCalc() As Integer
        ' Working copy given to DoCalc_A/DoCalc_B. It is rebuilt on every run, so the scaling
        ' below never alters datf, which the reports and WriteXml read unscaled.
        Dim datf0() As Double
        Dim ret As Integer = 0
        err_num = 0
        Dim i As Integer
        ' Every result cell is cleared first because later steps write only some entries depending
        ' on the branch. For example, only one of res(14)/res(15) is set in the
        ' triangular-pressure case, and res(32) is left alone when opt(18) is nonzero, so it stays
        ' 0 and cos 0 = 1 applies the full wall load.
        For i = 0 To A_RES13
            res1(i) = 0
            res3(i) = 0
        Next
        For i = 0 To 5
            For j As Integer = 0 To 3
                res2(i, j) = 0
                res4(i, j) = 0
            Next
        Next
        ' Earth-pressure checks. The direct method needs a coefficient in datf(0), the computed
        ' methods need φ, Coulomb and Rankine need β ≤ φ, and the trial wedge needs a raised
        ' height H0. β ≤ φ matters because CalcKa1 takes square roots of sin(φ−β) and cos²β−cos²φ,
        ' which go negative when β exceeds φ.
        If opt(12) = 0 Then
            If datf(0) < 0.1 Then
                err_num = 1
            End If
        ElseIf datf(17) < 0.1 Then
            err_num = 2
        ElseIf opt(12) <> 3 And datf(16) > datf(17) Then
            err_num = 3
        ElseIf opt(12) = 3 And datf(27) < 0.1 Then
            err_num = 4
        End If
        If err_num <= 0 Then
            Dim kk, kmin, nb As Integer
            ' General checks: a positive friction coefficient, T3 not negative, and a shear key
            ' position strictly inside the base L1+L2+T1, because Slip_AB splits the base at
            ' datf(22) measured from the toe.
            If datf(1) < 0.001 Then
                err_num = 5
            ElseIf datf(15) < -0.1 Then
                err_num = 6
            ElseIf opt(16) = 1 And datf(6) + datf(7) + datf(8) <= datf(22) Then
                err_num = 7
            ElseIf opt(15) <> 0 Then
                If datf(17) < 0.1 Then
                    err_num = 2
                ElseIf datf(21) < 0.001 Then
                    err_num = 8
                Else
                    Dim alpha, beta, delta, phi As Double
                    Dim th As Double = Math.Atan(datf(21))
                    beta = Math.PI * datf(16) / 180
                    phi = Math.PI * datf(17) / 180
                    ' α is the lean of the wall's back face, T3 over the wall height above the
                    ' slab (H1+H2−D1). Both lengths come straight from datf, so the ratio has no
                    ' unit.
                    alpha = Math.Atan(datf(15) / (datf(4) + datf(5) - datf(10)))
                    delta = phi / 2
                    If datf(16) + th * 180 / Math.PI > datf(17) Then
                        err_num = 9
                    ElseIf alpha + delta + th > Math.PI / 2 Then
                        err_num = 10
                    End If
                End If
            End If
            If err_num <= 0 Then
                datf0 = New Double(30) {}
                For i = 0 To A_DATF
                    datf0(i) = datf(i)
                Next
                ' Working units. Surcharge, soil weight, fe, concrete weight, front-soil weight,
                ' key c and added weight drop to a tenth, and Fc is multiplied by ten. Lengths
                ' 4..13, 15 and 22 also drop to a tenth, so the 0.01 factors in Rotate_A, Rotate_B
                ' and CalcMat give metres (0.1×0.01 = 0.001 of the mm input).
                datf0(2) = 0.1 * datf0(2)
                datf0(3) = 0.1 * datf0(3)
                datf0(18) = 0.1 * datf0(18)
                datf0(19) = 10 * datf0(19)
                datf0(20) = 0.1 * datf0(20)
                datf0(24) = 0.1 * datf0(24)
                datf0(25) = 0.1 * datf0(25)
                datf0(28) = 0.1 * datf0(28)
                For i = 4 To 13
                    datf0(i) = datf0(i) * 0.1
                Next
                datf0(15) = datf0(15) * 0.1
                datf0(22) = datf0(22) * 0.1
                ' opt(14)=0 takes the cantilever path with member design; any other value takes
                ' the gravity path, which computes no member forces. A zero return means a shape
                ' check set err_num, so DoCalc returns 0 before any result is rescaled.
                If opt(14) = 0 Then
                    If DoCalc_A(datf0) = 0 Then Return ret
                ElseIf DoCalc_B(datf0) = 0 Then
                    Return ret
                End If
                ' Rotate_A/B already added datf0(28) to ΣW and MR through their w0. Adding it to
                ' W1 here makes the printed W1 include it, so W1 times its lever in the breakdown
                ' matches the MR that was computed.
                res1(1) = res1(1) + datf0(28)
                res3(1) = res3(1) + datf0(28)
                ' σmax is the larger of the toe and heel pressures, res(35) the larger τ of wall
                ' base and wall middle, and res(36) the larger τ of toe and heel.
                If res1(14) > res1(15) Then
                    res1(34) = res1(14)
                Else
                    res1(34) = res1(15)
                End If
                If res2(4, 0) > res2(4, 1) Then
                    res1(35) = res2(4, 0)
                Else
                    res1(35) = res2(4, 1)
                End If
                If res2(4, 2) > res2(4, 3) Then
                    res1(36) = res2(4, 2)
                Else
                    res1(36) = res2(4, 3)
                End If
                ' The allowable shear stress comes from RCS8.ConcreteFs with the unscaled Fc. The
                ' seismic value below is 1.5 times it, and the reports compare res(35) and res(36)
                ' against res(37).
                res1(37) = RCS8.ConcreteFs(datf(19), 0)
                If opt(15) > 0 Then
                    If res3(14) > res3(15) Then
                        res3(34) = res3(14)
                    Else
                        res3(34) = res3(15)
                    End If
                    If res4(4, 0) > res4(4, 1) Then
                        res3(35) = res4(4, 0)
                    Else
                        res3(35) = res4(4, 1)
                    End If
                    If res4(4, 2) > res4(4, 3) Then
                        res3(36) = res4(4, 2)
                    Else
                        res3(36) = res4(4, 3)
                    End If
                    res3(37) = 1.5 * res1(37)
                End If
                ' Undo the working-unit tenth. Force and moment entries, including MT, MR, ΣW, the
                ' sliding resistances and σ, are multiplied by 10, and shear stresses by 0.1.
                ' Ratios (10, 11, 25) and lengths (12, 13, 16, 20-24, 27) are left as computed,
                ' since the scale cancels or never entered.
                For i = 0 To A_RES13
                    Select Case i
                        Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 14, 15, 18, 19, 26, 28, 29, 30, 34
                            res1(i) = res1(i) * 10
                            res3(i) = res3(i) * 10
                        Case 35, 36
                            res1(i) = res1(i) * 0.1
                            res3(i) = res3(i) * 0.1
                    End Select
                Next
                ' Member results use the same reversal: moment and shear ×10, steel area ×100, τ
                ' ×0.1. Row 5 is a ratio of two areas and stays as computed. For the gravity type
                ' these rows are all zeros.
                For i = 0 To 3
                    res2(0, i) = res2(0, i) * 10
                    res2(1, i) = res2(1, i) * 100
                    res2(2, i) = res2(2, i) * 10
                    res2(4, i) = res2(4, i) * 0.1
                    res4(0, i) = res4(0, i) * 10
                    res4(1, i) = res4(1, i) * 100
                    res4(2, i) = res4(2, i) * 10
                    res4(4, i) = res4(4, i) * 0.1
                Next
                ' Finds the smallest bar size across the four positions. nb is the kei index and
                ' kk the bar_d_c index of its first bar, e.g. nb 3 (D13D16) gives 1 and nb 7 (D22)
                ' gives 4. kmin starts at 10, above any reachable kk, and opt(19) receives that
                ' size's material code, which PrintData prints as the material.
                kmin = 10
                For i = 0 To 3
                    nb = opt(1 + 3 * i)
                    If nb < 2 Then
                        kk = 0
                    ElseIf nb < 4 Then
                        kk = 1
                    ElseIf nb < 6 Then
                        kk = 2
                    Else
                        kk = nb - 3
                    End If
                    If kk < kmin Then
                        kmin = kk
                    End If
                Next
                opt(19) = kei_mat(kmin)
                ret = 1
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Cantilever path. It checks dimensions, sets the stability coefficient (res(0)) and wall
    ''' coefficient (res(31)) for the normal case and, when opt(15)&gt;0, the seismic case, then
    ''' runs Rotate_A, Slip_AB and CalcMat. It returns 1 on success, or 0 with err_num set.
    ''' datf0(16) is zeroed temporarily for some calls and always restored.
    ''' </summary>
    Private Function DoCalc_A(ByRef datf0() As Double) As Object
        Dim ret As Object = 0
        ' Checks in datf0 units: some toe or heel length, H1, wall bottom width, slab thickness at
        ' the wall, soil weight, an effective depth left after the cover in both wall and slab,
        ' Fc, and concrete weight.
        If datf0(6) + datf0(7) < 0.1 Then
            err_num = 11
        ElseIf datf0(4) < 0.1 Then
            err_num = 12
        ElseIf datf0(8) < 0.1 Then
            err_num = 13
        ElseIf datf0(10) < 0.1 Then
            err_num = 14
        ElseIf datf0(3) < 0.1 Then
            err_num = 15
        ElseIf datf0(8) - datf0(12) < 0.1 Then
            err_num = 16
        ElseIf datf0(10) - datf0(13) < 0.1 Then
            err_num = 17
        ElseIf datf0(19) < 0.1 Then
            err_num = 18
        ElseIf datf0(20) < 0.1 Then
            err_num = 19
        End If
        Dim ka1, ka2, ka_tmp, omg, rd As Double
        If err_num <= 0 Then
            Dim temp As Double
            ' Coulomb or Rankine call CalcKa1 directly. For the trial wedge, flat ground or a zero
            ' raised height falls back to Coulomb. Otherwise ka2 for the wall face comes from the
            ' trial wedge, and ka1 for the virtual back above the heel end depends on where the
            ' slope reaches its crest.
            If opt(12) = 1 Or opt(12) = 2 Then
                CalcKa1(opt(12), datf0, ka1, ka2, rd)
                res1(17) = rd
            ElseIf opt(12) = 3 Then
                If datf0(16) < 0.1 Or datf0(27) < 0.1 Then
                    CalcKa1(1, datf0, ka1, ka2, rd)
                    res1(17) = rd
                Else
                    CalcKa2(0, 0, datf0, ka2, rd, omg)
                    If datf0(7) > 0.1 Then
                        ' 100·H0 converts the raised height from metres to the datf0 length unit,
                        ' and dividing by tanβ gives the horizontal run of the slope. Example:
                        ' H0=1 m and β=30° give 100/0.577 ≈ 173, less than L2+T3 = 200, so the
                        ' ground over the virtual back is level. In that case β is zeroed for a
                        ' Coulomb call and restored; otherwise the trial wedge runs on the virtual
                        ' back.
                        If 100 * datf0(27) / Math.Tan(GtoR(datf0(16))) < datf0(7) + datf0(15) Then
                            temp = datf0(16)
                            datf0(16) = 0
                            CalcKa1(1, datf0, ka1, ka_tmp, rd)
                            datf0(16) = temp
                        Else
                            CalcKa2(1, 0, datf0, ka1, rd, omg)
                            res1(33) = omg
                        End If
                    Else
                        ' With no heel there is no virtual back, so the stability coefficient
                        ' equals the wall-face value.
                        ka1 = ka2
                    End If
                    res1(17) = rd
                End If
            Else
                ' Direct input gives both coefficients the value datf0(0) and leaves res1(17) at
                ' 0, so Rotate_A splits off no vertical component.
                ka1 = datf0(0)
                ka2 = datf0(0)
            End If
            res1(0) = ka1
            res1(31) = ka2
            ' The seismic case repeats the normal selection with CalcKa3 in place of
            ' Coulomb/Rankine and CalcKa2 with flg2=1. With a direct coefficient (opt(12)=0), ka1
            ' and ka2 keep the normal values set above.
            If opt(15) > 0 Then
                If opt(12) = 1 Or opt(12) = 2 Then
                    CalcKa3(datf0, ka1, ka2, rd)
                    res3(17) = rd
                ElseIf opt(12) = 3 Then
                    If datf0(16) < 0.1 Or datf0(27) < 0.1 Then
                        CalcKa3(datf0, ka1, ka2, rd)
                        res3(17) = rd
                    Else
                        CalcKa2(0, 1, datf0, ka2, rd, omg)
                        If datf0(7) > 0.1 Then
                            If 100 * datf0(27) / Math.Tan(GtoR(datf0(16))) < datf0(7) + datf0(15) Then
                                temp = datf0(16)
                                datf0(16) = 0
                                CalcKa3(datf0, ka1, ka_tmp, rd)
                                datf0(16) = temp
                            Else
                                CalcKa2(1, 1, datf0, ka1, rd, omg)
                                res3(33) = omg
                            End If
                        Else
                            ka1 = ka2
                        End If
                        res3(17) = rd
                    End If
                End If
                res3(0) = ka1
                res3(31) = ka2
            End If
            ' Order matters. Rotate_A fills weights, forces, d, e/L and ground pressures, which
            ' Slip_AB and CalcMat read. CalcMat also rebuilds bar_pla on each call, so the seismic
            ' call's selection replaces the normal one.
            Rotate_A(datf0)
            Slip_AB(datf0, res1)
            If opt(15) > 0 Then
                Slip_AB(datf0, res3)
            End If
            CalcMat(datf0, res1, res2, 0)
            If opt(15) > 0 Then
                CalcMat(datf0, res3, res4, 1)
            End If
            ret = 1
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Gravity path. It performs the coefficient selection on the wall face only, then runs
    ''' Rotate_B and Slip_AB. There is no CalcMat call, so res2/res4 keep the zeros DoCalc set.
    ''' </summary>
    Private Function DoCalc_B(ByRef datf0() As Double) As Integer
        Dim ret As Integer = 0
        If datf0(4) < 0.1 Then
            err_num = 12
        ElseIf datf0(8) < 0.1 Or datf0(9) < 0.1 Then
            err_num = 13
        ElseIf datf0(3) < 0.1 Then
            err_num = 15
        ElseIf datf0(20) < 0.1 Then
            err_num = 19
        End If
        ' The coefficients are held in Single here and pass through the ByRef Double parameters of
        ' CalcKa1/2/3.
        Dim ka1, ka2, omg, rd As Single
        If err_num <= 0 Then
            If opt(12) = 1 Or opt(12) = 2 Then
                CalcKa1(opt(12), datf0, ka1, ka2, rd)
                res1(17) = rd
            ElseIf opt(12) = 3 Then
                If datf0(16) < 0.1 Or datf0(27) < 0.1 Then
                    CalcKa1(1, datf0, ka1, ka2, rd)
                Else
                    CalcKa2(0, 0, datf0, ka1, rd, omg)
                    res1(33) = omg
                End If
                res1(17) = rd
            Else
                ' A direct coefficient leaves res1(17) at 0, so Rotate_B splits off no vertical
                ' component.
                ka1 = datf0(0)
            End If
            res1(0) = ka1
            If opt(15) > 0 Then
                If opt(12) = 1 Or opt(12) = 2 Then
                    CalcKa3(datf0, ka1, ka2, rd)
                ElseIf opt(12) = 3 Then
                    If datf0(16) < 0.1 Or datf0(27) < 0.1 Then
                        CalcKa3(datf0, ka1, ka2, rd)
                    Else
                        CalcKa2(0, 1, datf0, ka1, rd, omg)
                        res1(33) = omg
                    End If
                End If
                res3(0) = ka1
                res3(17) = rd
            End If
            ' Rotate_B must run before Slip_AB, which reads ΣW, horizontal force, d, e/L and
            ' ground pressures from the result array.
            Rotate_B(datf0)
            Slip_AB(datf0, res1)
            If opt(15) > 0 Then
                Slip_AB(datf0, res3)
            End If
            ret = 1
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Normal-case coefficient for a wall face leaning back by α. method 1 is Coulomb with wall
    ''' friction δ = 2φ/3; any other value is the Rankine formula for slope β. ka1 feeds stability,
    ''' ka2 the wall design, and rd returns the load angle in radians, which Rotate_A/B later
    ''' convert to degrees.
    ''' </summary>
    Private Sub CalcKa1(ByVal method As Integer, ByRef datf0() As Double, ByRef ka1 As Double, ByRef ka2 As Double, ByRef rd As Double)
        Dim alpha As Single
        Dim beta As Single = GtoR(datf0(16))
        Dim delta As Single
        Dim phi As Single = GtoR(datf0(17))
        Dim k1, k2, t1, t2, t3 As Single
        If method = 1 Then
            ' Coulomb: cos²(φ−α) / [cos²α·cos(α+δ)·(1+√(sin(φ+δ)sin(φ−β)/(cos(α+δ)cos(α−β))))²],
            ' with load angle δ+α. Example: φ=30°, α=β=0, δ=20° gives 0.75 / (0.940·1.638²) ≈
            ' 0.297.
            alpha = Math.Atan(datf0(15) / (datf0(4) + datf0(5) - datf0(10)))
            delta = phi * 2.0 / 3.0
            t1 = Math.Cos(phi - alpha)
            t1 = t1 * t1
            t2 = Math.Sin(phi + delta) * Math.Sin(phi - beta) / Math.Cos(alpha + delta) / Math.Cos(alpha - beta)
            t2 = 1 + Math.Sqrt(t2)
            t3 = Math.Cos(alpha)
            t3 = t3 * t3 * Math.Cos(alpha + delta) * t2 * t2
            k1 = t1 / t3
            k2 = k1
            rd = delta + alpha
            ' With a heel, the stability coefficient is recomputed with α=0 as
            ' cos²φ/(1+√(sinφ·sin(φ−β)/cosβ))², and the load angle becomes β. ka2 keeps the
            ' wall-face value for CalcMat.
            If datf0(7) > 0.001 Then
                t1 = Math.Cos(phi)
                t1 = t1 * t1
                t2 = Math.Sin(phi) * Math.Sin(phi - beta) / Math.Cos(-beta)
                t2 = 1 + Math.Sqrt(t2)
                t3 = t2 * t2
                k1 = t1 / t3
                rd = beta
            End If
        Else
            ' Rankine: cosβ·(cosβ−√(cos²β−cos²φ))/(cosβ+√(cos²β−cos²φ)), with load angle β.
            ' Example: β=0, φ=30° gives √(1−0.75)=0.5 and (1−0.5)/(1+0.5) ≈ 0.333.
            t1 = Math.Cos(beta)
            t2 = Math.Cos(phi)
            t3 = Math.Sqrt(t1 * t1 - t2 * t2)
            k1 = t1 * (t1 - t3) / (t1 + t3)
            k2 = k1
            rd = beta
        End If
        ka1 = k1
        ka2 = k2
    End Sub

    ''' <summary>
    ''' Trial wedge. It evaluates a coefficient for failure-plane angles w in 1° steps up to 90° and
    ''' returns the maximum in ka, with the δ and w of that maximum in del and omg. flg1 0 works on
    ''' the wall face and 1 on the virtual back at the heel end. flg2 0 is the normal case and 1 the
    ''' seismic case with θ = atan(kh).
    ''' </summary>
    Private Sub CalcKa2(ByVal flg1 As Integer, ByVal flg2 As Integer, ByRef datf0() As Double, ByRef ka As Double, ByRef del As Double, ByRef omg As Double)
        Dim alpha As Double = Math.Atan(datf0(15) / (datf0(4) + datf0(5) - datf0(10)))
        Dim beta As Double = GtoR(datf0(16))
        Dim delta, q, kamax, omg_c As Double
        Dim phi As Double = GtoR(datf0(17))
        Dim th As Double
        If flg2 = 0 Then
            th = 0
        Else
            th = Math.Atan(datf0(21))
        End If
        Dim t1, t2 As Double
        If flg1 = 0 Then
            ' q is the raised height as a fraction of the wall height, both in datf0 length units
            ' after 100·H0 converts metres. Example: H0 = 1.5 m over H1+H2 = 500 gives q = 150/500
            ' = 0.3.
            q = 100 * datf0(27) / (datf0(4) + datf0(5))
            If flg2 = 0 Then
                delta = phi * 2 / 3
            Else
                delta = phi / 2
            End If
        Else
            ' On the virtual back, q is measured from the top of that back. The slope rise over
            ' L2+T3 is subtracted from the raised height and added to the height.
            t1 = (datf0(7) + datf0(15)) * Math.Tan(GtoR(datf0(16)))
            q = (100 * datf0(27) - t1) / (datf0(4) + datf0(5) + t1)
            If flg2 = 1 Then
                ' Seismic δ on the virtual back uses the same arcsine expression as CalcKa3;
                ' atan(t/√(1−t²)) is asin(t) with t = sin(β+θ)/sinφ. Once β+θ reaches φ, t is no
                ' longer below 1 and δ is capped at φ.
                If beta + th < phi Then
                    t1 = Math.Sin(beta + th) / Math.Sin(phi)
                    t1 = Math.Atan(t1 / Math.Sqrt(-t1 * t1 + 1))
                    t2 = Math.Sin(phi) * Math.Sin(th + t1 - beta) / (1 - Math.Sin(phi) * Math.Cos(th + t1 - beta))
                    delta = Math.Atan(t2)
                Else
                    delta = phi
                End If
            End If
        End If
        ' omg_c, in degrees, splits the two wedge shapes. Angles below it use the expressions with
        ' q terms for the raised ground; angles from it upward use the expressions with only the
        ' slope β.
        omg_c = Math.Abs(Math.Atan((1 + q) * Math.Tan(beta) / (q - Math.Tan(alpha) * Math.Tan(beta))))
        omg_c = RtoG(omg_c)
        ' The scan starts at 20° unless omg_c is below 20°, in which case it starts at 0° so the
        ' first wedge shape is also sampled.
        Dim w As Double = 20
        kamax = 0
        If w > omg_c Then
            w = 0
        End If
        Do
            Dim wr As Double = GtoR(w)
            If flg1 = 0 Then
                If w < omg_c Then
                    t1 = (Math.Tan(alpha) + 1 / Math.Tan(wr)) * (1 + 2 * q) + (1 / Math.Tan(wr) - 1 / Math.Tan(beta)) * q * q
                Else
                    t1 = (1 + Math.Tan(wr) * Math.Tan(alpha)) * (1 + Math.Tan(alpha) * Math.Tan(beta)) / (Math.Tan(wr) - Math.Tan(beta))
                End If
                t2 = Math.Sin(wr + th - phi) / Math.Cos(wr - phi - delta - alpha)
                ka = t1 * t2
            Else
                ' In the normal case on the virtual back, δ is recomputed from the wedge geometry
                ' at every angle and capped at φ.
                If flg2 = 0 Then
                    t1 = 2 * q * Math.Tan(beta) * Math.Tan(wr)
                    t2 = (q + 1) * Math.Tan(beta) + q * Math.Tan(wr)
                    delta = Math.Atan(t1 / t2)
                    If delta > phi Then
                        delta = phi
                    End If
                End If
                If w < omg_c Then
                    t1 = 1 / Math.Tan(wr) * (1 + q) * (1 + q) - 1 / Math.Tan(beta) * q * q
                    t2 = Math.Sin(wr + th - phi) / Math.Cos(wr - phi - delta)
                Else
                    t1 = 1 / (Math.Tan(wr) - Math.Tan(beta))
                    t2 = Math.Sin(wr + th - phi) / Math.Cos(wr - phi - beta)
                End If
                ka = t1 * t2
            End If
            ' kamax starts at 0, so del and omg are only written once some angle yields a positive
            ' coefficient. The returned ka is the envelope maximum, not the value at the final
            ' angle.
            If ka > kamax Then
                kamax = ka
                del = delta
                omg = w
            End If
            w += 1
        Loop Until w > 90
        ka = kamax
    End Sub

    ''' <summary>
    ''' Seismic coefficient in the Mononobe–Okabe form, with θ = atan(kh) and δ = φ/2 on the wall
    ''' face: cos²(φ−α−θ)/[cosθ·cos²α·cos(α+δ+θ)·(1+√(sin(φ+δ)sin(φ−β−θ)/(cos(α+δ+θ)cos(α−β))))²].
    ''' Example: φ=30°, α=β=0, kh=0.2 gives about 0.45. rd1 returns the δ in use, in radians.
    ''' </summary>
    Private Sub CalcKa3(ByRef datf0() As Double, ByRef ka1 As Double, ByRef ka2 As Double, ByRef rd1 As Double)
        Dim alpha As Single
        Dim beta As Single = Math.PI * datf0(16) / 180
        Dim delta As Single
        Dim phi As Single = Math.PI * datf0(17) / 180
        alpha = Math.Atan(datf0(15) / (datf0(4) + datf0(5) - datf0(10)))
        delta = phi / 2.0
        Dim k1, k2 As Single
        Dim th As Single = Math.Atan(datf0(21))
        Dim t1 As Single = Math.Cos(phi - alpha - th)
        t1 = t1 * t1
        Dim t2 As Single = Math.Sin(phi + delta) * Math.Sin(phi - beta - th) / Math.Cos(alpha + delta + th) / Math.Cos(alpha - beta)
        t2 = 1 + Math.Sqrt(t2)
        Dim t3 As Single = Math.Cos(alpha)
        t3 = Math.Cos(th) * t3 * t3 * Math.Cos(alpha + delta + th) * t2 * t2
        k1 = t1 / t3
        k2 = k1
        ' With a heel, ka1 is recomputed for a vertical virtual back whose δ comes from the
        ' arcsine expression. ka2 keeps the wall-face value, and rd1 receives the virtual-back δ.
        If datf0(7) > 0.001 Then
            t1 = Math.Sin(beta + th) / Math.Sin(phi)
            t1 = Math.Atan(t1 / Math.Sqrt(-t1 * t1 + 1))
            t2 = th + t1 - beta
            delta = Math.Atan(Math.Sin(phi) * Math.Sin(t2) / (1 - Math.Sin(phi) * Math.Cos(t2)))
            t1 = Math.Cos(phi - th)
            t1 = t1 * t1
            t2 = Math.Sin(phi + delta) * Math.Sin(phi - beta - th) / Math.Cos(delta + th) / Math.Cos(-beta)
            t2 = 1 + Math.Sqrt(t2)
            t3 = 1
            t3 = Math.Cos(th) * t3 * t3 * Math.Cos(delta + th) * t2 * t2
            k1 = t1 / t3
        End If
        ka1 = k1
        ka2 = k2
        rd1 = delta
    End Sub

    ''' <summary>
    ''' Stability of the cantilever wall for res1 and, when opt(15)&gt;0, res3. It computes weights,
    ''' earth-pressure forces, levers about the toe, MT, MR, the resultant position and the ground
    ''' pressures. Lengths are in metres. res(17) holds radians on entry and is converted to degrees
    ''' at the end, after its sine and cosine are used.
    ''' </summary>
    Private Sub Rotate_A(ByRef datf0() As Double)
        Dim ang, d1, d2, gc, h1, h2 As Single
        Dim ka As Single = res1(0)
        h1 = 0.01 * datf0(4)
        h2 = 0.01 * datf0(5)
        Dim l1 As Single = 0.01 * datf0(6)
        Dim l2 As Single = 0.01 * datf0(7)
        Dim t1 As Single = 0.01 * datf0(8)
        Dim t2 As Single = 0.01 * datf0(9)
        Dim t3 As Single = 0.01 * datf0(15)
        d1 = 0.01 * datf0(10)
        d2 = 0.01 * datf0(11)
        gc = datf0(20)
        Dim bw, w0, mm As Single
        Dim hw As Single = h1 + h2 - d1
        Dim ht As Single = h1 + h2
        bw = l1 + l2 + t1
        ang = res1(17)
        ' Pressure height: total height plus the slope rise over L2+T3 behind the wall top. For
        ' the trial wedge it is capped at total height plus H0, both in metres.
        If datf0(16) > 0.1 Then
            res1(16) = ht + (l2 + t3) * Math.Tan(GtoR(datf0(16)))
            If opt(12) = 3 And datf0(27) > 0.1 Then
                If res1(16) - ht > datf0(27) Then
                    res1(16) = ht + datf0(27)
                End If
            End If
        Else
            res1(16) = ht
        End If
        ' W1 is the trapezoidal wall above the slab. W2 is the slab: thickness D2 over L1+L2, D1
        ' under the wall, plus the taper triangles from D1 at the wall to D2 at the ends.
        res1(1) = gc * hw * (t1 + t2) / 2.0
        res1(2) = gc * ((l1 + l2) * d2 + t1 * d1 + (l1 + l2) * (d1 - d2) / 2.0)
        If datf0(7) > 0.1 Then
            ' W3 is the soil over the heel above the mean slab thickness, plus surcharge over
            ' L2+T3. With T3, the soil wedge over the leaning back is added; with a slope, the
            ' soil triangle rising to the pressure height is added.
            res1(3) = datf0(3) * l2 * (ht - (d1 + d2) / 2.0) + datf0(2) * (l2 + t3)
            If t3 > 0.1 Then
                res1(3) = res1(3) + datf0(3) * hw * t3 / 2
            End If
            If datf0(16) > 0.1 Then
                res1(3) = res1(3) + datf0(3) * l2 * (res1(16) - ht) / 2
            End If
        End If
        ' W4 is the soil over the toe, only when front-soil weight is on. It uses the front-soil
        ' unit weight if one is given, else the backfill weight.
        If datf0(6) > 0.1 And opt(13) = 1 Then
            If datf0(25) > 0.1 Then
                w0 = datf0(25)
            Else
                w0 = datf0(3)
            End If
            res1(26) = l1 * w0 * (h2 - (d1 + d2) / 2.0)
        End If
        ' PH = ka·γ·H²/2 and PH' = ka·q·H. When the load angle exceeds 0.1 rad, each is split into
        ' horizontal (cos) and vertical (sin) parts; otherwise res(18) and res(19) stay 0.
        res1(5) = ka * datf0(3) * res1(16) * res1(16) / 2
        res1(6) = ka * datf0(2) * res1(16)
        If ang > 0.1 Then
            res1(18) = res1(5) * Math.Sin(ang)
            res1(19) = res1(6) * Math.Sin(ang)
            res1(5) = res1(5) * Math.Cos(ang)
            res1(6) = res1(6) * Math.Cos(ang)
        End If
        res1(20) = res1(16) / 3
        res1(21) = res1(16) / 2
        ' W1 lever: first moment of the wall about the toe over its area (W1/γc). It sums a
        ' rectangle of width T2 whose back edge is at L1+T1−T3, the back triangle T3 with centroid
        ' at L1+T1−2T3/3, and any front triangle with centroid at L1 plus two-thirds of its width.
        mm = t2 * hw * (l1 + t1 - t3 - t2 / 2.0) + t3 * hw / 2.0 * (l1 + t1 - t3 * 2.0 / 3.0)
        If t1 - t2 - t3 > 0.1 Then
            mm = mm + (t1 - t2 - t3) * hw / 2.0 * (l1 + (t1 - t2 - t3) * 2.0 / 3.0)
        End If
        res1(22) = mm / (res1(1) / gc)
        ' W2 lever: toe and heel rectangles, the part under the wall and, when the slab tapers,
        ' the two triangles with centroids at 2L1/3 and at B−2L2/3.
        mm = d2 * l1 * l1 / 2.0 + d1 * t1 * (l1 + t1 / 2.0) + d2 * l2 * (l1 + t1 + l2 / 2.0)
        If d1 - d2 > 0.1 Then
            mm = mm + (d1 - d2) * l1 / 2.0 * l1 * 2.0 / 3.0 + (d1 - d2) * l2 / 2.0 * (bw - 2.0 * l2 / 3.0)
        End If
        res1(23) = mm / (res1(2) / gc)
        res1(27) = l1 / 2.0
        Dim x0, x1, y0, sm As Double
        ' W3 lever, measured back from the heel end. On level ground it is half of the strip
        ' L2+T3/2. On a slope it is the weighted centroid of the soil rectangle, the soil triangle
        ' and the surcharge. That branch reads datf instead of datf0, but both weights differ from
        ' datf0 by the same factor 0.1, so the ratio sm/mm is unaffected.
        If datf0(7) > 0.1 Then
            If datf0(16) < 0.1 Then
                res1(24) = bw - (l2 + t3 / 2.0) / 2.0
            Else
                x0 = ht - (d1 + d2) / 2.0
                x1 = res1(16) - (d1 + d2) / 2.0
                y0 = l2 + t3 / 2.0
                sm = datf(3) * (x0 * y0) * y0 / 2 + datf(3) * (y0 * (x1 - x0) / 2) * y0 / 3
                sm += datf(2) * y0 * y0 / 2
                mm = datf(3) * (x0 * y0 + y0 * (x1 - x0) / 2) + datf(2) * y0
                res1(24) = bw - sm / mm
            End If
        End If
        ' w0 adds the extra weight to W1. The vertical components PV and PV' count in ΣW and
        ' resist overturning with lever B, at the heel end.
        w0 = res1(1) + datf0(28)
        res1(4) = w0 + res1(2) + res1(3) + res1(18) + res1(19) + res1(26)
        res1(7) = res1(5) + res1(6)
        res1(8) = res1(5) * res1(20) + res1(6) * res1(21)
        res1(9) = w0 * res1(22) + res1(2) * res1(23) + res1(3) * res1(24) + bw * (res1(18) + res1(19)) + res1(26) * res1(27)
        ' Overturning factor MR/MT. d = (MR−MT)/ΣW is the resultant's distance from the toe, e =
        ' B/2−d, and res(25) = |e|/B.
        res1(10) = res1(9) / res1(8)
        res1(12) = (res1(9) - res1(8)) / res1(4)
        res1(13) = bw / 2.0 - res1(12)
        res1(25) = Math.Abs(res1(13) / bw)
        ' When |e|/B < 1/6, the pressure is trapezoidal: toe ΣW/B·(1+6e/B), heel ΣW/B·(1−6e/B).
        ' Example: B=3, ΣW=300, e=0.2 gives 140 and 60. Otherwise it is triangular, 2ΣW/(3d) at
        ' the toe when e>0, e.g. d=0.8 gives 250, or the mirrored value at the heel.
        If res1(25) < 1 / 6 Then
            res1(14) = res1(4) / bw * (1 + 6 * res1(13) / bw)
            res1(15) = res1(4) / bw * (1 - 6 * res1(13) / bw)
        ElseIf res1(13) > 0 Then
            res1(14) = 2 * res1(4) / (3 * res1(12))
        Else
            res1(15) = 2 * res1(4) / (3 * (bw - res1(12)))
        End If
        res1(17) = RtoG(res1(17))
        If opt(15) = 0 Then
            Exit Sub
        End If
        ' The seismic case reuses the normal weights and levers except W3, which drops the
        ' surcharge over L2+T3. PE is kh times W1+W2+W3+W4 plus the added weight, and the earth
        ' force is split by the seismic δ with no threshold.
        ka = res3(0)
        res3(1) = res1(1)
        res3(2) = res1(2)
        If res1(3) > 0.1 Then
            res3(3) = res1(3) - datf0(2) * (l2 + t3)
        End If
        res3(26) = res1(26)
        res3(16) = res1(16)
        res3(5) = ka * datf0(3) * res3(16) * res3(16) / 2
        res3(18) = res3(5) * Math.Sin(res3(17))
        res3(5) = res3(5) * Math.Cos(res3(17))
        res3(20) = res3(16) / 3
        res3(6) = datf0(21) * (res3(1) + res3(2) + res3(3) + res3(26))
        res3(6) = res3(6) + datf0(21) * datf0(28)
        ' Height of PE: the area-weighted centroid height of the wall pieces and a slab strip of
        ' mean thickness, applied to W1+W2. W3 acts at mid-wall height and W4 at d1+(hw−h1)/2, and
        ' the summed moment over the summed weight gives res3(21).
        mm = t2 * hw * (d1 + hw / 2.0) + t3 * hw / 2.0 * (d1 + hw / 3.0)
        mm = mm + (l1 + l2 + t1) * (d1 + d2) / 2.0 * (d1 + d2) / 4.0
        mm = mm / (t2 * hw + t3 * hw / 2.0 + (l1 + l2 + t1) * (d1 + d2) / 2.0)
        mm = mm * (res3(1) + res3(2)) + res3(3) * (d1 + hw / 2.0) + res3(26) * (d1 + (hw - h1) / 2.0)
        res3(21) = mm / (res3(1) + res3(2) + res3(3) + res3(26))
        res3(22) = res1(22)
        res3(23) = res1(23)
        res3(24) = res1(24)
        res3(27) = res1(27)
        w0 = res3(1) + datf0(28)
        res3(4) = w0 + res3(2) + res3(3) + res3(18) + res3(26)
        res3(7) = res3(5) + res3(6)
        res3(8) = res3(5) * res3(20) + res3(6) * res3(21)
        res3(9) = w0 * res3(22) + res3(2) * res3(23) + res3(3) * res3(24) + bw * res3(18) + res3(26) * res3(27)
        res3(10) = res3(9) / res3(8)
        res3(12) = (res3(9) - res3(8)) / res3(4)
        res3(13) = bw / 2.0 - res3(12)
        res3(25) = Math.Abs(res3(13) / bw)
        If res3(25) < 1 / 6 Then
            res3(14) = res3(4) / bw * (1 + 6 * res3(13) / bw)
            res3(15) = res3(4) / bw * (1 - 6 * res3(13) / bw)
        ElseIf res3(13) > 0 Then
            res3(14) = 2 * res3(4) / (3 * res3(12))
        Else
            res3(15) = 2 * res3(4) / (3 * (bw - res3(12)))
        End If
        res3(17) = RtoG(res3(17))
    End Sub

    ''' <summary>
    ''' Same stability sequence for the gravity wall. The base width is T1, the height is H1+H2, and
    ''' no soil rests on the section, so ΣW is W1 plus the added weight plus the vertical
    ''' earth-pressure components.
    ''' </summary>
    Private Sub Rotate_B(ByRef datf0() As Double)
        Dim ang, gc As Single
        Dim ka As Single = res1(0)
        Dim t1, t2, t3, w0, mm As Single
        Dim ht As Single = 0.01 * (datf0(4) + datf0(5))
        res1(16) = ht
        t1 = 0.01 * datf0(8)
        t2 = 0.01 * datf0(9)
        t3 = 0.01 * datf0(15)
        gc = datf0(20)
        ang = res1(17)
        res1(1) = gc * ht * (t1 + t2) / 2.0
        res1(5) = ka * datf0(3) * res1(16) * res1(16) / 2
        res1(6) = ka * datf0(2) * res1(16)
        If ang > 0.1 Then
            res1(18) = res1(5) * Math.Sin(ang)
            res1(19) = res1(6) * Math.Sin(ang)
            res1(5) = res1(5) * Math.Cos(ang)
            res1(6) = res1(6) * Math.Cos(ang)
        End If
        res1(20) = res1(16) / 3
        res1(21) = res1(16) / 2
        ' W1 lever about the toe: a rectangle T2 ending T3 short of the back edge, the back
        ' triangle T3, and the front triangle T1−T2−T3 at two-thirds of its width.
        mm = t2 * ht * (t1 - t3 - t2 / 2.0) + t3 * ht / 2.0 * (t1 - t3 * 2.0 / 3.0) + (t1 - t2 - t3) * ht / 2.0 * (t1 - t2 - t3) * 2.0 / 3.0
        res1(22) = mm / (res1(1) / gc)
        w0 = res1(1) + datf0(28)
        res1(4) = w0 + res1(18) + res1(19)
        res1(7) = res1(5) + res1(6)
        res1(8) = res1(5) * res1(20) + res1(6) * res1(21)
        ' Both vertical components get the lever T1−T3/3, the back-face position at one third of
        ' the height above the base.
        res1(9) = w0 * res1(22) + (t1 - t3 / 3.0) * (res1(18) + res1(19))
        res1(10) = res1(9) / res1(8)
        res1(12) = (res1(9) - res1(8)) / res1(4)
        res1(13) = t1 / 2.0 - res1(12)
        res1(25) = Math.Abs(res1(13) / t1)
        If res1(25) < 1 / 6 Then
            res1(14) = res1(4) / t1 * (1 + 6 * res1(13) / t1)
            res1(15) = res1(4) / t1 * (1 - 6 * res1(13) / t1)
        ElseIf res1(13) > 0 Then
            res1(14) = 2 * res1(4) / (3 * res1(12))
        Else
            res1(15) = 2 * res1(4) / (3 * (t1 - res1(12)))
        End If
        res1(17) = RtoG(res1(17))
        If opt(15) = 0 Then
            Exit Sub
        End If
        ka = res3(0)
        res3(1) = res1(1)
        res3(16) = res1(16)
        res3(5) = ka * datf0(3) * res3(16) * res3(16) / 2
        res3(6) = datf0(21) * res3(1)
        res3(6) = res3(6) + datf0(21) * datf0(28)
        res3(18) = res3(5) * Math.Sin(res3(17))
        res3(5) = res3(5) * Math.Cos(res3(17))
        res3(20) = res3(16) / 3
        ' PE height: rectangle T2 at ht/2 plus triangle T1−T2 at ht/3, over the area ht·(T1+T2)/2.
        ' Example: T1=2, T2=0.5, ht=4 gives (4+4)/5 = 1.6 m.
        mm = t2 * ht * ht / 2.0 + (t1 - t2) * ht / 2.0 * ht / 3.0
        res3(21) = mm / (ht * (t1 + t2) / 2.0)
        res3(22) = res1(22)
        w0 = res3(1) + datf0(28)
        res3(4) = w0 + res3(18)
        res3(7) = res3(5) + res3(6)
        res3(8) = res3(5) * res3(20) + res3(6) * res3(21)
        res3(9) = w0 * res3(22) + (t1 - t3 / 3.0) * res3(18)
        res3(10) = res3(9) / res3(8)
        res3(12) = (res3(9) - res3(8)) / res3(4)
        res3(13) = t1 / 2.0 - res3(12)
        res3(25) = Math.Abs(res3(13) / t1)
        If res3(25) < 1 / 6 Then
            res3(14) = res3(4) / t1 * (1 + 6 * res3(13) / t1)
            res3(15) = res3(4) / t1 * (1 - 6 * res3(13) / t1)
        ElseIf res3(13) > 0 Then
            res3(14) = 2 * res3(4) / (3 * res3(12))
        Else
            res3(15) = 2 * res3(4) / (3 * (t1 - res3(12)))
        End If
        res3(17) = RtoG(res3(17))
    End Sub

    ''' <summary>
    ''' Sliding check for one result array. It stores the front passive resistance in res0(28), the
    ''' shear-key resistances in res0(29)/res0(30), and the sliding factor in res0(11). It must run
    ''' after Rotate_A/B, since it reads ΣW, the horizontal force, d, e/L and ground pressures from
    ''' res0.
    ''' </summary>
    Private Sub Slip_AB(ByRef datf0() As Double, ByRef res0() As Double)
        Dim ls, lb, q1, q2, qx, p1, p2 As Single
        ' Passive resistance of the front soil is 0.25·γf·H2²·tan²(45°+φf/2), with H2 in metres,
        ' then scaled by 0.1 to the working units of res0. Example: γf=18, φf=30°, H2=1000 mm
        ' gives 0.25·18·1·3 = 13.5, stored as 1.35.
        If opt(17) <> 0 And datf(25) > 0.1 And datf(26) > 0.1 Then
            p1 = Math.PI * (45 + datf(26) / 2) / 180
            p1 = Math.Tan(p1)
            p2 = datf(5) / 1000
            res0(28) = 0.25 * datf(25) * p2 * p2 * p1 * p1
            res0(28) = res0(28) * 0.1
        Else
            res0(28) = 0
        End If
        ' With a shear key at ls from the toe, the base reaction is split at the key. The toe-side
        ' part p1 resists by soil shear (p1·tanφk + c·ls), and the heel-side part p2 by base
        ' friction μ·p2.
        If opt(16) <> 0 And datf(22) > 0.1 Then
            p1 = 0.001 * (datf(6) + datf(7) + datf(8))
            ls = 0.001 * datf(22)
            lb = p1 - ls
            ' qx is the pressure at the key, interpolated from the heel value. Example: B=3, ls=1,
            ' q1=140, q2=60 give qx = 60+80·2/3 ≈ 113.3, then p1 = 1·(140+113.3)/2 ≈ 126.7 and p2
            ' = 2·(60+113.3)/2 ≈ 173.3.
            If res0(25) < 1 / 6 Then
                q1 = res0(14)
                q2 = res0(15)
                qx = q2 + (q1 - q2) / p1 * lb
                p1 = ls * (q1 + qx) / 2.0
                p2 = lb * (q2 + qx) / 2.0
            Else
                q1 = res0(14)
                q2 = 3 * res0(12)
                If ls < q2 Then
                    qx = q1 * (q2 - ls) / q2
                    p1 = ls * (q1 + qx) / 2.0
                    p2 = qx * (q2 - ls) / 2.0
                Else
                    p1 = q1 * q2 / 2.0
                    p2 = 0
                End If
            End If
            ' 0.1·datf(24) brings the key c to the same working units as the forces in res0.
            res0(29) = p1 * Math.Tan(Math.PI * datf(23) / 180) + 0.1 * datf(24) * ls
            res0(30) = p2 * datf(1)
            res0(11) = (res0(29) + res0(30) + res0(28)) / res0(7)
        Else
            ' Without a key, the sliding factor is (μ·ΣW + passive resistance) / total horizontal
            ' force.
            res0(11) = (datf(1) * res0(4) + res0(28)) / res0(7)
        End If
    End Sub

    ''' <summary>
    ''' Member forces and steel for the cantilever wall in one load case (l_case 0 normal, 1
    ''' seismic). It fills columns 0..3 of res20 with moment, required steel area, shear, shear
    ''' stress and check ratio, and rebuilds bar_pla from opt. Lengths are in metres; stresses and
    ''' areas use datf0 thicknesses.
    ''' </summary>
    Private Sub CalcMat(ByRef datf0() As Double, ByRef res10() As Double, ByRef res20(,) As Double, ByVal l_case As Integer)
        Dim a3, d1, d2, dm, fs1, fs2 As Double
        Dim ft(3) As Double
        ' kei_ft is refreshed from the current kei_mat before ft is read below.
        SetKeiFt()
        Dim gc, hm As Double
        Dim h1 As Double = 0.01 * datf0(4)
        Dim h2 As Double = 0.01 * datf0(5)
        Dim i, j As Integer
        Dim ka2 As Double
        Dim l1 As Double = 0.01 * datf0(6)
        Dim l2 As Double = 0.01 * datf0(7)
        Dim q1, q2, q3, q4, tm As Double
        Dim t1 As Double = 0.01 * datf0(8)
        Dim t2 As Double = 0.01 * datf0(9)
        d1 = 0.01 * datf0(10)
        d2 = 0.01 * datf0(11)
        dm = (d1 + d2) / 2
        Dim bw As Double
        Dim hw As Double = h1 + h2 - d1
        Dim ht As Double = h1 + h2
        bw = l1 + l2 + t1
        gc = datf0(20)
        ka2 = res10(31)
        Dim pv2 As Double
        ' The surcharge's vertical component acts at the heel end only in the normal case.
        If l_case = 0 Then
            pv2 = res10(19)
        Else
            pv2 = 0
        End If
        ' q2 and q3 are the pressures under the wall's front and back faces, interpolated between
        ' toe q1 and heel q4. Toe moment is q2·L1²/2 + (q1−q2)·L1²/3. Heel moment is q4·L2²/2 +
        ' (q3−q4)·L2²/6, minus W3 and slab weight at L2/2 and the vertical forces at L2.
        If res10(25) < 1 / 6 Then
            q1 = res10(14)
            q4 = res10(15)
            q2 = q4 + (q1 - q4) / bw * (bw - l1)
            q3 = q4 + (q1 - q4) / bw * (bw - l1 - t1)
            res20(0, 2) = q2 * l1 * l1 / 2 + (q1 - q2) * l1 * l1 / 3
            res20(0, 3) = q4 * l2 * l2 / 2 + (q3 - q4) * l2 * l2 / 6
            res20(0, 3) = res20(0, 3) - (res10(3) + gc * dm * l2) * l2 / 2
            res20(0, 3) = res20(0, 3) - (res10(18) + pv2) * l2
            res20(2, 2) = q2 * l1 + (q1 - q2) * l1 / 2
            res20(2, 3) = q4 * l2 + (q3 - q4) * l2 / 2 - (res10(3) + gc * dm * l2 + res10(18) + pv2)
        Else
            q1 = res10(14)
            a3 = 3 * res10(12)
            If l1 > 0.1 And l1 < a3 Then
                q2 = q1 * (a3 - l1) / a3
                res20(0, 2) = q2 * l1 * l1 / 2 + (q1 - q2) * l1 * l1 / 3
                res20(2, 2) = q2 * l1 + (q1 - q2) * l1 / 2
            ElseIf l1 > a3 Then
                res20(0, 2) = q1 * a3 / 2 * (l1 - a3 / 3)
                res20(2, 2) = q1 * a3 / 2
            End If
            If l2 > 0.1 Then
                q3 = q1 * (a3 - l1 - t1) / a3
                If q3 > 0.1 Then
                    res20(0, 3) = q3 * (a3 - l1 - t1) * (a3 - l1 - t1) / 6
                    res20(0, 3) = res20(0, 3) - (res10(3) + gc * dm * l2) * l2 / 2
                    res20(0, 3) = res20(0, 3) - (res10(18) + pv2) * l2
                    res20(2, 3) = q3 * (a3 - l1 - t1) / 2 - (res10(3) + gc * dm * l2 + res10(18) + pv2)
                End If
            End If
        End If
        ' Slab self weight over the toe, with mean thickness dm, is always subtracted; W4 is
        ' subtracted too when front-soil weight is on.
        If opt(13) = 1 Then
            res20(0, 2) = res20(0, 2) - (res10(26) + gc * dm * l1) * l1 / 2
            res20(2, 2) = res20(2, 2) - (res10(26) + gc * dm * l1)
        Else
            res20(0, 2) = res20(0, 2) - gc * dm * l1 * l1 / 2
            res20(2, 2) = res20(2, 2) - gc * dm * l1
        End If
        ' The wall-middle section sits datf0(14)·hw above the base, leaving hm above it. Its width
        ' tm is interpolated from T2 at the top to T1 at the base. Example: hw=4 m, datf0(14)=0.5,
        ' T1=50, T2=30 gives hm=2 m and tm=40.
        hm = hw * (1 - datf0(14))
        tm = datf0(9) + (datf0(8) - datf0(9)) * (1 - datf0(14))
        ' Wall as a cantilever under triangular earth pressure: M = ka2·γ·h³/6, Q = ka2·γ·h²/2.
        ' Example: ka2=0.3, working γ=1.8, hw=4 gives M=5.76, reported as 57.6 after DoCalc's ×10.
        res20(0, 0) = ka2 * datf0(3) * hw * hw * hw / 6
        res20(0, 1) = ka2 * datf0(3) * hm * hm * hm / 6
        res20(2, 0) = ka2 * datf0(3) * hw * hw / 2
        res20(2, 1) = ka2 * datf0(3) * hm * hm / 2
        ' The surcharge adds a uniform load ka2·q: moment ka2·q·h²/2 and shear ka2·q·h. It applies
        ' only in the normal case.
        If l_case = 0 Then
            res20(0, 0) = res20(0, 0) + ka2 * datf0(2) * hw * hw / 2
            res20(0, 1) = res20(0, 1) + ka2 * datf0(2) * hm * hm / 2
            res20(2, 0) = res20(2, 0) + ka2 * datf0(2) * hw
            res20(2, 1) = res20(2, 1) + ka2 * datf0(2) * hm
        End If
        ' res(32), in degrees, is the inclination of the wall load: β for Rankine with a slope,
        ' otherwise the back lean atan(T3/(H1+H2)) plus 2φ/3 (normal) or φ/2 (seismic). Cases not
        ' listed leave it at 0, and only the cos component loads the wall.
        If opt(18) = 0 Then
            If l_case = 0 Then
                If opt(12) = 2 And datf0(16) > 0.1 Then
                    res10(32) = datf0(16)
                ElseIf opt(12) = 1 Or opt(12) = 3 Then
                    q2 = Math.Atan(datf0(15) / (datf0(4) + datf0(5)))
                    res10(32) = RtoG(q2) + datf0(17) * 2 / 3
                End If
            Else
                q2 = Math.Atan(datf0(15) / (datf0(4) + datf0(5)))
                res10(32) = RtoG(q2) + datf0(17) / 2
            End If
        End If
        q1 = Math.Cos(GtoR(res10(32)))
        res20(0, 0) = res20(0, 0) * q1
        res20(0, 1) = res20(0, 1) * q1
        res20(2, 0) = res20(2, 0) * q1
        res20(2, 1) = res20(2, 1) * q1
        ' Seismic wall inertia kh·γc per unit height, varying from T1 at the base to T2 at the
        ' top: shear kh·γc·h·(T1+T2)/2 and moment kh·γc·h²·(T1+2T2)/6. These are the trapezoid
        ' formulas PrintDetail prints.
        If l_case = 1 Then
            res20(2, 0) = res20(2, 0) + gc * hw * (t1 + t2) * datf0(21) / 2
            res20(2, 1) = res20(2, 1) + gc * hm * (t1 + t2) * datf0(21) / 2
            res20(0, 0) = res20(0, 0) + gc * hw * hw * (t1 + 2 * t2) * datf0(21) / 6
            res20(0, 1) = res20(0, 1) + gc * hm * hm * (t1 + 2 * t2) * datf0(21) / 6
        End If
        ' Shear stress is shear over effective depth (thickness minus cover) times 0.875. Toe and
        ' heel both use the slab thickness at the wall. Example: Q=4.32 working, T1=40, cover 7
        ' gives 1000·4.32/(100·33·0.875) ≈ 1.50, reported as 0.150 N/mm² after ×0.1.
        res20(4, 0) = 1000 * res20(2, 0) / (100 * (datf0(8) - datf0(12)) * 0.875)
        res20(4, 1) = 1000 * res20(2, 1) / (100 * (tm - datf0(12)) * 0.875)
        res20(4, 2) = 1000 * res20(2, 2) / (100 * (datf0(10) - datf0(13)) * 0.875)
        res20(4, 3) = 1000 * res20(2, 3) / (100 * (datf0(10) - datf0(13)) * 0.875)
        ' ft is read before the loop below refills bar_pla from opt. A positive kei index left in
        ' bar_pla(4..7) by an earlier call is used instead of the opt value.
        For i = 0 To 3
            If bar_pla(i + 4) <= 0 Then
                ft(i) = kei_ft(opt(1 + 3 * i), l_case)
            Else
                ft(i) = kei_ft(bar_pla(i + 4), l_case)
            End If
        Next
        ' Required steel area is 100·M / (ft · effective depth · 0.875) per position, with each
        ' position's own allowable stress.
        res20(1, 0) = 100 * res20(0, 0) / (ft(0) * (datf0(8) - datf0(12)) * 0.875)
        res20(1, 1) = 100 * res20(0, 1) / (ft(1) * (tm - datf0(12)) * 0.875)
        res20(1, 2) = 100 * res20(0, 2) / (ft(2) * (datf0(10) - datf0(13)) * 0.875)
        res20(1, 3) = 100 * res20(0, 3) / (ft(3) * (datf0(10) - datf0(13)) * 0.875)
        fs1 = datf0(19) / 10
        If fs1 > 13.5 + datf0(19) / 25 Then
            fs1 = 13.5 + datf0(19) / 25
        End If
        fs2 = fs1
        If res20(0, 3) < 0 And datf0(10) - datf0(13) > 30 Then
            fs2 = datf0(19) / 15
            If fs2 > 9 + 2 * datf0(19) / 75 Then
                fs2 = 9 + 2 * datf0(19) / 75
            End If
        End If
        If l_case = 1 Then
            fs1 = 1.5 * fs1
            fs2 = 1.5 * fs2
        End If
        ' Rows 1, 3 and 4 are made non-negative. Rows 0 and 2 keep their sign, so a negative heel
        ' moment still prints as negative.
        For i = 0 To 3
            For j = 0 To 4
                If Not (j = 0 Or j = 2) Then
                    If res20(j, i) < 0 Then
                        res20(j, i) = -res20(j, i)
                    End If
                End If
            Next
        Next
        ' bar_pla is rebuilt from opt. The pitch index is copied only for fixed-pitch mode (1); in
        ' mode 0 the search below fills it.
        For i = 0 To 3
            bar_pla(i) = opt(3 * i)
            bar_pla(4 + i) = opt(1 + 3 * i)
            If opt(3 * i) = 1 Then
                bar_pla(8 + i) = opt(2 + 3 * i)
            End If
        Next
        ' In mode 0, a position fails (-1) when the need exceeds the area at pitch index 0.
        ' Otherwise the loop keeps overwriting, so the highest pitch index from 0 to 6 whose table
        ' area still exceeds the need is chosen. The check ratio is need over the chosen area.
        For i = 0 To 3
            If bar_pla(i) >= 0 Then
                If bar_pla(i) = 0 Then
                    If res20(1, i) > atf(opt(3 * i + 1), 0) Then
                        bar_pla(i) = -1
                    Else
                        For j = 0 To 6
                            If res20(1, i) < atf(opt(3 * i + 1), j) Then
                                bar_pla(i) = 1
                                bar_pla(8 + i) = j
                            End If
                        Next
                    End If
                End If
                If bar_pla(i) <> -1 Then
                    res20(5, i) = res20(1, i) / atf(bar_pla(4 + i), bar_pla(8 + i))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Degrees to radians. RtoG below is its inverse.
    ''' </summary>
    Private Function GtoR(ByVal g As Double) As Double
        GtoR = Math.PI * g / 180
    End Function

    Private Function RtoG(ByVal r As Double) As Double
        RtoG = 180 * r / Math.PI
    End Function

    ''' <summary>
    ''' For each of the nine kei arrangements, idx1 and idx2 give the bar-size indices of its two
    ''' bars, the same index twice for a single size. The lower kei_mat code of the two selects the
    ''' bar_ft row for both load cases. Example: arrangement 5 (D16D19) uses sizes 2 and 3.
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i As Integer
        Dim idx1(), idx2() As Integer
        Dim j, km, k1, k2 As Integer
        idx1 = New Integer() {0, 0, 1, 1, 2, 2, 3, 4, 5}
        idx2 = New Integer() {0, 1, 1, 2, 2, 3, 3, 4, 5}
        For i = 0 To 8
            k1 = kei_mat(idx1(i))
            k2 = kei_mat(idx2(i))
            If k1 < k2 Then
                km = k1
            Else
                km = k2
            End If
            For j = 0 To 1
                kei_ft(i, j) = bar_ft(km, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Prints one load case (load_flg 0 normal, 1 seismic) from res1/res2 or res3/res4. The output
    ''' is a summary shifted right by wd character widths, the member table for the cantilever type,
    ''' a numeric breakdown of the stability terms from row 27, and the section drawing scaled into
    ''' the wd-character width on the left.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics, ByVal load_flg As Integer)
        Dim s(7) As String
        Dim fnt1, fnt2, fnt3 As Font
        Dim gap, i, j As Integer
        Dim y, x0 As Single
        Dim res(40) As Double
        Dim rs(5, 3) As Double
        fnt1 = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        fnt2 = New Font(RCS8.pr_font_name, CSng(0.7 * RCS8.pr_font_size1))
        fnt3 = New Font("ＭＳ ゴシック", CSng(RCS8.pr_font_size1))
        RCS8.pr_scale_x = 1
        RCS8.pr_scale_y = 1
        RCS8.PrintTitle(g, title, 0)
        ' Copies the chosen case into res and rs so the rest of the routine does not depend on
        ' load_flg.
        If load_flg = 0 Then
            s(0) = "● 常時に関する計算"
            For i = 0 To A_RES13
                res(i) = res1(i)
            Next
            For i = 0 To 5
                For j = 0 To 3
                    rs(i, j) = res2(i, j)
                Next
            Next
        Else
            s(0) = "● 地震時に関する計算"
            For i = 0 To A_RES13
                res(i) = res3(i)
            Next
            For i = 0 To 5
                For j = 0 To 3
                    rs(i, j) = res4(i, j)
                Next
            Next
        End If
        RCS8.Print_1(g, fnt3, 2, 2, s(0))
        Dim m, n As Single
        Dim wd As Single = 40
        x0 = RCS8.cur_x
        RCS8.cur_x = x0 + wd * RCS8.chrx
        ' The gravity type starts the summary lower, at row 5 instead of row 2.
        If opt(14) = 0 Then
            y = 2
        Else
            y = 5
        End If
        For i = 0 To 4
            s(i) = ""
        Next
        s(0) = "土の重量 " & RCS8.FloatToStr(datf(3), 0) & "kN/m3"
        s(0) = s(0) & ", コンクリートの重量 " & RCS8.FloatToStr(datf(20), 0) & "kN/m3"
        s(1) = "摩擦係数 " & RCS8.FloatToStr(datf(1), 0)
        If load_flg = 0 Then
            s(1) = s(1) & ", 表面載荷 " & RCS8.FloatToStr(datf(2), 2)
            If datf(2) > 0.1 Then
                s(1) = s(1) & "kN/m2"
            End If
        Else
            s(1) = s(1) & ", 設計震度 " & RCS8.FloatToStr(datf(21), 0)
        End If
        ' The seismic page always names a method: trial wedge when opt(12)=3, otherwise the
        ' Mononobe–Okabe label. The normal page names Coulomb or Rankine, or says the coefficient
        ' was entered directly.
        If opt(12) > 0 Or load_flg = 1 Then
            s(2) = "内部摩擦角 " & RCS8.FloatToStr(datf(17), 0) & "度, 土圧係数の算定方法："
            If opt(12) = 3 Then
                s(2) = s(2) & "試行くさび法"
            ElseIf load_flg = 1 Then
                s(2) = s(2) & "物部・岡部式"
            ElseIf opt(12) = 1 Then
                s(2) = s(2) & "クーロン土圧式"
            ElseIf opt(12) = 2 Then
                s(2) = s(2) & "ランキン土圧式"
            End If
        Else
            s(2) = "土圧係数は直接入力による"
        End If
        s(3) = "安定計算用の土圧係数 " & res(0).ToString("#0.000")
        If opt(14) = 0 Then
            s(4) = "壁体計算用の土圧係数 " & res(31).ToString("#0.000")
        End If
        For i = 0 To 4
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(i))
        Next
        s(0) = "W1 = " & FormStr(res(1), 6)
        s(1) = ""
        s(2) = ""
        s(3) = ""
        If opt(14) = 0 Then
            s(1) = ", W2 = " & FormStr(res(2), 6)
            s(2) = ", W3 = " & FormStr(res(3), 6)
            If opt(13) = 1 Then
                s(3) = ", W4 = " & FormStr(res(26), 6)
            End If
        End If
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1) & s(2) & s(3))
        s(0) = "PH = " & FormStr(res(5), 6)
        s(1) = ", PV = " & FormStr(res(18), 6)
        s(2) = ""
        s(3) = ""
        If load_flg = 0 Then
            s(2) = ", PH' = " & FormStr(res(6), 6)
            s(3) = ", PV' = " & FormStr(res(19), 6)
        Else
            s(2) = ", PE = " & FormStr(res(6), 6)
        End If
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1) & s(2) & s(3))
        s(0) = "MT = " & res(8).ToString("#####0") & "kN･m"
        s(1) = ", MR = " & res(9).ToString("#####0") & "kN･m"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1))
        s(0) = "d = " & res(12).ToString("##0.00") & "m"
        s(1) = ", e = " & res(13).ToString("##0.00") & "m"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1))
        s(0) = "e/L = " & res(25).ToString("##0.00")
        If res(25) < 0.1667 Then
            s(1) = " < 1/6"
        Else
            s(1) = " > 1/6"
        End If
        s(2) = ", σmax = " & res(34).ToString("#####0") & "kN/m2"
        s(3) = ""
        ' σmax is compared with fe, and the limit is doubled on the seismic page through
        ' (load_flg+1)·fe.
        If datf(18) > 0.1 Then
            If res(34) < (load_flg + 1) * datf(18) Then
                s(3) = " < "
            Else
                s(3) = " > "
            End If
            s(3) = s(3) & ((load_flg + 1) * datf(18)).ToString("#####0")
        End If
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1) & s(2) & s(3))
        s(0) = "転倒安全率 " & res(10).ToString("##0.00")
        s(1) = ", 滑動安全率 " & res(11).ToString("##0.00")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1))
        Dim y1, y2 As Single
        ' The member table, material line and shear line exist only for the cantilever type, since
        ' the gravity path leaves res2/res4 empty.
        If opt(14) = 0 Then
            y += 1
            s(0) = "使用材料：Fc" & datf(19).ToString("##0") & " " & bar_m_c(opt(19))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0))
            s(0) = "引張鉄筋重心までの距離  壁体：" & datf(12).ToString("##0")
            s(1) = ", 底版：" & datf(13).ToString("##0") & "mm"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1))
            s(0) = "壁体中間の計算位置：" & datf(14).ToString("#0.00") & "・H"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0))
            y += 1
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 13, "M", 20, "at", 28, "Q")
            RCS8.Print_2(g, fnt1, y, 37, "配筋", 45, "検定比")
            y1 = y + 1
            For i = 0 To 3
                For j = 0 To 7
                    s(j) = ""
                Next
                If i = 0 Then
                    s(0) = "壁体基部"
                ElseIf i = 1 Then
                    s(0) = "壁体中間"
                ElseIf i = 2 Then
                    s(0) = "底版前部"
                Else
                    s(0) = "底版後部"
                End If
                ' Toe and heel rows stay blank when that slab length is zero; such rows still
                ' print their name.
                If Not ((i = 2 And datf(6) < 0.1) Or (i = 3 And datf(7) < 0.1)) Then
                    s(1) = RCS8.Form_41(rs(0, i))
                    ' Moments below −1000 switch to the wider integer formatter so the sign and
                    ' digits fit.
                    If rs(0, i) < -1000 Then
                        s(1) = RCS8.Form_60(rs(0, i), 0)
                    End If
                    s(2) = RCS8.Form_50(rs(1, i), 0)
                    s(3) = RCS8.Form_41(rs(2, i))
                    ' The arrangement and pitch are printed only when a pitch was found (bar_pla >
                    ' 0); a failed position shows no arrangement.
                    If bar_pla(i) > 0 Then
                        s(4) = kei(bar_pla(4 + i)) & at_n(bar_pla(8 + i))
                    End If
                    s(5) = RCS8.Form_22(rs(5, i))
                End If
                RCS8.Print_3(g, fnt1, RCS8.Inc(y), 2, s(0), 11, s(1), 19, s(2))
                RCS8.Print_3(g, fnt1, y, 25, s(3), 33, s(4), 46, s(5))
            Next
            y2 = y + 1
            ' Box and column separators around the four table rows, drawn after the rows so y2 is
            ' known.
            RCS8.PrintBox(g, RCS8.chrx, y1 * RCS8.line_h, 53 * RCS8.chrx, y2 * RCS8.line_h, 1)
            RCS8.PrintLine(g, 11 * RCS8.chrx, y1 * RCS8.line_h, 11 * RCS8.chrx, y2 * RCS8.line_h, 0, 1)
            RCS8.PrintLine(g, 18 * RCS8.chrx, y1 * RCS8.line_h, 18 * RCS8.chrx, y2 * RCS8.line_h, 0, 1)
            RCS8.PrintLine(g, 25 * RCS8.chrx, y1 * RCS8.line_h, 25 * RCS8.chrx, y2 * RCS8.line_h, 0, 1)
            RCS8.PrintLine(g, 32 * RCS8.chrx, y1 * RCS8.line_h, 32 * RCS8.chrx, y2 * RCS8.line_h, 0, 1)
            RCS8.PrintLine(g, 45 * RCS8.chrx, y1 * RCS8.line_h, 45 * RCS8.chrx, y2 * RCS8.line_h, 0, 1)
            s(0) = "τmax  壁体： " & res(35).ToString("##0.00")
            If res(35) < res(37) Then
                s(1) = " < "
            Else
                s(1) = " > "
            End If
            s(2) = res(37).ToString("##0.00")
            s(3) = ", 底版： " & res(36).ToString("##0.00")
            If res(36) < res(37) Then
                s(4) = " < "
            Else
                s(4) = " > "
            End If
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, s(0) & s(1) & s(2) & s(3) & s(4) & s(2))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), 2, "単位  M：kN･m, at：mm2, Q：kN, τ：N/mm2")
        End If
        RCS8.cur_x = x0
        ' The breakdown column uses fixed rows from 27. Labels are printed first; the numbers are
        ' printed afterwards on the same rows after y is reset to 27.
        RCS8.Print_1(g, fnt3, 26, 5, "安定計算の内訳")
        y = 27
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PA   =", 37, "=", 50, "(安定計算用の土圧合力)")
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PH   =", 37, "=", 50, "(PA の水平成分)")
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PV   =", 37, "=", 50, "(PA の鉛直成分)")
        If load_flg = 0 Then
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PA'  =", 37, "=", 50, "(安定計算用の上載荷重合力)")
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PH'  =", 37, "=", 50, "(PA'の水平成分)")
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PV'  =", 37, "=", 50, "(PA'の鉛直成分)")
        Else
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "PE   =", 37, "=", 50, "(自重による地震力. k･W )")
        End If
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "MT   =", 37, "(      )", 50, "(PH による転倒モーメント)")
        If load_flg = 0 Then
            s(0) = "(PH'による転倒モーメント)"
        Else
            s(0) = "(PE による転倒モーメント)"
        End If
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "(      )", 50, s(0))
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "=", 50, "(全転倒モーメント)")
        If opt(14) = 0 Then
            s(0) = "(W1･W2 による抵抗モーメント)"
        Else
            s(0) = "(W1 による抵抗モーメント)"
        End If
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "MR   =", 37, "(      )", 50, s(0))
        If opt(14) = 0 Then
            If opt(13) = 0 Then
                s(0) = "(W3 による抵抗モーメント)"
            Else
                s(0) = "(W3･W4  による抵抗モーメント)"
            End If
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "(      )", 50, s(0))
        End If
        If load_flg = 0 Then
            s(0) = "(PV･PV' による抵抗モーメント)"
        Else
            s(0) = "(PV による抵抗モーメント)"
        End If
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "(      )", 50, s(0))
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "=", 50, "(全抵抗モーメント)")
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "転倒安全率", 37, "=", 50, "(Mr/Mt)")
        If opt(16) = 0 Then
            s(0) = "(底面摩擦による滑動抵抗. μ･∑W )"
        Else
            s(0) = "(突起による滑動抵抗. 土＋底面 )"
        End If
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "Hr   =", 37, "(      )", 50, s(0))
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "(      )", 50, "(前面受動土圧による滑動抵抗)")
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 37, "=", 50, "(全滑動抵抗力)")
        If load_flg = 0 Then
            s(0) = "(Hr/(PH+PH') )"
        Else
            s(0) = "(Hr/(PH+PE) )"
        End If
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "滑動安全率", 37, "=", 50, s(0))
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "d    =", 37, "=", 50, "(合力作用位置. (Mr-Mt)/∑W )")
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 5, "e    =", 37, "=", 50, "(偏心距離. L/2-d )")
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 5, "e/L  =", 37, "=")
        ' The ground-pressure rows are printed at y+1 and y+2 without advancing y; the numbers
        ' later land on the same rows.
        If res(25) < 1 / 6 Then
            RCS8.Print_3(g, fnt1, y + 1, 5, "σmax", 37, "=", 50, "(最大接地圧. (ΣW/L)･(1+6e/L) )")
            RCS8.Print_3(g, fnt1, y + 2, 5, "σmin", 37, "=", 50, "(最小接地圧. (ΣW/L)･(1-6e/L) )")
        Else
            RCS8.Print_3(g, fnt1, y + 1, 5, "σmax", 37, "=", 50, "(最大接地圧. (ΣW/d)･2/3 )")
        End If
        ' n is the lever of PV and PV': the base width B for the cantilever type, T1−T3/3 for the
        ' gravity type (the lever Rotate_B uses), in metres.
        If opt(14) = 0 Then
            n = 0.001 * (datf(6) + datf(7) + datf(8))
        Else
            n = 0.001 * (datf(8) - datf(15) / 3)
        End If
        ' Back to row 27 to print the numeric side of each label row printed above.
        y = 27
        s(0) = FormStr(res(0), 1) & "×"
        s(1) = FormStr(datf(3), 3) & "×"
        s(2) = FormStr(res(16), 0) & " ×1/2"
        m = res(0) * datf(3) * res(16) * res(16) / 2
        s(3) = FormStr(m, 5)
        RCS8.Print_4(g, fnt1, RCS8.Inc(y), 11, s(0), 18, s(1), 24, s(2), 38, s(3) & "kN")
        ' Index 5+13·i gives res(5) (PH) for i=0 and res(18) (PV) for i=1, paired with cos and sin
        ' of the load angle.
        For i = 0 To 1
            s(4) = res(17).ToString("#0.0") & "ﾟ"
            If i = 0 Then
                s(4) = "cos" & s(4)
            Else
                s(4) = "sin" & s(4)
            End If
            s(5) = FormStr(res(5 + 13 * i), 5) & "kN"
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 11, s(3) & "×", 19, s(4), 38, s(5))
        Next
        If load_flg = 0 Then
            s(1) = FormStr(datf(2), 3) & "×"
            s(2) = FormStr(res(16), 0)
            m = res(0) * datf(2) * res(16)
            s(3) = FormStr(m, 5)
            RCS8.Print_4(g, fnt1, RCS8.Inc(y), 11, s(0), 18, s(1), 24, s(2), 38, s(3))
            For i = 0 To 1
                s(4) = res(17).ToString("#0.0") & "ﾟ"
                If i = 0 Then
                    s(4) = "cos" & s(4)
                Else
                    s(4) = "sin" & s(4)
                End If
                s(5) = FormStr(res(6 + 13 * i), 5)
                RCS8.Print_3(g, fnt1, RCS8.Inc(y), 11, s(3) & "×", 19, s(4), 38, s(5))
            Next
        Else
            ' res(4)−res(18) is ΣW without PV, which is the weight Rotate_A/B multiply by kh for
            ' PE, including the added weight.
            s(1) = FormStr(datf(21), 1) & "×"
            s(2) = FormStr(res(4) - res(18), 5)
            s(3) = FormStr(res(6), 5)
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 11, s(1), 18, s(2), 38, s(3))
        End If
        For i = 0 To 1
            s(0) = FormStr(res(5 + i), 5) & "×"
            s(1) = FormStr(res(20 + i), 0)
            If i = 1 Then
                s(0) = "+" & s(0)
            End If
            s(2) = FormStr(res(5 + i) * res(20 + i), 5)
            RCS8.Print_3(g, fnt1, RCS8.Inc(y), 11 - i, s(0), 18, s(1), 38, s(2))
        Next
        s(0) = FormStr(res(8), 5) & "kN･m"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 38, s(0))
        ' res(1) already includes the added weight after DoCalc, so W1 times its lever here
        ' reproduces the w0 term of MR.
        If opt(14) = 0 Then
            s(0) = FormStr(res(1), 5) & "×"
            s(1) = Trim(FormStr(res(22), 0)) & " + "
            s(2) = Trim(FormStr(res(2), 5)) & "×"
            s(2) = s(2) & Trim(FormStr(res(23), 0))
            s(3) = FormStr(res(1) * res(22) + res(2) * res(23), 5)
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 11, s(0) & s(1) & s(2), 38, s(3))
            s(0) = "+" & FormStr(res(3), 5) & "×"
            s(1) = Trim(FormStr(res(24), 0))
            If opt(13) = 1 Then
                s(1) = s(1) & " + "
                s(2) = Trim(FormStr(res(26), 5)) & "×"
                s(2) = s(2) & Trim(FormStr(res(27), 0))
                s(3) = FormStr(res(3) * res(24) + res(26) * res(27), 5)
            Else
                s(2) = ""
                s(3) = FormStr(res(3) * res(24), 5)
            End If
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 10, s(0) & s(1) & s(2), 38, s(3))
        Else
            s(0) = FormStr(res(1), 5) & "×"
            s(1) = Trim(FormStr(res(22), 0))
            s(3) = FormStr(res(1) * res(22), 5)
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 11, s(0) & s(1), 38, s(3))
        End If
        s(0) = "+" & FormStr(res(18) + res(19), 5) & "×"
        s(1) = Trim(FormStr(n, 0))
        s(2) = FormStr((res(18) + res(19)) * n, 5)
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 10, s(0) & s(1), 38, s(2))
        s(3) = FormStr(res(9), 5) & "kN･m"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 38, s(3))
        s(0) = FormStr(res(9), 5) & " / "
        s(1) = Trim(FormStr(res(8), 5))
        s(2) = FormStr(res(10), 1)
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 15, s(0) & s(1), 38, s(2))
        ' The sliding resistance is μ·ΣW without a key, or the two key resistances with one. The
        ' passive resistance res(28) is then added to form the total shown before the sliding
        ' factor.
        If opt(16) = 0 Then
            s(0) = FormStr(datf(1), 1) & "×"
            s(1) = Trim(FormStr(res(4), 5))
            m = datf(1) * res(4)
            s(2) = FormStr(m, 5)
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 11, s(0) & s(1), 38, s(2))
        Else
            s(0) = FormStr(res(29), 5) & " + "
            s(1) = Trim(FormStr(res(30), 5))
            m = res(29) + res(30)
            s(2) = FormStr(m, 5)
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 11, s(0) & s(1), 38, s(2))
        End If
        s(0) = FormStr(res(28), 5)
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 10, "+" & s(0), 38, s(0))
        m = m + res(28)
        s(0) = FormStr(m, 5)
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), 38, s(0) & "kN")
        s(0) = s(0) & " / "
        s(1) = Trim(FormStr(res(5) + res(6), 5))
        s(2) = FormStr(res(11), 1)
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 15, s(0) & s(1), 38, s(2))
        s(0) = "( " & Trim(FormStr(res(9), 5)) & " - "
        s(1) = Trim(FormStr(res(8), 5)) & " ) / "
        s(2) = Trim(FormStr(res(4), 5))
        s(3) = FormStr(res(12), 1) & "m"
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 12, s(0), 20, s(1) & s(2), 38, s(3))
        ' For the e line the gravity type's base width is T1, replacing the PV lever used for n
        ' above.
        If opt(14) = 1 Then
            n = 0.001 * datf(8)
        End If
        s(0) = FormStr(n / 2.0, 1) & " - "
        s(1) = Trim(FormStr(res(12), 1))
        s(2) = FormStr(res(13), 1)
        RCS8.Print_2(g, fnt1, RCS8.Inc(y), 13, s(0) & s(1), 38, s(2) & "m")
        s(2) = s(2) & " / "
        s(3) = Trim(FormStr(n, 1))
        s(4) = FormStr(res(25), 1)
        If res(25) < 1 / 6 Then
            s(5) = "< 1/6"
        Else
            s(5) = "> 1/6"
        End If
        RCS8.Print_3(g, fnt1, RCS8.Inc(y), 13, s(2) & s(3), 38, s(4), 50, s(5))
        If res(25) < 1 / 6 Then
            s(0) = "( " & Trim(FormStr(res(4), 5)) & " / "
            s(1) = Trim(FormStr(n, 1)) & " )×"
            For i = 0 To 1
                If i = 0 Then
                    s(2) = Trim(FormStr(1 + 6 * res(25), 1))
                    If res(14) > res(15) Then
                        m = res(14)
                    Else
                        m = res(15)
                    End If
                Else
                    s(2) = Trim(FormStr(1 - 6 * res(25), 1))
                    If res(14) > res(15) Then
                        m = res(15)
                    Else
                        m = res(14)
                    End If
                End If
                s(3) = FormStr(m, 5) & "kN/m2"
                RCS8.Print_2(g, fnt1, RCS8.Inc(y), 12, s(0) & s(1) & s(2), 38, s(3))
            Next
        Else
            s(0) = "( " & Trim(FormStr(res(4), 5)) & " / "
            s(1) = Trim(FormStr(res(12), 1)) & " )×2/3"
            s(2) = FormStr(res(14), 5) & "kN/m2"
            RCS8.Print_2(g, fnt1, RCS8.Inc(y), 12, s(0) & s(1), 38, s(2))
        End If
        RCS8.Print_1(g, fnt2, 27.6F, 29, "2")
        ' Drawing coordinates span about 280 units across the wd-character width. pr_gap is
        ' cleared for the drawing and restored afterwards.
        RCS8.pr_scale_x = wd * RCS8.chrx / 280.0
        RCS8.pr_scale_y = RCS8.pr_scale_x
        gap = RCS8.pr_gap
        RCS8.pr_gap = 0
        If opt(14) = 0 Then
            PrintShape_A(g, res, load_flg)
        Else
            PrintShape_B(g, res, load_flg)
        End If
        RCS8.pr_gap = gap
        fnt1.Dispose()
        fnt2.Dispose()
        fnt3.Dispose()
    End Sub

    ''' <summary>
    ''' Formats a value with the RCS8 formatter chosen by flag. When the formatter returns an empty
    ''' string, a zero of matching width is used. Flag 6 trims and appends kN, or gives a bare 0.
    ''' </summary>
    Private Function FormStr(ByVal w As Double, ByVal flag As Integer) As String
        Dim s As String = ""
        Select Case flag
            Case 0
                s = RCS8.Form_22(w)
                If s = "" Then
                    s = " 0.00"
                End If
            Case 1, 2
                s = RCS8.Form_32(w)
                If s = "" Then
                    s = "  0.00"
                End If
            Case 3
                s = RCS8.Form_31(w)
                If s = "" Then
                    s = "  0.0"
                End If
            Case 4
                s = RCS8.Form_41(w)
                If s = "" Then
                    s = "   0.0"
                End If
            Case 5
                s = RCS8.Form_60(w, 0)
                If s = "" Then
                    s = "     0"
                End If
            Case 6
                s = RCS8.Form_41(w)
                If s = "" Then
                    s = "0"
                Else
                    s = Trim(s) & "kN"
                End If
        End Select
        Return s
    End Function

    ''' <summary>
    ''' Draws the cantilever section in drawing units with the toe at x0=90 and the base at y0=260,
    ''' the heel to the right and y growing downward. sc is datf length units (tenths of the input)
    ''' per drawing unit. It is chosen so the height spans 150 units when the wall is taller than
    ''' 1.5 times the base width, else the base spans 100.
    ''' </summary>
    Private Sub PrintShape_A(ByVal g As Graphics, ByVal res10() As Double, ByVal load_flg As Integer)
        Dim dat(30) As Single
        Dim fnt1, fnt2 As Font
        Dim i As Integer
        Dim txt As String
        Dim slope, ch, cw, sc, hk, x0, xx, xn As Single
        Dim pt(7, 1) As Single
        fnt1 = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        fnt2 = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size2))
        For i = 0 To A_DATF
            dat(i) = datf(i)
        Next
        Dim y0, yy, yr, ys As Single
        For i = 4 To 13
            dat(i) = dat(i) * 0.1
        Next
        dat(15) = dat(15) * 0.1
        dat(22) = dat(22) * 0.1
        x0 = 90
        y0 = 260
        cw = RCS8.chrx
        ch = RCS8.chry
        If dat(4) + dat(5) > 1.5 * (dat(6) + dat(7) + dat(8)) Then
            sc = (dat(4) + dat(5)) / 150.0
        Else
            sc = (dat(6) + dat(7) + dat(8)) / 100.0
        End If
        ' pt 0/1 are the base bottom at toe and heel, and 2/5 the slab top at the toe and heel
        ' ends (thickness D2). pt 3/4 are the slab top at the wall's front and back (thickness
        ' D1). pt 6/7 are the wall top front and back, with the back set in by T3 from pt 4.
        pt(0, 0) = x0
        pt(0, 1) = y0
        pt(1, 0) = x0 + (dat(6) + dat(7) + dat(8)) / sc
        pt(1, 1) = y0
        pt(2, 0) = x0
        pt(2, 1) = y0 - dat(11) / sc
        pt(3, 0) = x0 + dat(6) / sc
        pt(3, 1) = y0 - dat(10) / sc
        pt(4, 0) = pt(3, 0) + dat(8) / sc
        pt(4, 1) = pt(3, 1)
        pt(5, 0) = pt(1, 0)
        pt(5, 1) = pt(2, 1)
        pt(7, 0) = pt(4, 0) - dat(15) / sc
        pt(7, 1) = y0 - (dat(4) + dat(5)) / sc
        pt(6, 0) = pt(7, 0) - dat(9) / sc
        pt(6, 1) = pt(7, 1)
        ' Each weight gets a 15-unit downward arrow with a two-stroke head at the middle of its
        ' part. W3 and W4 appear only when their part exists.
        xx = (pt(3, 0) + pt(4, 0)) / 2
        yy = (pt(3, 1) + pt(4, 1)) / 2
        RCS8.Print_0(g, fnt2, xx + cw / 2, yy - 1.5 * ch, "w1")
        RCS8.PrintLine(g, xx, yy, xx, yy - 15, 0, 1)
        RCS8.PrintLine(g, xx, yy, xx - 4, yy - 4, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        xx = (pt(0, 0) + pt(1, 0)) / 2
        yy = (pt(0, 1) + pt(1, 1)) / 2
        RCS8.Print_0(g, fnt2, xx + cw / 2, yy - 1.5 * ch, "w2")
        RCS8.PrintLine(g, xx, yy, xx, yy - 15, 0, 1)
        RCS8.PrintLine(g, xx, yy, xx - 4, yy - 4, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        If dat(7) > 0.1 Then
            xx = (pt(4, 0) + pt(5, 0)) / 2
            yy = (pt(4, 1) + pt(5, 1)) / 2
            RCS8.Print_0(g, fnt2, xx + cw / 2, yy - 1.5 * ch, "w3")
            RCS8.PrintLine(g, xx, yy, xx, yy - 15, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx - 4, yy - 4, 0, 1)
            RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        End If
        If opt(13) > 0 And dat(6) > 0.1 Then
            xx = (pt(2, 0) + pt(3, 0)) / 2
            yy = (pt(2, 1) + pt(3, 1)) / 2
            RCS8.Print_0(g, fnt2, xx - cw, yy - 1.5 * ch, "w4")
            RCS8.PrintLine(g, xx, yy, xx, yy - 15, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx - 4, yy - 4, 0, 1)
            RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        End If
        ' PH is drawn at the heel edge at one third of the wall height; the PV arrow stands just
        ' above it.
        xx = pt(5, 0) + 2
        yy = pt(0, 1) - (pt(0, 1) - pt(7, 1)) / 3
        RCS8.Print_0(g, fnt2, xx + 1.5 * cw, yy, "PH")
        RCS8.PrintLine(g, xx, yy, xx + 15, yy, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        RCS8.PrintLine(g, xx, yy, xx + 4, yy + 4, 0, 1)
        RCS8.Print_0(g, fnt2, xx + cw / 2, yy - 2.0 * ch, "PV")
        RCS8.PrintLine(g, xx, yy - 20, xx, yy - 5, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 5 - 4, xx, yy - 5, 0, 1)
        RCS8.PrintLine(g, xx - 4, yy - 5 - 4, xx, yy - 5, 0, 1)
        If load_flg = 1 And res10(21) > 0.1 Then
            If dat(7) > 0.1 Then
                xx = pt(4, 0) + 5
            Else
                xx = pt(3, 0) - 15 - 5
            End If
            ' res10(21) is in metres, and 100·m gives the tenth-of-input length unit that sc
            ' divides.
            yy = pt(0, 1) - 100 * res10(21) / sc
            RCS8.Print_0(g, fnt2, xx + 5, yy - 1.5 * ch, "PE")
            RCS8.PrintLine(g, xx, yy, xx + 15, yy, 0, 1)
            RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx + 4, yy + 4, 0, 1)
        End If
        ' Dimension lines sit 30 to 40 units below the base. Labels print 10·dat, which gives back
        ' the original mm input.
        yy = 30
        yr = 40
        If dat(6) > 0.1 Then
            txt = (10.0 * dat(6)).ToString("#####0")
            RCS8.Print_0(g, fnt2, (pt(0, 0) + pt(3, 0) - Len(txt) * cw) / 2, pt(0, 1) + yr + 4, txt)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(3, 0), pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yy, pt(0, 0), pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, pt(3, 0), pt(0, 1) + yy, pt(3, 0), pt(0, 1) + yr, 0, 0)
        End If
        txt = (10.0 * dat(8)).ToString("#####0")
        RCS8.Print_0(g, fnt2, (pt(3, 0) + pt(4, 0) - Len(txt) * cw) / 2, pt(0, 1) + yr + 4 + ch, txt)
        RCS8.PrintLine(g, pt(3, 0), pt(0, 1) + yr, pt(4, 0), pt(0, 1) + yr, 0, 0)
        RCS8.PrintLine(g, pt(3, 0), pt(0, 1) + yy, pt(3, 0), pt(0, 1) + yr, 0, 0)
        RCS8.PrintLine(g, pt(4, 0), pt(0, 1) + yy, pt(4, 0), pt(0, 1) + yr, 0, 0)
        If dat(7) > 0.1 Then
            txt = (10.0 * dat(7)).ToString("#####0")
            RCS8.Print_0(g, fnt2, (pt(4, 0) + pt(5, 0) - Len(txt) * cw) / 2, pt(0, 1) + yr + 4, txt)
            RCS8.PrintLine(g, pt(4, 0), pt(0, 1) + yr, pt(5, 0), pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, pt(5, 0), pt(0, 1) + yy, pt(5, 0), pt(0, 1) + yr, 0, 0)
        End If
        ' The key position dimension is drawn only for a key strictly inside the base.
        If opt(16) = 1 And dat(22) > 0.1 And dat(22) < dat(6) + dat(7) + dat(8) Then
            xx = x0 + dat(22) / sc
            yy = 15
            yr = 25
            txt = (10.0 * dat(22)).ToString("#####0")
            RCS8.Print_0(g, fnt2, (pt(0, 0) + xx) / 2 - Len(txt) * cw / 2, pt(0, 1) + yr - ch, txt)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yy, pt(0, 0), pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, xx, pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, xx, pt(0, 1) + yy, xx, pt(0, 1) + yr, 0, 0)
        End If
        yy = y0 - dat(5) / sc
        txt = (10.0 * dat(4)).ToString("#####0")
        RCS8.Print_0(g, fnt2, x0 - 34 - (Len(txt) + 1) * cw, (yy + pt(6, 1)) / 2, txt)
        txt = (10.0 * dat(5)).ToString("#####0")
        RCS8.Print_0(g, fnt2, x0 - 34 - (Len(txt) + 1) * cw, (y0 + yy - ch) / 2, txt)
        RCS8.Print_0(g, fnt2, x0 - 2 * cw, yy - ch, "GL")
        RCS8.PrintLine(g, x0 - 34, y0, x0 - 5, y0, 0, 0)
        RCS8.PrintLine(g, x0 - 34, pt(6, 1), x0 - 5, pt(6, 1), 0, 0)
        RCS8.PrintLine(g, x0 - 34, y0, x0 - 34, pt(6, 1), 0, 0)
        RCS8.PrintLine(g, x0 - 34, yy, x0 - 5, yy, 0, 0)
        txt = (10.0 * dat(9)).ToString("#####0")
        RCS8.Print_0(g, fnt2, pt(6, 0) - Len(txt) * cw / 2, pt(6, 1) - 16 - ch, txt)
        RCS8.PrintLine(g, pt(6, 0), pt(6, 1) - 8, pt(6, 0), pt(6, 1) - 16, 0, 0)
        RCS8.PrintLine(g, pt(7, 0), pt(7, 1) - 8, pt(7, 0), pt(7, 1) - 16, 0, 0)
        RCS8.PrintLine(g, pt(6, 0), pt(6, 1) - 16, pt(7, 0), pt(6, 1) - 16, 0, 0)
        If dat(15) > 0.1 Then
            txt = (10.0 * dat(15)).ToString("#####0")
            RCS8.Print_0(g, fnt2, pt(4, 0), pt(7, 1) - 16 - ch, txt)
            RCS8.PrintLine(g, pt(4, 0), pt(7, 1) - 8, pt(4, 0), pt(7, 1) - 16, 0, 0)
            RCS8.PrintLine(g, pt(7, 0), pt(7, 1) - 16, pt(4, 0), pt(7, 1) - 16, 0, 0)
        End If
        txt = (10.0 * dat(10)).ToString("#####0")
        RCS8.Print_0(g, fnt2, pt(1, 0) + 26, (pt(4, 1) + pt(1, 1)) / 2 - ch / 2, txt)
        RCS8.PrintLine(g, pt(1, 0) + 8, pt(1, 1), pt(1, 0) + 24, pt(1, 1), 0, 0)
        RCS8.PrintLine(g, pt(5, 0) + 8, pt(4, 1), pt(5, 0) + 24, pt(4, 1), 0, 0)
        RCS8.PrintLine(g, pt(1, 0) + 24, pt(4, 1), pt(1, 0) + 24, pt(1, 1), 0, 0)
        If dat(10) - dat(11) > 0.1 Then
            txt = (10.0 * dat(11)).ToString("#####0")
            RCS8.Print_0(g, fnt2, pt(1, 0), pt(1, 1) + 4, txt)
            RCS8.PrintLine(g, pt(5, 0) + 8, pt(5, 1), pt(5, 0) + 16, pt(5, 1), 0, 0)
            RCS8.PrintLine(g, pt(5, 0) + 16, pt(5, 1), pt(5, 0) + 16, pt(1, 1), 0, 0)
        End If
        ' The ground surface is drawn as a 50-unit line, rising at β with a label and a mid-length
        ' arrow when sloped. H0 is added to the label for the trial wedge.
        xx = pt(7, 0)
        yy = pt(7, 1)
        If dat(16) < 0.1 Then
            RCS8.PrintLine(g, xx, yy, xx + 50, yy, 0, 1)
        Else
            yr = 50 * Math.Tan(Math.PI * dat(16) / 180)
            txt = dat(16).ToString("#####0") & "ﾟ"
            RCS8.Print_0(g, fnt2, xx + 2 * cw, yy + 4, txt)
            If dat(27) > 0.1 And opt(12) = 3 Then
                RCS8.Print_0(g, fnt2, xx + 2 * cw, yy + 4 + 1.2 * ch, "かさ上げ高 " & RCS8.FloatToStr(dat(27), 0) & "m")
            End If
            RCS8.PrintLine(g, xx + 50, yy - yr, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx + 50, yy, 0, 0)
            xx += 25
            yr = yy - yr / 2
            RCS8.PrintLine(g, xx, yr, xx, yy, 0, 0)
            RCS8.PrintLine(g, xx, yr, xx - 4, yr + 4, 0, 0)
            RCS8.PrintLine(g, xx, yr, xx + 4, yr + 4, 0, 0)
        End If
        ' The base outline includes a key 30/sc wide and one tenth of the drawn base width deep,
        ' clipped at the heel end.
        If opt(16) = 0 Or dat(22) < 0.1 Or dat(22) > dat(6) + dat(7) + dat(8) Then
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1), pt(1, 0), pt(1, 1), 0, 1)
        Else
            xx = x0 + dat(22) / sc
            xn = xx + 30.0 / sc
            yy = y0 + (pt(1, 0) - pt(0, 0)) / 10.0
            yr = yy
            If xn >= pt(1, 0) Then
                xn = pt(1, 0)
            End If
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1), xx, y0, 0, 1)
            RCS8.PrintLine(g, xx, y0, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xn, yy, 0, 1)
            RCS8.PrintLine(g, xn, yy, xn, y0, 0, 1)
            RCS8.PrintLine(g, xn, y0, pt(1, 0), pt(1, 1), 0, 1)
        End If
        RCS8.PrintLine(g, pt(0, 0), pt(0, 1), pt(2, 0), pt(2, 1), 0, 1)
        RCS8.PrintLine(g, pt(1, 0), pt(1, 1), pt(5, 0), pt(5, 1), 0, 1)
        If pt(3, 0) - pt(2, 0) > pt(2, 1) - pt(3, 1) Then
            RCS8.PrintLine(g, pt(3, 0), pt(3, 1), pt(2, 0), pt(2, 1), 0, 1)
        Else
            RCS8.PrintLine(g, pt(2, 0), pt(2, 1), pt(3, 0), pt(3, 1), 0, 1)
        End If
        RCS8.PrintLine(g, pt(4, 0), pt(4, 1), pt(5, 0), pt(5, 1), 0, 1)
        RCS8.PrintLine(g, pt(3, 0), pt(3, 1), pt(6, 0), pt(6, 1), 0, 1)
        RCS8.PrintLine(g, pt(4, 0), pt(4, 1), pt(7, 0), pt(7, 1), 0, 1)
        RCS8.PrintLine(g, pt(6, 0), pt(6, 1), pt(7, 0), pt(7, 1), 0, 1)
        ' The ground-pressure diagram is drawn only when d > 0.1, some pressure exists and the
        ' overturning factor exceeds 1. The larger ordinate is drawn 20 units long.
        yr = 60 + 2 * ch
        If res10(12) > 0.1 And res10(14) + res10(15) > 0.1 And res10(10) > 1 Then
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(1, 0), pt(1, 1) + yr, 0, 0)
            ' Three shapes: a heel-only triangle of length 3(B−d), a trapezoid scaled by the ratio
            ' of the two pressures, and a toe triangle of length 3d. slope is the drop of the
            ' ordinate per drawing unit along x.
            If res10(14) < 0.1 And res10(15) > 0.1 Then
                yy = 20
                RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                xn = dat(6) + dat(7) + dat(8) - 100 * res10(12)
                xx = 3.0 * xn / sc
                RCS8.PrintLine(g, pt(1, 0) - xx, pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + 20, 0, 0)
                slope = -20.0 / (3.0 * xn / sc)
            ElseIf res10(15) > 0.1 Then
                If res10(14) > res10(15) Then
                    ys = 20
                    yy = 20 * res10(15) / res10(14)
                Else
                    yy = 20
                    ys = 20 * res10(14) / res10(15)
                End If
                RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + ys, 0, 0)
                RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                If ys > yy Then
                    RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr + yy, pt(0, 0), pt(0, 1) + yr + ys, 0, 0)
                Else
                    RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr + ys, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                End If
                slope = (ys - yy) / (pt(1, 0) - pt(0, 0))
            Else
                RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + 20, 0, 0)
                xx = 300 * res10(12) / sc
                ys = 20
                RCS8.PrintLine(g, pt(0, 0) + xx, pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + 20, 0, 0)
                slope = 20 / (300 * res10(12) / sc)
            End If
            ' Hatch lines every 5 units follow the sloping top from the toe side until they pass
            ' the heel or the ordinate falls below 0.
            xx = pt(0, 0)
            hk = ys
            Do
                xx += 5
                hk = hk - 5.0 * slope
                If xx > pt(1, 0) Or hk < 0 Then
                    Exit Do
                End If
                RCS8.PrintLine(g, xx, pt(0, 1) + yr, xx, pt(0, 1) + yr + hk, 0, 0)
            Loop
            txt = res10(14).ToString("#####0")
            RCS8.Print_0(g, fnt2, pt(0, 0) - (Len(txt) + 1) * cw, pt(0, 1) + yr, txt)
            txt = res10(15).ToString("#####0")
            RCS8.Print_0(g, fnt2, pt(1, 0) + cw, pt(1, 1) + yr, txt)
        End If
        fnt1.Dispose()
        fnt2.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the gravity section in the same coordinate scheme with a base of width T1. pt 0/1 are
    ''' the toe and back base corners, and 2/3 the top front and top back, set in by T3. The
    ''' pressure diagram follows the same rules as the cantilever drawing.
    ''' </summary>
    Private Sub PrintShape_B(ByVal g As Graphics, ByVal res10() As Double, ByVal load_flg As Integer)
        Dim dat(30) As Double
        Dim fnt As Font
        Dim i As Integer
        Dim txt As String
        Dim slope, ch, cw, sc, hk, x0, xx, xn As Single
        Dim pt(4, 1) As Single
        fnt = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size2))
        For i = 0 To A_DATF
            dat(i) = datf(i)
        Next
        Dim y0, yy, yr, ys As Single
        For i = 4 To 13
            dat(i) = dat(i) * 0.1
        Next
        dat(15) = dat(15) * 0.1
        dat(22) = dat(22) * 0.1
        x0 = 90
        y0 = 260
        cw = RCS8.chrx * RCS8.pr_font_size2 / RCS8.pr_font_size2
        ch = RCS8.chry * RCS8.pr_font_size2 / RCS8.pr_font_size2
        If dat(4) + dat(5) > 1.5 * dat(8) Then
            sc = (dat(4) + dat(5)) / 150
        Else
            sc = dat(8) / 100
        End If
        pt(0, 0) = x0
        pt(0, 1) = y0
        pt(1, 0) = x0 + dat(8) / sc
        pt(1, 1) = y0
        pt(3, 0) = pt(1, 0) - dat(15) / sc
        pt(3, 1) = y0 - (dat(4) + dat(5)) / sc
        pt(2, 0) = pt(3, 0) - dat(9) / sc
        pt(2, 1) = pt(3, 1)
        ' W1's arrow is placed at its computed lever res10(22) from the toe when one exists, else
        ' at mid-base.
        If res10(22) > 0.1 Then
            xx = x0 + 100 * res10(22) / sc
        Else
            xx = (x0 + pt(1, 0)) / 2.0
        End If
        yy = y0
        RCS8.Print_0(g, fnt, xx + 10, yy - 1.5 * ch, "w1")
        RCS8.PrintLine(g, xx, yy, xx, yy - 15, 0, 1)
        RCS8.PrintLine(g, xx, yy, xx - 4, yy - 4, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        xx = pt(1, 0) + 2
        yy = pt(0, 1) - (pt(0, 1) - pt(3, 1)) / 3
        RCS8.Print_0(g, fnt, xx + 1.5 * cw, yy, "PH")
        RCS8.PrintLine(g, xx, yy, xx + 15, yy, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
        RCS8.PrintLine(g, xx, yy, xx + 4, yy + 4, 0, 1)
        RCS8.Print_0(g, fnt, xx + cw / 2, yy - 2.0 * ch, "PV")
        RCS8.PrintLine(g, xx, yy - 20, xx, yy - 5, 0, 1)
        RCS8.PrintLine(g, xx + 4, yy - 5 - 4, xx, yy - 5, 0, 1)
        RCS8.PrintLine(g, xx - 4, yy - 5 - 4, xx, yy - 5, 0, 1)
        ' PE is drawn at mid-base at its computed height res10(21), converted from metres by
        ' 100/sc.
        If load_flg = 1 And res10(21) > 0.1 Then
            xx = (pt(0, 0) + pt(1, 0)) / 2
            yy = pt(0, 1) - 100 * res10(21) / sc
            RCS8.Print_0(g, fnt, xx + 5, yy - 1.5 * ch, "PE")
            RCS8.PrintLine(g, xx, yy, xx + 15, yy, 0, 1)
            RCS8.PrintLine(g, xx + 4, yy - 4, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx + 4, yy + 4, 0, 1)
        End If
        yy = 30
        yr = 40
        txt = (10 * dat(8)).ToString("####0")
        RCS8.Print_0(g, fnt, (pt(0, 0) + pt(1, 0) - Len(txt) * cw) / 2, pt(0, 1) + yr + 4, txt)
        RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(1, 0), pt(0, 1) + yr, 0, 0)
        RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yy, pt(0, 0), pt(0, 1) + yr, 0, 0)
        RCS8.PrintLine(g, pt(1, 0), pt(0, 1) + yy, pt(1, 0), pt(0, 1) + yr, 0, 0)
        If opt(16) = 1 And dat(22) > 0.1 And dat(22) < dat(8) Then
            xx = x0 + dat(22) / sc
            yy = 15
            yr = 25
            txt = (10 * dat(22)).ToString("####0")
            RCS8.Print_0(g, fnt, (pt(0, 0) + xx) / 2 - Len(txt) * cw / 2, pt(0, 1) + yr - ch, txt)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yy, pt(0, 0), pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, xx, pt(0, 1) + yr, 0, 0)
            RCS8.PrintLine(g, xx, pt(0, 1) + yy, xx, pt(0, 1) + yr, 0, 0)
        End If
        RCS8.PrintLine(g, x0 - 34, y0, x0 - 5, y0, 0, 0)
        RCS8.PrintLine(g, x0 - 34, pt(2, 1), x0 - 5, pt(2, 1), 0, 0)
        RCS8.PrintLine(g, x0 - 34, y0, x0 - 34, pt(2, 1), 0, 0)
        yy = y0 - dat(5) / sc
        RCS8.PrintLine(g, x0 - 34, yy, x0 - 5, yy, 0, 0)
        txt = (10 * dat(4)).ToString("####0")
        RCS8.Print_0(g, fnt, x0 - 34 - (Len(txt) + 1) * cw, (yy + pt(2, 1)) / 2, txt)
        txt = (10 * dat(5)).ToString("####0")
        RCS8.Print_0(g, fnt, x0 - 34 - (Len(txt) + 1) * cw, (y0 + yy - ch) / 2, txt)
        RCS8.Print_0(g, fnt, x0 - 2 * cw, yy - ch, "GL")
        txt = (10 * dat(9)).ToString("####0")
        RCS8.Print_0(g, fnt, pt(2, 0) - Len(txt) * cw / 2, pt(2, 1) - 16 - ch, txt)
        RCS8.PrintLine(g, pt(2, 0), pt(2, 1) - 8, pt(2, 0), pt(2, 1) - 16, 0, 0)
        RCS8.PrintLine(g, pt(3, 0), pt(3, 1) - 8, pt(3, 0), pt(3, 1) - 16, 0, 0)
        RCS8.PrintLine(g, pt(2, 0), pt(2, 1) - 16, pt(3, 0), pt(2, 1) - 16, 0, 0)
        If dat(15) > 0.1 Then
            txt = (10 * dat(15)).ToString("####0")
            RCS8.Print_0(g, fnt, pt(3, 0), pt(3, 1) - 16 - ch, txt)
            RCS8.PrintLine(g, pt(1, 0), pt(3, 1) - 8, pt(1, 0), pt(3, 1) - 16, 0, 0)
            RCS8.PrintLine(g, pt(3, 0), pt(3, 1) - 16, pt(1, 0), pt(3, 1) - 16, 0, 0)
        End If
        xx = pt(3, 0)
        yy = pt(3, 1)
        If dat(16) < 0.1 Then
            RCS8.PrintLine(g, xx, yy, xx + 50, yy, 0, 1)
        Else
            yr = 50 * Math.Tan(Math.PI * dat(16) / 180)
            txt = dat(16).ToString("####0") & "ﾟ"
            RCS8.Print_0(g, fnt, xx + 2 * cw, yy + 4, txt)
            If dat(27) > 0.1 And opt(12) = 3 Then
                RCS8.Print_0(g, fnt, xx + 2 * cw, yy + 4 + 1.2 * ch, "かさ上げ高 " & RCS8.FloatToStr(dat(27), 0) & "m")
            End If
            RCS8.PrintLine(g, xx + 50, yy - yr, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xx + 50, yy, 0, 0)
            xx += 25
            yr = yy - yr / 2
            RCS8.PrintLine(g, xx, yr, xx, yy, 0, 0)
            RCS8.PrintLine(g, xx, yr, xx - 4, yr + 4, 0, 0)
            RCS8.PrintLine(g, xx, yr, xx + 4, yr + 4, 0, 0)
        End If
        If opt(16) = 0 Or dat(22) < 0.1 Or dat(22) > dat(8) Then
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1), pt(1, 0), pt(1, 1), 0, 1)
        Else
            xx = x0 + dat(22) / sc
            xn = xx + 30.0 / sc
            yy = y0 + (pt(1, 0) - pt(0, 0)) / 10.0
            yr = yy
            If xn >= pt(1, 0) Then
                xn = pt(1, 0)
            End If
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1), xx, y0, 0, 1)
            RCS8.PrintLine(g, xx, y0, xx, yy, 0, 1)
            RCS8.PrintLine(g, xx, yy, xn, yy, 0, 1)
            RCS8.PrintLine(g, xn, yy, xn, y0, 0, 1)
            RCS8.PrintLine(g, xn, y0, pt(1, 0), pt(1, 1), 0, 1)
        End If
        RCS8.PrintLine(g, pt(0, 0), pt(0, 1), pt(2, 0), pt(2, 1), 0, 1)
        RCS8.PrintLine(g, pt(1, 0), pt(1, 1), pt(3, 0), pt(3, 1), 0, 1)
        RCS8.PrintLine(g, pt(2, 0), pt(2, 1), pt(3, 0), pt(3, 1), 0, 1)
        yr = 60 + 2 * ch
        If res10(12) > 0.1 And res10(14) + res10(15) > 0.1 And res10(10) > 1 Then
            RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(1, 0), pt(1, 1) + yr, 0, 0)
            If res10(14) < 0.1 And res10(15) > 0.1 Then
                yy = 20
                RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                xn = dat(6) + dat(7) + dat(8) - 100 * res10(12)
                xx = 3.0 * xn / sc
                RCS8.PrintLine(g, pt(1, 0) - xx, pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + 20, 0, 0)
                slope = -20.0 / (3.0 * xn / sc)
            ElseIf res10(15) > 0.1 Then
                If res10(14) > res10(15) Then
                    ys = 20
                    yy = 20 * res10(15) / res10(14)
                Else
                    yy = 20
                    ys = 20 * res10(14) / res10(15)
                End If
                RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + ys, 0, 0)
                RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                If ys > yy Then
                    RCS8.PrintLine(g, pt(1, 0), pt(1, 1) + yr + yy, pt(0, 0), pt(0, 1) + yr + ys, 0, 0)
                Else
                    RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr + ys, pt(1, 0), pt(1, 1) + yr + yy, 0, 0)
                End If
                slope = (ys - yy) / (pt(1, 0) - pt(0, 0))
            Else
                RCS8.PrintLine(g, pt(0, 0), pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + 20, 0, 0)
                xx = 300 * res10(12) / sc
                ys = 20
                RCS8.PrintLine(g, pt(0, 0) + xx, pt(0, 1) + yr, pt(0, 0), pt(0, 1) + yr + 20, 0, 0)
                slope = 20 / (300 * res10(12) / sc)
            End If
            xx = pt(0, 0)
            hk = ys
            Do
                xx += 5
                hk = hk - 5.0 * slope
                If xx > pt(1, 0) Or hk < 0 Then
                    Exit Do
                End If
                RCS8.PrintLine(g, xx, pt(0, 1) + yr, xx, pt(0, 1) + yr + hk, 0, 0)
            Loop
            txt = res10(14).ToString("####0")
            RCS8.Print_0(g, fnt, pt(0, 0) - (Len(txt) + 1) * cw, pt(0, 1) + yr, txt)
            txt = res10(15).ToString("####0")
            RCS8.Print_0(g, fnt, pt(1, 0) + cw, pt(1, 1) + yr, txt)
        End If
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the cantilever breakdown page for one load case from values SetDetail derives. It
    ''' shows the cantilever formulas, then the wall, heel and toe, each listing its load components
    ''' and the combined moment and shear at the fixed end.
    ''' </summary>
    Public Sub PrintDetail(ByVal g As Graphics, ByVal load_flg As Integer)
        Dim det1(19) As Double
        Dim det2(19) As Double
        Dim det3(19) As Double
        Dim s(4) As String
        Dim fnt1 As New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        Dim fnt2 As New Font("ＭＳ ゴシック", CSng(RCS8.pr_font_size1))
        Dim i As Integer
        For i = 0 To 19
            det1(i) = 0
            det2(i) = 0
            det3(i) = 0
        Next
        If load_flg = 0 Then
            SetDetail(res1, load_flg, det1, det2, det3)
        Else
            SetDetail(res3, load_flg, det1, det2, det3)
        End If
        Dim x1, x2 As Single
        Dim y As Single = 0
        x1 = 4
        x2 = 7
        RCS8.Print_1(g, fnt2, RCS8.Inc(y), x1, "片持梁の応力の計算式")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "固定端の分布荷重w1(kN/m)・自由端の分布荷重w2(kN/m)・固定端からの荷重の作用長さL(m)")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "の等変分布荷重が作用する時の固定端の曲げM(kN･m)とせん断力Q(kN)は下式で計算される")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, "M = ( w1 + 2 × w2 ) × L × L / 6")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, "Q = ( w1 + w2 ) × L / 2")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "固定端からD(m)の位置に集中荷重P(kN)が作用する時の固定端の曲げM(kN･m)とせん断力Q(kN)")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "は下式で計算される")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, "M = P × D")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, "Q = P")
        y = y + 1.0
        RCS8.Print_1(g, fnt2, RCS8.Inc(y), x1, "壁体の応力計算の内訳")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "下端固定・上端自由の単位幅の片持梁として計算する")
        s(0) = det1(0).ToString("###0.000")
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "荷重の作用長さ L = " & s(0) & " m")
        s(0) = det1(1).ToString("###0.0")
        s(1) = det1(2).ToString("0.000")
        s(0) = "荷重の作用角 ( 壁面摩擦角を含む )  θ = " & s(0) & "゜"
        s(1) = ", cosθ = " & s(1)
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, s(0) & s(1))
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(A)土圧による三角形荷重 ( 土圧係数 × 土の単位重量 × 作用長さ × cosθ)")
        s(0) = det1(3).ToString("0.000")
        s(1) = datf(3).ToString("###0.0")
        s(2) = det1(0).ToString("###0.000")
        s(3) = det1(2).ToString("0.000")
        s(4) = det1(5).ToString("###0.0") & " kN/m"
        s(0) = "w1 = " & s(0) & " × " & s(1) & " × " & s(2) & " × " & s(3) & " = " & s(4)
        s(0) = s(0) & ", w2 = 0.0 kN/m"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
        s(0) = "→ M = " & det1(9).ToString("###0.0") & " kN･m"
        s(1) = ", Q = " & det1(12).ToString("###0.0") & " kN"
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
        RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(B)表面載荷による等分布荷重 ( 土圧係数 × 表面載荷 × cosθ)")
        ' The surcharge term appears only on the normal page. The seismic page replaces it with
        ' the wall inertia term (C), whose load intensities are kh times γc·T1 and γc·T2.
        If load_flg = 0 Then
            If datf(2) > 0.1 Then
                s(0) = det1(3).ToString("0.000")
                s(1) = datf(2).ToString("###0.0")
                s(2) = det1(2).ToString("0.000")
                s(3) = det1(6).ToString("###0.0") & " kN/m"
                s(0) = "w1 = w2 = " & s(0) & " × " & s(1) & " × " & s(2) & " = " & s(3)
                RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
                s(0) = "→ M = " & det1(10).ToString("###0.0") & " kN･m"
                s(1) = ", Q = " & det1(13).ToString("###0.0") & " kN"
            Else
                s(0) = "w1 = w2 = 0.0 kN/m"
                s(1) = ""
            End If
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "下端に生じる最大応力は (A)+(B) により以下のように算出される")
            s(0) = RCS8.Form_41(det1(9))
            s(1) = RCS8.Form_41(det1(10))
            s(2) = RCS8.Form_41(det1(9) + det1(10))
            For i = 0 To 2
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(2) = s(2) & " kN･m"
            s(0) = "ΣM =" & s(0) & " +" & s(1) & " =" & s(2)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
            s(0) = RCS8.Form_41(det1(12))
            s(1) = RCS8.Form_41(det1(13))
            s(2) = RCS8.Form_41(det1(12) + det1(13))
            For i = 0 To 2
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(2) = s(2) & " kN"
            s(0) = "ΣQ =" & s(0) & " +" & s(1) & " =" & s(2)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
        Else
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, "w1 = w2 = 0.0 kN/m")
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(C)壁板の重量により生じる地震力の値 ( 震度 × 壁体重量 )")
            s(0) = datf(21).ToString("###0.000")
            s(1) = det1(7).ToString("###0.0")
            s(2) = (datf(21) * det1(7)).ToString("###0.0") & " kN"
            s(3) = "下端 w1 = " & s(0) & " × " & s(1) & " = " & s(2)
            s(1) = det1(8).ToString("###0.0")
            s(2) = (datf(21) * det1(8)).ToString("###0.0") & " kN"
            s(4) = ", 上端 w2 = " & s(0) & " × " & s(1) & " = " & s(2)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(3) & s(4))
            s(0) = "→ M = " & det1(11).ToString("###0.0") & " kN･m"
            s(1) = ", Q = " & det1(14).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "下端に生じる最大応力は (A)+(B)+(C) により以下のように算出される")
            s(0) = RCS8.Form_41(det1(9))
            s(1) = RCS8.Form_41(det1(10))
            s(2) = RCS8.Form_41(det1(11))
            s(3) = RCS8.Form_41(det1(9) + det1(10) + det1(11))
            For i = 0 To 3
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(3) = s(3) & " kN･m"
            s(0) = "ΣM =" & s(0) & " +" & s(1) & " +" & s(2) & " =" & s(3)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
            s(0) = RCS8.Form_41(det1(12))
            s(1) = RCS8.Form_41(det1(13))
            s(2) = RCS8.Form_41(det1(14))
            s(3) = RCS8.Form_41(det1(12) + det1(13) + det1(14))
            For i = 0 To 3
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(3) = s(3) & " kN"
            s(0) = "ΣQ =" & s(0) & " +" & s(1) & " +" & s(2) & " =" & s(3)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
        End If
        y = y + 1.0
        RCS8.Print_1(g, fnt2, RCS8.Inc(y), x1, "底版後部の応力計算の内訳")
        ' The heel block is replaced by a no-part message when L2 is zero. The toe block below
        ' does the same for L1.
        If datf(7) < 0.1 Then
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "該当する部位がない")
        Else
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "左端固定・右端自由の単位幅の片持梁として計算する")
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(A)接地圧により下から上に向けて作用する等変分布荷重")
            s(0) = "左端 w1 = " & det2(0).ToString("###0.0") & " kN/m"
            s(1) = ", 右端 w2 = " & det2(1).ToString("###0.0") & " kN/m"
            s(2) = ", 荷重の作用長さ L = " & det2(2).ToString("###0.000") & " m"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            s(0) = "→ M = " & det2(7).ToString("###0.0") & " kN･m"
            s(1) = ", Q = " & det2(11).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(B)底版の自重により上から下に向けて作用する等分布荷重")
            s(0) = "w1 = w2 = " & det2(3).ToString("###0.0") & " kN/m"
            s(0) = s(0) & ", L = " & (0.001 * datf(7)).ToString("###0.000") & " m"
            s(1) = " → M = " & det2(8).ToString("###0.0") & " kN･m"
            s(2) = ", Q = " & det2(12).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(C)上部の土の重量及び表面載荷により上から下に向けて作用する等分布荷重")
            s(0) = "w1 = w2 = " & det2(4).ToString("###0.0") & " kN/m"
            s(0) = s(0) & ", L = " & (0.001 * datf(7)).ToString("###0.000") & " m"
            s(1) = " → M = " & det2(9).ToString("###0.0") & " kN･m"
            s(2) = ", Q = " & det2(13).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(D)土圧の鉛直成分により上から下に向けて作用する集中荷重")
            If det2(5) > 0.1 Then
                s(0) = "P = " & det2(5).ToString("###0.0") & " kN"
                s(0) = s(0) & ", 荷重の作用位置 D = " & det2(6).ToString("###0.000") & " m"
                RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
                s(0) = "→ M = " & det2(10).ToString("###0.0") & " kN･m"
                s(1) = ", Q = " & det2(14).ToString("###0.0") & " kN"
            Else
                s(0) = "P = 0.0 kN"
                s(1) = ""
            End If
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
            ' The heel resultant is upward pressure minus self weight, soil and the point load,
            ' the same sign convention CalcMat uses, so the totals match res(0,3) and res(2,3)
            ' before CalcMat's abs step on other rows.
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "左端に生じる最大応力は (A)-(B)-(C)-(D) により以下のように算出される")
            s(0) = RCS8.Form_41(det2(7))
            s(1) = RCS8.Form_41(det2(8))
            s(2) = RCS8.Form_41(det2(9))
            s(3) = RCS8.Form_41(det2(10))
            s(4) = RCS8.Form_41(det2(7) - det2(8) - det2(9) - det2(10))
            For i = 0 To 4
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(4) = s(4) & " kN･m"
            s(0) = "ΣM =" & s(0) & " -" & s(1) & " -" & s(2) & " -" & s(3) & " = " & s(4)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
            s(0) = RCS8.Form_41(det2(11))
            s(1) = RCS8.Form_41(det2(12))
            s(2) = RCS8.Form_41(det2(13))
            s(3) = RCS8.Form_41(det2(14))
            s(4) = RCS8.Form_41(det2(11) - det2(12) - det2(13) - det2(14))
            For i = 0 To 4
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(4) = s(4) & " kN"
            s(0) = "ΣQ =" & s(0) & " -" & s(1) & " -" & s(2) & " -" & s(3) & " = " & s(4)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
        End If
        y = y + 1.0
        RCS8.Print_1(g, fnt2, RCS8.Inc(y), x1, "底版前部の応力計算の内訳")
        If datf(6) < 0.1 Then
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "該当する部位がない")
        Else
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "左端自由・右端固定の単位幅の片持梁として計算する")
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(A)接地圧により下から上に向けて作用する等変分布荷重")
            s(0) = "右端 w1 = " & det3(1).ToString("###0.0") & " kN/m"
            s(1) = ", 左端 w2 = " & det3(0).ToString("###0.0") & " kN/m"
            s(2) = ", 荷重の作用長さ L = " & det3(2).ToString("###0.000") & " m"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            s(0) = "→ M = " & det3(5).ToString("###0.0") & " kN･m"
            s(1) = ", Q = " & det3(8).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(B)底版の自重により上から下に向けて作用する等分布荷重")
            s(0) = "w1 = w2 = " & det3(3).ToString("###0.0") & " kN/m"
            s(0) = s(0) & ", L = " & (0.001 * datf(6)).ToString("###0.000") & " m"
            s(1) = " → M = " & det3(6).ToString("###0.0") & " kN･m"
            s(2) = ", Q = " & det3(9).ToString("###0.0") & " kN"
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "(C)前面の土の重量により上から下に向けて作用する等分布荷重")
            s(0) = "w1 = w2 = " & det3(4).ToString("###0.0") & " kN/m"
            s(0) = s(0) & ", L = " & (0.001 * datf(6)).ToString("###0.000") & " m"
            If det3(4) > 0.1 Then
                s(1) = " → M = " & det3(7).ToString("###0.0") & " kN･m"
                s(2) = ", Q = " & det3(10).ToString("###0.0") & " kN"
            Else
                s(1) = ""
                s(2) = ""
            End If
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0) & s(1) & s(2))
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x1, "右端に生じる最大応力は (A)-(B)-(C) により以下のように算出される")
            s(0) = RCS8.Form_41(det3(5))
            s(1) = RCS8.Form_41(det3(6))
            s(2) = RCS8.Form_41(det3(7))
            s(3) = RCS8.Form_41(det3(5) - det3(6) - det3(7))
            For i = 0 To 3
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(3) = s(3) & " kN･m"
            s(0) = "ΣM =" & s(0) & " -" & s(1) & " -" & s(2) & " = " & s(3)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
            s(0) = RCS8.Form_41(det3(8))
            s(1) = RCS8.Form_41(det3(9))
            s(2) = RCS8.Form_41(det3(10))
            s(3) = RCS8.Form_41(det3(8) - det3(9) - det3(10))
            For i = 0 To 3
                If s(i) = "" Then
                    s(i) = "   0.0"
                End If
            Next
            s(3) = s(3) & " kN"
            s(0) = "ΣQ =" & s(0) & " -" & s(1) & " -" & s(2) & " = " & s(3)
            RCS8.Print_1(g, fnt1, RCS8.Inc(y), x2, s(0))
        End If
        fnt1.Dispose()
        fnt2.Dispose()
    End Sub

    ''' <summary>
    ''' Recomputes the cantilever load components from datf (mm × 0.001 = m) and the already
    ''' rescaled results, so no working-unit factors appear. detail1 holds the wall values, detail2
    ''' the heel and detail3 the toe: load inputs first, then moments, then shears.
    ''' </summary>
    Private Sub SetDetail(ByVal res10() As Double, ByVal load_flg As Integer, ByRef detail1() As Double, ByRef detail2() As Double, ByRef detail3() As Double)
        Dim a3, d1, d2, dm, gc As Double
        Dim h1 As Double = 0.001 * datf(4)
        Dim h2 As Double = 0.001 * datf(5)
        Dim ka2 As Double
        Dim l1 As Double = 0.001 * datf(6)
        Dim l2 As Double = 0.001 * datf(7)
        Dim q1, q2, q3, q4 As Double
        Dim t1 As Double = 0.001 * datf(8)
        Dim t2 As Double = 0.001 * datf(9)
        d1 = 0.001 * datf(10)
        d2 = 0.001 * datf(11)
        dm = (d1 + d2) / 2
        Dim bw As Double
        Dim hw As Double = h1 + h2 - d1
        Dim ht As Double = h1 + h2
        bw = l1 + l2 + t1
        gc = datf(20)
        ka2 = res10(31)
        Dim pv2 As Double
        If load_flg = 0 Then
            pv2 = res10(19)
        Else
            pv2 = 0
        End If
        ' Same pressure split as CalcMat. In the trapezoid case q3/q2 are the pressures under the
        ' wall's back and front faces. In the triangle case the heel's loaded length is a3−L1−T1,
        ' and the toe's is L1 or a3, whichever is shorter.
        If res10(25) < 1 / 6 Then
            q1 = res10(14)
            q4 = res10(15)
            q2 = q4 + (q1 - q4) / bw * (bw - l1)
            q3 = q4 + (q1 - q4) / bw * (bw - l1 - t1)
            If l2 > 0.1 Then
                detail2(0) = q3
                detail2(1) = q4
                detail2(2) = l2
                detail2(7) = q4 * l2 * l2 / 2 + (q3 - q4) * l2 * l2 / 6
                detail2(11) = q4 * l2 + (q3 - q4) * l2 / 2
            End If
            If l1 > 0.1 Then
                detail3(0) = q1
                detail3(1) = q2
                detail3(2) = l1
                detail3(5) = q2 * l1 * l1 / 2 + (q1 - q2) * l1 * l1 / 3
                detail3(8) = q2 * l1 + (q1 - q2) * l1 / 2
            End If
        Else
            q1 = res10(14)
            a3 = 3 * res10(12)
            If l2 > 0.1 Then
                q3 = q1 * (a3 - l1 - t1) / a3
                If q3 > 0.1 Then
                    detail2(0) = q3
                    detail2(2) = a3 - l1 - t1
                    detail2(7) = q3 * (a3 - l1 - t1) * (a3 - l1 - t1) / 6
                    detail2(11) = q3 * (a3 - l1 - t1) / 2
                End If
            End If
            If l1 > 0.1 Then
                detail3(0) = q1
                If l1 < a3 Then
                    q2 = q1 * (a3 - l1) / a3
                    detail3(1) = q2
                    detail3(2) = l1
                    detail3(5) = q2 * l1 * l1 / 2 + (q1 - q2) * l1 * l1 / 3
                    detail3(8) = q2 * l1 + (q1 - q2) * l1 / 2
                Else
                    detail3(2) = a3
                    detail3(5) = q1 * a3 / 2 * (l1 - a3 / 3)
                    detail3(8) = q1 * a3 / 2
                End If
            End If
        End If
        ' Downward heel loads: slab weight γc·dm per metre, W3 spread over L2 (which includes the
        ' surcharge), and the vertical forces as a point load at D = L2, the heel end.
        detail2(3) = gc * dm
        detail2(4) = res10(3) / l2
        detail2(5) = res10(18) + pv2
        detail2(6) = l2
        detail2(8) = gc * dm * l2 * l2 / 2
        detail2(9) = res10(3) * l2 / 2
        detail2(10) = (res10(18) + pv2) * l2
        detail2(12) = gc * dm * l2
        detail2(13) = res10(3)
        detail2(14) = res10(18) + pv2
        detail3(3) = gc * dm
        detail3(4) = res10(26) / l1
        detail3(6) = gc * dm * l1 * l1 / 2
        detail3(7) = res10(26) * l1 / 2
        detail3(9) = gc * dm * l1
        detail3(10) = res10(26)
        ' Wall loads use the same cos(res(32)) reduction as CalcMat. The seismic case adds the
        ' inertia loads, while the normal case adds the surcharge.
        q1 = Math.Cos(GtoR(res10(32)))
        detail1(0) = hw
        detail1(1) = res10(32)
        detail1(2) = q1
        detail1(3) = ka2
        detail1(5) = q1 * ka2 * datf(3) * hw
        detail1(9) = q1 * ka2 * datf(3) * hw * hw * hw / 6
        detail1(12) = q1 * ka2 * datf(3) * hw * hw / 2
        If load_flg = 0 Then
            detail1(6) = q1 * ka2 * datf(2)
            detail1(10) = q1 * ka2 * datf(2) * hw * hw / 2
            detail1(13) = q1 * ka2 * datf(2) * hw
        Else
            detail1(4) = gc * hw * (t1 + t2) / 2
            detail1(7) = gc * t1
            detail1(8) = gc * t2
            detail1(11) = gc * hw * hw * (t1 + 2 * t2) * datf(21) / 6
            detail1(14) = gc * hw * (t1 + t2) * datf(21) / 2
        End If
    End Sub

    ''' <summary>
    ''' Writes one load case as XML through XmlMod. It writes inputs in datf units, the
    ''' earth-pressure method, stability results and, for the cantilever type, one Place element per
    ''' position plus the bar materials in use. ReadXml reads the same element names back.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter, ByVal load_flg As Integer)
        Dim used() As Integer
        Dim prop, txt As String
        Dim i, j As Integer
        Dim method As Integer
        Dim pos_name() As String
        Dim res(40) As Double
        Dim rs(5, 3) As Double
        Dim vmax, vmin As Double
        pos_name = New String() {"壁体基部", "壁体中間", "底版前部", "底版後部"}
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        prop = XmlMod.MakeStrProp("ID", CStr(load_flg))
        If load_flg = 0 Then
            txt = "常時"
            For i = 0 To A_RES13
                res(i) = res1(i)
            Next
            For i = 0 To 5
                For j = 0 To 3
                    rs(i, j) = res2(i, j)
                Next
            Next
        Else
            txt = "地震時"
            For i = 0 To A_RES13
                res(i) = res3(i)
            Next
            For i = 0 To 5
                For j = 0 To 3
                    rs(i, j) = res4(i, j)
                Next
            Next
        End If
        XmlMod.PutElement(sw, "状態", prop, txt, 1, 0)
        If opt(14) = 0 Then
            txt = "反力式"
        Else
            txt = "重力式"
        End If
        prop = XmlMod.MakeStrProp("ID", CStr(opt(14)))
        XmlMod.PutElement(sw, "形状", prop, txt, 1, 0)
        XmlMod.PutElement(sw, "H1", "", datf(4).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "H2", "", datf(5).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "L1", "", datf(6).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "L2", "", datf(7).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "T1", "", datf(8).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "T2", "", datf(9).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "T3", "", datf(15).ToString("#####0"), 1, 1)
        XmlMod.PutElement(sw, "D1", "", datf(10).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "D2", "", datf(11).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "dt1", "", datf(12).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "dt2", "", datf(13).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "壁体の設計位置", "", datf(14).ToString("#0.00"), 1, 0)
        If opt(16) > 0 Then
            XmlMod.PutTagOpen(sw, "すべり止め突起", "", 1)
            XmlMod.PutElement(sw, "L", "", datf(22).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "φ", "", datf(23).ToString("#####0.0"), 2, 0)
            XmlMod.PutElement(sw, "c", "", datf(24).ToString("#####0.0"), 2, 0)
            XmlMod.PutTagClose(sw, "すべり止め突起", 1)
        End If
        XmlMod.PutElement(sw, "β", "", datf(16).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "H0", "", datf(27).ToString("###0.00"), 1, 0)
        XmlMod.PutElement(sw, "γ", "", datf(3).ToString("####0.0"), 1, 0)
        XmlMod.PutElement(sw, "表面載荷", "", datf(2).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "摩擦係数", "", datf(1).ToString("###0.00"), 1, 0)
        XmlMod.PutElement(sw, "fe", "", datf(18).ToString("#####0"), 1, 0)
        If opt(17) > 0 Then
            XmlMod.PutTagOpen(sw, "前面土の受動土圧", "", 1)
            XmlMod.PutElement(sw, "γ", "", datf(25).ToString("#####0.0"), 2, 0)
            XmlMod.PutElement(sw, "φ", "", datf(26).ToString("#####0.0"), 2, 0)
            XmlMod.PutTagClose(sw, "前面土の受動土圧", 1)
        End If
        If opt(13) > 0 Then
            XmlMod.PutElement(sw, "前面土の重量", "", "", 1, 0)
        End If
        If opt(15) > 0 Then
            XmlMod.PutElement(sw, "設計震度", "", datf(21).ToString("###0.00"), 1, 0)
        End If
        ' Method numbers: 0 direct, 1 Coulomb, 2 Rankine, 3 trial wedge, and 4 for the seismic
        ' page's Mononobe–Okabe label. ReadXml accepts the attribute only from a state 0 record.
        If opt(12) > 0 Or load_flg = 1 Then
            If opt(12) = 3 Then
                txt = "試行くさび法"
                method = 3
            ElseIf load_flg = 1 Then
                txt = "物部・岡部式による"
                method = 4
            ElseIf opt(12) = 1 Then
                txt = "クーロン土圧式"
                method = 1
            ElseIf opt(12) = 2 Then
                txt = "ランキン土圧式"
                method = 2
            End If
            prop = XmlMod.MakeStrProp("Method", CStr(method))
            XmlMod.PutElement(sw, "土圧係数の計算", prop, txt, 1, 0)
            XmlMod.PutElement(sw, "φ", "", datf(17).ToString("#####0.0"), 1, 0)
        Else
            prop = XmlMod.MakeStrProp("Method", "0")
            XmlMod.PutElement(sw, "土圧係数の計算", prop, "直接入力", 1, 0)
            XmlMod.PutElement(sw, "土圧係数", "", datf(0).ToString("##0.00"), 1, 0)
        End If
        XmlMod.PutElement(sw, "安定計算用の土圧係数", "", res(0).ToString("#0.000"), 1, 0)
        If opt(14) = 0 Then
            XmlMod.PutElement(sw, "壁体計算用の土圧係数", "", res(31).ToString("#0.000"), 1, 0)
        End If
        XmlMod.PutElement(sw, "追加重量", "", datf(28).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "W1", "", res(1).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "W2", "", res(2).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "W3", "", res(3).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "W4", "", res(26).ToString("#####0.0"), 1, 0)
        txt = (res(0) * datf(3) * res(16) * res(16) / 2).ToString("###0.0")
        XmlMod.PutElement(sw, "PA", "", txt, 1, 1)
        XmlMod.PutElement(sw, "PH", "", res(5).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "PV", "", res(18).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "θ", "", res(17).ToString("#####0.0"), 1, 0)
        If load_flg = 0 Then
            txt = (res(0) * datf(2) * res(16)).ToString("####0.0")
            XmlMod.PutElement(sw, "PAd", "", txt, 1, 1)
            XmlMod.PutElement(sw, "PHd", "", res(6).ToString("#####0.0"), 1, 0)
            XmlMod.PutElement(sw, "PVd", "", res(19).ToString("#####0.0"), 1, 0)
        Else
            XmlMod.PutElement(sw, "PE", "", res(6).ToString("#####0.0"), 1, 0)
        End If
        XmlMod.PutElement(sw, "Mt", "", res(8).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "Mr", "", res(9).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "d", "", res(12).ToString("###0.00"), 1, 0)
        XmlMod.PutElement(sw, "e", "", res(13).ToString("###0.00"), 1, 0)
        XmlMod.PutElement(sw, "e_L", "", res(25).ToString("###0.00"), 1, 0)
        ' σmax/σmin are ordered by value, since either the toe or the heel pressure can be the
        ' larger.
        If res(14) > res(15) Then
            vmax = res(14)
            vmin = res(15)
        Else
            vmax = res(15)
            vmin = res(14)
        End If
        XmlMod.PutElement(sw, "σmax", "", vmax.ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "σmin", "", vmin.ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "転倒安全率", "", res(10).ToString("##0.00"), 1, 0)
        ' Hr is the same total sliding resistance the printed breakdown shows: base friction or
        ' key resistances, plus the passive resistance.
        If opt(16) = 0 Then
            vmax = datf(1) * res(4)
        Else
            vmax = res(29) + res(30)
        End If
        vmax += res(28)
        XmlMod.PutElement(sw, "Hr", "", vmax.ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "Hr1", "", res(28).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "滑動安全率", "", res(11).ToString("##0.00"), 1, 0)
        used = New Integer(5) {}
        For i = 0 To 5
            used(i) = 0
        Next
        ' Positions with no slab length are written with Status 0 and no children, so ReadXml's
        ' pos stays at the last named Place.
        If opt(14) = 0 Then
            For i = 0 To 3
                If i = 2 And datf(6) < 0.1 Then
                    method = 0
                ElseIf i = 3 And datf(7) < 0.1 Then
                    method = 0
                Else
                    method = 1
                End If
                prop = XmlMod.MakeStrProp("Status", CStr(method))
                prop &= XmlMod.MakeStrProp("Name", pos_name(i))
                XmlMod.PutTagOpen(sw, "Place", prop, 1)
                If method > 0 Then
                    XmlMod.PutElement(sw, "M", "", rs(0, i).ToString("####0.0"), 2, 0)
                    XmlMod.PutElement(sw, "Q", "", rs(2, i).ToString("####0.0"), 2, 0)
                    XmlMod.PutElement(sw, "at", "", rs(1, i).ToString("#####0"), 2, 0)
                    XmlMod.PutElement(sw, "検定比", "", rs(5, i).ToString("###0.00"), 2, 0)
                    If bar_pla(i) > 0 Then
                        txt = kei(bar_pla(4 + i)) & at_n(bar_pla(8 + i))
                    Else
                        txt = "-"
                    End If
                    XmlMod.PutElement(sw, "配筋", "", txt, 2, 0)
                    ' j from 0 to 5 covers D10 through D25. InStr with a binary compare flags each
                    ' size whose name appears in the arrangement text, e.g. D13D16@150 marks D13
                    ' and D16.
                    For j = 0 To 5
                        If InStr(txt, bar_d_c(j), CompareMethod.Binary) > 0 Then
                            used(j) = 1
                        End If
                    Next
                End If
                XmlMod.PutTagClose(sw, "Place", 1)
            Next
            XmlMod.PutElement(sw, "τ壁体", "", rs(4, 0).ToString("###0.00"), 1, 0)
            If rs(4, 2) > rs(4, 3) Then
                vmax = rs(4, 2)
            Else
                vmax = rs(4, 3)
            End If
            XmlMod.PutElement(sw, "τ底版", "", vmax.ToString("###0.00"), 1, 0)
            prop = ""
            For i = 0 To 5
                If used(i) > 0 Then
                    prop &= XmlMod.MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
                End If
            Next
            XmlMod.PutElement(sw, "鉄筋材料", prop, "", 1, 0)
        End If
        ' The concrete element carries γc as an attribute and Fc in its text, which ReadXml passes
        ' to XmlMod.SetConcreteData.
        prop = XmlMod.MakeStrProp("γ", datf(20).ToString("##0.0"))
        txt = "Fc" & datf(19).ToString("###")
        XmlMod.PutElement(sw, "コンクリート材料", prop, txt, 1, 0)
    End Sub

    ''' <summary>
    ''' Reads one record and returns 1 at the closing Record tag. It returns 0 when the stream ends
    ''' first or any exception is raised. Start tags set flags and the current element name, and
    ''' text nodes are assigned by that name. grp marks the key group (1) or the front-soil group
    ''' (2), so the shared names φ, γ, L and c go to the right datf slot.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim con_kind, nbar, npitch As Integer
        Dim i As Integer
        Dim state As Integer = 0
        Dim pos As Integer
        Dim pos_name() As String
        Dim grp As Integer = -1
        pos = 0
        Dim elem, txt As String
        pos_name = New String() {"壁体基部", "壁体中間", "底版前部", "底版後部"}
        elem = ""
        Try
            ' With no resolver, the reader does not fetch external resources such as DTDs
            ' referenced by the file.
            reader.XmlResolver = Nothing
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    elem = reader.Name
                    Select Case elem
                        Case "状態"
                            state = XmlMod.GetIntAttr(reader, "ID")
                        Case "形状"
                            opt(14) = XmlMod.GetIntAttr(reader, "ID")
                        Case "すべり止め突起"
                            grp = 1
                            ' ReadXml only sets opt(13), opt(15), opt(16) and opt(17) and never
                            ' clears them, so a record without them keeps the values already
                            ' present.
                            opt(16) = 1
                        Case "前面土の受動土圧"
                            grp = 2
                            opt(17) = 1
                        Case "前面土の重量"
                            opt(13) = 1
                        Case "コンクリート材料"
                            datf(20) = XmlMod.GetFloatAttr(reader, "γ")
                        ' Only the normal record (state 0) sets opt(12), because a seismic record
                        ' may carry method 4, which is not an opt(12) value.
                        Case "土圧係数の計算"
                            If state = 0 Then
                                opt(12) = XmlMod.GetIntAttr(reader, "Method")
                            End If
                        ' Place selects pos for the 配筋 text that follows. An unmatched or missing
                        ' name keeps the previous position.
                        Case "Place"
                            For i = 0 To 3
                                If pos_name(i) = XmlMod.GetStrAttr(reader, "Name") Then
                                    pos = i
                                    Exit For
                                End If
                            Next
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    txt = reader.Value
                    Select Case elem
                        Case "Name"
                            title = txt
                        Case "H1"
                            datf(4) = RCS8.StrToFloat(txt)
                        Case "H2"
                            datf(5) = RCS8.StrToFloat(txt)
                        Case "L1"
                            datf(6) = RCS8.StrToFloat(txt)
                        Case "L2"
                            datf(7) = RCS8.StrToFloat(txt)
                        Case "T1"
                            datf(8) = RCS8.StrToFloat(txt)
                        Case "T2"
                            datf(9) = RCS8.StrToFloat(txt)
                        Case "T3"
                            datf(15) = RCS8.StrToFloat(txt)
                        Case "D1"
                            datf(10) = RCS8.StrToFloat(txt)
                        Case "D2"
                            datf(11) = RCS8.StrToFloat(txt)
                        Case "dt1"
                            datf(12) = RCS8.StrToFloat(txt)
                        Case "dt2"
                            datf(13) = RCS8.StrToFloat(txt)
                        Case "壁体の設計位置"
                            datf(14) = RCS8.StrToFloat(txt)
                        Case "L"
                            If grp = 1 Then
                                datf(22) = RCS8.StrToFloat(txt)
                            End If
                        Case "φ"
                            If grp = -1 Then
                                datf(17) = RCS8.StrToFloat(txt)
                            ElseIf grp = 1 Then
                                datf(23) = RCS8.StrToFloat(txt)
                            ElseIf grp = 2 Then
                                datf(26) = RCS8.StrToFloat(txt)
                            End If
                        Case "c"
                            If grp = 1 Then
                                datf(24) = RCS8.StrToFloat(txt)
                            End If
                        Case "β"
                            datf(16) = RCS8.StrToFloat(txt)
                        Case "H0"
                            datf(27) = RCS8.StrToFloat(txt)
                        Case "γ"
                            If grp = -1 Then
                                datf(3) = RCS8.StrToFloat(txt)
                            ElseIf grp = 2 Then
                                datf(25) = RCS8.StrToFloat(txt)
                            End If
                        Case "土圧係数"
                            datf(0) = RCS8.StrToFloat(txt)
                        Case "表面載荷"
                            datf(2) = RCS8.StrToFloat(txt)
                        Case "摩擦係数"
                            datf(1) = RCS8.StrToFloat(txt)
                        Case "fe"
                            datf(18) = RCS8.StrToFloat(txt)
                        Case "設計震度"
                            datf(21) = RCS8.StrToFloat(txt)
                            ' A seismic coefficient element turns the seismic case on.
                            opt(15) = 1
                        Case "追加重量"
                            datf(28) = RCS8.StrToFloat(txt)
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(txt, con_kind, datf(19))
                        Case "配筋"
                            ' Each arrangement text sets the kei and pitch indices of the current
                            ' position. The mode entry opt(3·pos) is left as it was.
                            SetBarList(txt, nbar, npitch)
                            opt(1 + pos * 3) = nbar
                            opt(2 + pos * 3) = npitch
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    Select Case reader.Name
                        Case "すべり止め突起"
                            grp = -1
                        Case "前面土の受動土圧"
                            grp = -1
                        ' The closing Record tag ends the record. Elements after it stay unread
                        ' until the next call.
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

    Private Sub SetBarList(ByVal strBar As String, ByRef nBar As Integer, ByRef nPitch As Integer)
        nBar = 0
        nPitch = -1
        Dim i As Integer
        Dim p As Integer = strBar.LastIndexOf("@")
        If p > 0 Then
            Dim s As String = strBar.Substring(0, p)
            For i = 0 To 8
                If s = Trim(kei(i)) Then
                    nBar = i
                    Exit For
                End If
            Next
            s = Trim(Mid(strBar, p + 1, 4))
            For i = 0 To 10
                If s = Trim(at_n(i)) Then
                    nPitch = i
                    Exit For
                End If
            Next
        End If
        If nPitch = -1 Then
            nPitch = 11
        End If
    End Sub

End Module
