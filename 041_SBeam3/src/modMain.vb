''' <summary>
''' Checks a steel beam for bending, shear, combined stress, deflection and axial force at five
''' places along the span: left end, left joint, center, right joint and right end. The sections
''' come from three positions: left end, center and right end. All inputs live in the module-level
''' arrays datf1, datf2, dati and opt, which ReadXml fills from a Record element. DoCalc validates
''' those arrays, derives member forces and section properties, and writes its results into resf and
''' resi. PrintData and WriteXml only format resf, resi and the inputs, so DoCalc must have
''' succeeded on the current inputs before either is called.
''' </summary>
Module modMain
    Public Const JOB_NAME As String = "大梁の設計"
    ''' <summary>
    ''' Both IDs are handed to SetUserInfo in Main, and startup stops when it returns False.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 5

    ''' <summary>
    ''' Each A_ constant is the upper bound of its array, so datf1 holds 24 values (0 to 23), dati
    ''' 30, opt 10, resf 66 and resi 6.
    ''' </summary>
    Public Const A_DATF1 As Integer = 23
    Public Const A_DATF2 As Integer = 7
    Public Const A_DATI As Integer = 29
    Public Const A_OPT As Integer = 9
    Public Const A_RESF As Integer = 65
    Public Const A_RESI As Integer = 5

    ''' <summary>
    ''' Highest position index: positions 0, 1 and 2 are left end, center and right end, matching
    ''' the Place names ReadXml maps and the position loop in DoCalc.
    ''' </summary>
    Public Const MAX_POS As Integer = 2
    '
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    ''' <summary>
    ''' Parallel to stl_c: entry k is the strength used for steel index k, read through opt(0) for
    ''' the ends and opt(5) for the center. DoCalc divides it by 1.5 for long-term allowables and
    ''' additionally by √3 for shear.
    ''' </summary>
    Public stl_f() As Double = {235.0#, 235.0#, 325.0#, 325.0#, 355.0#, 440.0#, 235.0#, 325.0#, 295.0#}
    ''' <summary>
    ''' Also parallel to stl_c; it is only passed on to SteelFb and SteelFc1 beside stl_f.
    ''' </summary>
    Public stl_40() As Double = {215.0#, 215.0#, 295.0#, 295.0#, 335.0#, 440.0#, 235.0#, 325.0#, 295.0#}
    Public bolt_si() As Double = {70.0#, 120.0#, 150.0#, 160.0#, 800.0#, 1000.0#, 1100.0#}
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    ''' <summary>
    ''' Bolt diameters parallel to blt_c, indexed by opt(4); DoCalc adds 2 to get the hole width
    ''' used for the joint section loss.
    ''' </summary>
    Public blt_r() As Double = {12.0#, 16.0#, 20.0#, 22.0#, 24.0#}
    Public htb_c() As String = {"F8T", "F10T", "F11T"}
    '
    Public datf1(A_DATF1) As Double            ' 0:L, 1-2:継手長,(3-5:lb,6-8:ML,9-10ME,11-12:QL)
    ''' <summary>
    ''' Row index is the position (0 left end, 1 center, 2 right end); for catalogue sections DoCalc
    ''' writes columns 4-7 from GetShapeData so the print and XML code can show them.
    ''' </summary>
    Public datf2(MAX_POS, A_DATF2) As Double   ' 0:H, 1:B, 2:tw, 3:tf, 4-7:U
    ''' <summary>
    ''' Other slots used in this module: 9 nonzero drops the web from Ze, 10 zero applies bolt-hole
    ''' loss at joints, 13 and 14-23 carry extension data set at the end of DoCalc, and 24 goes to
    ''' SteelFb. Kind 3 is BH and kind 5 is built by MembHp.
    ''' </summary>
    Public dati(A_DATI) As Integer             ' 0-2:断面種別, 3-5:断面番号
    ''' <summary>
    ''' Slots used: 0 end steel and 5 center steel (indexes into the stl_ tables), 4 bolt size, 6
    ''' hole multiplier choice, 7 = 1 restates long-term checks against short-term allowables, 8
    ''' selects the end web treatment (0 effectiveness ratio, 1 scallop).
    ''' </summary>
    Public opt(A_OPT) As Integer
    ''' <summary>
    ''' Result layout: 0-4 ML at the five places; 5-8 ME, 9-12 MS, 13-16 QL and 17-20 QS at the four
    ''' non-center places; 21-25 ML ratios, 26-29 MS ratios, 30-33 QL and 34-37 QS ratios; 38-40
    ''' long-term fb per position, 41-42 short-term fb at the ends; 43-47 Ze; 48-53 width-thickness
    ''' ratios; 54-55 combined ratios; 56-57 deflection; 58-59 axial ratios; 60 fc.
    ''' </summary>
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' resi(2*pos+p) holds the width-thickness rank 0-3 (printed FA-FD) for the flange at p=0 and
    ''' the web at p=1; DoCalc resets every slot to -1 before computing.
    ''' </summary>
    Public resi(A_RESI) As Integer
    Public title As String
    ''' <summary>
    ''' DoCalc sets this to 0 when the inputs pass, or to a code 1-5 naming the check that failed;
    ''' it is -1 only before the first run.
    ''' </summary>
    Public err_num As Integer = -1

    ''' <summary>
    ''' ReadXml passes this table together with shape_index to SetMembIndex when it resolves section
    ''' text.
    ''' </summary>
    Public shape_list(,) As Double = New Double(MAX_SHAPE_LIST, 4) {}
    ''' <summary>
    ''' Column 10 holds a section number that DoCalc matches against dati(3); columns 0-9 of the
    ''' matching row are copied into dati(14-23).
    ''' </summary>
    Public user_shape_list(,) As Integer = New Integer(MAX_USER_SHAPE, 10) {}
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Maps a section kind dati(i) to the group number passed to GetShapeData. Kinds 3 and 5 are
    ''' built by MembBH and MembHp instead, so their entries are not passed there.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 4, 6}

    <STAThread()> _
    Public Sub Main()
        ' Startup ends before any form is shown when SetUserInfo rejects the job IDs.
        If Not SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' Returns 1 when validation leaves err_num at 0 and the results are written, or 0 (False
    ''' converted to Integer) with err_num set. resf and resi are cleared first, so a failed run
    ''' leaves no earlier results behind.
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim i, j As Integer
        DoCalc = False
        err_num = 0
        For i = 0 To A_RESF
            resf(i) = 0.0#
        Next i
        For i = 0 To A_RESI
            resi(i) = -1
        Next i
        '
        ' read data
        For i = 0 To MAX_POS
            ' Non-BH sections need a catalogue number in dati(3+i), and BH sections need H, B, tw
            ' and tf each at least 0.1. A later position can overwrite the code set by an earlier
            ' one.
            If dati(i) <> 3 Then
                If dati(i + 3) = 0 Then
                    err_num = 1
                End If
            Else ' BH
                For j = 0 To 3
                    '規定外断面寸法
                    If datf2(i, j) < 0.1 Then
                        err_num = 2
                    End If
                Next j
            End If
        Next i
        If err_num = 0 Then
            ' The span must be positive and, unless the left end is kind 4, both joint lengths
            ' must fit within it; for example, L=8 with joints of 4.5 and 4 gives code 4.
            If datf1(0) < 0.1 Then
                err_num = 3
            ElseIf datf1(1) + datf1(2) > datf1(0) And dati(0) <> 4 Then
                err_num = 4
            ElseIf (dati(0) = 4 Or dati(1) = 4 Or dati(2) = 4) And dati(0) + dati(1) + dati(2) <> 12 Then
                err_num = 5
            End If
        End If
        '
        If err_num <= 0 Then
            ' Young's modulus in N/mm², used only in the deflection formula.
            Dim ep As Double = 205000.0#
            Dim a, b, c As Double
            Dim ep2 As Double
            ' calc
            a = (2.0# * (datf1(8) - datf1(6)) + 4.0# * (datf1(7) + datf1(6))) / datf1(0) / datf1(0)
            b = (-4.0# * datf1(7) - 3.0# * datf1(6) - datf1(8)) / datf1(0)
            c = datf1(6)
            ' ME is taken to vary linearly from datf1(9) at the left end, so ep2 is its slope per
            ' unit span and also the seismic shear added to QL; for example, ME of 300 at both
            ' ends with L=8 gives ep2=75.
            ep2 = (datf1(9) + datf1(10)) / datf1(0)
            '
            resf(0) = datf1(6) : resf(2) = -datf1(7) : resf(4) = datf1(8)
            resf(5) = datf1(9) : resf(8) = datf1(10)
            ' Short-term moments at the ends add ML and ME directly, and short-term end shears add
            ' ep2 to QL.
            resf(9) = datf1(6) + datf1(9)
            resf(12) = datf1(8) + datf1(10)
            resf(13) = datf1(11) : resf(16) = datf1(12)
            resf(17) = datf1(11) + ep2
            resf(20) = datf1(12) + ep2
            ' At the left joint (x = datf1(1)), ML comes from the parabola, ME falls linearly, MS
            ' = |ML| + ME, and QL is interpolated linearly between the end shears; for example, ME
            ' 300, ep2 75 and x 1 give resf(6)=225.
            If datf1(1) > 0.1 Then
                Dim x As Double
                Dim y As Double
                x = datf1(1) : y = a * x * x + b * x + c
                resf(1) = y : resf(6) = resf(5) - ep2 * x
                resf(10) = Math.Abs(y) + resf(6) : resf(14) = Math.Abs(resf(13) - x * (datf1(11) + datf1(12)) / datf1(0))
                resf(18) = resf(14) + ep2
            End If
            If datf1(2) > 0.1 Then
                Dim x As Double
                Dim y As Double
                ' The right joint is measured from the right end, so the parabola is evaluated at
                ' L - datf1(2) while ME is reduced using the distance datf1(2) itself.
                x = datf1(0) - datf1(2) : y = a * x * x + b * x + c
                resf(3) = y
                resf(7) = resf(8) - ep2 * datf1(2)
                resf(11) = Math.Abs(y) + resf(7)
                resf(15) = Math.Abs(resf(13) - x * (datf1(11) + datf1(12)) / datf1(0))
                resf(19) = resf(15) + ep2
            End If
            '-----------------------------------------------------
            'Fb の算定に使う Cb を求める
            Dim msk(1, 2) As Double, syl(1, 2) As Double
            '
            For i = 0 To 1
                ' Row 0 holds long-term and row 1 short-term Cb and moment ratios, with one column
                ' per position; the center column stays 0 until the clamp below raises it to 1.0.
                For j = 0 To 2
                    msk(i, j) = 0.0#
                    syl(i, j) = 0.0#
                Next j
            Next i
            ' Left unbraced length: mp is the moment at lb divided by the end moment, inverted
            ' when larger than 1 so that |mp| ≤ 1, and set to 0 when the end moment is near zero.
            ' Cb = 1.75 - 1.05mp + 0.3mp², so mp=0.5 gives 1.3.
            If datf1(3) > 0.1 Then
                Dim x As Double = datf1(3)
                Dim y As Double = a * x * x + b * x + c
                Dim mp As Double
                If Math.Abs(resf(0)) < 0.1 Then
                    mp = 0.0#
                Else
                    mp = y / resf(0)
                    If Math.Abs(mp) > 1.0# Then
                        mp = 1.0# / mp
                    End If
                End If
                '中央
                msk(0, 0) = 1.75 - 1.05 * mp + 0.3 * mp * mp
                syl(0, 0) = mp
                '継手
                y = y + resf(5) - ep2 * datf1(3)
                If Math.Abs(resf(9)) < 0.1 Then
                    mp = 0.0#
                Else
                    mp = y / resf(9)
                    If Math.Abs(mp) > 1.0# Then
                        mp = 1.0# / mp
                    End If
                End If
                msk(1, 0) = 1.75 - 1.05 * mp + 0.3 * mp * mp
                syl(1, 0) = mp
            End If
            ' The right unbraced length mirrors the left side using datf1(5), resf(4) and
            ' resf(12).
            If datf1(5) > 0.1 Then
                Dim x As Double = datf1(0) - datf1(5)
                Dim y As Double = a * x * x + b * x + c
                Dim mp As Double
                If Math.Abs(resf(4)) < 0.1 Then
                    mp = 0.0#
                Else
                    mp = y / resf(4)
                    If Math.Abs(mp) > 1.0# Then
                        mp = 1.0# / mp
                    End If
                End If
                msk(0, 2) = 1.75 - 1.05 * mp + 0.3 * mp * mp
                syl(0, 2) = mp
                y = y + resf(8) - ep2 * datf1(5)
                If Math.Abs(resf(12)) < 0.1 Then
                    mp = 0.0#
                Else
                    mp = y / resf(12)
                    If Math.Abs(mp) > 1.0# Then
                        mp = 1.0# / mp
                    End If
                End If
                msk(1, 2) = 1.75 - 1.05 * mp + 0.3 * mp * mp
                syl(1, 2) = mp
            End If
            ' Clamp Cb to the range 1.0-2.3; for example, mp=-1 gives 3.1, which is stored as 2.3,
            ' and an untouched zero entry becomes 1.0.
            For i = 0 To 1
                For j = 0 To 2
                    '    Cb <= 2.3
                    If msk(i, j) > 2.3 Then
                        msk(i, j) = 2.3
                    ElseIf msk(i, j) < 1.0 Then
                        '    Cb < 1.0
                        msk(i, j) = 1.0
                    End If
                Next j
            Next i
            ' sl holds shear areas per place: even slots come from each position's section in the
            ' loop below, and the odd joint slots come from the joint correction after it.
            Dim sl(4) As Double
            For i = 0 To 4
                sl(i) = 0.0#
            Next i
            Dim sp(4) As Double
            ' mud is filled by the section routines. Slot 3 is used as Ze, while slots 0 and 1
            ' feed e1 for the axial and deflection steps.
            Dim mud(7) As Double
            Dim spc(4) As Double
            ' sig(0-4) keep the long-term bending stresses and sig(5-8) the short-term ones for
            ' the axial checks.
            Dim sig(8) As Double
            ' e1(0), e1(1) and e1(2) become the divisors for compression, deflection and tension,
            ' and e2 gathers the joint hole and web losses taken off e1(2).
            Dim e1(2) As Double, e2(2) As Double
            Dim hs1 As Double
            Dim hwb(2) As Double
            For i = 0 To 2
                ' Kind 5 is handled like kind 0 for fb, Ze and rank, while kind 4 (snum 4) takes
                ' the SteelFb_2C and doubled-Ze branches.
                Dim snum As Integer = dati(i)
                If snum = 5 Then
                    snum = 0
                End If
                Dim pn As Integer
                ' The center uses steel opt(5) and both ends use opt(0).
                If i = 1 Then
                    pn = opt(5)
                Else
                    pn = opt(0)
                End If
                '
                ' read shape
                If dati(i) = 3 Then
                    ' BH
                    For j = 0 To 3
                        sp(j) = datf2(i, j)
                    Next j
                    MembBH(sp, mud, stl_f(pn))
                ElseIf dati(i) = 5 Then
                    ' T
                    For j = 0 To 4
                        sp(j) = datf2(i, j)
                    Next j
                    MembHp(sp, mud, stl_f(pn))
                Else
                    ' For catalogue sections, GetShapeData fills sp and mud, and H, B, tw and tf
                    ' are copied back into datf2 columns 4-7 for output.
                    GetShapeData(ShapeGroup(dati(i)), dati(3 + i), sp, mud, user_shape_list, stl_f(pn))
                    For j = 0 To 3
                        datf2(i, 4 + j) = sp(j)
                    Next j
                End If
                '                           Fb
                If snum < 4 Then
                    ' Long-term fb per position goes to resf(38+i).
                    hs1 = SteelFb(snum, sp, mud, datf1(3 + i), stl_f(pn), stl_40(pn), msk(0, i), syl(0, i), dati(24))
                    resf(38 + i) = hs1
                Else
                    hs1 = SteelFb_2C(sp, mud, datf1(3 + i), 0.0#, stl_f(pn), msk(0, i), syl(0, i))
                    resf(38 + i) = hs1
                End If
                '短期
                If i <> 1 Then
                    ' Short-term fb is computed only for the ends, using the row 1 Cb, and is
                    ' stored as 1.5 times the result: resf(41) for the left end and resf(42) for
                    ' the right end (41 + i\2).
                    If snum < 4 Then
                        hs1 = SteelFb(snum, sp, mud, datf1(3 + i), stl_f(pn), stl_40(pn), msk(1, i), syl(1, i), dati(24))
                    Else
                        hs1 = SteelFb_2C(sp, mud, datf1(3 + i), 0.0#, stl_f(pn), msk(1, i), syl(1, i))
                    End If
                    If i <> 1 Then
                        resf(41 + i \ 2) = 1.5 * hs1
                    End If
                End If
                ' Clear web height H - 2tf, used later for the scallop reduction of the end shear
                ' ratio.
                hwb(i) = sp(0) - 2.0# * sp(3)
                If i = 1 Then
                    ' The center section is kept in spc because the joint losses and the kind 4
                    ' shear limit are taken from it.
                    For j = 0 To 4
                        spc(j) = sp(j)
                    Next j
                End If
                ' Ze
                If snum < 4 Then
                    ' With the web ignored, Ze is the flange-only modulus 2Z/H in cm units (mm ×
                    ' 0.1). For example, H=600, B=200 and tf=20 give Z=20·(60³-56³)/12 ≈ 67307 cm⁴
                    ' and Ze ≈ 2244 cm³.
                    If dati(9) > 0 Then
                        Dim hp, HP2, bp, Z As Double
                        hp = 0.1 * sp(0)
                        HP2 = 0.1 * (sp(0) - 2.0# * sp(3))
                        bp = 0.1 * sp(1)
                        Z = bp * (hp * hp * hp - HP2 * HP2 * HP2) / 12.0#
                        mud(3) = 2.0# * Z / hp
                    Else
                        If i <> 1 Then
                            '左右端部の曲げモーメント算定(ウェブの座屈の算定)の場合、ウェブの断面積を補正
                            If opt(8) = 0 And datf1(14) < 0.99 Then
                                ' Removes the ineffective web share (1 - ratio)·tw from Ze as
                                ' bu·H²/6.
                                Dim H, bu As Double
                                H = 0.1 * (sp(0) - 2.0# * sp(3))
                                bu = 0.1 * (1 - datf1(14)) * sp(2)
                                mud(3) = mud(3) - bu * H * H / 6.0#
                            ElseIf opt(8) = 1 Then
                                ' Scallop case: the flange Z plus the web over HP2 - 7 cm, which
                                ' is 35 mm cut at each flange, converted back to 2Z/H.
                                Dim hp, HP2, bp, Z, hu As Double
                                hp = 0.1 * sp(0)
                                HP2 = 0.1 * (sp(0) - 2.0# * sp(3))
                                bp = 0.1 * sp(1)
                                Z = bp * (hp * hp * hp - HP2 * HP2 * HP2) / 12.0#
                                hu = HP2 - 7.0#
                                If hu > 0.0# Then
                                    Z = Z + 0.1 * sp(2) * hu * hu * hu / 12.0#
                                End If
                                mud(3) = 2.0# * Z / hp
                            End If
                        End If
                    End If
                    ' Web shear area in cm² (mm² × 0.01); for example, tw 12, H 600 and tf 20 give
                    ' 67.2.
                    sl(i * 2) = 0.01 * sp(2) * (sp(0) - 2.0# * sp(3))
                    Dim hr(1) As Double, stl(1) As Integer
                    ' Width-thickness ratios and ranks go to resf(48+2i+p) and resi(2i+p).
                    SetRank(pn, sp, hr, stl)
                    For p As Integer = 0 To 1
                        resf(48 + i * 2 + p) = hr(p)
                        resi(i * 2 + p) = stl(p)
                    Next p
                Else
                    ' Kind 4 takes its shear area as 2·sp(0)·sp(3) in cm².
                    sl(i * 2) = 0.02 * sp(0) * sp(3)
                End If
                ' Ze per position lands in resf(43), resf(45) and resf(47), and kind 4 doubles it.
                If snum < 4 Then
                    resf(43 + i * 2) = mud(3)
                Else
                    resf(43 + i * 2) = 2.0# * mud(3)
                End If
                '
                '面外座屈時の有効長さ算定
                If i = 1 Then
                    ' At the center only, when an axial force is given and the kind is not 4,
                    ' SteelFc1 receives an effective length of L, or datf1(19) when that is set.
                    ' Its result becomes fc in resf(60); otherwise resf(60) stays 0 and the axial
                    ' checks below are skipped.
                    If Math.Abs(datf1(17)) + Math.Abs(datf1(18)) > 0.001 And dati(i) <> 4 Then
                        Dim Lc1, Lc2 As Double
                        Lc1 = datf1(0)
                        If datf1(19) > 0.1 Then
                            Lc2 = datf1(19)
                        Else
                            Lc2 = Lc1
                        End If
                        resf(60) = SteelFc1(snum, mud, sp(3), Lc1, Lc2, stl_f(pn), stl_40(pn), e2)
                    End If
                    ' Kind 4 doubles every e1 entry, in line with its doubled Ze.
                    If dati(i) <> 4 Then
                        e1(0) = mud(0)
                        e1(1) = mud(1)
                        e1(2) = mud(0)
                    Else
                        e1(0) = 2.0 * mud(0)
                        e1(1) = 2.0# * mud(1)
                        e1(2) = 2.0# * mud(0)
                    End If
                End If
            Next i
            '
            '左継手の補正
            e2(0) = 0.0#
            ' e2 is reset here so that only the joint losses computed below are subtracted from
            ' e1(2).
            e2(1) = 0.0#
            ' Joint correction for every kind except 4: both joints start from the center
            ' section's Ze in resf(45) and its web area in sl(2).
            If dati(0) <= 3 Or dati(0) = 5 Then
                Dim MS, sl2 As Double

                MS = resf(45)
                sl2 = sl(2)
                If dati(10) = 0 Then
                    Dim htb As Double
                    ' The hole width is the bolt diameter + 2, multiplied by 2, 2.75 or 4
                    ' according to opt(6), or by flange width when opt(6)=0 (under 250 gives 2,
                    ' over gives 4, 250 gives 2.75). For example, M20 with B=200, tf=20 and H=600
                    ' gives htb=44 and a Ze loss of 0.001·44·20·580 ≈ 510.
                    htb = blt_r(opt(4)) + 2.0#
                    If opt(6) = 0 Then
                        If spc(1) < 249.9 Then
                            htb = 2.0# * htb
                        ElseIf spc(1) > 250.1 Then
                            htb = 4.0# * htb
                        Else
                            htb = 2.75 * htb
                        End If
                    ElseIf opt(6) = 1 Then
                        htb = 2.0# * htb
                    ElseIf opt(6) = 2 Then
                        htb = 2.75 * htb
                    Else
                        htb = 4.0# * htb
                    End If
                    MS = MS - 0.001 * htb * spc(3) * (spc(0) - spc(3))
                    e2(0) = 0.002 * htb * spc(3)
                End If
                ' The web loss at the joint lowers Ze only when the web counts toward Ze
                ' (dati(9)=0).
                If dati(9) = 0 And datf1(15) < 0.99 Then
                    Dim h, bu As Double
                    h = 0.1 * (spc(0) - 2.0# * spc(3))
                    bu = 0.1 * (1 - datf1(15)) * spc(2)
                    MS = MS - bu * h * h / 6.0#
                End If
                ' The web loss always lowers the joint shear area and is also recorded in e2(1)
                ' for the net area.
                If datf1(15) < 0.99 Then
                    Dim h, bu As Double
                    h = 0.1 * (spc(0) - 2.0# * spc(3))
                    bu = 0.1 * (1 - datf1(15)) * spc(2)
                    sl2 = sl2 - bu * h
                    e2(1) = h * 0.1 * spc(2) * (1 - datf1(15))
                End If
                ' The same corrected values fill whichever joints exist.
                If datf1(1) > 0.1 Then
                    resf(44) = MS
                    sl(1) = sl2
                End If
                If datf1(2) > 0.1 Then
                    resf(46) = MS
                    sl(3) = sl2
                End If
                ' The tension net area loses both the hole and web losses when any joint exists.
                If datf1(1) + datf1(2) > 0.1 Then
                    e1(2) = e1(2) - e2(0) - e2(1)
                End If
            End If
            '
            ' 検定比 short
            For i = 0 To 4
                ' Places without a Ze, such as a missing joint, keep a ratio of 0. The ratio is
                ' |1000·M / Ze / fb|, converting kN·m and cm³ to N/mm², so M=200, Ze=2000 and
                ' fb=200 give 0.5. The left joint uses the left-end fb and the right joint uses
                ' the right-end fb.
                If resf(43 + i) > 0.1 Then
                    If i < 2 Then
                        hs1 = resf(38)
                    ElseIf i = 2 Then
                        hs1 = resf(39)
                    Else
                        hs1 = resf(40)
                    End If
                    '
                    If i Mod 2 = 1 And opt(0) <> opt(5) Then
                        hs1 = hs1 * stl_f(opt(5)) / stl_f(opt(0))
                    End If
                    resf(21 + i) = Math.Abs(1000.0# * resf(i) / resf(43 + i) / hs1)
                    sig(i) = resf(21 + i) * hs1
                    ' Short-term checks map MS slots 9-12 to ratios 26-29 and skip the center.
                    If i < 2 Then
                        hs1 = resf(41)
                        If i = 1 And opt(0) <> opt(5) Then
                            hs1 = hs1 * stl_f(opt(5)) / stl_f(opt(0))
                        End If
                        resf(26 + i) = Math.Abs(1000.0# * resf(9 + i) / resf(43 + i) / hs1)
                        sig(5 + i) = resf(26 + i) * hs1
                    ElseIf i > 2 Then
                        hs1 = resf(42)
                        If i = 3 And opt(0) <> opt(5) Then
                            hs1 = hs1 * stl_f(opt(5)) / stl_f(opt(0))
                        End If

                        resf(25 + i) = Math.Abs(1000.0# * resf(8 + i) / resf(43 + i) / hs1)
                        sig(4 + i) = resf(25 + i) * hs1
                    End If
                End If
            Next i
            '
            ' 検定比 long
            Dim o1, o2 As Double
            Dim L3 As Double
            ' Long-term shear allowable is F/1.5/√3, so F=235 gives 90.45.
            o1 = stl_f(opt(0)) / 1.5 / 1.73205
            ' For kind 4 this allowable is capped by 6000·tf²/H² of the center section.
            If dati(0) = 4 Then
                L3 = 6000.0# * spc(3) * spc(3) / (spc(0) * spc(0))
                If L3 < o1 Then
                    o1 = L3
                End If
                o2 = o1
            ElseIf opt(0) <> opt(5) Then
                o2 = stl_f(opt(5)) / 1.5 / 1.73205
            Else
                o2 = o1
            End If

            Dim fs As Double
            For i = 0 To 4
                ' Shear is checked at every place except the center. hq packs places 0, 1, 3 and 4
                ' into result slots 0-3, and the joints use the center steel's allowable.
                If i <> 2 And sl(i) >= 0.1 Then
                    If i <> 0 And i <> 4 Then
                        fs = o2
                    Else
                        fs = o1
                    End If
                    Dim hq As Integer
                    If i < 2 Then
                        hq = i
                    Else
                        hq = i - 1
                    End If
                    L3 = 1.0#
                    '
                    If (i = 0 Or i = 4) And opt(8) = 0 And datf1(14) < 0.99 And datf1(14) > 0.1 Then
                        L3 = datf1(14)
                    ElseIf (i = 0 Or i = 4) And opt(8) = 1 Then
                        Dim Asm As Double
                        Asm = hwb(i \ 2)
                        If Asm > 70.0# Then
                            L3 = (Asm - 70.0#) / Asm
                        End If
                    End If
                    ' The ratio is 10·|Q|/(fs·A) with Q in kN and A in cm², so Q=200, A=67.2 and
                    ' fs=90.45 give about 0.33; the short-term ratio uses 1.5·fs.
                    resf(30 + hq) = 10.0# * Math.Abs(resf(13 + hq) / (fs * sl(i))) / L3
                    resf(34 + hq) = 10.0# * Math.Abs(resf(17 + hq) / (fs * sl(i) * 1.5)) / L3
                End If
            Next i
            '
            ' mix
            o1 = stl_f(opt(0)) / 1.5
            For i = 0 To 1
                Dim mv1 As Double, mv2 As Double
                mv1 = resf(21 + 4 * i) * resf(38 + 2 * i)
                mv1 = mv1 * mv1 / o1 / o1
                mv2 = resf(30 + 3 * i) * fs
                mv2 = 3.0# * mv2 * mv2 / o1 / o1
                If mv1 + mv2 > 0.1 Then
                    sl(i) = Math.Sqrt(mv1 + mv2)
                Else
                    sl(i) = 0.0
                End If
            Next i
            If sl(0) > sl(1) Then
                resf(54) = sl(0)
            Else
                resf(54) = sl(1)
            End If

            ' The short-term combined check uses F and 1.5·fs, the end ratios 26/29 and 34/37, and
            ' the short-term end fb.
            o1 = 1.5 * o1 : fs = 1.5 * fs
            For i = 0 To 1
                Dim mv1 As Double, mv2 As Double
                mv1 = resf(26 + 3 * i) * resf(41 + i)
                mv1 = mv1 * mv1 / o1 / o1
                mv2 = resf(34 + 3 * i) * fs
                mv2 = 3.0# * mv2 * mv2 / o1 / o1
                If mv1 + mv2 > 0.1 Then
                    sl(i) = Math.Sqrt(mv1 + mv2)
                Else
                    sl(i) = 0.0#
                End If
            Next i
            If sl(0) > sl(1) Then
                resf(55) = sl(0)
            Else
                resf(55) = sl(1)
            End If

            '
            ' 長期変位量
            Dim len_, md_, q_ As Double
            ' Midspan deflection in cm is 5WL³/(384EI), with W the sum of the end shears, minus
            ' (M_left + M_right)L²/(16EI) for the end moments; the factors 100 and 10 convert m,
            ' kN and kN·m. resf(57) is the span divided by the deflection, capped at 9999.
            len_ = 100.0# * datf1(0)
            q_ = 5.0# * (datf1(11) + datf1(12)) * len_ * len_ * len_ / (384.0# * ep * e1(1))
            md_ = 100.0# * (datf1(6) + datf1(8)) * len_ * len_ / (16.0# * ep * e1(1))
            resf(56) = 10.0# * (q_ - md_)
            If Math.Abs(resf(56)) > 0.001 Then
                resf(57) = len_ / Math.Abs(resf(56))
                If resf(57) > 9999.0# Then
                    resf(57) = 9999.0#
                End If
            End If

            ' 軸力
            If Math.Abs(datf1(17)) + Math.Abs(datf1(18)) > 0.001 And dati(i) <> 4 Then
                If resf(60) > 0.001 Then
                    If datf1(17) > 0.001 Then
                        Dim wp, fp As Double
                        Dim sigc_l As Double
                        ' Long-term compression: fp is the axial stress 10·N/e1(0) divided by fc.
                        ' Each ML ratio becomes the larger of ratio + fp and (bending stress -
                        ' axial stress)/(F/1.5).
                        wp = 10.0 * datf1(17) / e1(0) : fp = wp / resf(60)
                        wp = wp / (stl_f(opt(5)) / 1.5)
                        For i = 0 To 4
                            sigc_l = sig(i) / (stl_f(opt(5)) / 1.5)
                            If resf(21 + i) + fp > sigc_l - wp Then
                                resf(21 + i) = resf(21 + i) + fp
                            Else
                                resf(21 + i) = sigc_l - wp
                            End If
                        Next i
                        resf(58) = fp
                    ElseIf datf1(17) < -0.001 Then
                        Dim wp, fp As Double
                        Dim sigt_L As Double
                        ' Long-term tension uses the net area e1(2) and F/1.5. Each ratio becomes
                        ' the larger of fp + σb/(F/1.5) and ratio - σt/fb.
                        wp = -10.0 * datf1(17) / e1(2) : fp = wp / (stl_f(opt(5)) / 1.5)
                        For i = 0 To 4
                            If i < 2 Then
                                hs1 = resf(38)
                            ElseIf i = 2 Then
                                hs1 = resf(39)
                            Else
                                hs1 = resf(40)
                            End If
                            '
                            If i Mod 2 = 1 And opt(0) <> opt(5) Then
                                hs1 = hs1 * stl_f(opt(5)) / stl_f(opt(0))
                            End If
                            Dim wp_l As Double
                            wp_l = wp / hs1
                            sigt_L = sig(i) / (stl_f(opt(5)) / 1.5)
                            If fp + sigt_L > resf(21 + i) - wp_l Then
                                resf(21 + i) = fp + sigt_L
                            Else
                                resf(21 + i) = resf(21 + i) - wp_l
                            End If
                        Next i
                        resf(58) = fp
                    End If
                    '
                    If datf1(17) + datf1(18) > 0.001 Then
                        Dim wp, fp As Double
                        Dim sigc_l As Double
                        ' The short-term check uses the total force NL + datf1(18), fc × 1.5 and F
                        ' as the allowable, applied to the four MS ratios.
                        wp = 10.0 * (datf1(17) + datf1(18)) / e1(0) : fp = wp / (1.5 * resf(60))
                        wp = wp / stl_f(opt(5))
                        For i = 0 To 3
                            sigc_l = sig(5 + i) / stl_f(opt(5))
                            If resf(26 + i) + fp > sigc_l - wp Then
                                resf(26 + i) = resf(26 + i) + fp
                            Else
                                resf(26 + i) = sigc_l - wp
                            End If
                        Next i
                        resf(59) = fp
                    ElseIf datf1(17) + datf1(18) < -0.001 Then
                        Dim wp, fp As Double
                        Dim sigt_L As Double
                        wp = -10.0 * (datf1(17) + datf1(18)) / e1(2) : fp = wp / stl_f(opt(5))
                        For i = 0 To 3
                            If i < 2 Then
                                hs1 = resf(41)
                            Else
                                hs1 = resf(42)
                            End If
                            Dim wp_l As Double
                            wp_l = wp / hs1
                            sigt_L = sig(5 + i) / stl_f(opt(5))
                            If fp + sigt_L > resf(26 + i) - wp_l Then
                                resf(26 + i) = fp + sigt_L
                            Else
                                resf(26 + i) = resf(26 + i) - wp_l
                            End If
                        Next i
                        resf(59) = fp
                    End If
                End If
            End If
            ' With opt(7)=1, long-term results are restated against short-term allowables:
            ' allowables and fc are multiplied by 1.5 and ratios divided by 1.5. Short-term
            ' results and the deflection are unchanged.
            If opt(7) = 1 Then
                For i = 21 To 25
                    resf(i) = resf(i) / 1.5
                Next i
                For i = 30 To 33
                    resf(i) = resf(i) / 1.5
                Next i
                For i = 38 To 40
                    resf(i) = resf(i) * 1.5
                Next i
                resf(54) = resf(54) / 1.5
                '
                resf(58) = resf(58) / 1.5
                resf(60) = resf(60) * 1.5
            End If
            ' Extension data: when the left end is kind 4 with a user section number above
            ' NUM_C_LIST2, dati(13) becomes 1 and the matching row's ten columns are copied into
            ' dati(14-23). Without a matching row those slots keep their earlier values.
            dati(13) = 0
            '拡張用のデータ
            If dati(0) = 4 Then
                '端部Cの組み合わせ
                If dati(3) > NUM_C_LIST2 Then
                    dati(13) = 1
                    For i = 0 To TotalUserShape - 1
                        If user_shape_list(i, 10) = dati(3) Then
                            For j = 0 To 9
                                dati(14 + j) = user_shape_list(i, j)
                            Next j
                            Exit For
                        End If
                    Next i
                End If
            End If
            '
            DoCalc = 1
        End If
    End Function
    ' section no. set.
    '
    Private Sub SetRank(ByVal mat As Integer, ByVal sp() As Double, ByRef hr() As Double, ByRef rnk() As Integer)
        ' Ranks a section's flange ratio (B/2/tf) and web ratio ((H-2tf)/tw) from 0 to 3 against
        ' three limits each, scaled by √(235/F) when F exceeds 236. For example, F=325 scales the
        ' flange limits to 7.65, 9.35 and 13.18, so B=200 with tf=20 (ratio 5) gets rank 0.
        Dim jk(2) As Double, wr(1, 2) As Double
        Dim k As Integer
        '
        wr(0, 0) = 9.0# : wr(0, 1) = 11.0# : wr(0, 2) = 15.5#
        wr(1, 0) = 60.0# : wr(1, 1) = 65.0# : wr(1, 2) = 71.0#
        hr(0) = sp(1) / 2.0# / sp(3)
        hr(1) = (sp(0) - 2.0# * sp(3)) / sp(2)
        '
        Dim cpr As Double
        cpr = 1.0#
        If stl_f(mat) > 236.0# Then
            cpr = Math.Sqrt(235.0# / stl_f(mat))
        End If
        '
        For k = 0 To 2
            jk(k) = cpr * wr(0, k)
        Next k
        ' The rank is the first limit the ratio does not exceed, or 3 when it is above all three.
        If hr(0) <= jk(2) Then
            For k = 0 To 2
                If hr(0) <= jk(k) Then
                    rnk(0) = k
                    Exit For
                End If
            Next k
        Else
            rnk(0) = 3
        End If
        For k = 0 To 2
            jk(k) = cpr * wr(1, k)
        Next k
        If hr(1) <= jk(2) Then
            For k = 0 To 2
                If hr(1) <= jk(k) Then
                    rnk(1) = k
                    Exit For
                End If
            Next k
        Else
            rnk(1) = 3
        End If
    End Sub
    '
    ' print start
    '
    Sub PrintData(ByVal g As System.Drawing.Graphics)
        ' Draws the result sheet on g as a boxed table with the five place columns at character
        ' positions 14, 27, 40, 53 and 66, followed by summary lines and grid rules. It reads only
        ' resf, resi and the inputs, so it shows the last DoCalc.
        Dim str(5) As String
        Dim pr_moj2 As Single
        Dim mud(7) As Double
        Dim pfont As Font
        Dim sl As String
        Dim i, mstp, hp As Integer
        pfont = New Font(pr_font_name, pr_font_size1)
        pr_scale_x = 1.0#
        pr_scale_y = 1.0#
        PrintTitle(g, title, 0)
        ' Box of members....
        PrintBox(g, 0.0#, 1.0# * line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        For i = 0 To 2
            ' Each kind is mapped to the code PrintSteelMemb takes: 0-3 unchanged, 5 to 15 and 4
            ' to 9; ReadXml's sc_index reverses this mapping.
            If dati(i) < 4 Then
                mstp = dati(i)
            ElseIf dati(i) = 5 Then
                mstp = 15
            Else
                mstp = 9
            End If
            For j As Integer = 0 To 7
                mud(j) = datf2(i, j)
            Next j
            str(i) = PrintSteelMemb(mstp, mud, -1, "")
        Next i
        ' The right-end section text is placed so that it ends at column 78.
        hp = 78 - Len(str(MAX_POS))
        Print_3(g, pfont, 1.0#, 2.0#, "部材断面", 16.0#, str(0), hp, str(2))
        For i = 0 To 1
            If datf1(1 + i) > 0.1 Then
                str(4 + i) = "継手長 " & datf1(1 + i).ToString("##0.00") & _
                "m"
            Else
                str(4 + i) = ""
            End If
        Next i
        Print_3(g, pfont, 2.0#, 16.0#, str(4), 39.0#, str(1), hp, str(5))
        Print_5(g, pfont, 3.0#, 19.0#, "左端", 31.0#, "左継手", _
        45.0#, "中央", 57.0#, "右継手", 71.0#, "右端")
        Print_1(g, pfont, 3.0#, 82.0#, "単位")
        For i = 0 To 4
            ' Ze for all five places, in cm³.
            str(i) = Form_51(resf(43 + i))
        Next i
        Print_4(g, pfont, 4.0#, 2.0#, "Ze", 19.0#, str(0), 32.0#, _
        str(1), 45.0#, str(2))
        Print_3(g, pfont, 4.0#, 58.0#, str(3), 71.0#, str(4), 82.0#, "cm3")
        For i = 0 To 2
            str(i) = Form_42(datf1(3 + i))
        Next i
        Print_5(g, pfont, 5.0#, 2.0#, "lb", 19.0#, str(0), 45.0#, _
        str(1), 71.0#, str(2), 82.0#, "m")
        For i = 0 To 4
            str(i) = Form_60(Math.Abs(resf(0 + i)), 0)
            If str(i) <> "" Then
                str(i) = str(i) & "(" & Form_22(resf(21 + i)) & ")"
            End If
        Next i
        Print_4(g, pfont, 6.0#, 2.0#, "ML (検定比)", 14.0#, str(0), 27.0#, str(1), 40.0#, str(2))
        Print_3(g, pfont, 6.0#, 53.0#, str(3), 66.0#, str(4), 82.0#, "kN･m")
        ' fb columns map places to positions: the left end and left joint use resf(38), the center
        ' uses resf(39), and the right joint and right end use resf(40).
        For i = 0 To 4
            If i <= 2 Then
                hp = i \ 2
            Else
                hp = 2
            End If
            str(i) = Form_60(resf(38 + hp), 1)
        Next i
        Print_4(g, pfont, 7.0#, 2.0#, "長期 fb", 14.0#, str(0), 27.0#, _
        str(1), 40.0#, str(2))
        Print_3(g, pfont, 7.0#, 53.0#, str(3), 66.0#, str(4), _
        82.0#, "N/mm2")
        ' ME, MS, QL and QS have four values each and leave the center column (40) empty.
        For i = 0 To 3
            str(i) = Form_60(Math.Abs(resf(5 + i)), 0)
        Next i
        Print_4(g, pfont, 8.0#, 2.0#, "ME", 14.0#, str(0), 27.0#, str(1), 53.0#, str(2))
        Print_2(g, pfont, 8.0#, 66.0#, str(3), 82.0#, "kN･m")
        For i = 0 To 3
            str(i) = Form_60(Math.Abs(resf(9 + i)), 0)
            If str(i) <> "" Then
                str(i) = str(i) & "(" & Form_22(resf(26 + i)) & ")"
            End If
        Next i
        Print_4(g, pfont, 9.0#, 2.0#, "MS (検定比)", 14.0#, str(0), 27.0#, str(1), 53.0#, str(2))
        Print_2(g, pfont, 9.0#, 66.0#, str(3), 82.0#, "kN･m")
        For i = 0 To 3
            ' Short-term fb uses resf(41) for the two left columns and resf(42) for the two right
            ' columns.
            str(i) = Form_60(resf(41 + i \ 2), 1)
        Next i
        Print_4(g, pfont, 10.0#, 2.0#, "短期 fb", 14.0#, str(0), 27.0#, str(1), 53.0#, str(2))
        Print_2(g, pfont, 10.0#, 66.0#, str(3), 82.0#, "N/mm2")
        For i = 0 To 1
            For j As Integer = 0 To 3
                If j < 2 Then
                    hp = j
                Else
                    hp = j + 1
                End If
                str(j) = Form_60(Math.Abs(resf(13 + 4 * i + j)), 0)
                If str(j) <> "" Then
                    str(j) = str(j) & "(" & Form_22(resf(30 + 4 * i + j)) & ")"
                End If
            Next j
            If i = 0 Then
                sl = "QL (検定比)"
            Else
                sl = "QS (検定比)"
            End If
            Print_3(g, pfont, 11 + i, 2.0#, sl, 14.0#, str(0), 27.0#, str(1))
            Print_3(g, pfont, 11 + i, 53.0#, str(2), 66.0#, str(3), 82.0#, "kN")
        Next i
        For i = 0 To 2
            str(i) = ""
        Next i
        ' The width-thickness row stays blank for kind 4, and any rank outside 0-2, such as the
        ' initial -1, prints as FD.
        If dati(0) <> 4 Then
            For i = 0 To 2
                For j As Integer = 0 To 1
                    str(i) = str(i) & resf(48 + 2 * i + j).ToString("##0.0")
                    If resi(i * 2 + j) = 0 Then
                        sl = "(FA)"
                    ElseIf resi(i * 2 + j) = 1 Then
                        sl = "(FB)"
                    ElseIf resi(i * 2 + j) = 2 Then
                        sl = "(FC)"
                    Else
                        sl = "(FD)"
                    End If
                    str(i) = str(i) & sl
                    If j = 0 Then
                        str(i) = str(i) & "/"
                    End If
                Next j
            Next i
        End If
        Print_4(g, pfont, 13.0#, 2.0#, "幅厚比", 17.0#, str(0), 38.0#, str(1), 59.0#, str(2))
        pr_moj2 = 13.0#
        ' resf(54) is the long-term and resf(55) the short-term combined ratio.
        str(0) = "曲げ・せん断の合成応力による検定比  "
        str(0) = str(0) & "長期：" & resf(54).ToString("##0.00")
        str(0) = str(0) & ", 短期：" & resf(55).ToString("##0.00")
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0))
        '
        str(0) = "軸力の考慮  "
        ' The axial line appears only when DoCalc set fc, and the fc value is added only when
        ' either load is compressive.
        If resf(60) > 0.001 Then
            str(0) = str(0) & "NL = " & FloatToStr(datf1(17), 0) & "kN"
            str(0) = str(0) & " (検定比 " & resf(58).ToString("##0.00")
            If datf1(17) > 0.001 Or datf1(17) + datf1(18) > 0.001 Then
                str(0) = str(0) & ", fc = " & resf(60).ToString("####0") & "N/mm2"
            End If
            str(0) = str(0) & "), NS = " & FloatToStr((datf1(17) + datf1(18)), 0) & "kN"
            str(0) = str(0) & " (検定比 " & resf(59).ToString("##0.00") & ")"
        Else
            str(0) = str(0) & "なし"
        End If
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0))
        '
        str(0) = "長期変位量："
        ' resf(56) is in cm, so it is printed ×10 as mm; a non-positive deflection prints a dash.
        If resf(56) > 0.001 Then
            str(0) = str(0) & (10.0# * resf(56)).ToString("##0.0") & "mm"
            If resf(57) > 0.01 Then
                str(0) = str(0) & " = 1/" & resf(57).ToString("#####0")
            End If
        Else
            str(0) = str(0) & "  -"
        End If
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0))
        ''
        str(0) = "スパン長：" & datf1(0).ToString("##0.00") & "m"
        str(2) = ", ウェブの曲げ耐力："
        ' dati(9)=0 means the web counts in bending, and dati(10)=0 means hole loss was applied
        ' using bolt blt_c(opt(4)).
        If dati(9) = 0 Then
            str(3) = "考慮"
        Else
            str(3) = "無視"
        End If
        str(4) = ", 継手部の断面欠損："
        If dati(10) = 0 Then
            str(4) = str(4) & "あり (ボルト径" & blt_c(opt(4)) & ")"
        Else
            str(4) = str(4) & "なし"
        End If
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0) & str(2) & str(3) & str(4))
        '
        str(0) = "ウェブの有効率  端部："
        ' When opt(8)=1, the scallop note is printed in place of the end effectiveness ratio.
        If opt(8) = 0 Then
            str(1) = datf1(14).ToString("##0.00")
        Else
            str(1) = "35mmのスカラップを考慮"
        End If
        str(2) = ", 継手部：" & datf1(15).ToString("##0.00")
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0) & str(1) & str(2))
        ''
        str(0) = "使用鋼材  端部：" & stl_c(opt(0)) & _
        ", 中央：" & stl_c(opt(5))
        If opt(7) = 0 Then
            str(1) = ""
        Else
            str(1) = " (短期の許容応力度を使用する)"
        End If
        Print_1(g, pfont, Inc(pr_moj2), 2.0#, str(0) & str(1))
        '

        '横線の描画----------------------------------
        PrintLine(g, 15.0# * chrx, 3.0# * line_h, 80.0# * chrx, 3.0# * line_h, 0, 1)
        ' Horizontal rules at rows 3, 4, 6, 13, 14 and 17 and vertical rules at columns 15, 28,
        ' 41, 54, 67 and 80 frame the table.
        PrintLine(g, 0.0#, 4.0# * line_h, pr_xw * chrx, 4.0# * line_h, 0, 1)
        PrintLine(g, 0.0#, 6.0# * line_h, 80.0# * chrx, 6.0# * line_h, 0, 1)
        PrintLine(g, 0.0#, 13.0# * line_h, 80.0# * chrx, 13.0# * line_h, 0, 1)
        PrintLine(g, 0.0#, 14.0# * line_h, pr_xw * chrx, 14.0# * line_h, 0, 1)
        PrintLine(g, 0.0#, 17.0# * line_h, pr_xw * chrx, 17.0# * line_h, 0, 1)
        '縦線の描画----------------------------------
        PrintLine(g, 15.0# * chrx, 1.0# * line_h, 15.0# * chrx, 14.0# * line_h, 0, 1)
        PrintLine(g, 80.0# * chrx, 1.0# * line_h, 80.0# * chrx, 14.0# * line_h, 0, 1)
        For i = 1 To 4
            PrintLine(g, (15 + 13 * i) * chrx, 3.0# * line_h, (15 + 13 * i) * chrx, 13.0# * line_h, 0, 1)
        Next i
        pfont.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the inputs and the results of the last DoCalc through PutElement, PutTagOpen and
    ''' PutTagClose: basic info, one Place per location, then span, steel, joint and axial data,
    ''' using the element names ReadXml looks for.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim item, rank As String
        Dim sp As String
        Dim bsp(7) As Double
        Dim str(2) As String, bh(2, 3) As String
        Dim sc As Integer, sc2 As Integer, sc3 As Integer
        Dim na(4) As String
        Dim bt As Integer

        na(0) = "左端"
        na(1) = "左継手"
        na(2) = "中央"
        na(3) = "右継手"
        na(4) = "右端"
        '基本情報-------------------------------
        PutElement(sw, "Name", "", title, 1, 0)
        If dati(0) = 4 Then
            bt = 1
        Else
            bt = 0
        End If
        item = MakeStrProp("ID", bt)
        PutElement(sw, "部材種別", item, "", 1, 0)
        For i As Integer = 0 To 2
            If dati(i) < 4 Then
                sc = dati(i)
            ElseIf dati(i) = 5 Then
                sc = 15
            Else
                sc = 9
            End If
            For j As Integer = 0 To 7
                bsp(j) = datf2(i, j)
            Next j
            str(i) = PrintSteelMemb(sc, bsp, -1, "")
        Next i
        If dati(0) <> 4 Then
            For i As Integer = 0 To 2
                For j As Integer = 0 To 1
                    bh(i, j) = resf(48 + 2 * i + j).ToString("##0.0")
                    If resi(i * 2 + j) = 0 Then
                        rank = "FA"
                    ElseIf resi(i * 2 + j) = 1 Then
                        rank = "FB"
                    ElseIf resi(i * 2 + j) = 2 Then
                        rank = "FC"
                    Else
                        rank = "FD"
                    End If
                    bh(i, 2 + j) = rank
                Next j
            Next i
        End If

        ' A joint gets Status 0 and no children when the beam is kind 4 or that joint length is
        ' under 0.1.
        For i As Integer = 0 To 4
            sc = 1
            If i = 1 Or i = 3 Then
                If dati(0) = 4 Then
                    sc = 0
                Else
                    If i = 1 Then
                        If datf1(1) < 0.1 Then
                            sc = 0
                        End If
                    Else
                        If datf1(2) < 0.1 Then
                            sc = 0
                        End If
                    End If
                End If
            End If

            item = MakeStrProp("Status", sc) & MakeStrProp("Name", na(i))
            PutTagOpen(sw, "Place", item, 1)
            '
            If sc > 0 Then
                ' sc2 is the position whose section applies: 0 for the left end, 2 for the right
                ' end, and 1 for the center and both joints.
                If i = 0 Then
                    sc2 = 0
                ElseIf i = 4 Then
                    sc2 = 2
                Else
                    sc2 = 1
                End If
                item = MakeStrProp("ID", dati(sc2))
                PutElement(sw, "部材", item, str(sc2), 2, 0)

                PutElement(sw, "Ze", "", resf(43 + i).ToString("#####0"), 2, 0)
                ' ML is written with its stored sign, so the center value is negated; ReadXml
                ' negates it again.
                PutElement(sw, "ML", "", resf(0 + i).ToString("#####0"), 2, 0)
                PutElement(sw, "検定比ML", "", resf(21 + i).ToString("##0.00"), 2, 0)
                ' fb and lb follow the same place-to-position map as PrintData.
                If i <= 2 Then
                    sc3 = i \ 2
                Else
                    sc3 = 2
                End If
                PutElement(sw, "fb", "", resf(38 + sc3).ToString("#####0"), 2, 0)
                If resf(38 + sc3) > 0.1 And datf1(3 + sc3) > 0.1 Then
                    sp = datf1(3 + sc3).ToString("##0.00")
                Else
                    sp = "0"
                End If
                PutElement(sw, "lb", "", sp, 2, 0)
                ' The center has no ME, MS or shear results, so zeros are written.
                If i = 2 Then
                    sp = "0"
                    PutElement(sw, "ME", "", "0", 2, 0)
                    PutElement(sw, "MS", "", "0", 2, 0)
                    PutElement(sw, "検定比MS", "", "0", 2, 0)
                    PutElement(sw, "QL", "", "0", 2, 0)
                    PutElement(sw, "QS", "", "0", 2, 0)
                    PutElement(sw, "検定比QL", "", "0", 2, 0)
                    PutElement(sw, "検定比QS", "", "0", 2, 0)
                Else
                    ' sc3 shifts places 0, 1, 3 and 4 onto the four-slot blocks 5-8, 9-12, 13-16
                    ' and 17-20 and their ratio slots.
                    If i < 2 Then
                        sc3 = 0
                    Else
                        sc3 = -1
                    End If
                    PutElement(sw, "ME", "", resf(5 + sc3 + i).ToString("#####0"), 2, 0)
                    PutElement(sw, "MS", "", resf(9 + sc3 + i).ToString("#####0"), 2, 0)
                    PutElement(sw, "検定比MS", "", resf(26 + sc3 + i).ToString("#0.00"), 2, 0)
                    PutElement(sw, "QL", "", resf(13 + sc3 + i).ToString("#####0"), 2, 0)
                    PutElement(sw, "検定比QL", "", resf(30 + sc3 + i).ToString("#0.00"), 2, 0)
                    PutElement(sw, "QS", "", resf(17 + sc3 + i).ToString("#####0"), 2, 0)
                    PutElement(sw, "検定比QS", "", resf(34 + sc3 + i).ToString("#0.00"), 2, 0)
                End If

                ' Width-thickness ranks exist only at the ends and only for kinds other than 4.
                If bt = 1 Or i = 1 Or i = 3 Then
                    item = MakeStrProp("Status", 0)
                    PutElement(sw, "幅厚比", item, "", 2, 0)
                Else
                    item = MakeStrProp("Status", 1)
                    PutTagOpen(sw, "幅厚比", item, 2)
                    item = MakeStrProp("Rank", bh(sc2, 2))
                    PutElement(sw, "フランジ", item, bh(sc2, 0), 3, 0)
                    item = MakeStrProp("Rank", bh(sc2, 3))
                    PutElement(sw, "ウェブ", item, bh(sc2, 1), 3, 0)
                    PutTagClose(sw, "幅厚比", 2)
                End If
            End If

            PutTagClose(sw, "Place", 1)
        Next i
        '
        PutElement(sw, "L", "", datf1(0).ToString("##0.00"), 1, 0)
        If bt = 0 Then
            PutElement(sw, "継手長-左", "", datf1(1).ToString("##0.00"), 1, 0)
            PutElement(sw, "継手長-右", "", datf1(2).ToString("##0.00"), 1, 0)
        End If
        PutElement(sw, "鉄骨材料-端部", MakeStrProp("ID", opt(0)), stl_c(opt(0)), 1, 0)
        PutElement(sw, "鉄骨材料-中央", MakeStrProp("ID", opt(5)), stl_c(opt(5)), 1, 0)
        If bt = 0 Then
            If dati(9) = 0 Then
                PutElement(sw, "ウェブの有効率-端部", "", datf1(14).ToString("##0.00"), 1, 0)
                PutElement(sw, "ウェブの有効率-継手部", "", datf1(15).ToString("##0.00"), 1, 0)
            End If
            ' ID -1 marks no hole loss, and ReadXml turns a negative ID into dati(10)=1.
            If dati(10) = 0 Then
                item = MakeStrProp("ID", opt(4))
                rank = blt_c(opt(4))
            Else
                item = MakeStrProp("ID", -1)
                rank = ""
            End If
            PutElement(sw, "継手部の断面欠損", item, rank, 1, 0)
        End If
        item = MakeStrProp("ID", opt(7))
        PutElement(sw, "短期扱い", item, "", 1, 0)
        ' Axial data is written only when fc was computed, and NS is written as the total NL +
        ' datf1(18).
        If resf(60) > 0.001 Then
            PutTagOpen(sw, "軸力", "", 1)
            PutElement(sw, "NL", "", datf1(17).ToString("#####0"), 2, 0)
            PutElement(sw, "NS", "", (datf1(17) + datf1(18)).ToString("#####0"), 2, 0)
            PutElement(sw, "検定比-長期", "", resf(58).ToString("##0.00"), 2, 0)
            PutElement(sw, "検定比-短期", "", resf(59).ToString("##0.00"), 2, 0)
            PutElement(sw, "fc", "", resf(60).ToString("####0"), 2, 0)
            PutTagClose(sw, "軸力", 1)
        End If
        PutElement(sw, "δ", "", resf(56).ToString("###0.0"), 1, 0)
        PutElement(sw, "δ_L", "", resf(57).ToString("#####0"), 1, 0)
    End Sub
    '
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        ' Reads inputs from a Record by tracking the last element name in item and the current
        ' position in po, then routes each text node by item. Returns 1 only when the Record end
        ' tag is reached, and 0 when the stream ends first or any exception occurs.
        Dim na As String
        Dim po As Integer
        Dim po2 As Integer
        Dim sn As Integer
        Dim ret As Integer
        Dim bsp(7) As Double
        Dim item, data As String
        ' Inverse of the section codes written for PrintSteelMemb: code 9 becomes kind 4, 15
        ' becomes kind 5, 0-3 are unchanged, and other codes within the table fall back to 0.
        Dim sc_index() As Integer = {0, 1, 2, _
                                   3, 0, 0, _
                                   0, 0, 0, 4, _
                                   0, 0, 0, 0, 0, 5}
        '
        item = ""
        po = -1
        Try
            Do While reader.Read()
                If reader.NodeType = System.Xml.XmlNodeType.Element Then
                    item = reader.Name
                    Select Case item
                        Case "鉄骨材料-端部"
                            ' Steel IDs are stored as they are and later index stl_c, stl_f and
                            ' stl_40 directly.
                            opt(0) = GetIntAttr(reader, "ID")
                        Case "鉄骨材料-中央"
                            opt(5) = GetIntAttr(reader, "ID")
                        Case "短期扱い"
                            opt(7) = GetIntAttr(reader, "ID")
                        Case "継手部の断面欠損"
                            ' The hole diameter attribute goes to datf1(16), and the sign of ID
                            ' decides dati(10).
                            datf1(16) = GetFloatAttr(reader, "穴径")
                            If GetIntAttr(reader, "ID") < 0 Then
                                dati(10) = 1
                            Else
                                dati(10) = 0
                            End If
                        ' Only 左端, 中央 and 右端 set a position; joint Places get -1, so their
                        ' children are ignored.
                        Case "Place"
                            na = GetStrAttr(reader, "Name")
                            If na = "左端" Then
                                po = 0
                            ElseIf na = "中央" Then
                                po = 1
                            ElseIf na = "右端" Then
                                po = 2
                            Else
                                po = -1
                            End If
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.Text Then
                    data = reader.Value
                    Select Case item
                        Case "Name"
                            title = data
                        Case "L"
                            datf1(0) = StrToFloat(data)
                        Case "継手長-左"
                            datf1(1) = StrToFloat(data)
                        Case "継手長-右"
                            datf1(2) = StrToFloat(data)
                        Case "ウェブの有効率-端部"
                            datf1(14) = StrToFloat(data)
                        Case "ウェブの有効率-継手部"
                            datf1(15) = StrToFloat(data)
                        Case "継手部の断面欠損"
                            ' The bolt text is looked up in blt_c to set opt(4); an empty element
                            ' yields no text node and leaves opt(4) unchanged.
                            opt(4) = GetListIndex(data, blt_c, 4)
                        Case "軸力", "NL"
                            datf1(17) = StrToFloat(data)
                        Case "NS"
                            ' NS is stored as the increment over NL, so NL must come before NS in
                            ' the file; text directly inside 軸力 is also read as NL.
                            datf1(18) = StrToFloat(data) - datf1(17)
                        Case "部材"
                            If po = -1 Then
                                Exit Select
                            End If
                            ' The section text is resolved to a code and a catalogue number, and
                            ' bsp fills all eight datf2 columns for the position.
                            SetMembIndex(data, shape_index, shape_list, po2, sn, bsp)
                            dati(po) = sc_index(po2)
                            dati(3 + po) = sn
                            For j As Integer = 0 To 7
                                datf2(po, j) = bsp(j)
                            Next j
                        Case "ML"
                            If po <> -1 Then
                                datf1(6 + po) = StrToFloat(data)
                                ' The center ML is negated back, undoing the sign DoCalc stores in
                                ' resf(2).
                                If po = 1 Then
                                    datf1(6 + po) = -datf1(6 + po)
                                End If
                            End If
                        Case "ME"
                            If po = 0 Then
                                datf1(9) = StrToFloat(data)
                            ElseIf po = 2 Then
                                datf1(10) = StrToFloat(data)
                            End If
                        Case "QL"
                            If po = 0 Then
                                datf1(11) = StrToFloat(data)
                            ElseIf po = 2 Then
                                datf1(12) = StrToFloat(data)
                            End If
                        Case "lb"
                            If po <> -1 Then
                                datf1(3 + po) = StrToFloat(data)
                            End If
                    End Select
                ElseIf reader.NodeType = System.Xml.XmlNodeType.EndElement Then
                    Select Case reader.Name
                        Case "Place"
                            ' Leaving a Place stops position-specific fields from being applied to
                            ' it.
                            po = -1
                        Case "Record"
                            ret = 1
                            Exit Do
                    End Select
                End If
            Loop
        Catch
            ' Any read error returns 0, and fields already read stay set.
            ret = 0
        End Try
        ReadXml = ret
    End Function
End Module
