''' <summary>
''' Designs an exposed steel column base (露出柱脚の設計) by checking concrete bearing, anchor-bolt
''' tension, base-plate bending, optional rib plates, shear resistance and, optionally, ultimate
''' strength. It then prints the outcome and round-trips the inputs through XML. All state lives in
''' module-level arrays: datf1, datf2 and dati hold the inputs, filled by the caller or by ReadXml.
''' DoCalc validates them, runs Calc1 on a scaled copy once per load set, and stores the outputs in
''' resf1 and resf2. Calc1 relies on GetBoltStr for bearing stress and bolt tension, GetBaseStr for
''' tabulated plate moments and GetMp for the column's plastic moment. PrintData, PrintResult,
''' PrintShape and WriteXml read these arrays, so they show results only after a successful DoCalc.
''' </summary>
Module modMain
    Public Const JOB_NAME As String = "露出柱脚の設計"

    ''' <summary>
    ''' Both IDs are passed to RCS8.SetUserInfo in Main; a False result ends the program before any
    ''' window opens.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 8

    ' Index 4, 5を絶対値とする
    Public Const A_DATF1 As Integer = 21
    Public Const A_DATF2 As Integer = 4
    Public Const A_DATI As Integer = 23
    Public Const A_RESF1 As Integer = 39
    Public Const A_RESF2 As Integer = 39

    ''' <summary>
    ''' stl_c, stl_f and stl_40 are parallel tables indexed by the steel choice dati(15). GetMp
    ''' takes its strength from stl_f, while PrintData and WriteXml take the grade name from stl_c,
    ''' except for box columns with index 0 or 2, which are labelled STKR400 or STKR490 instead.
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", _
                                "SM520", "SA440", "BCP235", "BCP325", _
                                "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, _
                                235, 325, 295}
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, _
                                235, 325, 295}
    ''' <summary>
    ''' Real inputs as entered; DoCalc never rescales this array. From how the code reads them: 0
    ''' bolt ft, 1 plate F, 2 concrete Fc, 3 NL, 4 MS, 5 QS, 6 entered bolt shear stress, 7 and 8
    ''' root-wrap B and D, 9 γ, 10 NE, 11 entered α, 12 entered bolt area A, 13 to 15 second-set
    ''' NE2, MS2, QS2, 16 bolt length L. DoCalc writes 17 to 19 back as the printable ft, fb and
    ''' bolt area.
    ''' </summary>
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' Column sizes parsed from the section text. For H columns these are depth, width, web
    ''' thickness, flange thickness and fillet radius; for box columns they are size, wall thickness
    ''' and corner radius.
    ''' </summary>
    Public datf2(A_DATF2) As Double
    ''' <summary>
    ''' Integer inputs and flags: 0 section and bolt layout (0–2 H, 3–5 box, with Mod 3 giving 2, 3
    ''' or 4 bolts per side), 3 bolt diameter, 4 plate thickness (0 lets Calc1 choose it), 5 and 6
    ''' plate D and B, 7 edge distance a, 8 rib gap g, 9 ribs, 10 and 11 rib t and h, 12 shear
    ''' method, 13 ultimate check, 14 bolt elongation, 15 steel, 16 automatic α, 17 to 19 options,
    ''' 22 fb rule. Calc1 overwrites 1 and 2; DoCalc sets 20 and 21.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' First load set's results after Calc1's final unit scaling. Indices match what PrintResult
    ''' and WriteXml read, for example 2 σc, 4 σc/fc, 5 bolt tension, 8 σt/ft, 9 to 12 plate
    ''' moments, 14 σb, 16 σb/fb, 21 shear resistance, 22 Q/R, 24 onward the ultimate values, 35
    ''' rotational stiffness and 36 the governing plate case.
    ''' </summary>
    Public resf1(A_RESF1) As Double
    ' 条件2
    Public resf2(A_RESF2) As Double

    ' タイトル
    Public title As String
    ''' <summary>
    ''' Stays -1 until DoCalc first runs. DoCalc then sets 0, or 1 to 15 for a rejected input, and
    ''' Calc1 sets 16 when the rib layout leaves no plate width between ribs.
    ''' </summary>
    Public err_num As Integer = -1

    ''' <summary>
    ''' The RCS8.SetUserInfo check with the two job IDs must return True before visual styles are
    ''' enabled and the main form's message loop starts.
    ''' </summary>
    Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If

        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Validates the inputs, then runs Calc1 for the first load set and, when a second set is
    ''' present, again for that set. Returns 1 on success and 0 when validation sets err_num or when
    ''' either Calc1 run returns 0. Besides resf1 and resf2, it resets dati(20) and dati(21) and
    ''' sets datf1(17) to datf1(19) for printing.
    ''' </summary>
    Function DoCalc() As Integer
        Dim i, res As Integer
        Dim datf(A_DATF1) As Double
        Dim resf(A_RESF1) As Double

        res = 0
        err_num = 0
        ' Results are cleared before validation, so a rejected input never leaves the previous
        ' run's numbers in resf1 or resf2.
        For i = 0 To A_RESF1
            resf1(i) = 0
        Next i
        For i = 0 To A_RESF2
            resf2(i) = 0
        Next i

        ' Only the first failing test in this chain is reported, in this order: missing strengths
        ' (1, 2), missing column size (3), missing bolt diameter, plate D or edge distance (4 to
        ' 6), missing H width or plate B (7), ribs without t or h (8), plate geometry (9, 10),
        ' then no axial force and no moment (11).
        If datf1(0) < 0.1 Or datf1(1) < 0.1 Then
            err_num = 1
        ElseIf datf1(2) < 0.1 Then
            err_num = 2
        ElseIf datf2(0) < 0.1 Then
            err_num = 3
        ElseIf dati(3) = 0 Then
            err_num = 4
        ElseIf dati(5) = 0 Then
            err_num = 5
        ElseIf dati(7) = 0 Then
            err_num = 6
        ElseIf dati(0) < 3 And (datf2(1) < 0.1 _
          Or dati(6) = 0) Then
            err_num = 7
        ElseIf dati(9) = 1 And (dati(10) = 0 Or dati(11) = 0) Then
            err_num = 8
        ElseIf CInt(datf2(0)) >= dati(5) Then
            err_num = 9
        ElseIf CInt((dati(5) - datf2(0)) / 2.0#) <= dati(7) Then
            err_num = 10
        ElseIf datf1(3) < 0.1 And datf1(4) < 0.1 Then
            err_num = 11
        ElseIf dati(13) = 1 Then
            If datf1(9) < 0.99 Then
                err_num = 12
            ElseIf dati(14) = 1 Then
                If dati(16) = 0 And datf1(11) < 0.99 Then
                    err_num = 13
                End If
            ElseIf datf1(12) < 0.1 Then
                err_num = 14
            End If
            If dati(0) < 3 Then
                If datf2(2) < 0.1 Or datf2(3) < 0.1 Then
                    err_num = 15
                End If
            Else
                If datf2(1) < 0.1 Then
                    err_num = 15
                End If
            End If
        End If

        ' Exit Function returns DoCalc's implicit result here, which is 0.
        If err_num > 0 Then Exit Function

        ' 条件1 
        If Math.Abs(datf1(13)) + Math.Abs(datf1(14)) _
          + Math.Abs(datf1(15)) > 0.1 Then
            ' Any non-zero component of the second set (NE2, MS2, QS2) turns on the second Calc1
            ' run and the second print column. dati(21) is cleared below and set again by Calc1
            ' when the plastic moment comes out near zero.
            dati(20) = 1
        Else
            dati(20) = 0
        End If
        dati(21) = 0
        ' Calc1 works on datf, a scaled copy, so datf1 keeps the entered values for printing and
        ' XML. Strengths, forces and lengths each get their own factor. Moment and shear (4, 5)
        ' become magnitudes, while their second-set counterparts 14 and 15 keep their sign.
        For i = 0 To A_DATF1
            datf(i) = datf1(i)
        Next i
        For i = 0 To 1
            datf(i) *= 0.01
        Next i
        datf(2) *= 10
        For i = 3 To 5
            datf(i) *= 0.1
        Next i
        datf(10) *= 0.1
        For i = 13 To 15
            datf(i) *= 0.1
        Next i
        datf(6) *= 0.01
        datf(4) = Math.Abs(datf(4))
        datf(5) = Math.Abs(datf(5))
        datf(7) *= 0.1
        datf(8) *= 0.1
        ' resf is Calc1's scratch output; it is copied to resf1 only when the run succeeds.
        If Calc1(datf, resf) > 0 Then
            For i = 0 To A_RESF1
                resf1(i) = resf(i)
            Next i
            ' Stores the single-bolt area the first run used (0.75 of the gross area, or the
            ' entered A); PrintData shows it as A.
            datf1(19) = resf(37)
            If dati(20) > 0 Then
                ' The second set replaces NE, MS and QS in the scaled copy while NL (datf(3))
                ' stays, matching the N = NL + NE2 shown for 条件2. Any thickness the first run
                ' chose is already stored in dati(4), so the second run checks that same plate
                ' rather than sizing a new one.
                datf(10) = datf(13)
                datf(4) = datf(14)
                datf(5) = datf(15)
                ' A failed second run returns 0 even though resf1 already holds the first set's
                ' results.
                If Calc1(datf, resf) <= 0 Then Exit Function
                For i = 0 To A_RESF2
                    resf2(i) = resf(i)
                Next i
            End If
            ' Unscaled ft and fb for the printout. fb follows the same dati(22) rule as Calc1; for
            ' example, F = 235 gives 1.5 × 235 / 1.3 ≈ 271 when dati(22) is 0.
            datf1(17) = datf1(0)
            If dati(22) = 0 Then
                datf1(18) = 1.5 * datf1(1) / 1.3
            Else
                datf1(18) = datf1(1)
            End If

            res = 1
        End If
        Return res
    End Function

    ''' <summary>
    ''' Computes one load set in the scaled units DoCalc prepares. It clears resf, fills it and
    ''' returns 1, or returns 0 with err_num 16 when ribs leave no panel between them. Steps:
    ''' bearing and bolt tension via GetBoltStr, bolt and concrete ratios, plate moments, plate
    ''' thickness (chosen when dati(4) is 0) and bending stress, rib shear, short-term shear
    ''' resistance, optional ultimate checks, and a final conversion of resf to display units. It
    ''' also writes dati(1), dati(2) and possibly dati(4) and dati(21).
    ''' </summary>
    Private Function Calc1(ByRef datf() As Double, ByRef resf() As Double) As Integer
        Dim a, at_s, st_b As Double
        Dim numb As Integer
        Dim st_l, st_s, fb As Double
        Dim i As Integer
        Dim md, nd As Double
        Dim ki2 As Integer
        Dim mm As Double
        Dim stl_at As Double
        Dim ki As Integer
        Dim cht, mmax, cb, wm, c As Double
        Dim tp(3) As Double
        Dim tead(6) As Double
        ' Total bolt count for each layout dati(0). H layouts have two rows of ki2 bolts (4, 6,
        ' 8); box layouts share corner bolts around the perimeter (4, 8, 12, that is 4 × ki2 − 4).
        Dim kij() As Integer = {4, 6, 8, 4, 8, 12}
        ' Coefficient tables for GetBaseStr, looked up by span ratio in steps of 0.1 starting at
        ' 1.0. stm_m1 and stm_m2 have 31 entries (ratios 1.0 to 4.0) and npk has 11 (1.0 to 2.0).
        Dim stm_m1() As Integer = _
            {2900, 3143, 3357, 3357, 3743, 3871, 4028, 4143, _
             4250, 4328, 4400, 4457, 4514, 4557, 4600, 4628, _
             4657, 4700, 4714, 4728, 4757, 4771, 4786, 4807, _
             4814, 4828, 4843, 4857, 4871, 4878, 4900}
        Dim stm_m2() As Integer = _
            {850, 1014, 1200, 1428, 1664, 1886, 2078, 2264, _
             2436, 2600, 2786, 2914, 3057, 3186, 3300, 3443, _
             3550, 3650, 3750, 3843, 3928, 4000, 4078, 4143, _
             4214, 4264, 4300, 4336, 4364, 4400, 4428}
        Dim npk() As Integer = {850, 848, 846, 843, 841, 839, _
                                837, 835, 832, 830, 828}

        For i = 0 To A_RESF1
            resf(i) = 0
        Next i
        ' ki is 0 for H layouts (dati(0) 0 to 2) and 1 for box layouts (3 to 5). dati(1) and
        ' dati(2) become the column depth and width, which are equal for boxes.
        ki = dati(0) \ 3
        dati(1) = CInt(datf2(0))
        If ki = 0 Then
            dati(2) = CInt(datf2(1))
        Else
            dati(2) = CInt(datf2(0))
        End If
        ' Plate length, width and edge distance are divided by 10; a box layout uses a square
        ' plate.
        st_l = dati(5) / 10.0#
        If dati(0) < 3 Then
            st_b = dati(6) / 10.0#
        Else
            st_b = st_l
        End If
        st_s = dati(7) / 10.0#
        '
        ' ベースプレート
        nd = datf(3) + datf(10)
        ' nd is the total axial force NL + NE and md is the moment magnitude.
        md = datf(4)
        ' アンカーボルト
        mmax = dati(3) / 10.0#
        ' resf(37) starts as the gross area of one bolt. ki2 = 2 + dati(0) Mod 3 bolts sit on the
        ' tension side; for example, layout 4 gives 3, so at_s is three bolt areas.
        resf(37) = Math.PI * mmax * mmax / 4.0#
        ki2 = 2 + dati(0) Mod 3
        at_s = ki2 * resf(37)
        ' GetBoltStr fills tead with e, xn, σc, the bolt tension (index 5) and at_s (index 6).
        ' resf(3) is then replaced by the allowable bearing, two thirds of the scaled Fc.
        GetBoltStr(tead, nd, md, at_s)
        For i = 0 To 6
            resf(i) = tead(i)
        Next i
        resf(3) = datf(2) * 2.0# / 3.0#
        ' コンクリート圧縮検定比
        resf(4) = resf(2) / resf(3)
        ' resf(23) holds ft; the shear interaction option can lower it later.
        resf(23) = datf(0)
        ' An entered effective area A overrides the computed one and sets both the group area and
        ' the single-bolt value in resf(37). Otherwise both are taken at 0.75 of gross.
        If datf(12) > 0.1 Then
            resf(6) = ki2 * datf(12)
            resf(37) = datf(12)
        Else
            ' ねじの部分で破壊 ft=0.75σt
            resf(6) = 0.75 * at_s
            resf(37) *= 0.75
        End If
        ' ボルト引張検定比
        resf(7) = resf(5) / resf(6)
        ' resf(8) is the bolt stress from tension over area, divided by ft.
        resf(8) = resf(7) / resf(23)
        ' Rotational stiffness is computed only when requested and a bolt length is given. wm adds
        ' half the column depth to the distance from the bolt line to the plate centre. datf(16)
        ' is not rescaled by DoCalc, and the result is divided by 100000 for display.
        If dati(19) = 1 And datf(16) > 0.1 Then
            wm = 0.5 * st_l - st_s + 0.05 * dati(1)
            resf(35) = 2050.0# * at_s * wm * wm / (0.2 * datf(16))
            resf(35) /= 100000.0#
        End If
        '
        ' ベースプレート
        ' 片持ち
        ' W=t*b*b/2 (N/mm)
        ' b:支点から荷重点までの距離(リブプレートがある時はその間の長さ)
        ' --------------------------------------------
        ' t:ベースプレートの厚さ(mm)
        '
        stl_at = resf(2) / 1000.0#
        ' cht is the plate overhang beyond the column face, and stl_at is the bearing stress as a
        ' load per unit area for the moment formulas. For example, D = 500 with a 300 column gives
        ' cht = (50 − 30) / 2 = 10.
        cht = (st_l - dati(1) / 10.0#) / 2.0#
        ' numb is the layout, raised from 3 to 4 when a box plate with two bolts per side has a
        ' rib gap g. This moves its ribs off the centre line here and in PrintShape.
        numb = dati(0)
        If numb = 3 And dati(8) > 0 Then numb += 1
        If dati(9) = 0 Then ' リブがない場合
            resf(9) = stl_at * cht * cht / 2.0#
        Else ' リブがある場合
            ' With ribs, wm is the rib spacing: half the plate width for centre ribs (numb Mod 3 =
            ' 0), otherwise a + g from the edge.
            If numb Mod 3 = 0 Then
                wm = st_b / 2.0#
            Else
                wm = (dati(7) + dati(8)) / 10.0#
            End If
            ' mmax takes the shorter and cb the longer side of the two-edge panel; above 3, both
            ' are wm, giving a ratio of 1.
            If numb > 3 Then
                mmax = wm
                cb = wm
            ElseIf cht < wm Then
                mmax = cht
                cb = wm
            Else
                mmax = wm
                cb = cht
            End If
            ' Past a ratio of 4, the panel is treated as a cantilever on its short side; otherwise
            ' GetBaseStr interpolates stm_m1.
            If cb / mmax > 4.0# Then
                c = stl_at * mmax * mmax / 2.0#
            Else
                c = GetBaseStr(mmax, cb, stl_at, stm_m1)
            End If
            resf(10) = c
            ' Layouts with bolts off the centre line also have a three-edge panel between ribs.
            ' Its width is the full remaining width for one rib pair (Mod 3 = 1) or half of it for
            ' two pairs (Mod 3 = 2); for example, B = 40 and a + g = 12 give 40 − 24 = 16 or 8.
            If numb Mod 3 <> 0 Then
                If numb Mod 3 = 1 Then
                    wm = st_b - 2.0# * wm
                Else
                    wm = (st_b - 2.0# * wm) / 2.0#
                End If
                ' Ribs that meet or overlap leave no panel, so Calc1 stops with error 16 and
                ' DoCalc returns 0.
                If wm < 0.1 Then
                    err_num = 16
                    Exit Function
                End If
                ' The ratio cut-offs keep GetBaseStr inside its tables: wm/cht ≤ 3.95 stays within
                ' stm_m2, and cht/wm ≤ 1.95 stays within npk's 11 entries. Beyond them, a
                ' cantilever moment or the fixed-beam moment w × wm² / 12 is used.
                If cht < wm Then
                    If wm / cht > 3.95 Then
                        c = stl_at * cht * cht / 2.0#
                    Else
                        c = GetBaseStr(cht, wm, stl_at, stm_m2)
                    End If
                    resf(11) = c
                Else
                    If cht / wm > 1.95 Then
                        c = stl_at * wm * wm / 12.0#
                    Else
                        c = GetBaseStr(wm, cht, stl_at, npk)
                    End If
                    resf(11) = c
                End If
            End If
        End If
        ' Bolt tension bends the plate on the tension side. The lever mmax runs from the column
        ' face to the bolt line, the moment is lever × T divided by the bolts per side, and the
        ' effective width resf(13) is twice the lever.
        If resf(5) > 0.1 Then
            mmax = cht - dati(7) / 10.0#
            resf(12) = mmax * resf(5) / (2 + dati(0) Mod 3)
            resf(13) = 2.0# * mmax
        End If
        '
        If dati(22) = 0 Then
            ' fb is either 1.5 F / 1.3 or F itself depending on dati(22), the same rule DoCalc
            ' uses for the printed datf1(18).
            fb = 1.5 * datf(1) / 1.3
        Else
            fb = datf(1)
        End If
        resf(15) = fb
        '
        If dati(4) = 0 Then
            ' Runs only when no thickness is given. Each case needs t = √(6M / fb), with the
            ' tension side divided by its own width, and the largest requirement governs.
            For i = 0 To 3
                If i < 3 Then
                    tp(i) = Math.Sqrt(6.0# * resf(9 + i) / fb)
                ElseIf resf(13) > 0.1 Then
                    tp(i) = Math.Sqrt(6.0# * resf(9 + i) / (resf(13) * fb))
                Else
                    tp(i) = 0
                End If
            Next i
            mmax = 0.0#
            For i = 0 To 3
                If tp(i) > mmax Then
                    mmax = tp(i)
                End If
            Next i
            ' Converts to whole mm with one added; for example, 2.34 becomes CInt(24.4) = 24. The
            ' value stays in dati(4), so later runs and the printout use it.
            dati(4) = CInt(10.0# * mmax + 1.0#)
        End If
        '
        mmax = dati(4) / 10.0#
        ' With the thickness fixed, mmax becomes the section modulus t² / 6 per unit width, and
        ' each tp becomes the bending stress of one case.
        mmax = mmax * mmax / 6.0#
        For i = 0 To 3
            If i < 3 Then
                tp(i) = resf(9 + i) / mmax
            ElseIf resf(13) > 0.1 Then
                tp(i) = resf(9 + i) / (mmax * resf(13))
            Else
                tp(i) = 0
            End If
        Next i
        mmax = 0
        For i = 0 To 3
            If tp(i) > mmax Then
                mmax = tp(i)
                ' The governing case is stored as i + 0.1 so that PrintResult's CInt gives back i.
                ' If no case has any stress, the value stays 0.
                resf(36) = i + 0.1
            End If
        Next i
        ' sigma_b
        resf(14) = mmax
        ' sigma_b/fb
        resf(16) = mmax / fb
        'リブ
        If dati(9) > 0 Then
            ' Rib shear: mmax is the plate width one rib carries (half the plate for centre ribs,
            ' otherwise a width measured from the rib positions). That width times cht and the
            ' bearing load gives the rib shear. resf(19) is the allowable F / √3 and resf(20) is
            ' the ratio.
            cb = (dati(7) + dati(8)) / 10.0#
            If numb Mod 3 = 0 Then
                mmax = st_b / 2.0#
            ElseIf numb Mod 3 = 1 Then
                mmax = st_b / 2.0# - cb / 2.0#
            Else
                wm = st_b / 2.0# - cb
                If wm > cb Then
                    mmax = (cb + wm) / 2.0#
                Else
                    mmax = wm
                End If
            End If
            ' Rib area t × h from the mm inputs, divided by 100.
            c = dati(10) * dati(11) / 100.0#
            resf(17) = stl_at * mmax * cht
            resf(18) = resf(17) / c
            resf(19) = datf(1) / 1.73205
            resf(20) = resf(18) / resf(19)
        End If
        ' 短期
        a = kij(dati(0)) * resf(37)
        ' a is the effective area of all bolts (the kij count times the single-bolt area chosen
        ' above) and is used for bolt shear resistance.
        nd = datf(3) + datf(10)
        ' Shear resistance by method. Method 0 uses friction 0.4 × (N + T), only when N is
        ' compressive. Method 1 uses a × the allowable shear stress (entered, or 0.25 ft). Any
        ' other value uses the root-wrap concrete when the wrap is wider than the plate and its
        ' scaled D exceeds 6.
        If dati(12) = 0 Then
            If nd > 0.0# Then
                resf(21) = 0.4 * (nd + tead(5))
            End If
        ElseIf dati(12) = 1 Then
            If dati(17) = 0 Then
                mmax = datf(6)
            Else
                mmax = 0.25 * datf(0)
            End If
            resf(21) = a * mmax
            ' Optional interaction: ft becomes 1.4 ft − 1.6 × Q / (2 × tension-side area). This
            ' replaces ft only when lower, and σt/ft is then re-evaluated.
            If dati(18) = 1 Then
                mmax = 1.4 * resf(23) - 1.6 * Math.Abs(datf(5)) / (2.0# * resf(6))
                If mmax < resf(23) Then
                    resf(23) = mmax
                    resf(8) = resf(7) / resf(23)
                End If
            End If
        Else
            ' The wrap's effective depth is (D − 6) × 7/8. The concrete term is Fc / 30, capped at
            ' 4.9 + Fc / 100 and then raised by 1.5. wm is the wrap width beyond the plate.
            If datf(7) > st_b And datf(8) > 6.0# Then
                mmax = (datf(8) - 6.0#) * 7.0# / 8.0#
                cb = datf(2) / 30.0#
                If cb > 4.9 + datf(2) / 100.0# Then cb = 4.9 + datf(2) / 100.0#
                cb = 1.5 * cb
                wm = datf(7) - st_b
                resf(21) = 0.004 * wm * mmax * cb
            End If
        End If
        ' With no resistance, Q/R is set to 99.99 instead of dividing by zero.
        If resf(21) > 0.1 Then
            resf(22) = Math.Abs(datf(5)) / resf(21)
        Else
            resf(22) = 99.99
        End If
        'shuukyoku
        If dati(13) <> 0 Then
            ' Ultimate check with bolt elongation: nd is NL + γNE, mmax is the concrete capacity
            ' 0.85 × B × D × Fc, cb is the bolt group's tensile capacity (area × ft), and wm is
            ' the lever from the plate centre to the bolt line.
            If dati(14) = 1 Then
                nd = datf(3) + datf(9) * datf(10)
                mmax = 0.85 * st_b * st_l * datf(2) / 1000.0#
                cb = resf(6) * datf(0)
                wm = (st_l - 2.0# * st_s) / 2.0#
                c = cb / 1.73205
                ' Mu depends on which of three ranges nd falls in, from concrete-governed down to
                ' bolts alone in tension; outside them, Mu and Qu stay 0. Qu is the larger of the
                ' friction term resf(26) and the bolt shear resf(27), where c = cb / √3 is scaled
                ' by a square-root interaction term.
                If mmax >= nd And nd > mmax - cb Then
                    If Math.Abs(datf(3)) > 0.1 Then
                        resf(24) = nd * wm * (mmax / datf(3) - 1.0#)
                    End If
                    resf(26) = 0.5 * nd
                    resf(27) = 2.0# * c
                ElseIf mmax - cb >= nd And nd > -cb Then
                    resf(24) = cb * wm + (nd + cb) * st_l / 2.0# * (1.0# - (nd + cb) / mmax)
                    resf(26) = 0.5 * (nd + cb)
                    If resf(26) > 0.5 * (mmax - cb) Then
                        resf(26) = 0.5 * (mmax - cb)
                    End If
                    mm = mmax - cb - nd
                    If mm > cb Then mm = cb
                    resf(27) = c * (1.0# + Math.Sqrt(1.0# - mm / cb * (mm / cb)))
                ElseIf -cb >= nd And nd > -2.0# * cb Then
                    resf(24) = (nd + 2.0# * cb) * wm
                    resf(26) = 0.0#
                    mm = -cb - nd
                    resf(27) = c * Math.Sqrt(1.0# - mm / cb * (mm / cb))
                End If
                If resf(26) > resf(27) Then
                    resf(25) = resf(26)
                Else
                    resf(25) = resf(27)
                End If
                ' Mu goes to display scale, and resf(28) gets Mp from GetMp. A near-zero Mp, which
                ' GetMp returns when N exceeds the column's squash load, sets dati(21).
                resf(24) = resf(24) / 100.0#
                resf(28) = 0.01 * GetMp(ki, dati(15), nd)
                If resf(28) < 0.1 Then dati(21) = 1
                ' gamma
                If dati(16) = 1 Then
                    ' Automatic α is 1.3 for steel indexes 0, 1 and 6 (SS400, SN400, BCP235) and
                    ' 1.2 for the others; otherwise the entered α is used.
                    If dati(15) < 2 Or dati(15) = 6 Then
                        resf(29) = 1.3
                    Else
                        resf(29) = 1.2
                    End If
                Else
                    resf(29) = datf(11)
                End If
                ' alpha Mp
                resf(30) = resf(29) * resf(28)
                ' gamma M
                resf(31) = datf(9) * datf(4)
                ' gamma Q
                resf(32) = datf(9) * datf(5)
            Else
                ' Without elongation, bearing and bolts are rechecked under γ-factored N and M:
                ' resf(24) is σc, resf(25) is the bolt tension, and resf(26) is the stress per
                ' bolt over the entered area A, which DoCalc's error 14 requires when dati(13) is
                ' 1. resf(27) is the shear resistance from the same method rules, without the ft
                ' reduction.
                nd = datf(3) + datf(9) * datf(10)
                md = datf(9) * datf(4)
                GetBoltStr(tead, nd, md, at_s)
                resf(24) = tead(2)
                resf(25) = tead(5)
                resf(26) = tead(5) / ((2 + dati(0) Mod 3) * datf(12))
                nd = datf(3) + datf(9) * datf(10)
                If dati(12) = 0 Then
                    If nd > 0.0# Then
                        resf(27) = 0.4 * (nd + tead(5))
                    End If
                ElseIf dati(12) = 1 Then
                    If dati(17) = 0 Then
                        mmax = datf(6)
                    Else
                        mmax = 0.25 * datf(0)
                    End If
                    resf(27) = a * mmax
                Else
                    If datf(7) > st_b And datf(8) > 6.0# Then
                        mmax = (datf(8) - 6.0#) * 7.0# / 8.0#
                        cb = datf(2) / 30.0#
                        If cb > 4.9 + datf(2) / 100.0# Then cb = 4.9 + datf(2) / 100.0#
                        cb = 1.5 * cb
                        wm = datf(7) - st_b
                        resf(27) = 0.004 * wm * mmax * cb
                    End If
                End If
                ' Ratios against the scaled Fc and ft. γQ / R is computed only when R exceeds 0.1.
                resf(28) = resf(24) / datf(2)
                resf(29) = resf(26) / datf(0)
                If resf(27) > 0.1 Then
                    resf(30) = datf(9) * datf(5) / resf(27)
                End If
            End If
        End If
        ' Converts to display units before the caller copies resf. resf(0), resf(1), resf(13) and
        ' resf(14) are left unchanged here, and PrintResult scales them when printing.
        For i = 0 To 23
            Select Case i
                Case 2, 3, 7, 14, 15, 18, 19, 23
                    resf(i) *= 0.1
                Case 5, 17, 21
                    resf(i) *= 10.0#
                Case 9, 10, 11, 12
                    resf(i) *= 100.0#
            End Select
        Next i
        ' Ultimate results get their own factors depending on the branch; in the elongation branch
        ' resf(29) (α) keeps its value.
        If dati(13) = 1 Then
            If dati(14) = 1 Then
                For i = 24 To 28
                    resf(i) *= 10.0#
                Next i
                For i = 30 To 32
                    resf(i) *= 10.0#
                Next i
            Else
                resf(24) *= 0.1
                resf(26) *= 0.1
                resf(25) *= 10.0#
                resf(27) *= 10.0#
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Interpolates a coefficient from table c by the span ratio ly/lx and returns 0.0001 × coef ×
    ''' w × lx². The index ci = (ratio in hundredths) \ 10 − 10, so the ratio must be at least 1;
    ''' every caller keeps this by passing the shorter span as lx.
    ''' </summary>
    Private Function GetBaseStr(ByVal lx As Double, _
      ByVal ly As Double, ByVal w As Double, _
      ByVal c() As Integer) As Double
        Dim ky, ci As Integer
        Dim c0, c1, frac, coef As Double

        ' For example, lx = 4 and ly = 5 give ky = 125, ci = 2 and frac = 0.5, so coef lies
        ' halfway between c(2) and c(3).
        ky = CInt(Fix(100.0# * (ly / lx)))
        ci = ky \ 10 - 10
        ' A pair of zero entries yields a zero moment.
        If c(ci) = 0 And c(ci + 1) = 0 Then
            Return 0.0#
        End If
        c0 = c(ci)
        c1 = c(ci + 1)
        frac = (ky Mod 10) / 10.0#
        coef = c0 + (c1 - c0) * frac
        Return 0.0001 * coef * w * lx * lx
    End Function

    ''' <summary>
    ''' For axial force nd and moment md, computes eccentricity e, neutral axis xn, peak bearing σc
    ''' (×1000) and bolt group tension. It writes resw(0), (1), (2), (5) and (6) after clearing all
    ''' seven. Only the moment's magnitude matters. Plate size and edge distance come from dati, and
    ''' at is the tension-side bolt area.
    ''' </summary>
    Private Sub GetBoltStr(ByRef resw As Double(), _
        ByVal nd As Double, ByVal md As Double, _
        ByVal at As Double)
        Dim ca, sg, cb, tb As Double
        Dim i As Integer

        For i = 0 To 6
            resw(i) = 0
        Next i
        ' e = 100 × |M / N|. When |N| ≤ 0.1, e stays 0 and nd falls into the non-compression
        ' branch, which does not use e.
        If Math.Abs(nd) > 0.1 Then
            resw(0) = 100.0# * Math.Abs(md / nd)
            tb = resw(0)
        End If
        sg = dati(5) / 10.0#
        If dati(0) < 3 Then
            ca = dati(6) / 10.0#
        Else
            ca = sg
        End If
        cb = dati(7) / 10.0#
        ' sigma_t
        resw(6) = at
        Dim lb, ub, acc2, ci As Double
        If nd > 0.1 Then
            ' Compression is split into three cases by eccentricity. With D = 50 and a = 5: e ≤
            ' 8.33 is full bearing, e ≤ 10 is partial bearing with no bolt tension, and anything
            ' larger needs the bolts and the neutral axis.
            If resw(0) <= sg / 6.0# Then
                resw(2) = nd * (1.0# + _
                    6.0# * resw(0) / sg) / (ca * sg)
            ElseIf resw(0) <= sg / 6.0# + cb / 3.0# Then
                resw(2) = 2.0# * nd / (3.0# * ca * _
                    (sg / 2.0# - resw(0)))
            Else
                ' Bisection for xn between 0 and D. acc2 is a cubic in xn that the search treats
                ' as rising, so a positive value moves the upper bound down. The loop stops once
                ' the bracket is under 0.1 and keeps its last midpoint.
                lb = 0.0#
                ub = sg
                Do Until ub - lb < 0.1
                    ci = (lb + ub) / 2.0#
                    acc2 = ci * ci * ci + 3.0# * (tb - sg / 2.0#) * ci * ci - _
                        90.0# * at * (tb + sg / 2.0# - cb) * (sg - cb - ci) / ca
                    If acc2 > 0 Then
                        ub = ci
                    Else
                        lb = ci
                    End If
                Loop
                resw(1) = ci
                ' σc and bolt tension come from the found xn, using the lever D − a − xn / 3
                ' between the bolt line and the bearing resultant.
                resw(2) = 2.0# * nd * (resw(0) + sg / 2.0# - cb)
                resw(2) /= ca * resw(1) * (sg - cb - resw(1) / 3.0#)
                resw(5) = nd * (resw(0) - sg / 2.0# + resw(1) / 3.0#)
                resw(5) /= (sg - cb - resw(1) / 3.0#)
            End If
            resw(2) = 1000.0# * resw(2)
        Else
            ' Tension or no axial force: lb is the uniform stress from the pull −N and ub is the
            ' bending stress from M. Bearing appears only when bending exceeds the pull. T is half
            ' the pull plus the moment over the bolt-to-bolt distance D − 2a.
            lb = -nd / (ca * sg)
            ub = 100.0# * Math.Abs(md) * 6.0# / (ca * _
                sg * sg)
            If ub > lb Then
                resw(2) = 1000.0# * (ub - lb)
            End If
            resw(5) = -nd / 2.0# + 100.0# * Math.Abs(md) / _
                (sg - 2.0# * cb)
        End If
    End Sub

    ''' <summary>
    ''' Returns the column's plastic moment, reduced for axial force, from strength stl_f(mat) and
    ''' the sizes in datf2. It returns 0 when nd exceeds the squash load A × F. A shape of 0 means
    ''' an H section; any other value means a box.
    ''' </summary>
    Private Function GetMp(ByVal shape As Integer, ByVal mat As Integer, ByVal nd As Double) As Double
        Dim b1, d1, m_fb As Double
        GetMp = 0
        m_fb = 0.01 * stl_f(mat)
        Dim r0, tf, tw, L1, a, ec As Double
        If shape = 0 Then ' H-type
            d1 = 0.1 * datf2(0)
            b1 = 0.1 * datf2(1)
            tw = 0.1 * datf2(2)
            tf = 0.1 * datf2(3)
            r0 = 0.1 * datf2(4)
            ' L1 is first the web's clear height and later becomes the total area. ec is the
            ' plastic modulus of flanges, web and fillets, and multiplying it by the strength
            ' gives Mp.
            L1 = d1 - 2.0# * tf
            ec = b1 * tf * (d1 - tf) + L1 * L1 * tw / 4.0# + 0.4292 * r0 * r0 * (L1 - 0.4467 * r0)
            L1 = 2.0# * b1 * tf + tw * (d1 - 2.0# * tf)
            ' Ae
            a = L1 * m_fb
            If nd > a Then
                Exit Function
            End If
            ' Below the axial ratio Aw / (2A) the full Mp applies. Above it, Mp falls by 1.14 × (1
            ' − N / Ny); for example, N / Ny = 0.5 gives 0.57 Mp.
            If nd / a <= tw * (d1 - 2.0# * tf) / (2.0# * L1) Then
                GetMp = m_fb * ec
            Else
                GetMp = m_fb * ec * 1.14 * (1.0# - nd / a)
            End If
        Else
            ' Box section: square outer size b = d with wall thickness t. ec is the outer minus
            ' the inner modulus, corrected for rounded corners only when a radius is given.
            d1 = 0.1 * datf2(0)
            b1 = 0.1 * datf2(0)
            tw = 0.1 * datf2(1)
            tf = 0.1 * datf2(1)
            r0 = 0.1 * datf2(2)
            L1 = b1 * d1 * d1 / 4.0#
            a = (b1 - 2.0# * tw) * (d1 - 2.0# * tf) * (d1 - 2.0# * tf) / 4.0#
            If datf2(2) > 0 Then
                L1 -= 0.4292 * r0 * r0 * (d1 - 0.4467 * r0)
                a -= 0.4292 * (r0 - tf) * (r0 - tf) * (d1 - 2.0# * tf - 0.4467 * (r0 - tf))
            End If
            ec = L1 - a
            L1 = 2.0# * b1 * tf + 2.0# * tw * (d1 - 2.0# * tf)
            a = L1 * m_fb
            If nd > a Then
                Exit Function
            End If
            If nd / a <= tw * (d1 - 2.0# * tf) / (2.0# * L1) Then
                GetMp = m_fb * ec
            Else
                GetMp = m_fb * ec * 1.14 * (1.0# - nd / a)
            End If
        End If
    End Function

    ''' <summary>
    ''' Draws the result sheet on g: a header summarising the inputs, a table whose labels sit at
    ''' fixed rows, one PrintResult column per load set, grid lines, and the plan sketch from
    ''' PrintShape. It relies on DoCalc having filled resf1, resf2 and datf1(17) to datf1(19).
    ''' </summary>
    Sub PrintData(ByVal g As Graphics)
        Dim s(3) As String
        Dim w_font As Font = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))

        ' Text is drawn at scale 1; PrintShape later works at a drawing scale.
        RCS8.pr_scale_x = 1.0#
        RCS8.pr_scale_y = 1.0#
        RCS8.PrintTitle(g, title, 0)

        ' box
        RCS8.PrintBox(g, 0, RCS8.line_h, _
          RCS8.pr_xw * RCS8.chrx, _
          (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        Dim save_gap, i As Integer
        Dim x0 As Single = 28
        Dim y1 As Single = 0

        s(0) = "柱部材： "
        If dati(0) < 3 Then
            s(1) = "H-"
        Else
            s(1) = ChrW(&H25A1) + "-"
        End If
        s(1) = s(1) + RCS8.FloatToStr(datf2(0), 0)
        ' Sizes stop at the first zero; box sections show at most size x thickness x radius.
        For i = 1 To 3
            If datf2(i) < 0.1 Then Exit For
            If dati(0) >= 3 And i = 3 Then Exit For
            s(1) = s(1) + "x" + RCS8.FloatToStr(datf2(i), 0)
        Next i
        s(2) = ", 使用鋼材 "
        If dati(0) >= 3 And (dati(15) = 0 Or dati(15) = 2) Then
            If dati(15) = 0 Then
                s(3) = "STKR400"
            Else
                s(3) = "STKR490"
            End If
        Else
            s(3) = stl_c(dati(15))
        End If
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1) + s(2) + s(3))

        s(0) = "アンカーボルト： " + CStr(dati(3)) + "φ"
        ' Both branches print ft; the bolt area is added once datf1(19) holds the area from
        ' DoCalc.
        If datf1(19) < 0.01 Then
            s(1) = "( ft = " + datf1(17).ToString("####0") _
              + "N/mm2 )"
        Else
            s(1) = "( ft = " + datf1(17).ToString("####0") _
              + "N/mm2"
            s(1) = s(1) + ", A = " + datf1(19).ToString("#0.00") _
            + "cm2 )"
        End If
        If dati(19) > 0 And datf1(16) > 0.1 Then
            s(1) = s(1) + ", L = " + datf1(16).ToString("####0") _
              + "mm"
        End If
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))

        ' ベースプレート
        s(0) = "ベースプレート： t = " + CStr(dati(4)) + "mm"
        s(1) = " ( fb = " + datf1(18).ToString("####0") _
          + "N/mm2 )"
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))
        ' リブプレート
        s(0) = "リブプレート  ： "
        If dati(9) > 0 Then
            s(1) = "t = " + CStr(dati(10)) + "mm"
            s(1) = s(1) + ", h = " + CStr(dati(11)) + "mm"
        Else
            s(1) = "なし"
        End If
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))

        ' コンクリート
        s(0) = "コンクリート  ： Fc" + datf1(2).ToString("###0")
        s(1) = " ( fc = " + resf1(3).ToString("####0") _
          + "N/mm2 )"
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))

        'セン断
        s(0) = "せん断設計方法： "
        If dati(12) = 0 Then
            s(1) = "ベースプレート下面の摩擦による"
        ElseIf dati(12) = 1 Then
            s(1) = "アンカーボルトによる"
        Else
            s(1) = "根巻き柱 ( " + datf1(7).ToString("###0") _
              + " x " + datf1(8).ToString("###0") + "mm ) による"
        End If
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))

        s(0) = "終局時の検定  ： "
        If dati(13) = 0 Then
            s(1) = "行わない"
        Else
            s(1) = "行う ( アンカーボルトの伸び能力"
            If dati(14) = 0 Then
                s(1) = s(1) + "なし )"
            Else
                s(1) = s(1) + "あり )"
            End If
        End If
        RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, _
          s(0) + s(1))
        ' Rotation coefficient
        If resf1(35) > 0.001 Then
            s(0) = "参考値 ： 柱脚の回転剛性 " _
              + resf1(35).ToString("####0.00") + " x1E7N･m/rad"
            RCS8.Print_1(g, w_font, RCS8.Inc(y1), x0, s(0))
        End If
        ' Fixed table labels. PrintResult's columns 22 and 60 sit just right of the vertical lines
        ' drawn at 21 and 59.
        RCS8.Print_2(g, w_font, 9, 37, "条件1", 75, "条件2")
        RCS8.Print_1(g, w_font, 10, 2, "設計応力")
        RCS8.Print_1(g, w_font, 12, 2, "コンクリート  σc")
        RCS8.Print_1(g, w_font, 13, 2, "アンカーボルト T")
        RCS8.Print_1(g, w_font, 14, 2, "ベースプレート M")
        RCS8.Print_1(g, w_font, 15, 6, "* が採用値")
        RCS8.Print_1(g, w_font, 18, 16, "σb")
        RCS8.Print_1(g, w_font, 19, 2, "リブプレート  Qs")
        RCS8.Print_1(g, w_font, 20, 2, "せん断抵抗力   R")
        If dati(13) <> 0 Then
            If dati(14) = 1 Then
                RCS8.Print_1(g, w_font, 21, 2, "終局時曲げ    Mu")
                RCS8.Print_1(g, w_font, 22, 2, "  塑性曲げのα倍")
                RCS8.Print_1(g, w_font, 23, 2, "  設計応力のγ倍")
                RCS8.Print_1(g, w_font, 24, 2, "終局時せん断  Qu")
                RCS8.Print_1(g, w_font, 25, 2, "  設計応力のγ倍")
            Else
                RCS8.Print_1(g, w_font, 21, 2, "設計応力の割増率")
                RCS8.Print_1(g, w_font, 22, 2, "コンクリート  σc")
                RCS8.Print_1(g, w_font, 23, 2, "アンカーボルト T")
                RCS8.Print_1(g, w_font, 24, 2, "せん断抵抗力   R")
            End If
        End If
        ' The second column appears only when DoCalc ran a second load set.
        PrintResult(g, resf1, 0)
        If dati(20) > 0 Then
            PrintResult(g, resf2, 1)
        End If
        RCS8.PrintLine(g, 0, 9 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 9 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0, 10 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 10 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0, 12 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 12 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0, 21 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 21 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 21 * RCS8.chrx, 9 * RCS8.line_h, _
            21 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 59 * RCS8.chrx, 9 * RCS8.line_h, _
            59 * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 0, 1)

        ' PrintShape draws from the current cursor in scaled units. pr_gap and cur_y are saved and
        ' restored around it, while the drawing scale stays set.
        save_gap = RCS8.pr_gap
        RCS8.pr_gap = 0
        y1 = RCS8.cur_y
        RCS8.pr_scale_x = 23.0F * RCS8.chrx / 200.0#
        RCS8.pr_scale_y = RCS8.pr_scale_x
        RCS8.cur_x += RCS8.chrx
        RCS8.cur_y += RCS8.line_h
        PrintShape(g)
        RCS8.cur_y = y1
        RCS8.pr_gap = save_gap
        w_font.Dispose()

    End Sub

    ''' <summary>
    ''' Prints one result column for resf at x1 = 22 (first set) or 60 (second set), one value per
    ''' table row. The row counter x0 starts at 9 so the lines follow the labels PrintData places
    ''' from row 10 onward.
    ''' </summary>
    Private Sub PrintResult(ByVal g As Graphics, _
      ByVal resf() As Double, ByVal nCase As Integer)
        Dim s() As String
        Dim w_font As Font
        Dim i As Integer
        Dim md As Double
        Dim si_max As Integer
        Dim nd, qd As Double
        Dim x1 As Single
        Dim x0 As Single = 9

        s = New String(3) {}
        w_font = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        ' Design forces shown are NL plus the set's own NE or NE2, with that set's M and Q.
        If nCase = 0 Then
            x1 = 22
            nd = datf1(3) + datf1(10)
            md = datf1(4)
            qd = datf1(5)
        Else
            x1 = 60
            nd = datf1(3) + datf1(13)
            md = datf1(14)
            qd = datf1(15)
        End If
        s(0) = "N = " + nd.ToString("#####0") + "kN"
        s(1) = ", M = " + md.ToString("#####0") + _
          "kN･m"
        s(2) = ", Q = " + qd.ToString("#####0") + "kN"
        RCS8.Print_1(g, w_font, RCS8.Inc(x0), x1, _
         s(0) + s(1) + s(2))
        ' e and xn are multiplied by 10 for display in mm.
        For i = 0 To 1
            s(i) = (10.0# * resf(i)). _
                    ToString("####0") + "mm"
        Next i
        RCS8.Print_1(g, w_font, RCS8.Inc(x0), x1, _
          "→ e = " + s(0) + ", xn = " + s(1))
        s(0) = resf(2).ToString("##0.0") + "N/mm2"
        s(1) = "→ σc/fc =" + RCS8.Form_22(resf(4))
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), _
            x1 + 10, s(1))
        If resf(5) > 0.001 Then
            s(0) = resf(5).ToString("####0") + "kN"
            s(1) = "→ σt/ft =" + RCS8.Form_22(resf(8))
        Else
            s(0) = "   -"
            s(1) = ""
        End If
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), _
            x1 + 10, s(1))

        ' The governing plate case from Calc1 gets a * mark; index 3 is the tension side.
        si_max = CInt(resf(36))
        For i = 0 To 2
            Select Case i
                Case 0
                    s(0) = "片持ち版"
                Case 1
                    s(0) = "二辺固定"
                Case Else
                    s(0) = "三辺固定"
            End Select
            If resf(9 + i) > 0.001 Then
                s(1) = RCS8.Form_60(resf(9 + i), 0) + "N･m"
                If i = si_max Then
                    s(1) = RCS8.AddMark(s(1), "*")
                End If
            Else
                s(1) = "   -"
            End If
            If i = 0 Then
                RCS8.Print_3(g, w_font, RCS8.Inc(x0), x1, "圧縮側", x1 + 8, s(0), x1 + 16, s(1))
            Else
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1 + 8, s(0), x1 + 16, s(1))
            End If
        Next i
        If resf(12) > 0.001 Then
            s(0) = resf(12).ToString("####0") + "N･m"
            If si_max = 3 Then
                s(0) = RCS8.AddMark(s(0), "*")
            End If
            s(0) = s(0) + " ( 幅 " + _
                (10.0# * resf(13)).ToString("####0") + "mm ) "
        Else
            s(0) = "   -"
        End If
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, _
            "引張側", x1 + 8, s(0))

        ' σb is stored 1000 times smaller than shown.
        s(0) = (1000.0# * resf(14)).ToString("#####0") + "N/mm2"
        s(1) = "→ σb/fb =" + RCS8.Form_22(resf(16))
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), _
            x1 + 10, s(1))


        If dati(9) = 1 Then
            s(0) = resf(17).ToString("####0") + "kN"
            s(1) = "→ τs/fs =" + RCS8.Form_22(resf(20))
        Else
            s(0) = "  -"
            s(1) = ""
        End If
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), _
            x1 + 10, s(1))
        ' resf(21) is the shear resistance R.
        s(0) = resf(21).ToString("#####0") + "kN"
        s(1) = "→  Q / R =" + RCS8.Form_22(resf(22))
        RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), _
            x1 + 10, s(1))
        ' Ultimate rows compare Mu with α Mp and γM, then Qu with γQ. The text reads < Mu when the
        ' compared value is below Mu.
        If dati(13) <> 0 Then
            If dati(14) = 1 Then
                s(0) = resf(24).ToString("####0") + "kN･m"
                RCS8.Print_1(g, w_font, RCS8.Inc(x0), x1, s(0))
                s(0) = resf(29).ToString("#0.00") + " x" + _
                    RCS8.Form_60(resf(28), 2)
                s(1) = " =" + RCS8.Form_60(resf(30), 2) + "kN･m"
                If resf(24) > resf(30) Then
                    s(2) = " < Mu"
                Else
                    s(2) = " > Mu"
                End If
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0) + s(1), x1 + 26, s(2))

                s(0) = datf1(9).ToString("#0.00") + " x" + RCS8.Form_60(md, 2)
                s(1) = " =" + RCS8.Form_60(resf(31), 2) + "kN･m"
                If resf(24) > resf(31) Then
                    s(2) = " < Mu"
                Else
                    s(2) = " > Mu"
                End If
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0) + s(1), x1 + 26, s(2))

                s(0) = resf(25).ToString("####0") + "kN"
                RCS8.Print_1(g, w_font, RCS8.Inc(x0), x1, s(0))
                s(0) = datf1(9).ToString("#0.00") + " x" + _
                RCS8.Form_60(qd, 2)
                s(1) = " =" + RCS8.Form_60(resf(32), 2) + "kN"
                If resf(25) > resf(32) Then
                    s(2) = " < Qu"
                Else
                    s(2) = " > Qu"
                End If
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0) + s(1), x1 + 26, s(2))
            Else
                RCS8.Print_1(g, w_font, RCS8.Inc(x0), x1, datf1(9).ToString("##0.00"))
                s(0) = resf(24).ToString("####0") + "N/mm2"
                s(1) = "→ σc/fc =" + RCS8.Form_22(resf(28))
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), x1 + 10, s(1))

                ' Tension is shown per bolt by dividing the group value by the bolts per side.
                s(0) = (resf(25) / (2 + dati(0) Mod 3)).ToString("####0") + "kN"
                s(1) = "→ σt/ft =" + RCS8.Form_22(resf(29))
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), x1 + 10, s(1))

                s(0) = resf(27).ToString("#####0") + "kN"
                s(1) = "→  Q / R =" + _
                    RCS8.Form_22(resf(30))
                RCS8.Print_2(g, w_font, RCS8.Inc(x0), x1, s(0), x1 + 10, s(1))
            End If
        End If
        w_font.Dispose()

    End Sub

    ''' <summary>
    ''' Sketches the plate in plan: plate outline, column outline (H lines or an inner box), bolt
    ''' circles, dimension lines for column depth, plate D, plate B and edge distance a, and ribs
    ''' with their gap g. The larger plate side spans 80 drawing units; the caller sets the RCS8
    ''' scale and cursor.
    ''' </summary>
    Sub PrintShape(ByRef g As Graphics)
        Dim x_1, shg, nmax, col As Single
        Dim w_font As Font = New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size2))
        Dim ch As Single
        Dim s As String
        Dim r, ys, kij, trg, size0, msf, wwm, si As Single

        ' column
        Dim x01 As Single = 50
        Dim bsm As Single '空き
        Dim y01 As Single = 40

        ' size0 is the small font's height in drawing units, and msf is roughly half a character
        ' width, used to centre numbers.
        size0 = RCS8.chry * RCS8.pr_font_size2 / RCS8.pr_font_size1
        msf = size0 / 2
        wwm = 80
        ' si is mm per drawing unit, chosen so the longer plate side maps to wwm = 80. For
        ' example, D = 600 and B = 400 give si = 7.5, col = 80 and shg ≈ 53.3.
        si = dati(5) / wwm
        If dati(0) < 3 And dati(6) > dati(5) Then
            si = dati(6) / wwm
        End If
        ' Column H
        col = dati(5) / si
        trg = dati(1) / si
        If dati(0) < 3 Then
            shg = dati(6) / si
            kij = dati(2) / si
        Else
            shg = col
            kij = trg
        End If
        RCS8.PrintBox(g, x01, y01, x01 + col, y01 + shg, 1)

        bsm = (col - trg) / 2

        Dim sm1 As Single = (shg - kij) / 2
        If dati(0) < 3 Then
            RCS8.PrintLine(g, x01 + bsm, y01 + sm1, _
              x01 + bsm, y01 + sm1 + kij, 0, 3)
            RCS8.PrintLine(g, x01 + col - bsm, y01 + sm1, _
                x01 + col - bsm, y01 + sm1 + kij, 0, 3)
            RCS8.PrintLine(g, x01 + bsm, y01 + shg / 2, _
                x01 + col - bsm, y01 + shg / 2, 0, 3)

        Else
            RCS8.PrintBox(g, x01 + bsm, y01 + sm1, _
              x01 + bsm + trg, _
              y01 + sm1 + trg, 3)
        End If
        ' The column-depth dimension sits 16 units below the plate, and plate D sits at 30.
        s = CStr(dati(1))
        RCS8.Print_0(g, w_font, x01 + col / 2 - _
            msf * Len(s) / 2, _
            y01 + shg + 16 - size0, s)

        RCS8.PrintLine(g, x01 + bsm, _
            y01 + shg + 4, _
            x01 + bsm, y01 + shg + 16, 0, 0)
        RCS8.PrintLine(g, x01 + col - bsm, _
            y01 + shg + 4, _
            x01 + col - bsm, y01 + shg + 16, 0, 0)
        RCS8.PrintLine(g, x01 + bsm, _
            y01 + shg + 16, _
            x01 + col - bsm, y01 + shg + 16, 0, 0)
        ' bace plate
        s = CStr(dati(5))
        RCS8.Print_0(g, w_font, _
            x01 + col / 2 - msf * Len(s) / 2, _
            y01 + shg + 30 - size0, s)
        RCS8.PrintLine(g, x01, _
            y01 + shg + 4, _
            x01, y01 + shg + 30, 0, 0)
        RCS8.PrintLine(g, x01 + col, _
            y01 + shg + 4, _
            x01 + col, y01 + shg + 30, 0, 0)
        RCS8.PrintLine(g, x01, _
            y01 + shg + 30, _
            x01 + col, y01 + shg + 30, 0, 0)
        ' For box plates B is 0, so s still holds D's text and the right-hand dimension shows D.
        If dati(6) > 0 Then
            s = CStr(dati(6))
        End If
        RCS8.Print_0(g, w_font, _
            x01 + col + 16, _
            y01 + shg / 2 - size0 / 2.0#, s)
        RCS8.PrintLine(g, x01 + col + 4, _
            y01, x01 + col + 12, y01, 0, 0)
        RCS8.PrintLine(g, x01 + col + 4, _
            y01 + shg, x01 + col + 12, y01 + shg, 0, 0)
        RCS8.PrintLine(g, x01 + col + 12, _
            y01, x01 + col + 12, y01 + shg, 0, 0)


        ys = 2
        ' Corner bolts sit at edge distance a from each side. The Mod 3 layout adds middle bolts
        ' or bolts at thirds, and places them on the top and bottom edges only for box layouts.
        x_1 = dati(7) / si
        RCS8.PrintCircle(g, x01 + x_1, y01 + x_1, ys, 1)
        RCS8.PrintCircle(g, x01 + x_1, y01 + shg - x_1, ys, 1)
        RCS8.PrintCircle(g, x01 + col - x_1, y01 + x_1, ys, 1)
        RCS8.PrintCircle(g, x01 + col - x_1, y01 + shg - x_1, ys, 1)

        If dati(0) Mod 3 = 1 Then
            RCS8.PrintCircle(g, x01 + _
                    x_1, y01 + shg / 2, ys, 1)
            RCS8.PrintCircle(g, x01 + _
                    col - x_1, y01 + shg / 2, ys, 1)
            If dati(0) > 2 Then
                RCS8.PrintCircle(g, x01 + col / 2, y01 + x_1, ys, 1)
                RCS8.PrintCircle(g, x01 + col / 2, y01 + shg - _
                    x_1, ys, 1)
            End If

        ElseIf dati(0) Mod 3 = 2 Then
            ' r splits the distance between corner bolts into thirds for the two intermediate
            ' bolts.
            r = (shg - 2 * x_1) / 3
            RCS8.PrintCircle(g, x01 + x_1, y01 + _
                    x_1 + r, ys, 1)
            RCS8.PrintCircle(g, x01 + x_1, y01 + _
                    x_1 + r + r, ys, 1)
            RCS8.PrintCircle(g, x01 + _
                    col - x_1, y01 + x_1 + r, ys, 1)
            RCS8.PrintCircle(g, x01 + _
                    col - x_1, y01 + x_1 + r + r, ys, 1)
            If dati(0) > 2 Then
                RCS8.PrintCircle(g, x01 + x_1 + r, y01 + x_1, ys, 1)
                RCS8.PrintCircle(g, x01 + x_1 + r + r, y01 + x_1, ys, 1)
                RCS8.PrintCircle(g, x01 + x_1 + r, y01 + _
                        shg - x_1, ys, 1)
                RCS8.PrintCircle(g, x01 + x_1 + r + r, y01 + _
                        shg - x_1, ys, 1)
            End If
        End If

        ' Edge distance a is dimensioned along the top and down the left side.
        s = CStr(dati(7))
        RCS8.Print_0(g, w_font, x01, _
         y01 - 12 - size0, s)
        RCS8.PrintLine(g, x01, y01 - 12, x01, y01 - 4, 0, 0)
        RCS8.PrintLine(g, x01 + x_1, y01 - 12, x01 + x_1, y01 - 4, 0, 0)
        RCS8.PrintLine(g, x01, y01 - 12, x01 + x_1, y01 - 12, 0, 0)

        RCS8.Print_0(g, w_font, x01 - 12 - (Len(s) + 1) * _
         msf, y01 + x_1 / 2 - size0 / 2, s)
        RCS8.PrintLine(g, x01 - 12, y01, x01 - 4, y01, 0, 0)
        RCS8.PrintLine(g, x01 - 12, y01 + x_1, x01 - 4, y01 + x_1, 0, 0)
        RCS8.PrintLine(g, x01 - 12, y01, x01 - 12, y01 + x_1, 0, 0)

        ' Ribs follow Calc1's numb rule: centre ribs for Mod 3 = 0, otherwise ribs at a + g from
        ' the corners, with centre ribs added for Mod 3 = 2. Ribs on the top and bottom edges are
        ' drawn only for box layouts (nmax above 2).
        If dati(9) = 1 Then
            nmax = dati(0)
            If nmax = 3 And dati(8) > 0 Then nmax += 1
            If nmax Mod 3 = 0 Then
                RCS8.PrintLine(g, x01, y01 + shg / 2, x01 + bsm, y01 + shg / 2, 0, 1)
                RCS8.PrintLine(g, x01 + col - bsm, y01 + shg / 2, x01 + col, y01 + shg / 2, 0, 1)
                If nmax > 2 Then
                    RCS8.PrintLine(g, x01 + col / 2, y01, x01 + col / 2, y01 + sm1, 0, 1)
                    RCS8.PrintLine(g, x01 + col / 2, y01 + shg - sm1, x01 + col / 2, y01 + shg, 0, 1)
                End If
            Else
                ch = dati(8) / si
                RCS8.PrintLine(g, x01, y01 + x_1 + ch, x01 + bsm, y01 + x_1 + ch, 0, 1)
                RCS8.PrintLine(g, x01, y01 + shg - x_1 - ch, x01 + bsm, y01 + shg - x_1 - ch, 0, 1)
                RCS8.PrintLine(g, x01 + col - bsm, y01 + x_1 + ch, x01 + col, y01 + x_1 + ch, 0, 1)
                RCS8.PrintLine(g, x01 + col - bsm, y01 + shg - x_1 - ch, x01 + col, y01 + shg - x_1 - ch, 0, 1)
                If nmax > 2 Then
                    RCS8.PrintLine(g, x01 + x_1 + ch, y01, x01 + x_1 + ch, y01 + sm1, 0, 1)
                    RCS8.PrintLine(g, x01 + col - x_1 - ch, y01, x01 + col - x_1 - ch, y01 + sm1, 0, 1)
                    RCS8.PrintLine(g, x01 + x_1 + ch, y01 + shg - sm1, x01 + x_1 + ch, y01 + shg, 0, 1)
                    RCS8.PrintLine(g, x01 + col - x_1 - ch, y01 + shg - sm1, x01 + col - x_1 - ch, y01 + shg, 0, 1)
                End If
                If nmax Mod 3 = 2 Then
                    RCS8.PrintLine(g, x01, y01 + shg / 2, x01 + bsm, y01 + shg / 2, 0, 1)
                    RCS8.PrintLine(g, x01 + col - bsm, y01 + shg / 2, x01 + col, y01 + shg / 2, 0, 1)
                    If nmax > 2 Then
                        RCS8.PrintLine(g, x01 + col / 2, y01, x01 + col / 2, y01 + sm1, 0, 1)
                        RCS8.PrintLine(g, x01 + col / 2, y01 + shg - sm1, x01 + col / 2, y01 + shg, 0, 1)
                    End If
                End If
                s = CStr(dati(8))
                RCS8.Print_0(g, w_font, x01 - 12 - (Len(s) + 1) * _
                 msf, y01 + x_1 + ch / 2 - size0 / 2, s)
                RCS8.PrintLine(g, x01 - 12, y01 + x_1 + ch, x01 - 4, y01 + x_1 + ch, 0, 0)
                RCS8.PrintLine(g, x01 - 12, y01 + x_1, x01 - 12, y01 + x_1 + ch, 0, 0)
            End If
        End If
        w_font.Dispose()

    End Sub

    ''' <summary>
    ''' Writes the inputs and the main results as XML elements through XmlMod. ReadXml restores only
    ''' the input elements; ratios, T, Mu and similar values are written for reference.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)


        Dim prop_str As String
        Dim k, i As Integer
        Dim s As String
        ' The layout code goes in an ID attribute so ReadXml can restore it directly; the section
        ' text is built the same way as PrintData's.
        prop_str = XmlMod.MakeStrProp("ID", CStr(dati(0)))
        XmlMod.PutElement(sw, "種別", prop_str, "", 1, 0)

        If dati(0) < 3 Then
            s = "H-"
        Else
            s = ChrW(&H25A1) + "-"
        End If
        s = s + RCS8.FloatToStr(datf2(0), 0)
        For i = 1 To 3
            If datf2(i) < 0.1 Then Exit For
            s = s + "x" + RCS8.FloatToStr(datf2(i), 0)
        Next i
        XmlMod.PutElement(sw, "柱断面", "", s, 1, 0)

        prop_str = XmlMod.MakeStrProp("ID", CStr(dati(15)))
        If dati(0) >= 3 And (dati(15) = 0 Or dati(15) = 2) Then
            If dati(15) = 0 Then
                s = "STKR400"
            Else
                s = "STKR490"
            End If
        Else
            s = stl_c(dati(15))
        End If
        XmlMod.PutElement(sw, "鉄骨材料", prop_str, s, 1, 0)

        XmlMod.PutTagOpen(sw, "アンカーボルト", "", 1)
        XmlMod.PutElement(sw, "径", "", CStr(dati(3)), 2, 0)
        ' Bolt count per side, derived from the layout rather than stored.
        XmlMod.PutElement(sw, "本数", "", _
                    CStr(2 + dati(0) Mod 3), 2, 0)
        XmlMod.PutElement(sw, "F", "", datf1(0).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "L", "", datf1(16).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "T", "", resf1(5).ToString("#####0"), 2, 0)
        If datf1(12) > 0.1 Then
            XmlMod.PutElement(sw, "A", "", datf1(12).ToString("##0.00"), 2, 0)
        End If
        XmlMod.PutElement(sw, "検定比", "", resf1(8).ToString("##0.00"), 2, 0)
        XmlMod.PutTagClose(sw, "アンカーボルト", 1)

        XmlMod.PutTagOpen(sw, "ベースプレート", "", 1)
        XmlMod.PutElement(sw, "t", "", CStr(dati(4)), 2, 0)
        XmlMod.PutElement(sw, "D", "", CStr(dati(5)), 2, 0)
        If dati(6) > 0 Then
            XmlMod.PutElement(sw, "B", "", _
                        CStr(dati(6)), 2, 0)
        Else
            XmlMod.PutElement(sw, "B", "", _
                        CStr(dati(5)), 2, 0)
        End If
        XmlMod.PutElement(sw, "a", "", CStr(dati(7)), 2, 0)
        XmlMod.PutElement(sw, "g", "", CStr(dati(8)), 2, 0)
        XmlMod.PutElement(sw, "F", "", datf1(1).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "片持ち版M", "", resf1(9).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "二辺固定版M", "", resf1(10).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "三辺固定版M", "", resf1(11).ToString("#####0"), 2, 0)

        prop_str = XmlMod.MakeStrProp("幅", resf1(13).ToString("#####0"))
        XmlMod.PutElement(sw, "引張側M", prop_str, _
                    resf1(12).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "σb", "", _
                    (1000.0# * resf1(14)).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "検定比", "", resf1(16).ToString("##0.00"), 2, 0)
        XmlMod.PutTagClose(sw, "ベースプレート", 1)


        If dati(9) > 0 Then
            XmlMod.PutTagOpen(sw, "リブプレート", "", 1)
            XmlMod.PutElement(sw, "t", "", _
                        CStr(dati(10)), 2, 0)
            XmlMod.PutElement(sw, "h", "", _
                        CStr(dati(11)), 2, 0)
            XmlMod.PutElement(sw, "Q", "", resf1(17).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "検定比", "", resf1(20).ToString("##0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "リブプレート", 1)
        End If
        XmlMod.PutTagOpen(sw, "コンクリート", "", 1)
        XmlMod.PutElement(sw, "材料", "", _
                    "Fc" + datf1(2).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "σc", "", resf1(2).ToString("#####0.0"), 2, 0)
        XmlMod.PutElement(sw, "検定比", "", resf1(4).ToString("###0.00"), 2, 0)
        If dati(12) = 2 Then
            XmlMod.PutElement(sw, "B", "", _
                        datf1(7).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "D", "", _
                        datf1(8).ToString("#####0"), 2, 0)
        End If
        XmlMod.PutTagClose(sw, "コンクリート", 1)

        prop_str = XmlMod.MakeStrProp("Method", CStr(dati(12)))
        XmlMod.PutTagOpen(sw, "せん断耐力", prop_str, 1)
        XmlMod.PutElement(sw, "R", "", resf1(21).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "検定比", "", resf1(22).ToString("##0.00"), 2, 0)
        XmlMod.PutTagClose(sw, "せん断耐力", 1)

        If dati(19) > 0 Then
            XmlMod.PutElement(sw, "回転剛性", "", resf1(35).ToString("#####0.00"), 1, 0)
        End If
        XmlMod.PutElement(sw, "NL", "", datf1(3).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "NE", "", datf1(10).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "MS", "", datf1(4).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "QS", "", datf1(5).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "e", "", resf1(0).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "xn", "", resf1(1).ToString("#####0"), 1, 0)

        XmlMod.PutElement(sw, "NE2", "", datf1(13).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "MS2", "", datf1(14).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "QS2", "", datf1(15).ToString("#####0"), 1, 0)


        ' Method encodes the ultimate options as 0 for none, 1 for without bolt elongation and 2
        ' for with it; ReadXml maps it back onto dati(13) and dati(14).
        If dati(13) = 0 Then
            k = 0
        ElseIf dati(14) = 0 Then
            k = 1
        Else
            k = 2
        End If
        prop_str = XmlMod.MakeStrProp("Method", CStr(k))
        XmlMod.PutTagOpen(sw, "終局耐力", prop_str, 1)

        If dati(13) = 1 And dati(14) = 1 Then
            XmlMod.PutElement(sw, "Mu", "", resf1(24).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "α", "", resf1(29).ToString("##0.00"), 2, 0)
            XmlMod.PutElement(sw, "Mp", "", resf1(28).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "αMp", "", resf1(30).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "γ", "", datf1(9).ToString("###0.00"), 2, 0)
            XmlMod.PutElement(sw, "γM", "", (datf1(9) * datf1(4)).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "Qu", "", resf1(25).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "γQ", "", (datf1(9) * datf1(5)).ToString("#####0"), 2, 0)
        ElseIf dati(13) = 1 And dati(14) = 0 Then
            XmlMod.PutElement(sw, "γ", "", datf1(9).ToString("##0.00"), 2, 0)
            XmlMod.PutElement(sw, "σc", "", resf1(24).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "検定比σc", "", (resf1(24) / datf1(2)).ToString("##0.00"), 2, 0)
            XmlMod.PutElement(sw, "T", "", _
                        (resf1(25) / (2 + dati(0) Mod 3)).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "検定比T", "", (resf1(26) / datf1(0)).ToString("##0.00"), 2, 0)
            XmlMod.PutElement(sw, "R", "", resf1(27).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "検定比R", "", _
                        (datf1(9) * datf1(5) / resf1(27)).ToString("##0.00"), 2, 0)
        End If
        XmlMod.PutTagClose(sw, "終局耐力", 1)

    End Sub

    ''' <summary>
    ''' Restores inputs from a record written by WriteXml, reading until the closing Record element.
    ''' ct remembers the last element name so the following text node can be assigned. n marks the
    ''' enclosing section (1 bolts, 2 plate, 3 ribs, 4 concrete) so shared names such as F, t, D and
    ''' B go to the right field. Returns 1 at the end of Record, and 0 if the stream ends first or
    ''' an exception is raised.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) _
            As Integer
        Dim str, ct As String
        Dim size As Double()
        Dim i, k, n As Integer

        size = New Double(4) {}
        ct = ""
        Try
            n = 0
            ' Loop through the XML file
            While reader.Read()

                ' Get element name and switch on it.
                If reader.NodeType = System.Xml.XmlNodeType.Element Then
                    ct = reader.Name
                    Select Case ct
                        Case "種別"
                            dati(0) = XmlMod.GetIntAttr(reader, "ID")
                        Case "鉄骨材料"
                            dati(15) = XmlMod.GetIntAttr(reader, "ID")
                        Case "アンカーボルト"
                            n = 1
                        Case "ベースプレート"
                            n = 2
                        Case "リブプレート"
                            n = 3
                            ' The rib section's presence is what sets the rib flag; WriteXml
                            ' writes that section only when ribs exist.
                            dati(9) = 1
                        Case "コンクリート"
                            n = 4
                        Case "せん断耐力"
                            dati(12) = XmlMod.GetIntAttr(reader, "Method")
                        Case "終局耐力"
                            k = XmlMod.GetIntAttr(reader, "Method")
                            If k = 0 Then
                                dati(13) = 0
                            ElseIf k = 1 Then
                                dati(14) = 0
                            ElseIf k = 2 Then
                                dati(14) = 1
                            End If
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.Text Then
                    str = reader.Value

                    Select Case ct
                        Case "Name"
                            title = str
                        Case "柱断面"
                            ' Only the first four parsed sizes are copied into datf2.
                            XmlMod.SetMembShape(str, k, size)
                            For i = 0 To 3
                                datf2(i) = size(i)
                            Next i
                        Case "径"
                            If n = 1 Then
                                dati(3) = RCS8.StrToInt(str)
                            End If
                        Case "F"
                            If n = 1 Then
                                datf1(0) = RCS8.StrToFloat(str)
                            ElseIf n = 2 Then
                                datf1(1) = RCS8.StrToFloat(str)
                            End If
                        Case "L"
                            If n = 1 Then
                                datf1(16) = RCS8.StrToFloat(str)
                            End If
                        Case "A"
                            If n = 1 Then
                                datf1(12) = RCS8.StrToFloat(str)
                            End If
                        Case "t"
                            If n = 2 Then
                                dati(4) = RCS8.StrToInt(str)
                            ElseIf n = 3 Then
                                dati(10) = RCS8.StrToInt(str)
                            End If
                        Case "D"
                            If n = 2 Then
                                dati(5) = RCS8.StrToInt(str)
                            ElseIf n = 4 Then
                                datf1(8) = RCS8.StrToFloat(str)
                            End If
                        Case "B"
                            If n = 2 Then
                                dati(6) = RCS8.StrToInt(str)
                            ElseIf n = 4 Then
                                datf1(7) = RCS8.StrToFloat(str)
                            End If
                        Case "a"
                            If n = 2 Then
                                dati(7) = RCS8.StrToInt(str)
                            End If
                        Case "g"
                            If n = 2 Then
                                dati(8) = RCS8.StrToInt(str)
                            End If
                        Case "h"
                            If n = 3 Then
                                dati(11) = RCS8.StrToInt(str)
                            End If
                        Case "材料"
                            If n = 4 Then
                                XmlMod.SetConcreteData(str, k, datf1(2))
                            End If
                        Case "NL"
                            datf1(3) = RCS8.StrToFloat(str)
                        Case "NE"
                            datf1(10) = RCS8.StrToFloat(str)
                        Case "MS"
                            datf1(4) = RCS8.StrToFloat(str)
                        Case "QS"
                            datf1(5) = RCS8.StrToFloat(str)
                        Case "NE2"
                            datf1(13) = RCS8.StrToFloat(str)
                        Case "MS2"
                            datf1(14) = RCS8.StrToFloat(str)
                        Case "QS2"
                            datf1(15) = RCS8.StrToFloat(str)
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.EndElement Then
                    ' Closing a section resets n, so later elements with shared names are not
                    ' taken as section fields.
                    str = reader.Name
                    If str = "アンカーボルト" OrElse str = "ベースプレート" _
                            OrElse str = "リブプレート" _
                            OrElse str = "コンクリート" Then
                        n = 0
                    ElseIf str = "Record" Then
                        Return 1
                    End If
                End If
            End While
        Catch
            ' Any failure ends the read with 0; fields assigned before the failure keep their new
            ' values.
            Return 0
        End Try
        Return 0

    End Function
End Module
