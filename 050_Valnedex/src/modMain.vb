''' <summary>
''' Sizes steel wall girts: it checks span, spacing and load inputs held in shared module arrays,
''' derives long-term weak-axis and short-term strong-axis moments, shear and deflection terms, and
''' then checks one given section or searches a catalog for the first section that passes. Every
''' routine works through the public arrays datf1, datf2, dati, opt and resf, so DoCalc must run
''' before PrintData or WriteXml, which only format those values. CalcMemb does the per-section
''' stress, bolt and deflection checks. DoCalc calls it once, for each catalog entry during a
''' search, or for every entry when filling AllResult. WriteXml and ReadXml store one record, and
''' ReadXml restores the input fields for a later DoCalc.
''' </summary>
Module modMain
    ''' <summary>
    ''' Result row filled by DoCalc's all-member mode: res1 takes the combined short-term ratio
    ''' resf(10) and res2 the short-term span-to-deflection ratio resf(18).
    ''' </summary>
    Public Structure OneResult
        Dim name As String
        Dim res1 As Double
        Dim res2 As Double
    End Structure

    Public Const JOB_NAME As String = "胴縁の設計"
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 4

    ''' <summary>
    ''' Steel grade names; stl_f and stl_40 run parallel to this list and all three are indexed by
    ''' opt(0). DoCalc rejects opt(0) above 5, the last three entries, unless the member is the box
    ''' kind dati(2)=6.
    ''' </summary>
    Public stl_c() As String = _
        {"SS400", _
         "SN400", _
         "SM490", _
         "SN490", _
         "SM520", _
         "SA440", _
         "BCP235", _
         "BCP325", _
         "BCR295"}
    ''' <summary>
    ''' Strength values in N/mm²; CalcMemb takes ft = F/1.5 from them, so SM490 gives 325/1.5 ≈
    ''' 216.7. They are also passed to the section routines and SteelFb.
    ''' </summary>
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    ''' <summary>
    ''' Second strength table, passed to SteelFb beside stl_f and used there.
    ''' </summary>
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295}
    ''' <summary>
    ''' Allowable bolt stresses per unit area: CalcMemb uses index 0 for ordinary bolts
    ''' (opt(1)&lt;&gt;0) and opt(2)+1, so 1 to 3 in step with htb_c, for high-strength bolts.
    ''' </summary>
    Public bolt_si() As Double = {70, 120, 150, 160, 800, 1000, 1100}
    Public blt_c() As String = _
        {"M12", _
         "M16", _
         "M20", _
         "M22", _
         "M24"}
    ''' <summary>
    ''' Diameters in mm, parallel to blt_c and indexed by opt(4) when forming the bolt area πd²/4.
    ''' </summary>
    Public blt_r() As Double = {12, 16, 20, 22, 24}
    Public htb_c() As String = {"F8T", "F10T", "F11T"}

    Public Const MAX_LOAD As Integer = 1

    ''' <summary>
    ''' Real inputs: (0) span L in m, (1) lb, (2) girt spacing in m (shown ×1000 as mm), (3) wall
    ''' weight and (4) wind pressure, both in kN/m².
    ''' </summary>
    Public datf1(0 To A_DATF1) As Double
    ''' <summary>
    ''' Section dimensions: box and pipe read datf2(0..3), kind 8 reads datf2(0..4), and a catalog
    ''' pick copies its dimensions into datf2(4..7).
    ''' </summary>
    Public datf2(0 To A_DATF2) As Double
    ''' <summary>
    ''' Results of DoCalc and CalcMemb. DoCalc zeroes every entry first, so any field a branch skips
    ''' reads 0, for example resf(6) when self-weight is excluded.
    ''' </summary>
    Public resf(0 To A_RESF) As Double
    ''' <summary>
    ''' Integer settings: (0) support, 0 simple, else two-span; (1) 0 adds self-weight; (2) section
    ''' kind; (3) bolt count, 0 meaning choose; (4) section index; (6) weak-axis intermediate
    ''' supports; (9) to (19) user-section flag and data.
    ''' </summary>
    Public dati(0 To A_DATI) As Integer
    ''' <summary>
    ''' (0) steel grade, (1) 0 for high-strength bolts, (2) their grade, (3) above 0 for two shear
    ''' faces, (4) bolt size.
    ''' </summary>
    Public opt(0 To A_OPT) As Integer
    Public title As String
    ''' <summary>
    ''' Stays -1 until DoCalc runs. After that, 0 means the inputs passed and 1 to 5 name the first
    ''' check that failed.
    ''' </summary>
    Public err_num As Integer = -1

    Public shape_list(0 To RCS8.MAX_SHAPE_LIST, 0 To 4) As Double
    ''' <summary>
    ''' Column 10 holds the section index that DoCalc compares with dati(4) before copying columns
    ''' 0..9 into dati(10..19).
    ''' </summary>
    Public user_shape_list(0 To RCS8.MAX_USER_SHAPE, 0 To 10) As Integer
    ''' <summary>
    ''' For each shape group, columns 0 and 1 give the first and last catalog index that DoCalc
    ''' loops over.
    ''' </summary>
    Public shape_index(0 To 6, 0 To 2) As Integer
    ''' <summary>
    ''' Maps dati(2) to the catalog shape group. Kinds 6 and 7 map to -1 because MembBox and
    ''' MembPipe build their properties instead.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, 3, 4, 5, -1, -1, 6}
    ''' <summary>
    ''' Maps dati(2) to the kind code for SteelFb. The value 6, reached from dati(2)=5, selects the
    ''' two-axis branches in CalcMemb that resolve loads with 1.4142.
    ''' </summary>
    Private ShapeCalc() As Integer = {0, 1, 2, 4, 5, 6, 14, 15, 0}

    Public Const A_DATF1 As Integer = 8
    Public Const A_DATF2 As Integer = 7
    Public Const A_DATI As Integer = 24
    Public Const A_OPT As Integer = 4
    Public Const A_RESF As Integer = 28

    ''' <summary>
    ''' Sized by the caller. When nAllMemb &gt; 0, DoCalc writes entries from 0 upward, one per
    ''' catalog section, so the array needs at least that many entries.
    ''' </summary>
    Public AllResult() As OneResult
    Sub Main()
        ' A False result ends the program before any form is created.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        ' Visual styles have to be enabled before the first form is created.
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 when a calculation ran and 0 when a check failed; err_num then gives the reason. A
    ''' passing run fills resf for one chosen section, or AllResult when nAllMemb &gt; 0.
    ''' </summary>
    Public Function DoCalc(Optional ByVal nAllMemb As Integer = 0) As Integer
        Dim Result As Integer = 0
        Dim i As Integer

        Dim e_sp(0 To 4) As Double
        Dim e_area(0 To 7) As Double
        Dim xl As Double, xl2(0 To 5) As Double
        Dim ctbl As Double

        Dim j1 As Integer, skind As Integer, cnt As Integer

        err_num = 0
        ' The checks run in order, so only the first failure is reported: span, then steel grade
        ' (allowed only for box kind 6), then at least one of wall weight or wind, then spacing.
        If datf1(0) < 0.001 Then
            err_num = 1
        ElseIf opt(0) > 5 And dati(2) <> 6 Then
            err_num = 2
        ElseIf datf1(3) < 0.001 And datf1(4) < 0.001 Then
            err_num = 3
        ElseIf datf1(2) < 0.001 Then
            err_num = 4
        End If
        If err_num <= 0 Then
            i = 0
            Do While i <= A_RESF
                resf(i) = 0
                i = i + 1
            Loop

            ' Kinds 0-5 and 8 use catalog or parametric sections, while 6 (box) and 7 (pipe) are
            ' built from dimensions typed into datf2.
            If dati(2) < 6 Or dati(2) = 8 Then
                ' If the kind differs from dati(5), the stored index is dropped, which sends the
                ' catalog kinds into the search further down.
                If dati(2) <> dati(5) Then
                    dati(4) = 0
                End If
                If dati(4) > 0 Then
                    If dati(2) <> 8 Then
                        Call RCS8.GetShapeData( _
                                ShapeGroup(dati(2)), _
                                dati(4), _
                                e_sp, _
                                e_area, _
                                user_shape_list, _
                                stl_f(opt(0)))
                        ' A zero first dimension means the index did not resolve to a section.
                        If e_sp(0) < 0.001 Then
                            err_num = 5
                        Else
                            i = 0
                            Do While i <= 3
                                ' Keeps the looked-up dimensions in datf2(4..7) for printing and
                                ' saving.
                                datf2(i + 4) = e_sp(i)
                                i = i + 1
                            Loop

                        End If
                    Else
                        i = 0
                        Do While i <= 4
                            e_sp(i) = datf2(i)
                            i = i + 1
                        Loop

                        ' Kind 8 takes its five dimensions from datf2, and MembHp computes the
                        ' properties.
                        Call RCS8.MembHp(e_sp, e_area, stl_f(opt(0)))
                    End If

                ElseIf dati(2) = 8 Then
                    ' dati(4) == 0 ä[êîÇÃópà”É`ÉFÉbÉN
                    err_num = 5
                End If
            Else
                ' Clears values left by an earlier section so MembBox or MembPipe start from zero.
                i = 0
                Do While i <= 4
                    e_sp(i) = 0
                    i = i + 1
                Loop

                i = 0
                Do While i <= 6
                    e_area(i) = 0
                    i = i + 1
                Loop

                i = 0
                Do While i <= 1
                    e_sp(i) = datf2(i)
                    ' Both datf2(0) and datf2(1) must be positive.
                    If e_sp(i) < 0.001 Then
                        err_num = 5
                    End If
                    i = i + 1
                Loop

                If dati(2) = 6 Then
                    ' îõï˚ä‘âÆ
                    e_sp(2) = datf2(2)
                    e_sp(3) = datf2(3)
                    ' datf2(2) must be positive, datf2(0) must exceed twice datf2(2), and a
                    ' positive datf2(3) must exceed datf2(2). So 100 with 4.5 passes and 100 with
                    ' 50 fails.
                    If e_sp(2) < 0.001 Then
                        err_num = 5
                    ElseIf e_sp(0) < (2 * e_sp(2) + 0.001) Then
                        err_num = 5
                    ElseIf e_sp(3) > 0.001 And e_sp(3) < (e_sp(2) + 0.001) Then
                        err_num = 5
                    Else
                        Call RCS8.MembBox(e_sp, e_area)
                    End If
                Else
                    'Shape Pipe
                    If e_sp(0) < (2 * e_sp(1) + 0.001) Then
                        err_num = 5
                    Else
                        ' Runs only when datf2(0) is more than twice datf2(1), for example 60.5
                        ' with 3.2.
                        Call RCS8.MembPipe(e_sp, e_area)
                    End If
                End If
                ' CalcMemb reads the self-weight area from e_area(6), so box and pipe copy their
                ' area there.
                e_area(6) = e_area(0)
            End If
        End If

        'Thin Wall Member
        If err_num <= 0 Then
            ' Weak-axis span between intermediate supports: L = 6 m gives xl = 3 m with dati(6) =
            ' 1 and 2 m with dati(6) = 2.
            xl = datf1(0) / (dati(6) + 1)

            'ã≠é≤ï˚å¸ÇÃé´âìs
            resf(23) = datf1(2) * datf1(3)
            ' The long-term load is spacing × wall weight. The moment is w·xl²/8 with no or one
            ' intermediate support and 5w·xl²/48 with two; w = 0.5 kN/m and xl = 3 m give 0.5625
            ' kN·m.
            Select Case dati(6)
                Case Is <= 1
                    resf(0) = resf(23) * xl * xl / 8
                Case Else
                    resf(0) = resf(23) * xl * xl * 5 / 48
            End Select
            ' Default weak-axis design moment; CalcMemb adds the self-weight moment to it when
            ' dati(1) = 0.
            resf(1) = resf(0)
            resf(12) = 1000 ^ 2 * resf(23) * xl * xl * xl * xl

            'ã≠é≤ï˚å¸ÇÃíZä˙î≠éç≠óeÇí ÇÃåv
            resf(24) = datf1(2) * datf1(4)
            ' resf(24) holds the wind line load.
            resf(2) = resf(24) * datf1(0) * datf1(0) / 8
            ' resf(2) is wL²/8 over the full span whatever the weak-axis supports are. The end
            ' shear wL/2 feeds the bolt check: 0.9 kN/m over 6 m gives 2.7 kN.
            resf(3) = resf(24) * datf1(0) / 2
            resf(13) = 1000 ^ 2 * resf(24) * datf1(0) * _
                            datf1(0) * datf1(0) * datf1(0)
            ' Strong-axis coefficient: 5/384 for a simple beam and 1/185 otherwise.
            If dati(0) = 0 Then
                ctbl = 5 / 384
            Else
                ctbl = 1 / 185
            End If
            resf(13) = ctbl * resf(13)

            ' With no intermediate supports, the weak axis uses 1/185 only for a two-span beam
            ' with dati(7) nonzero. Otherwise it is treated as simple, which PrintData states.
            If dati(6) = 0 Then
                If dati(0) = 0 Or dati(7) = 0 Then
                    ctbl = 5 / 384
                Else
                    ctbl = 1 / 185
                End If
                resf(12) = resf(12) * ctbl
            Else
                'é›âñÇ™ïtâ¡Ç∑ÇÈÇΩÇﬂÅA
                resf(12) = resf(12) * 5 / 384
                ' With intermediate supports, the simple-span value is reduced by a term in
                ' resf(0)·xl² and then clamped at zero, so a large moment cannot give a negative
                ' deflection.
                resf(12) = resf(12) - resf(0) * 10000 * xl * xl / 16
                If resf(12) < 0 Then
                    resf(12) = 0
                End If
            End If

            ' dati(8) = 1 clears lb, so SteelFb receives 0 and PrintData omits the lb note.
            If dati(8) = 1 Then
                datf1(1) = 0
            End If

            If nAllMemb > 0 Then
                ' All-member mode checks each section in the group's index range and stores its
                ' two key ratios. dati(4) is left unchanged, and resf ends holding the last
                ' section's results.
                skind = ShapeGroup(dati(2))
                cnt = 0
                For i = shape_index(skind, 0) To shape_index(skind, 1)
                    Call RCS8.GetShapeData( _
                            skind, _
                            i, _
                            e_sp, e_area, _
                            user_shape_list, _
                            stl_f(opt(0)))
                    Call CalcMemb(e_sp, e_area)
                    AllResult(cnt).res1 = resf(10)
                    AllResult(cnt).res2 = resf(18)
                    cnt = cnt + 1
                Next i
                Result = 1

            Else
                ' Box, pipe or an already chosen section is checked once, with the properties
                ' built above.
                If dati(2) = 6 Or dati(2) = 7 Or dati(4) > 0 Then
                    Call CalcMemb(e_sp, e_area)
                Else
                    skind = ShapeGroup(dati(2))
                    ' Searches in catalog order for the first section whose four stress ratios are
                    ' all below 1. If none passes, cnt ends on the last index and that section is
                    ' kept.
                    For i = shape_index(skind, 0) To _
                                            shape_index(skind, 1)
                        Call RCS8.GetShapeData( _
                                skind, _
                                i, _
                                e_sp, e_area, _
                                user_shape_list, _
                                stl_f(opt(0)))
                        cnt = i
                        If CalcMemb(e_sp, e_area) <> 0 Then
                            Exit For
                        End If
                    Next i
                    ' resf now holds the results for the section stored in dati(4).
                    dati(4) = cnt
                End If

                ' dati(9) flags an index beyond the built-in list of groups 3, 4 or 5, which
                ' points to a user-defined section.
                dati(9) = 0
                Select Case ShapeGroup(dati(2))
                    Case 3
                        If dati(4) > RCS8.NUM_W_LIST2 Then
                            dati(9) = 1
                        End If
                    Case 4
                        If dati(4) > RCS8.NUM_C_LIST2 Then
                            dati(9) = 1
                        End If
                    Case 5
                        If dati(4) > RCS8.NUM_L_LIST2 Then
                            dati(9) = 1
                        End If
                End Select

                If dati(9) > 0 Then
                    ' Copies the matching user row into dati(10..19). If no row matches, those
                    ' entries keep their earlier values.
                    For i = 0 To RCS8.TotalUserShape - 1
                        If user_shape_list(i, 10) = dati(4) Then
                            For j1 = 0 To 9
                                dati(10 + j1) = _
                                             user_shape_list(i, j1)
                            Next j1
                            Exit For
                        End If
                    Next i
                End If
                Result = 1
            End If
        End If

        Return Result
    End Function
    ''' <summary>
    ''' Returns 1 when all four stress ratios are below 1.
    ''' </summary>
    Private Function CalcMemb(ByVal sp() As Double, _
                        ByVal ai() As Double) As Integer
        ' ai(1..4) are the Ix, Iy, Zx and Zy reported through resf(19..22), and ai(6) is the area
        ' used for self-weight. Results go to resf, and a bolt count may be written back to
        ' dati(3).
        Dim Result As Integer = 0
        ' Young's modulus in N/mm².
        Dim E As Double = 205000.0#
        Dim Abt As Double
        ' With rou = 7.7, 0.001·rou·ai(6) gives the self-weight in kN/m: an area of 10 gives 0.077
        ' kN/m.
        Dim rou As Double = 7.7#
        Dim e_ft As Double, e_fs As Double
        Dim e_bp As Double
        Dim Sm As Double, SmU As Double
        Dim TmpR As Double, TmpR2 As Double, TmpR3 As Double
        Dim y As Double

        e_ft = 1

        e_bp = 0
        ' Same weak-axis span as xl in DoCalc.
        y = datf1(0) / (dati(6) + 1)
        If dati(1) = 0 Then
            resf(6) = 0.001 * rou * ai(6)
            TmpR = resf(6) * y * y / 8
            ' The self-weight moment always uses y²/8, whatever dati(6) is.
            resf(1) = resf(0) + TmpR
            TmpR2 = 1000 ^ 2 * resf(6) * y * y * y * y
            ' Self-weight deflection coefficient: 1/185 with intermediate supports, otherwise the
            ' same simple or two-span choice as in DoCalc.
            If dati(6) > 0 Then
                TmpR3 = 1 / 185
            Else
                If dati(0) = 0 Or dati(7) = 0 Then
                    TmpR3 = 5 / 384
                Else
                    TmpR3 = 1 / 185
                End If
            End If
            e_bp = TmpR3 * TmpR2
        End If
        ' Allowable bending stress fb for the strong axis, using lb = datf1(1) and dati(20); it is
        ' also reported as resf(5).
        e_fs = RCS8.SteelFb(ShapeCalc(dati(2)), _
                sp, ai, _
                datf1(1), stl_f(opt(0)), stl_40(opt(0)), _
                e_ft, 0, dati(20))

        ' Long-term allowable ft = F/1.5, e.g. 235/1.5 ≈ 156.7 N/mm². The weak axis is always
        ' checked against ft.
        Abt = stl_f(opt(0)) / 1.5
        If ShapeCalc(dati(2)) = 6 Then
            'îõï˚ä‘âÆ
            SmU = 1000 * resf(1) / 1.4142
            ' Each moment is split onto the two principal axes by 1/√2. The distances TmpR and
            ' TmpR2 turn ai(2) and ai(3) into section moduli, and the two stresses are added.
            TmpR = 0.1 * sp(0) / 1.4142
            TmpR2 = TmpR - ai(5) * 1.4142
            resf(7) = ((SmU / (ai(2) / TmpR)) + _
                       (SmU / (ai(3) / TmpR2))) / Abt
            SmU = 1000 * resf(2) / 1.4142
            ' The extra division by 1.5 applies a short-term allowable of 1.5 times ft.
            resf(8) = ((SmU / (ai(2) / TmpR)) + _
                       (SmU / (ai(3) / TmpR2))) / Abt / 1.5
        Else
            ' Weak-axis stress M/Zy is checked against ft and strong-axis stress M/Zx against
            ' 1.5·fb. The factor 1000 converts the kN·m moment for the modulus units.
            resf(7) = (1000 * resf(1) / ai(4)) / Abt
            resf(8) = (1000 * resf(2) / ai(3)) / e_fs / 1.5
        End If

        ' Rescales the long-term weak-axis ratio to the short-term allowable and adds it to the
        ' strong-axis ratio: 0.6 and 0.5 give 0.4 + 0.5 = 0.9.
        resf(9) = resf(7) / 1.5
        resf(10) = resf(8) + resf(9)

        If opt(1) = 0 Then
            ' High-strength bolts use bolt_si(opt(2)+1) and ordinary bolts bolt_si(0).
            Sm = bolt_si(opt(2) + 1)
        Else
            Sm = bolt_si(0)
        End If
        SmU = blt_r(opt(4))
        ' Per-bolt capacity is stress × πd²/4, doubled for two shear faces, then ×0.001 for kN and
        ' ×1.5 for short term. F10T M16 gives 150·201.1 ≈ 30.2 kN, then 45.2 kN.
        Sm = Sm * Math.PI * SmU * SmU / 4
        If opt(3) > 0 Then
            Sm = Sm * 2
        End If
        TmpR = 0.001 * Sm
        TmpR = TmpR * 1.5
        ' A zero count asks for the fewest bolts that cover Q: 50 kN at 45.2 kN each gives
        ' Fix(1.1)+1 = 2. The count stays in dati(3), so later calls, including the rest of a
        ' catalog loop, reuse it.
        If dati(3) = 0 Then
            dati(3) = Fix(resf(3) / TmpR) + 1
        End If
        ' End-bolt ratio; it does not count toward the pass test below.
        resf(11) = resf(3) / (TmpR * dati(3))

        ' For the two-axis kind the load is split by 1/√2 and the two deflections are combined as
        ' a vector. Otherwise the weak axis uses ai(2) and the strong axis ai(1).
        If ShapeCalc(dati(2)) = 6 Then
            'îõï˚ä‘âÆ
            SmU = (resf(12) + e_bp) / 1.4142
            TmpR2 = SmU / (E * ai(2))
            TmpR3 = SmU / (E * ai(3))
            resf(14) = System.Math.Sqrt(TmpR2 * TmpR2 + TmpR3 * TmpR3)
            SmU = resf(13) / 1.4142
            TmpR2 = SmU / (E * ai(2))
            TmpR3 = SmU / (E * ai(3))
            resf(15) = System.Math.Sqrt(TmpR2 * TmpR2 + TmpR3 * TmpR3)
        Else
            resf(14) = (resf(12) + e_bp) / (E * ai(2))
            resf(15) = (resf(13)) / (E * ai(1))
        End If
        ' Together with the 1000² in the numerators, this gives a total scale of 10⁸.
        resf(14) = resf(14) * 100
        resf(15) = resf(15) * 100
        ' Short-term deflection combines both directions: 3 and 4 give 5.
        resf(16) = Math.Sqrt(resf(14) * resf(14) + _
                                resf(15) * resf(15))

        ' Span over deflection with the span in mm: y = 3 m and 5 mm give 600. A zero deflection
        ' gives positive infinity.
        resf(17) = 1000 * y / (resf(14))
        ' The short-term ratio uses the full span L.
        resf(18) = 1000 * datf1(0) / (resf(16))

        resf(4) = Abt
        resf(5) = e_fs

        ' For the two-axis kind only two inertias are stored, and resf(21) and resf(22) stay 0
        ' from DoCalc's clearing.
        If ShapeCalc(dati(2)) <> 6 Then
            resf(19) = ai(1) : resf(20) = ai(2)
            resf(21) = ai(3) : resf(22) = ai(4)
        Else
            'îõï˚ä‘âÆ
            resf(19) = ai(2) : resf(20) = ai(3)
        End If

        ' Bolt ratio and deflections have no effect on the result.
        If resf(7) < 1.0# And _
            resf(8) < 1.0# And _
            resf(9) < 1.0# And _
            resf(10) < 1.0# Then
            Result = 1
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Draws the report onto g from the current inputs and resf, so DoCalc must already have run.
    ''' The RCS8 helpers place rows 1 to 13 inside one frame.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics)
        Dim fnt As Font
        Dim line As String
        Dim tmp1 As String
        Dim md As Integer

        fnt = New Font(RCS8.pr_font_name, _
                        RCS8.pr_font_size1)
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0

        RCS8.PrintTitle(g, title, 0)

        Call RCS8.PrintBox(g, 0, RCS8.line_h, _
                        RCS8.pr_xw * RCS8.chrx, _
                        (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        line = "スパン長 L = " + _
                        datf1(0).ToString("##0.00") + "m"
        ' Spacing is held in m and shown in mm.
        line = line + ", 胴縁間隔：" + (1000 * datf1(2)).ToString("####0") + "mm"
        line = line + ", 壁の重量：" + _
                    datf1(3).ToString("##0.00") + "kN/m2"
        line = line + ", 風圧力：" + _
                    datf1(4).ToString("##0.00") + "kN/m2"
        Call RCS8.Print_1(g, fnt, 1, 2, line)

        line = "支持条件："
        If dati(0) = 0 Then
            line = line + "単純梁"
        Else
            line = line + "二連梁"
        End If
        ' Weak-axis note: one or two intermediate supports or, for a two-span beam with dati(7)=0,
        ' a note that the weak axis is computed as a simple beam.
        If dati(6) > 0 Then
            line = line + " (弱軸方向の中間支点"
            If dati(6) = 1 Then
                line = line + " 一個所)"
            Else
                line = line + " 二個所)"
            End If
        Else
            If dati(0) = 1 And dati(7) = 0 Then
                line = line + " (弱軸方向は単純梁として計算）"
            End If
        End If
        Call RCS8.Print_1(g, fnt, 2, 2, line)

        ' resf(6) is 0 when self-weight is excluded, so the sum is then only the wall load.
        line = RCS8.Form_32(resf(23) + resf(6)) + "kN/m"
        If dati(1) = 1 Then
            line = line + " (梁自重を含まない)"
        Else
            line = line + " (梁自重 " + resf(6).ToString("##0.00") + "kN/m を含む)"
        End If
        Call RCS8.Print_2(g, fnt, 3, 2, _
                    "弱軸方向の長期荷重", 22, line)

        line = RCS8.Form_32(resf(24)) + "kN/m"
        Call RCS8.Print_2(g, fnt, 4, 2, _
                    "強軸方向の短期荷重", 22, line)

        line = "弱軸回り M = " + resf(1).ToString("##0.00") + "kN･m"
        line = line + ", 強軸回り M = " + resf(2).ToString("##0.00") + "kN･m"
        line = line + ", Q = " + resf(3).ToString("##0.00") + "kN"
        Call RCS8.Print_2(g, fnt, 5, 2, _
                "応力", 8, line)

        ' Converts dati(2) to the code for PrintSteelMemb: 0-2 unchanged, 3-5 plus 1, 6-8 plus 7,
        ' so 6 becomes 13. ReadXml's S_KindMd reverses this.
        If dati(2) < 3 Then
            md = dati(2)
        ElseIf dati(2) < 6 Then
            md = dati(2) + 1
        Else
            md = dati(2) + 7
        End If
        line = RCS8.PrintSteelMemb(md, _
                    datf2, opt(0), stl_c(opt(0)))
        line = line + ", 端部ボルト "
        ' Bolt count and size, for example 2-M16.
        line = line & dati(3) & "-" & blt_c(opt(4))
        If opt(1) = 0 Then
            line = line + " (高力ボルト " + htb_c(opt(2))
        Else
            line = line + " (中ボルト"
        End If
        If opt(3) = 0 Then
            line = line + " 一面摩擦)"
        Else
            line = line + " 二面摩擦)"
        End If

        Call RCS8.Print_2(g, fnt, 6, 2, _
            "部材", 8, line)

        ' Kind 5 is reported with principal-axis values Iu and Iv taken from resf(19) and
        ' resf(20).
        If dati(2) <> 5 Then
            line = "Ix = " + RCS8.PrintMembValue(1, resf(19))
            line = line + ", Iy = " + RCS8.PrintMembValue(1, resf(20))
            line = line + ", Zx = " + RCS8.PrintMembValue(2, resf(21))
            line = line + ", Zy = " + RCS8.PrintMembValue(2, resf(22))
        Else
            line = "Iu = " + RCS8.PrintMembValue(1, resf(19))
            line = line + ", Iv = " + RCS8.PrintMembValue(1, resf(20))
        End If
        Call RCS8.Print_1(g, fnt, 7, 8, line)

        line = "ft = " + RCS8.FloatToStr(resf(4), 3) + "N/mm2"
        line = line + ", fb = " + RCS8.FloatToStr(resf(5), 3) + "N/mm2"
        ' lb is printed only when positive. The old-standard note also needs kind 0-2 or 8 and
        ' dati(20) > 0.
        If datf1(1) > 0.001 Then
            If ((dati(2) < 3) Or (dati(2) = 8)) And (dati(20) > 0) Then
                line = line + " (旧規準値)"
            End If
            line = line + " ( lb = " + datf1(1).ToString("##0.00") + "m )"
        End If
        Call RCS8.Print_2(g, fnt, 8, 2, _
             "許容応力度", 14, line)

        line = resf(7).ToString("####0.00")
        If dati(2) <> 5 Then
            line = "σby/ft = " + line
        Else
            line = "(σu+σv)/ft = " + line
        End If
        Call RCS8.Print_2(g, fnt, 9, 2, _
             "長期検定比", 14, line)

        line = resf(8).ToString("####0.00") + " + " + _
                 resf(9).ToString("####0.00")
        line = line + " = " + resf(10).ToString("####0.00")
        If dati(2) <> 5 Then
            line = "σbx/fb + σby/ft = " + line
        Else
            line = "(σu+σv)/ft = " + line
        End If
        Call RCS8.Print_2(g, fnt, 10, 2, _
         "短期検定比", 14, line)

        line = "強軸方向に関する端部ボルトの検定比 " + _
                resf(11).ToString("##0.00")
        Call RCS8.Print_1(g, fnt, 11, 2, line)

        line = RCS8.Form_31(resf(14)) + "mm"
        ' Ratios above 9999, including infinity from a zero deflection, print as 9999.
        If resf(17) > 9999.0# Then
            tmp1 = "9999"
        Else
            tmp1 = resf(17).ToString("####0")
        End If
        line = line + " = 1/" + tmp1
        Call RCS8.Print_2(g, fnt, 12, 2, _
             "長期変位", 12, line)

        line = RCS8.Form_31(resf(16)) + "mm"
        If resf(18) > 9999.0# Then
            tmp1 = "9999"
        Else
            tmp1 = resf(18).ToString("####0")
        End If
        line = line + " = 1/" + tmp1 + " (強軸・弱軸方向の値を合成したもの)"
        Call RCS8.Print_2(g, fnt, 13, 2, _
                "短期変位", 12, line)

        ' The font is created on each call and disposed of here.
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' ReadXml reads back the input elements and attributes. Section properties, allowables, loads,
    ''' ratios and deflections are written for output only, and for the long-term load only its
    ''' Status attribute is read.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim Data As String, tmp1 As String
        Dim attStr() As String
        Dim md As Integer

        ReDim attStr(0 To 11)

        Call XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        Call XmlMod.PutElement(sw, "L", "", datf1(0).ToString("##0.00"), 1, 0)
        ' Spacing is written in mm; ReadXml multiplies by 0.001, so 900 comes back as 0.9 m.
        Call XmlMod.PutElement(sw, "間隔", "", _
                     (1000 * datf1(2)).ToString("#####0"), 1, 0)

        Data = XmlMod.MakeStrProp("ID", dati(0))
        If dati(0) = 0 Then
            tmp1 = "単純梁"
        Else
            tmp1 = "二連梁"
        End If
        Call XmlMod.PutElement(sw, "支持条件", _
                    Data, tmp1, 1, 0)

        Call XmlMod.PutElement(sw, "弱軸方向の中間支点", _
                "", dati(6), 1, 0)

        ' Same kind-to-code mapping as in PrintData.
        If dati(2) < 3 Then
            md = dati(2)
        ElseIf dati(2) < 6 Then
            md = dati(2) + 1
        Else
            md = dati(2) + 7
        End If
        ' The ID attribute keeps the raw dati(2), while the text carries the section description
        ' that ReadXml parses with SetMembIndex.
        Data = RCS8.PrintSteelMemb(md, datf2, -1, "")
        tmp1 = XmlMod.MakeStrProp("ID", dati(2))
        Call XmlMod.PutElement(sw, "部材", tmp1, Data, 1, 0)

        ' Materials are saved as index attributes, with the readable name as the text.
        Data = XmlMod.MakeStrProp("ID", opt(0))
        Call XmlMod.PutElement(sw, "鉄骨材料", Data, stl_c(opt(0)), 1, 0)

        Data = XmlMod.MakeStrProp("ID", opt(1))
        If opt(1) = 0 Then
            tmp1 = htb_c(opt(2))
        Else
            tmp1 = "中ボルト"
        End If
        Call XmlMod.PutElement(sw, "ボルト材料", Data, tmp1, 1, 0)

        ' Friction faces are stored one-based as opt(3)+1, and ReadXml subtracts 1.
        Data = XmlMod.MakeStrProp("摩擦面", opt(3) + 1)
        tmp1 = dati(3) & "-" & blt_c(opt(4))
        Call XmlMod.PutElement(sw, "端部ボルト", Data, tmp1, 1, 0)

        Call XmlMod.PutElement(sw, "Ix", "", resf(19).ToString("#########.0"), 1, 0)
        Call XmlMod.PutElement(sw, "Iy", "", resf(20).ToString("#########.0"), 1, 0)
        Call XmlMod.PutElement(sw, "Zx", "", resf(21).ToString("#########.0"), 1, 0)
        Call XmlMod.PutElement(sw, "Zy", "", resf(22).ToString("#########.0"), 1, 0)
        Call XmlMod.PutElement(sw, "lb", "", datf1(1).ToString("##0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "ft", "", resf(4).ToString("#####0"), 1, 0)
        Call XmlMod.PutElement(sw, "fb", "", resf(5).ToString("#####0"), 1, 0)
        Call XmlMod.PutElement(sw, "仕上材の重量", "", datf1(3).ToString("###0.00"), 1, 0)

        ' Status is 1 when self-weight is included (dati(1)=0) and 0 when it is not. ReadXml reads
        ' it back.
        Data = XmlMod.MakeStrProp("Status", (dati(1) + 1) Mod 2)
        Call XmlMod.PutElement(sw, "長期荷重", Data, (resf(23) + resf(6)).ToString("###0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "風圧力", "", datf1(4).ToString("###0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "短期荷重", "", _
                    resf(24).ToString("###0.00"), 1, 0)

        Call XmlMod.PutElement(sw, "弱軸M", "", resf(1).ToString("###0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "強軸M", "", resf(2).ToString("###0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "強軸Q", "", resf(3).ToString("###0.00"), 1, 0)

        Call XmlMod.PutElement(sw, "検定比M-長期", "", resf(7).ToString("#0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "検定比M-短期", "", resf(10).ToString("#0.00"), 1, 0)
        Call XmlMod.PutElement(sw, "検定比Q", "", resf(11).ToString("#0.00"), 1, 0)

        Call XmlMod.PutElement(sw, "δ-長期", "", resf(14).ToString("###0.0"), 1, 0)
        Call XmlMod.PutElement(sw, "δ_L-長期", "", resf(17).ToString("#####0"), 1, 0)
        Call XmlMod.PutElement(sw, "δ-短期", "", resf(16).ToString("###0.0"), 1, 0)
        Call XmlMod.PutElement(sw, "δ_L-短期", "", resf(18).ToString("#####0"), 1, 0)
    End Sub

    ''' <summary>
    ''' Returns 1 at the closing Record tag. It returns 0 at end of input or on any exception, and
    ''' fields already read stay changed.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim Apos As Integer, SkindId As Integer
        Dim tmp As Integer
        Dim tName As String, tValue As String

        ' Inverse of the code mapping in WriteXml and PrintData: 4 → 3, 13 → 6, 15 → 8. Unused
        ' slots give 0.
        Dim S_KindMd() As Integer = {0, 1, 2, 0, 3, 4, 5, 0, 0, 0, 0, 0, 0, 6, 7, 8}

        tName = ""
        Try
            Do While reader.Read()
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        ' The element name is kept so the Text node that follows is routed by its
                        ' enclosing element.
                        tName = reader.Name
                        Select Case tName
                            Case "支持条件"
                                dati(0) = XmlMod.GetIntAttr(reader, "ID")
                            Case "鉄骨材料"
                                opt(0) = XmlMod.GetIntAttr(reader, "ID")
                            Case "ボルト材料"
                                opt(1) = XmlMod.GetIntAttr(reader, "ID")
                            Case "端部ボルト"
                                opt(3) = XmlMod.GetIntAttr(reader, "摩擦面") - 1
                            Case "長期荷重"
                                ' When the attribute is missing, dati(1) is left unchanged.
                                If XmlMod.GetStrAttr(reader, "Status") <> "" Then dati(1) = (XmlMod.GetIntAttr(reader, "Status") + 1) Mod 2
                        End Select
                    Case System.Xml.XmlNodeType.Text
                        tValue = reader.Value
                        Select Case tName
                            Case "Name"
                                title = tValue
                            Case "L"
                                datf1(0) = RCS8.StrToFloat(tValue)
                            Case "間隔"
                                ' Saved in mm, held in m.
                                datf1(2) = 0.001 * RCS8.StrToFloat(tValue)
                            Case "弱軸方向の中間支点"
                                dati(6) = RCS8.StrToInt(tValue)
                                ' Caps the count at 2, the largest count PrintData labels.
                                If dati(6) > 2 Then
                                    dati(6) = 2
                                End If
                            Case "部材"
                                Call XmlMod.SetMembIndex(tValue, _
                                                    shape_index, _
                                                    shape_list, _
                                                    SkindId, _
                                                    Apos, _
                                                    datf2)
                                ' dati(2), dati(4)
                                dati(2) = S_KindMd(SkindId)
                                ' dati(5) is not set here, so DoCalc keeps this index only if
                                ' dati(5) already equals the new dati(2).
                                dati(4) = Apos
                            Case "ボルト材料"
                                ' The grade text is looked up in htb_c.
                                opt(2) = RCS8.GetListIndex(tValue, htb_c, 2)
                            Case "端部ボルト"
                                ' Reads back the count-size text that WriteXml writes, filling
                                ' dati(3) and opt(4) from blt_c.
                                Call XmlMod.SetBarData1(tValue, _
                                        blt_c, _
                                        4, dati(3), tmp, opt(4))
                            Case "仕上材の重量"
                                datf1(3) = RCS8.StrToFloat(tValue)
                            Case "風圧力"
                                datf1(4) = RCS8.StrToFloat(tValue)
                            Case "lb"
                                datf1(1) = RCS8.StrToFloat(tValue)
                        End Select
                    Case System.Xml.XmlNodeType.EndElement
                        ' Stops at the end of one Record so the caller can read the next one.
                        If reader.Name = "Record" Then
                            Return 1
                        End If
                End Select
            Loop
        Catch ex As Exception
            Return 0
        End Try

        Return 0
    End Function
End Module
