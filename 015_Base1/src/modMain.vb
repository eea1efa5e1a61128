' Designs a reinforced-concrete footing under one column. Main gates start-up on SetUserInfo and
' opens frmMain. DoCalc validates the inputs held in the shared arrays datf, dati1 and dati2, then
' computes long- and short-term contact pressures, slab moments and shears, punching shear and bar
' requirements, and stores them in resf and resi. CalcStr does the pressure and face-force work
' for one direction and is called twice per load case; CalcMat runs after both cases to size bars
' and check bond. PrintData with PrintShape, and WriteXml, read resf, resi and the dati2 flags
' DoCalc sets, so DoCalc must run before them; ReadXml fills the inputs back from XML.
Option Strict Off
Option Explicit On

Module modMain

    ''' <summary>
    ''' JOB_ID1 and JOB_ID2 are the two values handed to SetUserInfo in Main.
    ''' </summary>
    Public Const JOB_NAME As String = "独立基礎の設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 10

    ''' <summary>
    ''' Upper bounds of the shared arrays; a VB array declared with bound n has n+1 elements, so
    ''' datf runs from 0 to 22.
    ''' </summary>
    Public Const A_DATF As Integer = 22
    Public Const A_DATI1 As Integer = 1
    Public Const A_DATI2 As Integer = 22
    Public Const A_RESF As Integer = 35
    Public Const A_RESI As Integer = 1
    Public Const A_KEI_MAT As Integer = 10

    ''' <summary>
    ''' bar_d_c and bar_at share one index per bar size, so bar_at(k) is the area used for bar
    ''' bar_d_c(k), for example index 2 gives D16 with 199; bar_m_c is indexed by the material index
    ''' stored in kei_mat.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    ''' <summary>
    ''' Allowable bar stress indexed by material index and load case, column 0 long term and column
    ''' 1 short term, as CalcMat reads it.
    ''' </summary>
    Public bar_ft(3, 2) As Double

    ''' <summary>
    ''' Input arrays: in datf, 2 and 3 are plan sizes Lx and Ly, 4 and 5 thicknesses D1 and D2, 6
    ''' and 7 column sizes Ax and Ay, 8 dt, 9 Df, 10 fe, 11 to 14 moments, 15 and 16 column offsets,
    ''' 17 Fc and 18 unit weight; dati1 holds designed bar counts for X and Y; dati2 holds option
    ''' flags, bar-size indices 1 and 2, and flags DoCalc writes back.
    ''' </summary>
    Public datf(A_DATF) As Double
    Public dati1(A_DATI1) As Integer
    Public dati2(A_DATI2) As Integer

    ''' <summary>
    ''' Row 0 is long term and row 1 short term. In resf: 0 axial, 1 self weight, 2 total, 4 and 6
    ''' moments, 5 and 7 bar areas, 8 and 10 shears, 9 and 11 bond stresses, 12 and 13 shear
    ''' stresses, 14 and 15 punching demand and capacity, 18 to 25 moment, eccentricity and edge
    ''' pressures per direction, 26 and 27 allowables, 28 and 29 minimum and maximum pressure. resi
    ''' holds required bar counts for X and Y.
    ''' </summary>
    Public resf(1, A_RESF) As Double
    Public resi(1, A_RESI) As Integer
    ''' <summary>
    ''' Material index per bar-size index, set by ReadXml from the attributes of the 鉄筋材料 element.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer

    Public title As String

    ''' <summary>
    ''' Stays -1 until DoCalc first runs; DoCalc resets it to 0 and sets 1 to 7 when it rejects the
    ''' input.
    ''' </summary>
    Public err_num As Integer = -1

    ''' <summary>
    ''' Start-up stops before any window appears when SetUserInfo returns False; visual styles are
    ''' enabled before the form is created so its controls use them.
    ''' </summary>
    <STAThread()>
    Public Sub Main()

        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 0 with no results when validation fails, err_num telling which check, and 1 once
    ''' both load cases are processed; problems found during the calculation are recorded as a
    ''' warning code in dati2(11) instead of stopping it.
    ''' </summary>
    Public Function DoCalc() As Integer

        Dim l0 As Double, l1 As Double

        Dim i, j, imax, bmax, smax, ssmax, n_mat, e_num As Integer
        Dim px, py, c0, d1, e0, e1, ex, ey As Double
        Dim arr_mt(7) As Double, opt_str(7) As Double

        DoCalc = 0
        err_num = 0

        ' Results of the previous run are cleared first, so a load case skipped below leaves zeros
        ' rather than stale values.
        For j = 0 To 1
            For i = 0 To A_RESF
                resf(j, i) = 0
            Next i
            For i = 0 To A_RESI
                resi(j, i) = 0
            Next i
        Next j

        ' Checks run in a fixed order and only the first failure is reported: 1 plan size, 2
        ' thickness D1, 3 Fc, 4 column larger than footing, 5 dt deeper than D1, 6 column size
        ' zero. Anything below the 0.001 tolerance counts as zero.
        If datf(2) < 0.001 Or datf(3) < 0.001 Then
            err_num = 1
        ElseIf datf(4) < 0.001 Then
            err_num = 2
        ElseIf datf(17) < 0.001 Then
            err_num = 3
        ElseIf datf(6) > datf(2) Or datf(7) > datf(3) Then
            err_num = 4
        ElseIf datf(8) > datf(4) Then
            err_num = 5
        ElseIf datf(6) < 0.001 Or datf(7) < 0.001 Then
            err_num = 6
        End If

        If err_num > 0 Then
            Exit Function
        End If

        imax = 0
        smax = 0
        bmax = 0
        ssmax = 0

        ' Lengths are multiplied by 0.001 here and below, turning the millimetre inputs into
        ' metres for the force calculations; px and py are the plan sides.
        px = 0.001 * datf(2)
        py = 0.001 * datf(3)

        ' ex and e0 are the overhangs on either side of the column in X, shifted by the offset
        ' datf(15): Lx 2000, Ax 500 and offset 100 give 0.85 and 0.65. ey and e1 do the same in Y
        ' with datf(16).
        ex = 0.001 * ((datf(2) - datf(6)) / 2 + datf(15))
        ey = 0.001 * ((datf(3) - datf(7)) / 2 + datf(16))

        e0 = 0.001 * ((datf(2) - datf(6)) / 2 - datf(15))
        e1 = 0.001 * ((datf(3) - datf(7)) / 2 - datf(16))

        ' A negative overhang means the offset pushes the column past the footing edge; more than
        ' 1 mm past is rejected as error 7.
        If ex < -0.001 Or e0 < -0.001 Or ey < -0.001 Or e1 < -0.001 Then
            err_num = 7
            Exit Function
        End If

        'Check moment
        Dim mlx, mex, mly, mey As Double

        ' Working copies, so the option below can drop one direction without changing the stored
        ' inputs that PrintData and WriteXml still show.
        mlx = datf(11)
        mex = datf(12)
        mly = datf(13)
        mey = datf(14)

        ' When both directions carry moment, dati2(10) set to 1 keeps only X and 2 keeps only Y;
        ' any other value keeps both, which leads into the biaxial pressure combination further
        ' down.
        If (System.Math.Abs(mlx) + System.Math.Abs(mex) > 0.001) And (System.Math.Abs(mly) + System.Math.Abs(mey) > 0.001) Then
            If dati2(10) = 1 Then
                mly = 0
                mey = 0
            ElseIf dati2(10) = 2 Then
                mlx = 0
                mex = 0
            End If
        End If

        ' Case flags: 16 enables the long-term case when NL is positive, 17 the short-term case
        ' when NE, MEx or MEy is non-zero. The loop below, CalcMat, PrintData and WriteXml all
        ' skip a case whose flag is 0.
        dati2(16) = 0
        dati2(17) = 0

        If datf(0) > 0.001 Then
            dati2(16) = 1
        End If

        If System.Math.Abs(datf(1)) > 0.001 Or System.Math.Abs(mex) > 0.001 Or System.Math.Abs(mey) > 0.001 Then
            dati2(17) = 1
        End If

        'self weight
        Dim qc As Double
        ' Self weight qc is zero when dati2(7) is 1. Without Df it is unit weight times plan area
        ' times the mean of D1 and D2: 24, 2 m by 2 m, 600 and 400 give 24*4*0.5 = 48. With Df it
        ' is the unit weight averaged with 16, times area times Df: Df 1000 gives 20*4*1 = 80.
        If dati2(7) = 1 Then
            qc = 0
        ElseIf datf(9) < 0.001 Then
            qc = datf(18) * px * py * 0.001 * (datf(4) + datf(5)) / 2
        Else
            qc = 0.5 * (datf(18) + 16) * px * py * 0.001 * datf(9)
        End If

        ' A non-zero n_mat from dati2(8) lets self weight enter the contact pressure, 0 keeps only
        ' the column load; opt_str(0) below and CalcStr follow the same choice.
        n_mat = dati2(8)
        If (System.Math.Abs(mlx) + System.Math.Abs(datf(15)) > 0.001) AndAlso (System.Math.Abs(mly) + System.Math.Abs(datf(16)) > 0.001) Then
            '二軸曲げの場合、N*e<Mtは、軸力による曲げを
            '負担することとし、接地圧の計算においては
            '軸力による逆方向の曲げは考慮しない。
            n_mat = 0
        End If

        ' Column sizes and effective depth D1 minus dt in metres, used by the punching check.
        Dim ax As Double, ay As Double, d As Double
        ax = 0.001 * datf(6)
        ay = 0.001 * datf(7)
        d = 0.001 * (datf(4) - datf(8))

        For j = 0 To 1

            If dati2(16 + j) = 0 Then
                Continue For
            End If

            resf(j, 0) = datf(j)

            ' The short-term case adds the long-term axial load and moments to NE, MEx and MEy, so
            ' row 1 holds the combined totals.
            If j = 0 Then
                'A : long term
                resf(j, 18) = mlx
                resf(j, 22) = mly
            Else
                'B : short term
                resf(j, 18) = mex
                resf(j, 22) = mey
                resf(j, 0) += datf(0)
                resf(j, 18) += mlx
                resf(j, 22) += mly
            End If
            ' resf(j,2) is the design axial load including self weight, the value PrintData and
            ' WriteXml report.
            resf(j, 1) = qc
            resf(j, 2) = resf(j, 0) + qc

            ' opt_str(0) is the mean contact pressure; opt_str(5) is the self-weight part of it,
            ' added back to the corner pressures later when n_mat is 0.
            If n_mat = 0 Then
                opt_str(0) = resf(j, 0) / px / py
            Else
                opt_str(0) = resf(j, 2) / px / py
            End If

            opt_str(5) = qc / px / py

            'Moment and Shear for ex-direction
            l0 = 0.001 * datf(6)
            l1 = 0.001 * datf(15)

            ' X direction: span px, width py, column length l0, offset l1 and overhangs ex and e0.
            ' A return above 0 means e/l reached 1/2, which counts toward warning 1; arr_mt then
            ' holds only the eccentricity.
            e_num = CalcStr(px, py, l0, ex, e0, l1, resf(j, 0), qc, resf(j, 18), dati2(3), n_mat, dati2(9), arr_mt)
            If (e_num > 0) Then
                imax += 1
            End If

            ' 19 keeps the eccentricity and 20, 21 the two edge pressures, which the biaxial step
            ' below may overwrite with corner values.
            resf(j, 19) = arr_mt(0)
            resf(j, 20) = arr_mt(1)
            resf(j, 21) = arr_mt(2)

            ' Design moment and shear are the larger of the two faces. If the larger is still
            ' below 0.001 the smaller is taken instead, so a negative moment stays in resf(j,4)
            ' and later sets the negative-moment warning.
            If (arr_mt(4) > arr_mt(6)) Then
                resf(j, 4) = arr_mt(4)
            Else
                resf(j, 4) = arr_mt(6)
            End If
            If (arr_mt(3) > arr_mt(5)) Then
                resf(j, 8) = arr_mt(3)
            Else
                resf(j, 8) = arr_mt(5)
            End If

            If (resf(j, 4) < 0.001) Then
                If (arr_mt(4) > arr_mt(6)) Then
                    resf(j, 4) = arr_mt(6)
                Else
                    resf(j, 4) = arr_mt(4)
                End If
            End If
            If (resf(j, 8) < 0.001) Then
                If (arr_mt(3) > arr_mt(5)) Then
                    resf(j, 8) = arr_mt(5)
                Else
                    resf(j, 8) = arr_mt(3)
                End If
            Else
                ' Shear stress on a section Ly wide and 7/8 of D1 minus dt deep: Q 300, Ly 2000
                ' and depth 500 give 1000*300/(2000*500*0.875) = 0.343, in the N/mm2 that
                ' PrintData labels. It stays 0 when the shear is not positive.
                resf(j, 12) = 1000 * resf(j, 8) / (datf(3) * (datf(4) - datf(8)) * 7 / 8)
            End If

            'Moment and Shear for ey-direction
            l0 = 0.001 * datf(7)
            l1 = 0.001 * datf(16)
            ' Y direction mirrors the X call with the spans swapped, the Y moment, overhangs ey
            ' and e1; its results go to 23 to 25, 6, 10 and 13.
            e_num = CalcStr(py, px, l0, ey, e1, l1, resf(j, 0), qc, resf(j, 22), dati2(3), n_mat, dati2(9), arr_mt)
            If (e_num > 0) Then
                imax += 1
            End If

            resf(j, 23) = arr_mt(0)
            resf(j, 24) = arr_mt(1)
            resf(j, 25) = arr_mt(2)

            If (arr_mt(4) > arr_mt(6)) Then
                resf(j, 6) = arr_mt(4)
            Else
                resf(j, 6) = arr_mt(6)
            End If
            If (arr_mt(3) > arr_mt(5)) Then
                resf(j, 10) = arr_mt(3)
            Else
                resf(j, 10) = arr_mt(5)
            End If

            If resf(j, 6) < 0.001 Then
                If arr_mt(4) > arr_mt(6) Then
                    resf(j, 6) = arr_mt(6)
                Else
                    resf(j, 6) = arr_mt(4)
                End If
            End If
            If resf(j, 10) < 0.001 Then
                If arr_mt(3) > arr_mt(5) Then
                    resf(j, 10) = arr_mt(5)
                Else
                    resf(j, 10) = arr_mt(3)
                End If
            Else
                resf(j, 13) = 1000 * resf(j, 10) / (datf(2) * (datf(4) - datf(8)) * 7 / 8)
            End If

            'Punching shear
            resf(j, 26) = ConcreteFs(datf(17), 0)
            ' The punching allowable is the value ConcreteFs returns for Fc; the short-term row
            ' uses 1.5 times it.
            If j = 1 Then resf(1, 26) *= 1.5

            '基礎面と柱の重なりを除いた面積
            c0 = ax * ay + d * (ax + ay) + 3.14159 * d * d / 4
            ' c0 is the area inside a line d/2 outside the column faces with rounded corners: a
            ' 0.5 by 0.5 column with d 0.5 gives 0.25 + 0.5 + 0.196 = 0.946. The check runs only
            ' when that area is smaller than the footing and the footing overhangs the column on
            ' both axes; otherwise 14 and 15 stay 0 and PrintData omits the line.
            If c0 < px * py And datf(3) - datf(7) > 0.001 And datf(2) - datf(6) > 0.001 Then

                'Length of periphery & characteristic length for punching shear
                '基礎面と柱の重なりを除いた周長
                l1 = 2 * (ax + ay) + 3.14159 * d

                ' For a tapered footing the depth at the critical line is interpolated linearly
                ' between D1 and D2 over the smaller of Lx-Ax and Ly-Ay, then reduced by dt,
                ' converted to metres and capped at d.
                If (datf(4) - datf(5)) > 0.001 Then
                    If datf(2) - datf(6) > datf(3) - datf(7) Then
                        d1 = datf(5) + (datf(4) - datf(5)) * (1 - 1000 * d / (datf(3) - datf(7))) - datf(8)
                    Else
                        d1 = datf(5) + (datf(4) - datf(5)) * (1 - 1000 * d / (datf(2) - datf(6))) - datf(8)
                    End If

                    d1 = 0.001 * d1
                    If d1 > d Then d1 = d
                Else
                    d1 = d
                End If

                ' Where the footing is narrower than the column plus d, the perimeter is cut by
                ' the sides that would fall outside it.
                If datf(2) < datf(6) + 1000 * d Then
                    l1 = l1 - 2 * (ay + d)
                End If

                If datf(3) < datf(7) + 1000 * d Then
                    l1 = l1 - 2 * (ax + d)
                End If

                ' Demand is the column load times the share of plan area outside c0. Capacity is
                ' perimeter times 7/8 d1 times 1.5 times the allowable, times 1000: perimeter
                ' 3.57, d1 0.5 and allowable 0.7 give 1000*3.57*0.4375*1.5*0.7 = 1640.
                resf(j, 14) = resf(j, 0) * (px * py - c0) / (px * py)

                resf(j, 15) = 1000 * l1 * (d1 * 7 / 8) * 1.5 * resf(j, 26)
                ' A perimeter cut below zero gives a negative capacity; both values are then
                ' zeroed so the check is not shown.
                If resf(j, 15) < 0 Then
                    resf(j, 14) = 0
                    resf(j, 15) = 0
                End If
            End If

            ' Biaxial combination, only when both directions have an eccentricity and the mean
            ' pressure is positive: each edge pressure becomes its ratio to the mean minus 1, the
            ' X and Y ratios are added at each corner, and the corner pressure is the mean times
            ' one plus that sum.
            If System.Math.Abs(resf(j, 19)) > 0.001 And System.Math.Abs(resf(j, 23)) > 0.001 And opt_str(0) > 0.001 Then
                If n_mat = 0 Then
                    opt_str(1) = (resf(j, 20) - opt_str(5)) / opt_str(0) - 1
                    opt_str(2) = (resf(j, 21) - opt_str(5)) / opt_str(0) - 1
                    opt_str(3) = (resf(j, 24) - opt_str(5)) / opt_str(0) - 1
                    opt_str(4) = (resf(j, 25) - opt_str(5)) / opt_str(0) - 1
                Else
                    opt_str(1) = resf(j, 20) / opt_str(0) - 1
                    opt_str(2) = resf(j, 21) / opt_str(0) - 1
                    opt_str(3) = resf(j, 24) / opt_str(0) - 1
                    opt_str(4) = resf(j, 25) / opt_str(0) - 1
                End If

                ' Same-sign eccentricities pair the first X edge with the first Y edge, opposite
                ' signs pair them crosswise. Mean 100, X edges 150 and 50 (0.5, -0.5), Y edges 130
                ' and 70 (0.3, -0.3) with same sign give corners 180 and 20. A ratio sum above 1
                ' counts toward warning 4.
                If resf(j, 19) * resf(j, 23) > 0 Then
                    resf(j, 20) = (1 + opt_str(1) + opt_str(3)) * opt_str(0)
                    resf(j, 24) = resf(j, 20)
                    resf(j, 21) = (1 + opt_str(2) + opt_str(4)) * opt_str(0)
                    resf(j, 25) = resf(j, 21)
                    If opt_str(1) + opt_str(3) > 1 Or opt_str(2) + opt_str(4) > 1 Then
                        smax += 1
                    End If
                Else
                    resf(j, 20) = (1 + opt_str(1) + opt_str(4)) * opt_str(0)
                    resf(j, 25) = resf(j, 20)
                    resf(j, 21) = (1 + opt_str(2) + opt_str(3)) * opt_str(0)
                    resf(j, 24) = resf(j, 21)
                    If opt_str(1) + opt_str(4) > 1 Or opt_str(2) + opt_str(3) > 1 Then
                        smax += 1
                    End If
                End If

                ' With n_mat 0 the self-weight pressure was kept out of the ratios and is added
                ' back here; negative corners are then clipped to 0.
                If n_mat = 0 Then
                    resf(j, 20) += opt_str(5)
                    resf(j, 21) += opt_str(5)
                    resf(j, 24) += opt_str(5)
                    resf(j, 25) += opt_str(5)
                End If
                If resf(j, 20) < 0 Then resf(j, 20) = 0
                If resf(j, 21) < 0 Then resf(j, 21) = 0
                If resf(j, 24) < 0 Then resf(j, 24) = 0
                If resf(j, 25) < 0 Then resf(j, 25) = 0

            End If

            ' bmax counts a negative design moment in either direction, ssmax any pressure at or
            ' near zero.
            If resf(j, 4) < -0.001 Or resf(j, 6) < -0.001 Then
                bmax += 1
            End If
            If resf(j, 20) < 0.001 Or resf(j, 21) < 0.001 Or resf(j, 24) < 0.001 Or resf(j, 25) < 0.001 Then
                ssmax += 1
            End If

            ' Minimum and maximum over the four pressures 20, 21, 24 and 25; the minimum starts at
            ' 100000 so any pressure replaces it, the maximum at 0.
            resf(j, 28) = 100000
            resf(j, 29) = 0
            For i = 20 To 21
                If resf(j, i) < resf(j, 28) Then
                    resf(j, 28) = resf(j, i)
                End If
                If resf(j, i) > resf(j, 29) Then
                    resf(j, 29) = resf(j, i)
                End If
            Next i
            For i = 24 To 25
                If resf(j, i) < resf(j, 28) Then
                    resf(j, 28) = resf(j, i)
                End If
                If resf(j, i) > resf(j, 29) Then
                    resf(j, 29) = resf(j, i)
                End If
            Next i

        Next j

        ' CalcMat reads the moments and shears of both cases computed above, so it runs after the
        ' loop.
        Call CalcMat()

        ' Allowable compared with the bond stresses 9 and 11, taken from ConcreteFa, cut to 0.8
        ' times when dati2(13) is 1 (PrintData then labels it 0.8fa); the short-term row is 1.5
        ' times the long-term one.
        resf(0, 27) = ConcreteFa(datf(17), 0)
        If dati2(13) = 1 Then resf(0, 27) *= 0.8
        resf(1, 27) = 1.5 * resf(0, 27)

        ' Only one warning is kept, in this priority: 1 e/l beyond 1/2, 2 zero or negative
        ' pressure, 3 negative moment, 4 biaxial ratio over the limit; PrintData prints the
        ' message for it.
        dati2(11) = 0
        If imax > 0 Then
            dati2(11) = 1
        ElseIf ssmax > 0 Then
            dati2(11) = 2
        ElseIf bmax > 0 Then
            dati2(11) = 3
        ElseIf smax > 0 Then
            dati2(11) = 4
        End If

        ' A positive dati2(12) makes PrintData print the bond row.
        dati2(12) = 1

        ' The material reported is that of the smaller of the two bar-size indices.
        If dati2(1) < dati2(2) Then
            dati2(15) = kei_mat(dati2(1))
        Else
            dati2(15) = kei_mat(dati2(2))
        End If

        DoCalc = 1

    End Function

    ''' <summary>
    ''' Pressure and face forces along one direction of span l and width l0, with column length a,
    ''' overhangs b and c, offset e0, axial an0, self weight an1 and moment am. opt0 above 0 turns
    ''' eccentricity on, opt1 decides whether self weight enters the eccentricity and pressure, opt2
    ''' whether it stays in the face forces. rsl gets 0 eccentricity, 1 and 2 edge pressures, 3 and
    ''' 4 shear and moment at the b face, 5 and 6 at the c face. Returns 1 when e/l reaches 1/2,
    ''' else 0.
    ''' </summary>
    Private Function CalcStr(ByVal l As Double, ByVal l0 As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal e0 As Double, ByVal an0 As Double, ByVal an1 As Double, ByVal am As Double, ByVal opt0 As Integer, ByVal opt1 As Integer, ByVal opt2 As Integer, ByRef rsl() As Double) As Integer

        Dim i As Integer
        Dim d As Double, t As Double, n As Double
        Dim pa0 As Double, pa1 As Double, p As Double
        Dim q0 As Double, q1 As Double, q2 As Double

        ' rsl is zeroed first, so an early return leaves zeros except what was set before it.
        For i = 0 To 6
            rsl(i) = 0
        Next i

        ' Uniform pressures of load and self weight over the plan; a total near zero returns at
        ' once with rsl all 0.
        pa0 = an0 / (l * l0)
        pa1 = an1 / (l * l0)
        p = pa0 + pa1

        If (System.Math.Abs(p) < 0.001) Then
            Return 0
        End If

        ' No offset and no moment: uniform pressure p. The b-face shear is pressure times b times
        ' width, using only pa0 when opt2 is 0, and the moment is that shear times b/2; the c face
        ' takes the same values, as b and c are equal without offset.
        If System.Math.Abs(e0) < 0.001 And System.Math.Abs(am) < 0.001 Then
            rsl(1) = p
            rsl(2) = p
            If opt2 = 0 Then
                rsl(3) = pa0 * b * l0
            Else
                rsl(3) = p * b * l0
            End If
            rsl(5) = rsl(3)
            rsl(4) = rsl(3) * b / 2
            rsl(6) = rsl(4)

        Else

            ' Eccentricity d is offset plus M/N; with opt1 non-zero both terms are taken over the
            ' total including self weight. t is |d|/l, so 0.2 on a 2 m span gives t 0.1.
            If opt0 > 0 Then
                If opt1 = 0 Then
                    d = e0 + am / an0
                Else
                    d = e0 * an0 / (an0 + an1) + am / (an0 + an1)
                End If

                t = System.Math.Abs(d / l)
                rsl(0) = d
            Else
                rsl(0) = 0
                d = 0
                t = 0
            End If

            ' At t of 1/2 or more the resultant lies outside the base and no pressure is computed;
            ' only rsl(0) is kept.
            If (t >= 0.5) Then
                Return (1)

            ElseIf (t <= 1 / 6) Then

                ' Within the middle third the pressure is trapezoidal with edges (1 ± 6t) times
                ' the mean, so t 0.1 gives 1.6 and 0.4 times. Negative d, or eccentricity turned
                ' off, puts the larger edge rsl(1) at the b end.
                If (d < 0 Or opt0 = 0) Then

                    If (opt1 = 0) Then
                        rsl(1) = (1 + 6 * t) * pa0 + pa1
                        rsl(2) = (1 - 6 * t) * pa0 + pa1
                    Else
                        rsl(1) = (1 + 6 * t) * p
                        rsl(2) = (1 - 6 * t) * p
                    End If

                    ' Line loads q0 and q2 at the b and c ends; q1 is the linearly interpolated
                    ' value at the column face, and shear and moment follow as the trapezoid area
                    ' and its moment about that face.
                    q0 = rsl(1) * l0
                    q2 = rsl(2) * l0
                    q1 = q2 + (q0 - q2) * (a + c) / l
                    rsl(3) = q1 * b + (q0 - q1) * b / 2
                    rsl(4) = q1 * b * b / 2 + (q0 - q1) * b * b / 3

                    q1 = q2 + (q0 - q2) * c / l
                    rsl(5) = q2 * c + (q1 - q2) * c / 2
                    rsl(6) = q2 * c * c / 2 + (q1 - q2) * c * c / 6

                Else

                    ' Positive d reverses the gradient so the larger edge rsl(2) is at the c end;
                    ' the face forces are the same trapezoid sums taken from the other end.
                    If (opt1 = 0) Then
                        rsl(1) = (1 - 6 * t) * pa0 + pa1
                        rsl(2) = (1 + 6 * t) * pa0 + pa1
                    Else
                        rsl(1) = (1 - 6 * t) * p
                        rsl(2) = (1 + 6 * t) * p
                    End If

                    q0 = rsl(1) * l0
                    q2 = rsl(2) * l0
                    q1 = q0 + (q2 - q0) * (b) / l
                    rsl(3) = q0 * b + (q1 - q0) * b / 2
                    rsl(4) = q0 * b * b / 2 + (q1 - q0) * b * b / 6

                    q1 = q0 + (q2 - q0) * (a + b) / l
                    rsl(5) = q1 * c + (q2 - q1) * c / 2
                    rsl(6) = q1 * c * c / 2 + (q2 - q1) * c * c / 3

                End If
            Else
                't > 1/6
                n = 3 * l * (1 / 2 - t)

                ' Beyond the middle third only part of the base is in contact: n = 3l(1/2 - t) is
                ' the contact length and the peak is 2/(3(1/2 - t)) times the mean, so t 0.25 on l
                ' 2 gives n 1.5 and 2.67 times. The triangle starts at the b end for negative d
                ' and at the c end otherwise.
                If d < 0 Then
                    If opt1 = 0 Then
                        rsl(1) = (2 / (3 * (1 / 2 - t))) * pa0 + pa1
                    Else
                        rsl(1) = (2 / (3 * (1 / 2 - t))) * p
                    End If
                    q0 = rsl(1) * l0
                    ' When contact ends before the column face the shear is the whole triangle
                    ' with moment arm b - n/3; otherwise a trapezoid up to the face is taken, and
                    ' the far face gets a triangle only when contact reaches past the column (n
                    ' above b + a).
                    If n < b Then
                        rsl(3) = q0 * n / 2
                        rsl(4) = rsl(3) * (b - n / 3)
                    Else
                        q2 = q0 * (n - b) / n
                        rsl(3) = q2 * b + (q0 - q2) * b / 2
                        rsl(4) = q2 * b * b / 2 + (q0 - q2) * b * b / 3
                        If n > b + a Then
                            q2 = q0 * (n - b - a) / n
                            rsl(5) = q2 * (n - b - a) / 2
                            rsl(6) = rsl(5) * (n - b - a) / 3
                        End If
                    End If

                Else
                    If opt1 = 0 Then
                        rsl(2) = (2 / (3 * (1 / 2 - t))) * pa0 + pa1
                    Else
                        rsl(2) = (2 / (3 * (1 / 2 - t))) * p
                    End If
                    q0 = rsl(2) * l0
                    If n < c Then
                        rsl(5) = q0 * n / 2
                        rsl(6) = rsl(5) * (c - n / 3)
                    Else
                        q2 = q0 * (n - c) / n
                        rsl(5) = q2 * c + (q0 - q2) * c / 2
                        rsl(6) = q2 * c * c / 2 + (q0 - q2) * c * c / 3
                        If (n > c + a) Then
                            q2 = q0 * (n - c - a) / n
                            rsl(3) = q2 * (n - c - a) / 2
                            rsl(4) = rsl(3) * (n - c - a) / 3
                        End If
                    End If
                End If

            End If

            ' With opt2 0 the uniform self-weight pressure pa1 over each overhang is subtracted
            ' from that face's shear and moment.
            If opt2 = 0 Then
                rsl(3) = rsl(3) - pa1 * b * l0
                rsl(4) = rsl(4) - pa1 * b * b * l0 / 2
                rsl(5) = rsl(5) - pa1 * c * l0
                rsl(6) = rsl(6) - pa1 * c * c * l0 / 2
            End If

            ' An overhang under 1 mm has no cantilever section, so its forces are zeroed.
            If b < 0.001 Then
                rsl(3) = 0
                rsl(4) = 0
            End If
            If c < 0.001 Then
                rsl(5) = 0
                rsl(6) = 0
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Uses the moments and shears DoCalc stored for each active case to find required bar area,
    ''' bar count and bond stress per direction; index 0 is X and 1 is Y throughout, matching kei_x
    ''' from dati2(1) and dati2(2).
    ''' </summary>
    Private Sub CalcMat()
        Dim j, i, k, m As Integer
        Dim kei_x(1) As Integer
        Dim as_ft(1, 1) As Double
        Dim px, d_d, ns1, ns2, mu As Double
        Dim a_mu() As Integer, n10 As Integer
        Dim n_mu() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        ' a_mu maps a bar-size index to the number in its bar_d_c name, such as 16 for D16, in the
        ' same order.
        a_mu = n_mu
        kei_x(0) = dati2(1)
        kei_x(1) = dati2(2)

        ' as_ft takes the allowable for each direction and case from bar_ft by the bar's material;
        ' for the long-term row and size index 6 (D29) or larger, bar_si(6) replaces it.
        For j = 0 To 1
            For i = 0 To 1
                as_ft(j, i) = bar_ft(kei_mat(kei_x(i)), j)
                If j = 0 And kei_x(i) >= 6 Then
                    as_ft(j, i) = bar_si(6)
                End If
            Next i
        Next j

        ' d_d is 7/8 of D1 minus dt in mm; px here is the plan ratio Lx/Ly, not a length.
        d_d = (datf(4) - datf(8)) * 7 / 8
        px = datf(2) / datf(3)

        For j = 0 To 1
            If dati2(16 + j) = 0 Then
                GoTo Calc_mat1
            End If
            For k = 0 To 1
                ' Required area is 1000000*M/(ft*d_d). The bar count is that area over one bar's
                ' area, truncated, plus one, and at least 2: area 1000 with D16 (199) gives 5 + 1
                ' = 6.
                If resf(j, 4 + 2 * k) > 0.001 Then
                    resf(j, 5 + 2 * k) = 1000000 * resf(j, 4 + 2 * k) / (as_ft(j, k) * d_d)
                End If

                resi(j, k) = System.Math.Truncate(resf(j, 5 + 2 * k) / bar_at(kei_x(k))) + 1

                If resi(j, k) < 2 Then
                    resi(j, k) = 2
                End If
            Next k

            ' When dati2(5) is 0 and the plan is not square, one direction's count is scaled:
            ' Lx/Ly 1.5 turns 6 Y bars into 6*1.2 + 1 = 8.2, stored as 8 because assigning to an
            ' Integer rounds.
            If dati2(5) = 0 Then
                If px > 1.01 Then
                    resi(j, 1) = resi(j, 1) * 2 * px / (px + 1) + 1
                ElseIf px < 0.99 Then
                    resi(j, 0) = resi(j, 0) * 2 / (px + 1) + 1
                End If
            End If

            For m = 0 To 1
                ns1 = resf(j, 5 + 2 * m) / (resi(j, m) * bar_at(kei_x(m)))
                ns2 = resf(j, 9 + 2 * m) / (resi(j, m) * (kei_x(m) + 3))
                If ns1 > ns2 Then
                    resf(j, 16 + m) = ns1
                Else
                    resf(j, 16 + m) = ns2
                End If
            Next m

            ' Bond uses the designed count from dati1 when one is given, else the required count.
            ' With dati2(13) 0 it is 1000*Q/(n*10*(kei_x+3)*d_d): Q 300, six D16 bars (index 2)
            ' and d_d 437.5 give 300000/(6*10*5*437.5) = 2.29.
            For m = 0 To 1
                If dati1(m) = 0 Then
                    n10 = resi(j, m)
                Else
                    n10 = dati1(m)
                End If
                If dati2(13) = 0 Then
                    resf(j, 9 + 2 * m) = 1000 * resf(j, 8 + 2 * m) / (n10 * 10 * (kei_x(m) + 3) * d_d)
                Else
                    ' Otherwise a length-based stress: the shorter positive overhang in mm, less
                    ' 70, less 3.5 diameters with ft cut to 2/3 when dati2(6) is 1, less D1 minus
                    ' dt; if over 0.1 remains, the stress is ft times diameter over four times
                    ' that length, else the previous value stays.
                    If m = 0 Then
                        ns1 = (datf(2) - datf(6)) / 2 + datf(15)
                        ns2 = (datf(2) - datf(6)) / 2 - datf(15)
                    Else
                        ns1 = (datf(3) - datf(7)) / 2 + datf(16)
                        ns2 = (datf(3) - datf(7)) / 2 - datf(16)
                    End If
                    mu = a_mu(kei_x(m))

                    If ns1 < 0.1 Then
                        ns1 = ns2
                    ElseIf ns2 > 0.1 And ns2 < ns1 Then
                        ns1 = ns2
                    End If

                    ns1 = ns1 - 70
                    ns2 = as_ft(j, m)

                    If dati2(6) = 1 Then
                        ns1 = ns1 - 3.5 * mu
                        ns2 = ns2 * 2 / 3
                    End If
                    ns1 = ns1 - (datf(4) - datf(8))

                    If ns1 > 0.1 Then
                        resf(j, 9 + 2 * m) = ns2 * mu / (4 * ns1)
                    End If
                End If
            Next m
Calc_mat1:
        Next j

    End Sub

    ''' <summary>
    ''' Fills one page: input summary rows, then for each active case a table of moment,
    ''' eccentricity, pressures, moments, bar areas, shears, stresses, bond and punching checks and
    ''' bar counts, then grid lines and the drawing. Column positions are in characters, scaled by
    ''' chrx when lines are drawn.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics)

        Dim i, j As Integer
        Dim mojifont1 As New Font(pr_font_name, pr_font_size1)
        Dim mojifont2 As New Font("ＭＳ ゴシック", pr_font_size1)
        Dim instr As String = ""
        Dim sp(3) As String

        ' Text rows and the frame use scale 1; the drawing at the end switches to a smaller scale.
        pr_scale_x = 1
        pr_scale_y = 1
        PrintTitle(g, title, 0)

        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        ' Df is shown only when given and self weight is considered (dati2(7) 0).
        instr = "dt = " & datf(8).ToString("###0") & "mm"
        If datf(9) > 0.01 And dati2(7) = 0 Then
            instr = instr & ", Df = " & datf(9).ToString("###0") & "mm"
        End If
        Print_1(g, mojifont1, 20, 2, instr)

        instr = "使用材料：Fc" & datf(17).ToString("###0")

        instr = instr & " " & bar_m_c(dati2(15))

        Print_1(g, mojifont1, 21, 2, instr)

        instr = "軸力(kN) NL = " & FloatToStr(datf(0), 0)
        If dati2(17) > 0 Then
            instr = instr & ", NE = " & FloatToStr(datf(1), 0)
        End If
        Print_1(g, mojifont1, 22, 2, instr)

        j = 0
        ' j counts the directions with moment that dati2(10) does not drop, the same rule DoCalc
        ' applies; with none, a single "none" line is printed.
        If (System.Math.Abs(datf(11)) + System.Math.Abs(datf(12)) > 0.01) And Not (dati2(10) = 2) Then
            j += 1
        End If
        If (System.Math.Abs(datf(13)) + System.Math.Abs(datf(14)) > 0.01) And Not (dati2(10) = 1) Then
            j += 1
        End If

        If j = 0 Then
            Print_1(g, mojifont1, 23, 2, "曲げ(kN･m)：なし")
        Else
            instr = "MLx = " & FloatToStr(datf(11), 2) & ", MEx = " & FloatToStr(datf(12), 2)
            Print_2(g, mojifont1, 23, 2, "曲げ(kN･m)", 13, instr)
            instr = "MLy = " & FloatToStr(datf(13), 2) & ", MEy = " & FloatToStr(datf(14), 2)
            Print_1(g, mojifont1, 24, 13, instr)
        End If

        ' Character columns: labels from 40, X results from 55, Y results from 70 and units from
        ' 85.
        Dim w_long As Single = 40
        Dim w_short As Single = w_long + 15
        Dim w_foot As Single = w_short + 15
        Dim w_res As Single = w_foot + 15

        instr = "基礎自重(kN)："
        If dati2(7) = 0 Then instr = instr & resf(0, 1).ToString("####0") Else instr = instr & "考慮しない"
        Print_1(g, mojifont1, 1, w_long + 2, instr)

        instr = "設計軸力(kN)：長期 "
        instr = instr & resf(0, 2).ToString("#####0")
        If dati2(17) > 0 Then
            instr = instr & ", 短期 " & resf(1, 2).ToString("#####0")
        End If
        Print_1(g, mojifont1, 2, w_long + 2, instr)

        ' Message for the single warning code DoCalc left in dati2(11).
        If dati2(11) > 0 Then
            Select Case dati2(11)
                Case 1
                    instr = "e/lの値が1/2を超える"
                Case 2
                    instr = "接地圧が負または0になる"
                Case 3
                    instr = "基礎スラブの曲げが負になる"
                Case 4
                    instr = "二軸曲げの偏心量が制限を超える"
            End Select

            Print_1(g, mojifont1, 3, w_long + 2, "警告：" & instr)
        End If

        ' j 0 is the long-term block from row 4, j 1 the short-term block from row 15; labels and
        ' units print even for a case that did not run, while its values are skipped.
        For j = 0 To 1
            Dim jj As Single
            If j = 0 Then
                jj = 4
                Print_1(g, mojifont2, jj, w_long + 2, "長期の計算")
            Else
                jj = 15
                Print_1(g, mojifont2, jj, w_long + 2, "短期の計算")
            End If
            Print_1(g, mojifont2, jj, w_short + 6, "→")
            Print_1(g, mojifont2, jj, w_short + 6, "←")
            Print_1(g, mojifont2, jj, w_foot + 6, "↓")
            Print_1(g, mojifont2, jj, w_foot + 6, "↑")

            Print_1(g, mojifont1, jj, w_res + 1, "単位")

            Print_1(g, mojifont1, jj + 1, w_long + 2, " Mt    e")
            Print_1(g, mojifont1, jj + 2, w_long + 2, "σmin σmax")
            Print_1(g, mojifont1, jj + 3, w_long + 2, " M     at")
            Print_1(g, mojifont1, jj + 4, w_long + 2, " Q")
            Print_1(g, mojifont1, jj + 5, w_long + 2, "τ     fs")
            If dati2(13) = 0 Then
                Print_1(g, mojifont1, jj + 6, w_long + 2, "τa1   fa")
            Else
                Print_1(g, mojifont1, jj + 6, w_long + 2, "τa2  0.8fa")
            End If
            Print_1(g, mojifont1, jj + 7, w_long + 2, " QPD   QPA")
            Print_1(g, mojifont1, jj + 8, w_long + 2, "必要配筋")
            Print_1(g, mojifont1, jj + 9, w_long + 2, "設計配筋")

            Print_1(g, mojifont1, jj + 1, w_res, " kN･m,mm")
            Print_1(g, mojifont1, jj + 2, w_res, " kN/m2")
            Print_1(g, mojifont1, jj + 3, w_res, " kN･m,mm2")
            Print_1(g, mojifont1, jj + 4, w_res, " kN")
            Print_1(g, mojifont1, jj + 5, w_res, " N/mm2")
            Print_1(g, mojifont1, jj + 6, w_res, " N/mm2")
            Print_1(g, mojifont1, jj + 7, w_res, " kN")

            If dati2(16 + j) = 0 Then
                GoTo pr_long1
            End If

            For i = 0 To 1
                ' Eccentricity is stored in metres and printed in mm; with no moment both figures
                ' print as 0.
                If System.Math.Abs(resf(j, 18 + 4 * i)) > 0.001 Then
                    sp(2 * i) = Form_60(resf(j, 18 + 4 * i), 0)
                    sp(1 + 2 * i) = Form_60(1000 * resf(j, 19 + 4 * i), 0)
                Else
                    sp(2 * i) = "     0"
                    sp(1 + 2 * i) = "     0"
                End If
            Next i
            Print_4(g, mojifont1, jj + 1, w_short, sp(0), w_short + 8, sp(1), w_foot, sp(2), w_foot + 8, sp(3))

            sp(0) = Form_60(resf(j, 28), 0)
            sp(1) = Form_60(resf(j, 29), 0)
            ' When fe is given, the maximum pressure is compared with fe for long term and twice
            ' fe for short term.
            If datf(10) > 0.01 Then
                sp(2) = "fe = " & ((j + 1) * datf(10)).ToString("####0")
                If resf(j, 29) < (j + 1) * datf(10) Then
                    sp(2) = "< " & sp(2)
                Else
                    sp(2) = "> " & sp(2)
                End If
            Else
                sp(2) = ""
            End If
            Print_3(g, mojifont1, jj + 2, w_short, sp(0), w_short + 8, sp(1), w_foot + 2, sp(2))

            For i = 0 To 1
                sp(2 * i) = Form_60(resf(j, 4 + 2 * i), 0)
                sp(2 * i + 1) = Form_60(resf(j, 5 + 2 * i), 0)
            Next i
            Print_4(g, mojifont1, jj + 3, w_short, sp(0), w_short + 8, sp(1), w_foot, sp(2), w_foot + 8, sp(3))

            sp(0) = Form_60(resf(j, 8), 0)
            sp(1) = Form_60(resf(j, 10), 0)
            Print_2(g, mojifont1, jj + 4, w_short, sp(0), w_foot, sp(1))

            For i = 0 To 1
                ' Shear stress is compared with the punching allowable only where a positive
                ' stress was computed.
                If resf(j, 12 + i) > 0.001 Then
                    sp(2 * i) = Form_32(resf(j, 12 + i))
                    instr = resf(j, 26).ToString("##0.00")
                    If (resf(j, 12 + i) < resf(j, 26)) Then

                        sp(1 + 2 * i) = "< " & instr
                    Else
                        sp(1 + 2 * i) = "> " & instr
                    End If
                Else
                    sp(2 * i) = ""
                    sp(1 + 2 * i) = ""
                End If
            Next i
            Print_4(g, mojifont1, jj + 5, w_short, sp(0), w_short + 8, sp(1), w_foot, sp(2), w_foot + 8, sp(3))

            ' A blank formatted bond value is printed as 0.00 so the comparison column still lines
            ' up.
            If dati2(12) > 0 Then
                For i = 0 To 1
                    sp(2 * i) = Form_32(resf(j, 9 + 2 * i))
                    If sp(2 * i) = "" Then
                        sp(2 * i) = "  0.00"
                    End If
                    instr = resf(j, 27).ToString("##0.00")
                    If (resf(j, 9 + 2 * i) < resf(j, 27)) Then
                        sp(1 + 2 * i) = "< " & instr
                    Else
                        sp(1 + 2 * i) = "> " & instr
                    End If

                Next i
                Print_4(g, mojifont1, jj + 6, w_short, sp(0), w_short + 8, sp(1), w_foot, sp(2), w_foot + 8, sp(3))
            End If

            ' Punching row appears only when DoCalc ran the punching check.
            If resf(j, 14) > 0.001 Then
                sp(0) = Form_60(resf(j, 14), 0)
                instr = resf(j, 15).ToString("####0")
                If (resf(j, 14) < resf(j, 15)) Then
                    sp(1) = "< " & instr
                Else
                    sp(1) = "> " & instr
                End If

                Print_2(g, mojifont1, jj + 7, w_short, sp(0), w_short + 8, sp(1))
            End If

            ' Required counts come from resi and designed counts from dati1, each followed by the
            ' bar size from dati2(1) or dati2(2).
            For i = 0 To 1
                If (resi(j, i) > 0) Then
                    sp(i) = Form_30(resi(j, i)) & "-" & bar_d_c(dati2(1 + i))
                Else
                    sp(i) = ""
                End If
            Next i
            Print_2(g, mojifont1, jj + 8, w_short + 4, sp(0), w_foot + 4, sp(1))

            For i = 0 To 1
                If (dati1(i) > 0) Then
                    sp(i) = Form_30(dati1(i)) & "-" & bar_d_c(dati2(1 + i))
                Else
                    sp(i) = ""
                End If
            Next i
            Print_2(g, mojifont1, jj + 9, w_short + 4, sp(0), w_foot + 4, sp(1))

pr_long1:
        Next j

        ' Vertical divider at w_long over the page, horizontal lines at rows 5, 14 and 16, and
        ' column dividers for each case block.
        PrintLine(g, w_long * chrx, line_h, w_long * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, w_long * chrx, 5 * line_h, pr_xw * chrx, 5 * line_h, 0, 1)
        PrintLine(g, w_long * chrx, 14 * line_h, pr_xw * chrx, 14 * line_h, 0, 1)
        PrintLine(g, w_long * chrx, 16 * line_h, pr_xw * chrx, 16 * line_h, 0, 1)
        PrintLine(g, w_short * chrx, 5 * line_h, w_short * chrx, 14 * line_h, 0, 1)
        PrintLine(g, w_foot * chrx, 5 * line_h, w_foot * chrx, 14 * line_h, 0, 1)
        PrintLine(g, w_res * chrx, 5 * line_h, w_res * chrx, 14 * line_h, 0, 1)

        PrintLine(g, w_short * chrx, 16 * line_h, w_short * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, w_foot * chrx, 16 * line_h, w_foot * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, w_res * chrx, 16 * line_h, w_res * chrx, (pr_yw - 1) * line_h, 0, 1)

        ' Drawing scale follows the character width; pr_gap is cleared for the drawing and
        ' restored afterwards so later printing keeps its value.
        pr_scale_x = 0.16 * chrx
        pr_scale_y = pr_scale_x
        Dim wid1 As Integer = pr_gap
        pr_gap = 0

        PrintShape(g)

        pr_gap = wid1
        mojifont1.Dispose()
        mojifont2.Dispose()
    End Sub

    ''' <summary>
    ''' Draws an elevation (base at y 100) and a plan (base at y 230) of the footing and column,
    ''' with dimension figures, at the scale PrintData set.
    ''' </summary>
    Private Sub PrintShape(ByVal g As Graphics)
        Dim lx, ly, px, py, py0 As Single
        Dim p0, p1, p2, p3, dx, dy, px0 As Single
        Dim dat(A_DATF) As Single
        Dim mojix, mojiy As Single
        Dim mojifont As New Font(pr_font_name, pr_font_size2)

        Dim i As Integer
        Dim mojiretu As String
        Dim l As Single

        ' Lengths are copied and multiplied by 0.1; the dimension labels multiply by 10 again to
        ' print the input values.
        For i = 0 To A_DATF
            dat(i) = datf(i)
        Next i

        For i = 2 To 9
            dat(i) = 0.1 * dat(i)
        Next i

        For i = 15 To 16
            dat(i) = 0.1 * dat(i)
        Next i

        ' Nothing is drawn if Lx, Ly, D1, D2, Ax or Ay is missing; the font is disposed on that
        ' path too.
        For i = 2 To 7
            If dat(i) < 0.001 Then
                mojifont.Dispose()
                Exit Sub
            End If
        Next i

        'drawing position
        px0 = 25
        py0 = 0

        'drawing size and offset
        mojix = chrx * pr_font_size2 / pr_font_size1
        mojiy = chry * pr_font_size2 / pr_font_size1

        ' l is the divisor that makes the longer plan side 100 units, enlarged if D1 would exceed
        ' 70: Lx 2000 becomes 200, l 2 and lx 100.
        If dat(2) > dat(3) Then
            l = dat(2) / 100
        Else
            l = dat(3) / 100
        End If

        If dat(4) / l > 70 Then
            l = dat(4) / 70
        End If

        lx = dat(2) / l
        ly = dat(3) / l
        p0 = dat(4) / l
        p1 = dat(5) / l
        px = dat(6) / l
        py = dat(7) / l
        ' dx and dy run from the left and lower footing edges to the column; p2 and p3 are the
        ' overhangs on the opposite sides.
        dx = (lx - px) / 2 + dat(15) / l
        dy = (ly - py) / 2 + dat(16) / l
        p2 = lx - dx - px
        p3 = ly - dy - py

        ' Elevation: base line, sloped tops from each column face down to the edge height p1,
        ' column stubs rising 20 above p0, and edge verticals.
        PrintLine(g, px0, py0 + 100, px0 + lx, py0 + 100, 0, 1)
        PrintLine(g, px0 + dx, py0 + 100 - p0, px0, py0 + 100 - p1, 0, 1)
        PrintLine(g, px0 + lx - p2, py0 + 100 - p0, px0 + lx, py0 + 100 - p1, 0, 1)
        PrintLine(g, px0 + dx, py0 + 100 - p0, px0 + dx, py0 + 100 - p0 - 20, 0, 1)
        PrintLine(g, px0 + lx - p2, py0 + 100 - p0, px0 + lx - p2, py0 + 80 - p0, 0, 1)
        PrintLine(g, px0, py0 + 100 - p1, px0, py0 + 100, 0, 1)
        PrintLine(g, px0 + lx, py0 + 100 - p1, px0 + lx, py0 + 100, 0, 1)

        ' Downward arrow labelled N above the column centre.
        PrintLine(g, px0 + dx + px / 2, py0 + 70 - p0, px0 + dx + px / 2, py0 + 90 - p0, 0, 1)
        PrintLine(g, px0 + dx + px / 2, py0 + 90 - p0, px0 + dx + px / 2 - 4, py0 + 86 - p0, 0, 1)
        PrintLine(g, px0 + dx + px / 2 + 4, py0 + 86 - p0, px0 + dx + px / 2, py0 + 90 - p0, 0, 1)
        Print_0(g, mojifont, px0 + dx + px / 2 + 8, py0 + 62 - p0, "N")

        ' Plan: footing outline, column box, and lines through the column centre in both
        ' directions.
        PrintBox(g, px0, py0 + 230 - ly, px0 + lx, py0 + 230, 1)
        PrintBox(g, px0 + dx, py0 + 230 - dy - py, px0 + dx + px, py0 + 230 - dy, 1)
        PrintLine(g, px0 + dx + px / 2, py0 + 90 - p0, px0 + dx + px / 2, py0 + 235, 2, 0)
        PrintLine(g, px0 - 10, py0 + 230 - dy - py / 2, px0 + lx + 10, py0 + 230 - dy - py / 2, 2, 0)

        ' Overhang figures appear only when positive, each centred on its overhang by subtracting
        ' half the label width.
        If (dat(2) - dat(6)) / 2 + dat(15) > 0.001 Then
            mojiretu = (10 * ((dat(2) - dat(6)) / 2 + dat(15))).ToString("####0")
            Print_0(g, mojifont, px0 + dx / 2 - Len(mojiretu) * mojix / 2, py0 + 246, mojiretu)
        End If

        If (dat(2) - dat(6)) / 2 - dat(15) > 0.001 Then
            mojiretu = (10 * ((dat(2) - dat(6)) / 2 - dat(15))).ToString("####0")
            Print_0(g, mojifont, px0 + dx + px + p2 / 2 - Len(mojiretu) * mojix / 2, py0 + 246, mojiretu)
        End If

        mojiretu = (10 * dat(6)).ToString("####0")
        Print_0(g, mojifont, px0 + dx + px / 2 - Len(mojiretu) * mojix / 2, py0 + 250 + mojiy, mojiretu)

        mojiretu = (10 * dat(2)).ToString("####0")
        Print_0(g, mojifont, px0 + lx / 2 - Len(mojiretu) * mojix / 2, py0 + 254 + 3 * mojiy, mojiretu)
        PrintLine(g, px0, py0 + 238, px0, py0 + 246, 0, 0)
        PrintLine(g, px0 + dx, py0 + 238, px0 + dx, py0 + 246, 0, 0)
        PrintLine(g, px0 + dx + px, py0 + 238, px0 + dx + px, py0 + 246, 0, 0)
        PrintLine(g, px0 + lx, py0 + 238, px0 + lx, py0 + 246, 0, 0)

        PrintLine(g, px0, py0 + 246, px0 + lx, py0 + 246, 0, 0)
        PrintLine(g, px0, py0 + 254 + 3 * mojiy, px0 + lx, py0 + 254 + 3 * mojiy, 0, 0)
        PrintLine(g, px0, py0 + 254 + 3 * mojiy, px0, py0 + 254 + 3 * mojiy - 8, 0, 0)
        PrintLine(g, px0 + lx, py0 + 254 + 3 * mojiy, px0 + lx, py0 + 254 + 3 * mojiy - 8, 0, 0)

        ' Y figures go to the right of the plan, matching the X figures below it.
        If (dat(3) - dat(7)) / 2 + dat(16) > 0.001 Then
            mojiretu = (10 * ((dat(3) - dat(7)) / 2 + dat(16))).ToString("####0")
            Print_0(g, mojifont, px0 + lx + 18, py0 + 230 - dy / 2 - mojiy / 2, mojiretu)
        End If

        If (dat(3) - dat(7)) / 2 - dat(16) > 0.001 Then
            mojiretu = (10 * ((dat(3) - dat(7)) / 2 - dat(16))).ToString("####0")
            Print_0(g, mojifont, px0 + lx + 18, py0 + 230 - dy - py - p3 / 2 - mojiy / 2, mojiretu)
        End If

        mojiretu = (10 * dat(7)).ToString("####0")
        Print_0(g, mojifont, px0 + lx + 18, py0 + 230 - dy - py / 2 - mojiy / 2, mojiretu)

        mojiretu = (10 * dat(3)).ToString("####0")
        Print_0(g, mojifont, px0 + lx + 56, py0 + 230 - ly / 2 - mojiy / 2, mojiretu)
        PrintLine(g, px0 + lx + 8, py0 + 230, px0 + lx + 16, py0 + 230, 0, 0)
        PrintLine(g, px0 + lx + 8, py0 + 230 - dy, px0 + lx + 16, py0 + 230 - dy, 0, 0)
        PrintLine(g, px0 + lx + 8, py0 + 230 - dy - py, px0 + lx + 16, py0 + 230 - dy - py, 0, 0)
        PrintLine(g, px0 + lx + 8, py0 + 230 - ly, px0 + lx + 16, py0 + 230 - ly, 0, 0)
        PrintLine(g, px0 + lx + 16, py0 + 230, px0 + lx + 16, py0 + 230 - ly, 0, 0)
        PrintLine(g, px0 + lx + 54, py0 + 230, px0 + lx + 54, py0 + 230 - ly, 0, 0)

        PrintLine(g, px0 + lx + 46, py0 + 230, px0 + lx + 54, py0 + 230, 0, 0)
        PrintLine(g, px0 + lx + 46, py0 + 230 - ly, px0 + lx + 54, py0 + 230 - ly, 0, 0)

        ' The D2 figure and its dimension line appear only when the top slopes visibly, p0
        ' exceeding p1 by more than one unit.
        If p0 - p1 > 1 Then
            mojiretu = (10 * dat(5)).ToString("####0")
            Print_0(g, mojifont, px0 + lx + 18, py0 + 100 - p1 / 2 - mojiy / 2, mojiretu)
            PrintLine(g, px0 + lx + 8, py0 + 100, px0 + lx + 16, py0 + 100, 0, 0)
            PrintLine(g, px0 + lx + 8, py0 + 100 - p1, px0 + lx + 16, py0 + 100 - p1, 0, 0)
            PrintLine(g, px0 + lx + 16, py0 + 100, px0 + lx + 16, py0 + 100 - p1, 0, 0)
        End If

        mojiretu = (10 * dat(4)).ToString("####0")
        Print_0(g, mojifont, px0 + lx + 56, py0 + 100 - p0 / 2 - mojiy / 2, mojiretu)

        PrintLine(g, px0 + lx + 54, py0 + 100, px0 + lx + 54, py0 + 100 - p0, 0, 0)
        PrintLine(g, px0 + lx + 46, py0 + 100, px0 + lx + 54, py0 + 100, 0, 0)
        PrintLine(g, px0 + lx + 46, py0 + 100 - p0, px0 + lx + 54, py0 + 100 - p0, 0, 0)
        mojifont.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the inputs, then a 長期 and a 短期 element carrying the case flag as Status and, for an
    ''' active case, its results, then designed bars and material elements. Per-case values are
    ''' written with 2 where top-level ones use 1. Format strings round the values: stresses keep
    ''' two decimals, the rest none.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As IO.StreamWriter)
        Dim s1 As String, str_data() As String = {"長期", "短期"}
        Dim iq As Integer
        Dim s0 As String, sn As String

        PutElement(sw, "Name", "", title, 1, 0)
        PutElement(sw, "NL", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "NE", "", datf(1).ToString("#####0"), 1, 0)
        PutElement(sw, "Lx", "", datf(2).ToString("#####0"), 1, 0)
        PutElement(sw, "Ly", "", datf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "D1", "", datf(4).ToString("#####0"), 1, 0)
        PutElement(sw, "D2", "", datf(5).ToString("#####0"), 1, 0)
        PutElement(sw, "Ax", "", datf(6).ToString("#####0"), 1, 0)
        PutElement(sw, "Ay", "", datf(7).ToString("#####0"), 1, 0)
        PutElement(sw, "dt", "", datf(8).ToString("#####0"), 1, 0)
        PutElement(sw, "Df", "", datf(9).ToString("#####0"), 1, 0)
        PutElement(sw, "fe", "", datf(10).ToString("#####0"), 1, 0)
        PutElement(sw, "MLx", "", datf(11).ToString("#####0"), 1, 0)
        PutElement(sw, "MEx", "", datf(12).ToString("#####0"), 1, 0)
        PutElement(sw, "MLy", "", datf(13).ToString("#####0"), 1, 0)
        PutElement(sw, "MEy", "", datf(14).ToString("#####0"), 1, 0)
        PutElement(sw, "ex", "", datf(15).ToString("#####0"), 1, 0)
        PutElement(sw, "ey", "", datf(16).ToString("#####0"), 1, 0)

        For iq = 0 To 1
            s1 = MakeStrProp("Status", CStr(dati2(16 + iq)))
            PutTagOpen(sw, str_data(iq), s1, 1)
            If dati2(16 + iq) > 0 Then
                PutElement(sw, "N", "", resf(iq, 0).ToString("#####0"), 2, 0)
                PutElement(sw, "ΣN", "", resf(iq, 2).ToString("#####0"), 2, 0)
                PutElement(sw, "Mt-X", "", resf(iq, 18).ToString("#####0"), 2, 0)
                PutElement(sw, "Mt-Y", "", resf(iq, 22).ToString("#####0"), 2, 0)
                ' Eccentricities are written in mm, as PrintData prints them.
                PutElement(sw, "e-X", "", (1000 * resf(iq, 19)).ToString("####0"), 2, 0)
                PutElement(sw, "e-Y", "", (1000 * resf(iq, 23)).ToString("####0"), 2, 0)

                PutElement(sw, "σmin", "", resf(iq, 28).ToString("#####0"), 2, 0)
                PutElement(sw, "σmax", "", resf(iq, 29).ToString("#####0"), 2, 0)

                PutElement(sw, "M-X", "", resf(iq, 4).ToString("#####0"), 2, 0)
                PutElement(sw, "M-Y", "", resf(iq, 6).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-X", "", resf(iq, 8).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-Y", "", resf(iq, 10).ToString("#####0"), 2, 0)
                PutElement(sw, "at-X", "", resf(iq, 5).ToString("#####0"), 2, 0)
                PutElement(sw, "at-Y", "", resf(iq, 7).ToString("#####0"), 2, 0)
                PutElement(sw, "τa-X", "", resf(iq, 9).ToString("##0.00"), 2, 0)
                PutElement(sw, "τa-Y", "", resf(iq, 11).ToString("##0.00"), 2, 0)
                PutElement(sw, "τ-X", "", resf(iq, 12).ToString("##0.00"), 2, 0)
                PutElement(sw, "τ-Y", "", resf(iq, 13).ToString("##0.00"), 2, 0)
                PutElement(sw, "QPD", "", resf(iq, 14).ToString("######0"), 2, 0)
                PutElement(sw, "QPA", "", resf(iq, 15).ToString("######0"), 2, 0)

                ' A count of 0 is written as "-".
                If resi(iq, 0) > 0 Then
                    s0 = resi(iq, 0) & "-" & bar_d_c(dati2(1))
                Else
                    s0 = "-"
                End If
                PutElement(sw, "必要配筋-X", "", s0, 2, 0)

                If resi(iq, 1) > 0 Then
                    s0 = resi(iq, 1) & "-" & bar_d_c(dati2(2))
                Else
                    s0 = "-"
                End If
                PutElement(sw, "必要配筋-Y", "", s0, 2, 0)
            End If
            PutTagClose(sw, str_data(iq), 1)
        Next iq

        If dati1(0) > 0 Then
            s0 = dati1(0) & "-" & bar_d_c(dati2(1))
        Else
            s0 = "-"
        End If
        PutElement(sw, "設計配筋-X", "", s0, 1, 0)

        If dati1(1) > 0 Then
            s0 = dati1(1) & "-" & bar_d_c(dati2(2))
        Else
            s0 = "-"
        End If
        PutElement(sw, "設計配筋-Y", "", s0, 1, 0)

        ' Text is Fc with the strength; attributes carry the unit weight and both punching
        ' allowables. ReadXml takes γ from the attribute and passes the text to SetConcreteData.
        s0 = MakeStrProp("γ", datf(18).ToString("##0.0"))
        s0 = s0 & MakeStrProp("fs-長期", resf(0, 26).ToString("#0.00"))
        s0 = s0 & MakeStrProp("fs-短期", resf(1, 26).ToString("#0.00"))
        sn = "Fc" & datf(17).ToString("####")
        PutElement(sw, "コンクリート材料", s0, sn, 1, 0)

        ' Material attributes are keyed by bar-size name; the second is added only when the sizes
        ' differ, since an XML element cannot repeat an attribute name.
        s0 = MakeStrProp(bar_d_c(dati2(1)), bar_m_c(kei_mat(dati2(1))))
        If dati2(1) <> dati2(2) Then
            s0 = s0 & MakeStrProp(bar_d_c(dati2(2)), bar_m_c(kei_mat(dati2(2))))
        End If
        PutElement(sw, "鉄筋材料", s0, "", 1, 0)
    End Sub

    ''' <summary>
    ''' Reads one record: each element name is remembered in xmlname and the text node after it is
    ''' stored in the matching input; the two material elements also supply attributes. Returns 1 at
    ''' the closing Record tag and 0 if the stream ends first or anything throws, possibly after
    ''' filling part of the inputs.
    ''' </summary>
    Public Function ReadXml(ByVal reader As Xml.XmlTextReader) As Integer

        Dim i, j As Integer
        Dim xmlname As String = ""
        Dim s0 As String
        Dim tmp_dia As Integer

        Try
READ_RECORD:
            While reader.Read()
                If (reader.NodeType = Xml.XmlNodeType.Element) Then
                    xmlname = reader.Name
                    Select Case xmlname
                        Case "コンクリート材料"
                            datf(18) = GetFloatAttr(reader, "γ")
                            ' Jumping to READ_RECORD re-enters the While, which reads the next
                            ' node, so it acts as a continue.
                            GoTo READ_RECORD
                        Case "鉄筋材料"
                            ' Each bar size's attribute is matched against the grade names; an
                            ' absent or unknown grade leaves that kei_mat entry unchanged.
                            For i = 0 To A_KEI_MAT
                                s0 = GetStrAttr(reader, bar_d_c(i))
                                For j = 0 To 3
                                    If s0 = bar_m_c(j) Then
                                        kei_mat(i) = j
                                        Exit For
                                    End If
                                Next j
                            Next i
                            GoTo READ_RECORD
                    End Select
                Else
                    ' Text arrives as its own node after the start tag, so it is routed by the
                    ' last element name seen.
                    If (reader.NodeType = Xml.XmlNodeType.Text) Then
                        s0 = reader.Value
                        Select Case xmlname
                            Case "Name"
                                title = s0
                            Case "NL"
                                datf(0) = StrToFloat(s0)
                            Case "NE"
                                datf(1) = StrToFloat(s0)
                            Case "Lx"
                                datf(2) = StrToFloat(s0)
                            Case "Ly"
                                datf(3) = StrToFloat(s0)
                            Case "D1"
                                datf(4) = StrToFloat(s0)
                            Case "D2"
                                datf(5) = StrToFloat(s0)
                            Case "Ax"
                                datf(6) = StrToFloat(s0)
                            Case "Ay"
                                datf(7) = StrToFloat(s0)
                            Case "dt"
                                datf(8) = StrToFloat(s0)
                            Case "Df"
                                datf(9) = StrToFloat(s0)
                            Case "fe"
                                datf(10) = StrToFloat(s0)
                            Case "MLx"
                                datf(11) = StrToFloat(s0)
                            Case "MEx"
                                datf(12) = StrToFloat(s0)
                            Case "MLy"
                                datf(13) = StrToFloat(s0)
                            Case "MEy"
                                datf(14) = StrToFloat(s0)
                            Case "ex"
                                datf(15) = StrToFloat(s0)
                            Case "ey"
                                datf(16) = StrToFloat(s0)
                            Case "設計配筋-X"
                                ' The count-size text that WriteXml produces, such as 6-D16, goes
                                ' to SetBarData1 with the size list and the X entries of dati1 and
                                ' dati2.
                                SetBarData1(s0, bar_d_c, A_KEI_MAT + 1, dati1(0), tmp_dia, dati2(1))
                            Case "設計配筋-Y"
                                SetBarData1(s0, bar_d_c, A_KEI_MAT + 1, dati1(1), tmp_dia, dati2(2))
                            Case "コンクリート材料"
                                SetConcreteData(s0, tmp_dia, datf(17))
                        End Select
                    Else
                        ' Only the end of Record returns success; other end tags are passed over.
                        If (reader.NodeType = Xml.XmlNodeType.EndElement) Then
                            If reader.Name = "Record" Then
                                Return 1
                            End If
                        End If
                    End If
                End If
            End While
        Catch
            Return 0
        End Try

        Return 0
    End Function

End Module
