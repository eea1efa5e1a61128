' Holds the whole state and calculation for a wind-resistant beam check, in module-level arrays
' that the forms, printing and XML code share. Main admits the user and starts frmMain. DoCalc
' validates the inputs, gets section properties, and sums strong-axis and weak-axis loads into
' resf; CalcMemb then turns these into stress ratios, deflections and an end-bolt check. PrintData
' and WriteXml only format what resf already holds, so DoCalc must run first. ReadXml and
' ReadCybebexData refill the input arrays from the element layout that WriteXml and
' WriteCybebexData produce.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Module modMain
	Public Const JOB_NAME As String = "耐風梁の設計"
	''' <summary>
	''' Both IDs are passed to RCS8.SetUserInfo in Main; a False result ends the program.
	''' </summary>
	Public Const JOB_ID1 As Integer = 2
	Public Const JOB_ID2 As Integer = 3

    Public Const MAX_LOAD As Integer = 3
    ''' <summary>
    ''' Load-type IDs read from XML are accepted only in the range 1 to this value, which is also
    ''' the top index of cybebex_list.
    ''' </summary>
    Public Const MAX_CYBEBEX_TYPE As Integer = 20
    Public Const MAX_CYBEBEX_NORMAL As Integer = 16

    ''' <summary>
    ''' Each A_ value is an upper index, not a count, because VB array bounds are inclusive;
    ''' resf(A_RESF), for example, has 39 slots, numbered 0 to 38.
    ''' </summary>
    Public Const A_DATF1 As Integer = 5
    Public Const A_DATF2 As Integer = 4
    Public Const A_DATF3 As Integer = 7
    Public Const A_DATI1 As Integer = 9
    Public Const A_DATI3 As Integer = 28
    Public Const A_OPT As Integer = 4
    Public Const A_RESF As Integer = 38

    ''' <summary>
    ''' stl_c, stl_f and stl_40 are parallel arrays indexed by opt(0). stl_40 replaces stl_f in the
    ''' bending-allowable check for member types 3 and 10 when sp(3) exceeds 40. Error 2 rejects the
    ''' last three grades unless the member type is 8.
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295}
    ''' <summary>
    ''' Index 0 is used for ordinary bolts and indices opt(2)+1 for high-strength bolts, so entries
    ''' 1 to 3 line up with htb_c.
    ''' </summary>
    Public bolt_si() As Double = {70, 120, 150, 160, 800, 1000, 1100}
    ''' <summary>
    ''' blt_c and blt_r are parallel and indexed by opt(4); blt_r is the diameter used in the bolt
    ''' area.
    ''' </summary>
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    Public blt_r() As Double = {12, 16, 20, 22, 24}
    Public htb_c() As String = {"F8T", "F10T", "F11T"}

    ''' <summary>
    ''' datf1(0) is the span L in metres, and datf1(1) is the lateral buckling length lb, which
    ''' DoCalc zeroes when dati3(12) is 1. ReadXml stores the 穴径 attribute in datf1(2).
    ''' </summary>
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' There is one row per load slot: rows 0 and 1 are strong-axis loads and rows 2 and 3 are
    ''' weak-axis loads. The five columns become def(1..5) for the load routines.
    ''' </summary>
    Public datf2(3, 4) As Double
    Public datf3(A_DATF3) As Double
    ''' <summary>
    ''' DoCalc zeroes resf and fills it. Slots 0/1 hold long-term strong/weak moments, 4/5 long-term
    ''' deflection sums, 10/11 and 14/15 the short-term ones, and 20 the larger end value printed as
    ''' Q. CalcMemb fills 2/3 and 12/13 with ratios, 6 to 9 and 16 to 19 with deflections and span
    ''' ratios, 21 with the bolt ratio, 22 to 28 with properties, and 29 to 31 with self-weight
    ''' terms. Slot 32 is the peak-moment position.
    ''' </summary>
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' dati1(0..3) hold the cybebex_list value per load slot, and zero means the slot is empty.
    ''' dati1(5..8) hold the load-type ID of the same slots.
    ''' </summary>
    Public dati1(A_DATI1) As Integer
    ''' <summary>
    ''' A value of 1 marks a slot as applied on both sides (両側). DoCalc then doubles that slot's
    ''' moments and deflection.
    ''' </summary>
    Public dati2(A_DATF2 - 1) As Integer
    ''' <summary>
    ''' Index 0 is the member type, 1 the shape index, 2 the bolt count (0 means compute it), 3
    ''' self-weight, 7 the lateral-buckling switch, 8 and 9 the wind flags per axis, 10
    ''' max-versus-midspan, 11 the weak-axis intermediate supports, 12 zero-lb, 13 user shape, 14 to
    ''' 23 the user shape row, and 24 is passed to SteelFb.
    ''' </summary>
    Public dati3(A_DATI3) As Integer
    ''' <summary>
    ''' opt(0) is the steel grade, opt(1) the bolt kind (0 for high-strength), opt(2) the
    ''' high-strength grade, opt(3) the friction faces (0 for one, 1 for two), and opt(4) the bolt
    ''' size.
    ''' </summary>
    Public opt(A_OPT) As Integer
    Public dat_name(A_DATF2 - 1) As String
    Public title As String

    ''' <summary>
    ''' AllResult is not sized here; it must hold one entry per shape of the group before DoCalc is
    ''' called with nAllMemb &gt; 0.
    ''' </summary>
    Public AllResult() As OneResult

    ''' <summary>
    ''' Starts at -1 and is set to 0 at each DoCalc. The codes are 1 for a zero span, 2 for a
    ''' disallowed steel grade, 3 for no loads and no self-weight, and 4 for bad section dimensions.
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' Row n describes load type n: column 0 is its parameter count, and columns 1 onward index the
    ''' parameter names in dis_inp1 and dis_inp2.
    ''' </summary>
    Public load_def(21, 5) As Integer
    Public dis_inp1(10) As String
    Public dis_inp2(10) As String
    ''' <summary>
    ''' Maps a load-type ID to the value ReadCybebexData stores in dati1(0..3).
    ''' </summary>
    Public cybebex_list(MAX_CYBEBEX_TYPE) As Integer

    Public shape_list(MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(MAX_USER_SHAPE, 10) As Integer

    ''' <summary>
    ''' For each shape group, column 0 is the first shape index and column 1 the last; both ends are
    ''' included in the loops that try every shape.
    ''' </summary>
    Public shape_index(6, 2) As Integer

    ''' <summary>
    ''' Indexed by dati3(0). A -1 marks types 3, 8 and 9, whose properties come from typed
    ''' dimensions and which never reach this lookup.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 3, 4, 3, 4, -1, -1, 6}
    ''' <summary>
    ''' Indexed by dati3(0), this gives the code passed to SteelFb. Codes 8 and 9, for types 6 and
    ''' 7, also double the self-weight, matching the section doubling in CalcMemb.
    ''' </summary>
    Private ShapeCalc() As Integer = {0, 1, 2, 3, 4, 5, 8, 9, 14, 15, 0}

    Private Const TAG_LOAD As String = "Load"
    Private Const TAG_LOAD_NAME As String = "LoadName"
    Private Const TAG_PARAMETER As String = "Parameter"
    Private Const TAG_VAL As String = "Val"
    Private Const TAG_VAL_NAME As String = "Name"

    ''' <summary>
    ''' A per-shape summary from an all-members run: res1 is the short-term ratio sum
    ''' resf(12)+resf(13), and res2 is the short-term span-to-deflection ratio resf(19).
    ''' </summary>
    Public Structure OneResult
        Dim name As String
        Dim res1 As Double
        Dim res2 As Double
    End Structure

    ''' <summary>
    ''' STAThread is required for Windows Forms. Visual styles are enabled before the first form is
    ''' created.
    ''' </summary>
    <STAThread()> _
    Sub Main()
        If Not RCS8.SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 when the calculation ran and 0 when err_num stopped it. The stages run in order:
    ''' validation, section properties into sp and si, strong-axis load sums, weak-axis load sums,
    ''' self-weight recoding, then CalcMemb for one shape, for every shape, or until the first shape
    ''' that passes.
    ''' </summary>
    Public Function DoCalc(Optional ByVal nAllMemb As Integer = 0) As Integer
        Dim i, j, k, idat, nCalc, base_plane, iLoad, nGroup As Integer
        Dim si(7) As Double
        Dim nLoad(1) As Integer
        Dim def(), base() As Double
        Dim pos, res1, res2, def_y As Double
        Dim jcl_y(), jbi() As Double
        Dim Mx, fb_y As Double
        Dim jcl_x, base_save As Integer

        Dim sp(4) As Double
		err_num = 0
		For i = 0 To A_RESF
			resf(i) = 0
		Next

        ' Only the first failing check sets err_num; later checks are skipped.
        If datf1(0) < 0.001 Then
            err_num = 1
        ElseIf opt(0) > 5 And dati3(0) <> 8 Then
            err_num = 2
        ElseIf dati1(0) + dati1(1) + dati1(2) + dati1(3) = 0 And dati3(3) = 0 Then
            err_num = 3
        End If
        If err_num <= 0 Then
            ' Types 3 and 8 take four dimensions from datf3 and type 9 takes two. For type 8 the
            ' fourth dimension may be zero and is then left out of the checks.
            If dati3(0) = 3 Or dati3(0) = 8 Or dati3(0) = 9 Then
                Select Case dati3(0)
                    Case 3
                        nCalc = 4
                    Case 8
                        nCalc = 4
                    Case 9
                        nCalc = 2
                End Select

                For i = 0 To 4
                    sp(i) = 0
                Next
                For i = 0 To 6
                    si(i) = 0
                Next
                For i = 0 To nCalc - 1
                    sp(i) = datf3(i)
                    If sp(i) < 0.001 Then
                        If dati3(0) = 8 And i = 3 Then
                            Continue For
                        Else
                            err_num = 4
                        End If
                    End If
                Next

                If dati3(0) = 3 Then
                    Call MembBH(sp, si, stl_f(opt(0)))
                ElseIf dati3(0) = 8 Then
                    ' For type 8, sp(0) must exceed twice sp(2), and a given sp(3) must exceed
                    ' sp(2); failing either sets error 4.
                    If sp(0) < 2 * sp(2) + 0.001 Then
                        err_num = 4
                    ElseIf sp(3) > 0.001 And sp(3) < sp(2) + 0.001 Then
                        err_num = 4
                    Else
                        Call MembBox(sp, si)
                    End If
                Else
                    If sp(0) < 2 * sp(1) + 0.001 Then
                        err_num = 4
                    Else
                        Call MembPipe(sp, si)
                    End If
                End If
                ' CalcMemb takes self-weight from si(6), so it is given the value in si(0) here.
                si(6) = si(0)

            ElseIf dati3(1) > 0 Then
                If dati3(0) <> 10 Then
                    ' A listed shape's first four dimensions are copied to datf3(4..7) so that
                    ' printing and saving see the chosen size.
                    Call GetShapeData(ShapeGroup(dati3(0)), dati3(1), sp, si, user_shape_list, stl_f(opt(0)))
                    If sp(0) < 0.001 Then
                        err_num = 4
                    Else
                        For i = 0 To 3
                            datf3(i + 4) = sp(i)
                        Next
                    End If
                Else
                    For i = 0 To 4
                        sp(i) = datf3(i)
                    Next
                    Call MembHp(sp, si, stl_f(opt(0)))
                End If
            End If

            If err_num <= 0 Then
                ' Stage two sums the strong-axis loads. i and j are the resf slots for moment and
                ' deflection: 0 and 4 for normal load, and 10 and 14 when dati3(8) marks wind.
                ReDim def(5), base(5)

                If dati3(8) = 0 Then
                    i = 0 : j = 4
                Else
                    i = 10 : j = 14
                End If
                Mx = 0 : fb_y = 0
                def(0) = datf1(0)
                ' The span is split into k+1 points about 0.01 m apart. For example, L = 6.00
                ' gives k = 599, and a peak at point 300 is reported as 3.00 m in resf(32).
                k = CInt(datf1(0) * 100) - 1
                pos = datf1(0) / k
                ReDim jcl_y(k)
                ReDim jbi(k)
                For idat = 0 To k
                    jcl_y(idat) = 0
                Next
                base_plane = 0
                ' Moment distributions are tracked only when dati3(10) asks for the maximum
                ' (labelled 最大値 when printed, versus the midspan value) and the span has more than
                ' 10 divisions.
                If k > 10 And dati3(10) = 1 Then
                    base_plane = 1
                End If

                ' Each of the two strong-axis slots is used only if its load-type ID in
                ' dati1(5..6) is positive.
                For iLoad = 0 To 1
                    nLoad(iLoad) = dati1(5 + iLoad)
                    If nLoad(iLoad) > 0 Then
                        For idat = 0 To 4
                            def(idat + 1) = datf2(iLoad, idat)
                        Next
                        Call CalcCybebex(nLoad(iLoad), 0, 0, def, base)
                        ' A both-sides load doubles base(1..5) before any of them is summed.
                        If dati2(iLoad) = 1 Then
                            For idat = 1 To 5
                                base(idat) = base(idat) * 2
                            Next
                        End If
                        ' base(3) adds to the moment result, and base(4) and base(5) are summed
                        ' separately; the larger total becomes resf(20).
                        resf(i) = resf(i) + base(3)
                        Mx = Mx + base(4)
                        fb_y = fb_y + base(5)

                        Call CalcDisp(nLoad(iLoad), def, def_y)
                        If dati2(iLoad) = 1 Then
                            def_y = def_y * 2
                        End If
                        resf(j) = resf(j) + def_y

                        If base_plane > 0 Then
                            For idat = 0 To k
                                jbi(idat) = 0
                            Next
                            Call CalcDivMoment(nLoad(iLoad), def, k, jbi)
                            If dati2(iLoad) = 1 Then
                                For idat = 0 To k
                                    jbi(idat) = 2 * jbi(idat)
                                Next
                            End If
                            For idat = 0 To k
                                jcl_y(idat) = jcl_y(idat) + jbi(idat)
                            Next
                        End If
                    End If
                Next

                If Mx > fb_y Then
                    resf(20) = Mx
                Else
                    resf(20) = fb_y
                End If
                ' The deflection sum is scaled by 1,000,000 only once, after both loads are added.
                resf(j) = 1000000 * resf(j)
                ' When either axis is wind, the short-term slots also take the long-term ones. If
                ' the strong axis is normal load, resf(10) starts at zero and so becomes a copy of
                ' resf(0).
                If dati3(8) + dati3(9) > 0 Then
                    resf(10) = resf(10) + resf(0)
                    resf(14) = resf(14) + resf(4)
                End If
                ' The search keeps the largest positive and the most negative value above 0.001 in
                ' size, skipping point 0. Whichever is larger in magnitude replaces resf(i) with
                ' its sign kept, and its point becomes base_save.
                res1 = 0.001
                res2 = -res1
                idat = 0 : jcl_x = 0 : base_save = 0
                If base_plane > 0 And Math.Abs(resf(i)) > 0.001 Then
                    For j = 1 To k
                        If jcl_y(j) > res1 Then
                            res1 = jcl_y(j)
                            idat = j
                        End If
                        If jcl_y(j) < res2 Then
                            res2 = jcl_y(j)
                            jcl_x = j
                        End If
                    Next
                    If res1 > -res2 Then
                        resf(i) = res1
                        resf(32) = 0.01 * idat
                        base_save = idat
                    Else
                        resf(i) = res2
                        resf(32) = 0.01 * jcl_x
                        base_save = jcl_x
                    End If
                End If

                ' Stage three sums the weak-axis loads; the loop above reused j, so both slots are
                ' reset to 1/5 or 11/15.
                If dati3(9) = 0 Then
                    i = 1 : j = 5
                Else
                    i = 11 : j = 15
                End If
                ' If a strong-axis peak was found and the weak axis has no intermediate supports,
                ' the weak-axis moment is later read at that same point.
                If base_plane > 0 And base_save > 0 And dati3(11) = 0 Then
                    base_plane = 2
                End If

                ' With dati3(11) intermediate supports (二連梁 for 1, 三連梁 for 2), each load acts on a
                ' sub-span. For example, L = 6 with one support gives 3 m.
                def(0) = datf1(0) / (dati3(11) + 1)
                Mx = 0 : fb_y = 0
                For idat = 0 To k
                    jcl_y(idat) = 0
                Next

                For iLoad = 0 To 1
                    nLoad(iLoad) = dati1(7 + iLoad)
                    If nLoad(iLoad) > 0 Then
                        For idat = 0 To 4
                            def(idat + 1) = datf2(iLoad + 2, idat)
                        Next
                        Call CalcCybebex(nLoad(iLoad), 0, 0, def, base)
                        If dati2(iLoad + 2) = 1 Then
                            For idat = 1 To 5
                                base(idat) = base(idat) * 2
                            Next
                        End If
                        ' With intermediate supports, base(3) is rebuilt from base(1)+base(2):
                        ' multiplied by 3/4 for one support or 5/8 for two.
                        If dati3(11) = 1 Then
                            base(3) = (base(1) + base(2)) * 3 / 4
                        ElseIf dati3(11) = 2 Then
                            base(3) = (base(1) + base(2)) * 5 / 8
                        End If
                        resf(i) = resf(i) + base(3)
                        Mx = Mx + base(4)
                        fb_y = fb_y + base(5)

                        Call CalcDisp(nLoad(iLoad), def, def_y)
                        If dati2(iLoad + 2) = 1 Then
                            def_y = def_y * 2
                        End If
                        ' The deflection is reduced by base(3)·L²/16, or by twice that for two
                        ' supports, and is never allowed below zero.
                        If dati3(11) >= 1 Then
                            If dati3(11) = 1 Then
                                def_y = def_y - base(3) * def(0) * def(0) / 16
                            Else
                                def_y = def_y - 2 * base(3) * def(0) * def(0) / 16
                            End If
                            If def_y < 0 Then
                                def_y = 0
                            End If
                        End If
                        resf(j) = resf(j) + def_y

                        If base_plane = 2 Then
                            For idat = 0 To k
                                jbi(idat) = 0
                            Next
                            Call CalcDivMoment(nLoad(iLoad), def, k, jbi)
                            If dati2(iLoad + 2) = 1 Then
                                For idat = 0 To k
                                    jbi(idat) = 2 * jbi(idat)
                                Next
                            End If
                            For idat = 0 To k
                                jcl_y(idat) = jcl_y(idat) + jbi(idat)
                            Next
                        End If
                    End If
                Next

                ' This is the weak-axis moment at the strong-axis peak point, not the weak axis's
                ' own peak.
                If base_plane = 2 Then
                    resf(i) = jcl_y(base_save)
                End If
                resf(j) = 1000000 * resf(j)
                If dati3(8) + dati3(9) > 0 Then
                    resf(11) = resf(11) + resf(1)
                    resf(15) = resf(15) + resf(5)
                End If

                ' A zero lb turns off the lateral-buckling branch in CalcMemb and is what SteelFb
                ' receives.
                If dati3(12) = 1 Then
                    datf1(1) = 0
                End If
                ' Any nonzero self-weight flag is recoded here to 1 (strong axis under normal
                ' load), 2 (weak axis under normal load) or 0 (both wind). The change is kept, so
                ' a later call sees the recoded value.
                If dati3(3) > 0 Then
                    If dati3(8) = 0 Then
                        dati3(3) = 1
                    ElseIf dati3(9) = 0 Then
                        dati3(3) = 2
                    Else
                        dati3(3) = 0
                    End If
                End If

                ' Every shape of the group is checked in turn, and its ratios are stored in
                ' AllResult from index 0. resf ends with the last shape's results.
                If nAllMemb > 0 Then  '全部材検討の時
                    nGroup = ShapeGroup(dati3(0))
                    nCalc = 0
                    For idat = shape_index(nGroup, 0) To shape_index(nGroup, 1)
                        Call GetShapeData(nGroup, idat, sp, si, user_shape_list, stl_f(opt(0)))
                        Call CalcMemb(sp, si, base_plane)
                        ' CalcMemb writes into resf, so these values belong to the shape just
                        ' checked.
                        AllResult(nCalc).res1 = resf(12) + resf(13)
                        AllResult(nCalc).res2 = resf(19)
                        nCalc = nCalc + 1
                    Next
                    DoCalc = 1
                Else
                    If dati3(0) = 3 Or dati3(0) = 8 Or dati3(0) = 9 _
                        Or dati3(1) > 0 Then
                        Call CalcMemb(sp, si, base_plane)
                    Else
                        ' Auto-selection tries shapes from the first index and stops at the first
                        ' one for which CalcMemb returns 1. If none passes, nCalc and resf end at
                        ' the last shape.
                        nGroup = ShapeGroup(dati3(0))
                        For idat = shape_index(nGroup, 0) To shape_index(nGroup, 1)
                            Call GetShapeData(nGroup, idat, sp, si, user_shape_list, stl_f(opt(0)))
                            nCalc = idat
                            If CalcMemb(sp, si, base_plane) > 0 Then
                                Exit For
                            End If
                        Next
                        dati3(1) = nCalc
                    End If

                    ' For groups 3, 4 and 5, an index past the built-in list size marks a user
                    ' shape. Its ten stored values are then copied to dati3(14..23) from the
                    ' user_shape_list row whose column 10 matches.
                    dati3(13) = 0
                    Select Case ShapeGroup(dati3(0))
                        Case 3
                            If dati3(1) > NUM_W_LIST2 Then
                                dati3(13) = 1
                            End If
                        Case 4
                            If dati3(1) > NUM_C_LIST2 Then
                                dati3(13) = 1
                            End If
                        Case 5
                            If dati3(1) > NUM_L_LIST2 Then
                                dati3(13) = 1
                            End If
                    End Select
                    If dati3(13) > 0 Then
                        For k = 0 To TotalUserShape - 1
                            If user_shape_list(k, 10) = dati3(1) Then
                                For j = 0 To 9
                                    dati3(14 + j) = user_shape_list(k, j)
                                Next
                                Exit For
                            End If
                        Next
                    End If

                    DoCalc = 1
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Fills the ratio, deflection, bolt and property slots of resf from the load results already
    ''' in resf, and returns 1 only if both the long-term and short-term ratio sums are below 1.
    ''' Because arrays pass by reference even ByVal, the doubling for types 6 and 7 changes the
    ''' caller's si.
    ''' </summary>
    Private Function CalcMemb(ByVal sp() As Double, ByVal ai() As Double, ByVal nFlag As Integer) As Integer
        Dim fb, fbd, fcb As Double
        Dim Mx, w1, decheck, y, A As Double
        Dim E As Double = 205000
        Dim ft As Double = 7.7
        Dim li As Double
        Dim ids As Integer
        Dim jcl, fcl As Double
        Dim cb, res1 As Double

        CalcMemb = 0
        w1 = 0
        cb = 1
        res1 = 0
        ' ids selects the SteelFb rule and whether self-weight is doubled.
        ids = ShapeCalc(dati3(0))

        If dati3(3) > 0 Then   '両側支持梁時
            ' resf(29) keeps the single self-weight value for printing before any doubling. The
            ' span moment is w·L²/8 and the deflection 5·w·L⁴/384; for example, w1 = 0.5 and li =
            ' 6 give 2.25 and 8.4375.
            w1 = 0.001 * ft * ai(6)
            resf(29) = w1
            If ids >= 6 And ids <> 12 And ids < 14 Then
                w1 = 2 * w1
            End If
            li = datf1(0)
            If dati3(3) = 2 Then
                li = datf1(0) / (dati3(11) + 1)
            End If
            ' li is the weak-axis sub-span only when self-weight acts on the weak axis.
            resf(30) = w1 * li * li / 8
            resf(31) = 5 * w1 * li * li * li * li / 384
            If dati3(3) = 2 And dati3(11) > 0 Then   '中間補剛梁の時
                If dati3(11) = 1 Then
                    resf(31) = resf(31) - resf(30) * li * li / 16
                Else
                    resf(31) = resf(31) - 2 * resf(30) * li * li / 16
                End If
                If resf(31) < 0 Then
                    resf(31) = 0
                End If
            End If
            resf(31) = resf(31) * 1000000
        End If

        ' The moment factor cb stays 1 unless lb is set and dati3(7) enables this branch. jcl
        ' equals 4·y·(L−y)/L² with y = L/2 − lb floored at 0. For example, L = 6 and lb = 2 give y
        ' = 1, jcl = 0.556 and cb = 1.259.
        If datf1(1) > 0.001 And dati3(7) <> 0 Then   '横座屈の時
            If dati3(8) = 0 Then  '強軸方向
                fcl = Math.Abs(resf(0))
            Else
                fcl = Math.Abs(resf(10))
            End If
            If fcl > 0.001 Then
                y = datf1(0) / 2 - datf1(1)
                If y < 0.001 Then
                    y = 0
                End If
                A = -4 * fcl * y * y / (datf1(0) * datf1(0)) + 4 * fcl * y / datf1(0)
                jcl = A / fcl

				' cb is clamped to the range 1 to 2.3; lb at or beyond L/2 gives jcl = 0 and cb =
				' 1.75.
				cb = 1.75 - 1.05 * jcl + 0.3 * jcl * jcl
				If cb < 1 Then
					cb = 1
				ElseIf cb > 2.3 Then
					cb = 2.3
				End If
				res1 = jcl
			End If
		End If

		fb = SteelFb(ids, sp, ai, datf1(1), stl_f(opt(0)), stl_40(opt(0)), cb, res1, dati3(24))
        ' fcb is F/1.5; SS400 gives 156.7, or 143.3 when the thickness is over 40.
        fcb = stl_f(opt(0)) / 1.5

		If (dati3(0) = 3 Or dati3(0) = 10) And sp(3) > 40 Then
            fcb = fcb * stl_40(opt(0)) / stl_f(opt(0))
        End If

        ' Types 6 and 7 are doubled sections. ai(2) becomes twice the single value plus
        ' ai(5)²·ai(0) in parallel-axis form, ai(4) is rebuilt from it, and ai(0), ai(1) and ai(3)
        ' are doubled.
        If dati3(0) >= 6 And dati3(0) < 8 Then
            ai(2) = 2 * (ai(2) + ai(5) * ai(5) * ai(0))
            ai(4) = ai(2) / (0.1 * sp(1))
            ai(0) = 2 * ai(0)
            ai(1) = 2 * ai(1)
            ai(3) = 2 * ai(3)
		End If

        decheck = 0.1 * fcb
        fbd = 0.1 * fb

        ' The strong-axis ratio uses the buckling allowable fb and the weak-axis ratio uses fcb.
        ' Short-term ratios divide by a further 1.5.
        resf(2) = 100 * resf(0) / ai(3) / fbd
		resf(3) = 100 * resf(1) / ai(4) / decheck
        resf(12) = 100 * resf(10) / ai(3) / fbd / 1.5
		resf(13) = 100 * resf(11) / ai(4) / decheck / 1.5

        ' The self-weight moment resf(30) is added to the axis chosen by the recoded dati3(3), and
        ' to the short-term ratio only when either axis is wind.
        If dati3(3) = 1 Then '強軸方向の両側支持梁検討
            Mx = 100 * resf(30) / ai(3) / fbd
			resf(2) = resf(2) + Mx
            If dati3(8) + dati3(9) > 0 Then
				resf(12) = resf(12) + Mx / 1.5
            End If
        ElseIf dati3(3) = 2 Then    '弱軸方向の両側支持梁検討
            Mx = 100 * resf(30) / ai(4) / decheck
            resf(3) = resf(3) + Mx
            If dati3(8) + dati3(9) > 0 Then
				resf(13) = resf(13) + Mx / 1.5
			End If
		End If

		resf(6) = Math.Abs(resf(4)) / (E * ai(1))
		resf(7) = Math.Abs(resf(5)) / (E * ai(2))
        resf(16) = Math.Abs(resf(14)) / (E * ai(1))
        resf(17) = Math.Abs(resf(15)) / (E * ai(2))
        If dati3(3) = 1 Then
            Mx = resf(31) / (E * ai(1))
            resf(6) = resf(6) + Mx
            If dati3(8) + dati3(9) > 0 Then
                resf(16) = resf(16) + Mx
            End If
        ElseIf dati3(3) = 2 Then
            Mx = resf(31) / (E * ai(2))
            resf(7) = resf(7) + Mx
            If dati3(8) + dati3(9) > 0 Then
                resf(17) = resf(17) + Mx
            End If
        End If
        resf(6) = resf(6) * 100
        resf(7) = resf(7) * 100
        resf(16) = resf(16) * 100
        resf(17) = resf(17) * 100

        ' The total deflection is the vector sum of both axes. resf(9) is 1000·L divided by it;
        ' for example, 12 on a 6 m span gives 500. If the sum is below 0.001, slots 8 and 9 are
        ' left as they were.
        Mx = resf(6) * resf(6) + resf(7) * resf(7)
		If Mx > 0.001 Then
			resf(8) = Math.Sqrt(Mx)
			resf(9) = 1000 * datf1(0) / resf(8)
		End If

        If dati3(8) + dati3(9) > 0 Then
            Mx = resf(16) * resf(16) + resf(17) * resf(17)
            If Mx > 0.001 Then
                resf(18) = Math.Sqrt(Mx)
                resf(19) = 1000 * datf1(0) / resf(18)
            End If
        End If

        ' The bolt capacity is the unit value times the bolt area πd²/4, doubled for two friction
        ' faces. For example, F10T M20 gives 150 × 314.16 = 47124, or 47.12 after the 0.001 scale.
        If opt(1) = 0 Then
            decheck = bolt_si(opt(2) + 1)  '高力ボルト
		Else
			decheck = bolt_si(0)
		End If
		Mx = blt_r(opt(4))
		decheck = decheck * Math.PI * Mx * Mx / 4
		If opt(3) > 0 Then    '二面摩擦の時
			decheck = decheck * 2
		End If

		w1 = 0.001 * decheck
		If dati3(8) = 1 Then   '短期荷重時
			w1 = 1.5 * w1
		End If
		Mx = Math.Abs(resf(20))
		' A zero bolt count is replaced by Fix(Q/w1)+1, so at least one bolt is used; a count set
		' once is kept for later shapes. For example, Q = 100 and w1 = 47.12 give 3 bolts and a
		' ratio of 0.707.
		If dati3(2) = 0 Then
			dati3(2) = Fix(Mx / w1) + 1
		End If
		resf(21) = Mx / (w1 * dati3(2))
		resf(22) = fcb
		resf(23) = fb
		resf(24) = ai(1)
		resf(25) = ai(2)
		resf(26) = ai(3)
		resf(27) = ai(4)
		' The value in ai(5) is kept only for these types; printing divides lb by it.
		If dati3(0) <= 3 Or dati3(0) = 10 Then
			resf(28) = ai(5)
		End If

		If resf(2) + resf(3) < 1 And resf(12) + resf(13) < 1 Then
			CalcMemb = 1
		End If
	End Function

    ''' <summary>
    ''' Draws one result page from title, the inputs and resf, so DoCalc must have run. The load
    ''' diagrams are drawn last at fixed offsets from the text.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics)
        Dim f As Font
        Dim st As String
        Dim m As Integer
        Dim h As Single
        Dim r As Double
        f = New Font(pr_font_name, pr_font_size1)
        pr_scale_x = 1
        pr_scale_y = 1
        pr_gap = pr_gap_def
        PrintTitle(g, title, 0)

        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        st = "スパン長 L = " & datf1(0).ToString("##0.00") & "m"
        st = st & ", 弱軸方向の支点の数：" & dati3(11)
        st = st & ", 梁自重："
        If dati3(3) = 0 Then
            st = st & "無視"
        Else
            st = st & resf(29).ToString("##0.0") & "kN/m"
        End If
        Print_1(g, f, 1, 2, st)

        Print_1(g, f, 2, 2, "荷重一覧 (単位：m, kN, kN/m2)")
        st = "強軸方向の荷重："
        If dati3(8) = 0 Then
            st = st & "常時荷重"
        Else
            st = st & "風圧力"
        End If
        Print_1(g, f, 3, 4, st)
        st = "弱軸方向の荷重："
        If dati3(9) = 0 Then
            st = st & "常時荷重"
        Else
            st = st & "風圧力"
        End If
        Print_1(g, f, 3, 43, st)

        h = 10
        If pr_cybebex_form = 1 Then
            h = h + 3
        End If
        ' resf(10·dati3(8)) selects the long-term or short-term strong moment, and the self-weight
        ' moment is added when it acted on that axis.
        r = resf(10 * dati3(8))
        If dati3(3) = 1 Then
            r = r + resf(30)
        End If
        st = "強軸方向 M = " & r.ToString("####0.0") & "kN･m"
        If dati3(10) = 0 Then
            st = st & "(中央部の値)"
        Else
            st = st & "(最大値)"
        End If
        st = st & ", Q = " & resf(20).ToString("####0.0") & "kN"
        r = resf(1 + 10 * dati3(9))
        If dati3(3) = 2 Then
            r = r + resf(30)
        End If
        st = st & ", 弱軸方向 M = " & r.ToString("####0.0") & "kN･m"
        Print_2(g, f, h, 2, "応力", 8, st)
        ' This maps dati3(0) to the section code PrintSteelMemb expects: unchanged below 6, +2 for
        ' 6 and 7, +5 from 8. ReadXml's bTemp reverses it.
        If dati3(0) < 6 Then
            m = dati3(0)
        ElseIf dati3(0) < 8 Then
            m = dati3(0) + 2
        Else
            m = dati3(0) + 5
        End If
        st = PrintSteelMemb(m, datf3, opt(0), stl_c(opt(0)))
        st = st & ", 端部ボルト "
        st = st & dati3(2) & "-" & blt_c(opt(4))
        If opt(1) = 0 Then
            st = st & " (高力ボルト " & htb_c(opt(2))
        Else
            st = st & " (中ボルト"
        End If
        If opt(3) = 0 Then
            st = st & " 一面摩擦)"
        Else
            st = st & " 二面摩擦)"
        End If
        Print_2(g, f, Inc(h), 2, "部材", 8, st)

        st = "Ix = " & PrintMembValue(1, resf(24))
        st = st & ", Iy = " & PrintMembValue(1, resf(25))
        st = st & ", Zx = " & PrintMembValue(2, resf(26))
        st = st & ", Zy = " & PrintMembValue(2, resf(27))
        Print_1(g, f, Inc(h), 8, st)
        st = "ft = " & FloatToStr(resf(22), 3) & "N/mm2"
        st = st & ", fb = " & FloatToStr(resf(23), 3) & "N/mm2"
        If (dati3(0) <= 3 Or dati3(0) = 10) _
            And datf1(1) > 0.001 Then
                If dati3(24) > 0 Then
                    st = st & " (旧規準値)"
                End If
                st = st & " ( lb = " & datf1(1).ToString("##0.00") & "m"
                If resf(28) > 0.001 Then
                    st = st & ", lb/i = " & (100 * datf1(1) / resf(28)).ToString("###0.0")
                End If
                st = st & " )"
        End If
        Print_2(g, f, Inc(h), 2, "許容応力度", 14, st)
        st = resf(2).ToString("##0.00") & "(強軸) + " & resf(3).ToString("##0.00") & "(弱軸) = "
        st = st & (resf(2) + resf(3)).ToString("##0.00")
        Print_2(g, f, Inc(h), 2, "長期検定比", 14, st)
        st = Form_31(resf(8)) & "mm = 1/"
        ' Ratios above 9999 print as 1/9999, and a deflection below 0.001 replaces the whole text
        ' with 0.0mm.
        If resf(9) > 9999 Then
            st = st & "9999"
        Else
            st = st & resf(9).ToString("####")
        End If
		If resf(8) < 0.001 Then
			st = "  0.0mm"
		End If
        Print_2(g, f, h, 46, ", 長期変位", 57, st)

        st = resf(12).ToString("##0.00") & "(強軸) + " & resf(13).ToString("##0.00") & "(弱軸) = "
        st = st & (resf(12) + resf(13)).ToString("##0.00")
        Print_2(g, f, Inc(h), 2, "短期検定比", 14, st)
        st = Form_31(resf(18)) & "mm = 1/"
        If resf(19) > 9999 Then
            st = st & "9999"
        Else
            st = st & resf(19).ToString("####")
        End If
		If resf(18) < 0.001 Then
			st = "  0.0mm"
		End If
        Print_2(g, f, h, 46, ", 短期変位", 57, st)

        st = "強軸方向に関する端部ボルトの検定比 " & resf(21).ToString("##0.00")
        Print_1(g, f, Inc(h), 2, st)
        ' The gap and cursor are saved so that the two diagrams can be placed 3 lines down at
        ' columns 4 and 43, then restored.
        m = pr_gap
        pr_gap = 0
        Dim sx As Integer = cur_x
        Dim sy As Integer = cur_y
        cur_x = sx + 4 * chrx
        cur_y = sy + 3 * line_h
        Call PrintLoad(g, 0)
        cur_x = sx + 43 * chrx
        Call PrintLoad(g, 1)
        cur_x = sx
        cur_y = sy
        pr_gap = m
        f.Dispose()
    End Sub

    ''' <summary>
    ''' nFlag 0 draws slots 0 and 1 (strong axis) and nFlag 1 draws slots 2 and 3 (weak axis). Each
    ''' present load gets a diagram, its number, a both-sides mark and its name.
    ''' </summary>
    Private Sub PrintLoad(ByVal g As Graphics, ByVal nFlag As Integer)
        Dim f As Font
        Dim st As String
        Dim k, n As Integer
        Dim cw As Single = 35
        Dim dx As Single = 70
        Dim sx As Integer = 160
        Dim m As Integer = 0
        Dim aa(5) As Double
        aa(0) = datf1(0)
        f = New Font(pr_font_name, pr_font_size2)
        pr_gap = 0
        ' A diagram 160 units wide is scaled to 23 characters; the second diagram shifts right by
        ' that width.
        pr_scale_x = 23 * chrx / sx
        pr_scale_y = pr_scale_x

        For k = 2 * nFlag To (2 * nFlag + 1)
            If dati1(5 + k) > 0 Then
                If m > 0 Then
                    cur_x = cur_x + pr_scale_x * sx
                End If
                m = m + 1
                For n = 0 To 4
                    aa(n + 1) = datf2(k, n)
                Next
                Call PrintLoadShape(g, dati1(5 + k), aa, dx, cw, 80)

                st = m & "番目の荷重"
                If dati2(k) = 1 Then
                    st = st & "（両側）"
                End If
                Call Print_0(g, f, 0, 20, st)
                Call Print_0(g, f, 0, 20 + chry, dat_name(k))
            End If
        Next
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the inputs and resf results as XML elements in a fixed order. The 梁自重 Status
    ''' attribute holds dati3(3) as recoded by DoCalc.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As StreamWriter)
        Dim it, sAttr As String
        Dim k As Integer
        Dim nNum, nInd, nID As Integer
        Dim aTemp(5) As Double
        Call PutElement(sw, TAG_VAL_NAME, "", title, 1, 0)
        Call PutElement(sw, "L", "", datf1(0).ToString("##0.00"), 1, 0)

        sAttr = MakeStrProp("Status", dati3(3))
        Call PutElement(sw, "梁自重", sAttr, resf(29).ToString("##0.0"), 1, 0)
        ' This uses the same section-code mapping as PrintData, and ReadXml's bTemp inverts it.
        If dati3(0) < 6 Then
            k = dati3(0)
        ElseIf dati3(0) < 8 Then
            k = dati3(0) + 2
        Else
            k = dati3(0) + 5
        End If
        it = PrintSteelMemb(k, datf3, -1, "")
        sAttr = MakeStrProp("ID", dati3(0))
        Call PutElement(sw, "部材", sAttr, it, 1, 0)

        sAttr = MakeStrProp("ID", opt(0))
        Call PutElement(sw, "鉄骨材料", sAttr, stl_c(opt(0)), 1, 0)
        sAttr = MakeStrProp("ID", opt(1))
        If opt(1) = 0 Then
            it = htb_c(opt(2))
        Else
            it = "中ボルト"
        End If
        Call PutElement(sw, "ボルト材料", sAttr, it, 1, 0)

        ' The friction-face count is written as opt(3)+1, and ReadXml subtracts the 1 again.
        sAttr = MakeStrProp("摩擦面", opt(3) + 1)
        it = dati3(2) & "-" & blt_c(opt(4))
        Call PutElement(sw, "端部ボルト", sAttr, it, 1, 0)

        Call PutElement(sw, "Ix", "", resf(24).ToString("#########.0"), 1, 0)
        Call PutElement(sw, "Iy", "", resf(25).ToString("#########.0"), 1, 0)
        Call PutElement(sw, "Zx", "", resf(26).ToString("#########.0"), 1, 0)
        Call PutElement(sw, "Zy", "", resf(27).ToString("#########.0"), 1, 0)

        Call PutElement(sw, "lb", "", datf1(1).ToString("##0.00"), 1, 0)
        If resf(28) > 0.1 Then
            Call PutElement(sw, "lb_i", "", (100 * datf1(1) / resf(28)).ToString("###0.0"), 1, 0)
        End If
        Call PutElement(sw, "ft", "", resf(22).ToString("####0"), 1, 0)
        Call PutElement(sw, "fb", "", resf(23).ToString("####0"), 1, 0)

        Call PutTagOpen(sw, "強軸方向", "", 1)
        sAttr = MakeStrProp("ID", dati3(8))
        If dati3(8) = 0 Then
            it = "常時"
        Else
            it = "風圧時"
        End If
        Call PutElement(sw, "荷重種別", sAttr, it, 2, 0)
        nNum = 0
        aTemp(0) = datf1(0)
        For nInd = 0 To 1
            If dati1(5 + nInd) > 0 Then
                nNum = nNum + 1
                For nID = 0 To 4
                    aTemp(nID + 1) = datf2(nInd, nID)
                Next
                Call WriteCybebexData(sw, dati1(5 + nInd), aTemp, dati2(nInd), dat_name(nInd), nNum, 1)
            End If
        Next
        Call PutElement(sw, "M", "", resf(10 * dati3(8)).ToString("####0.0"), 2, 0)
        Call PutElement(sw, "Q", "", resf(20).ToString("####0.0"), 2, 0)
        Call PutTagClose(sw, "強軸方向", 1)

        Call PutTagOpen(sw, "弱軸方向", "", 1)
        sAttr = MakeStrProp("ID", dati3(11))
        If dati3(11) = 0 Then
            it = ""
        ElseIf dati3(11) = 1 Then
            it = "二連梁"
        Else
            it = "三連梁"
        End If
        Call PutElement(sw, "支点", sAttr, it, 2, 0)
        sAttr = MakeStrProp("ID", dati3(9))
        If dati3(9) = 0 Then
            it = "常時"
        Else
            it = "風圧時"
        End If
        Call PutElement(sw, "荷重種別", sAttr, it, 2, 0)
        nNum = 0
        ' Weak-axis loads are written with the sub-span L/(supports+1), matching what DoCalc used.
        aTemp(0) = datf1(0) / (dati3(11) + 1)
        For nInd = 2 To 3
            If dati1(5 + nInd) > 0 Then
                nNum = nNum + 1
                For nID = 0 To 4
                    aTemp(nID + 1) = datf2(nInd, nID)
                Next
                Call WriteCybebexData(sw, dati1(5 + nInd), aTemp, dati2(nInd), dat_name(nInd), nNum, 1)
            End If
        Next
        Call PutElement(sw, "M", "", resf(1 + 10 * dati3(9)).ToString("###0.0"), 2, 0)
        Call PutTagClose(sw, "弱軸方向", 1)

        Call PutElement(sw, "検定比M-長期", "", (resf(2) + resf(3)).ToString("##0.00"), 1, 0)
        Call PutElement(sw, "検定比M-短期", "", (resf(12) + resf(13)).ToString("##0.00"), 1, 0)
        Call PutElement(sw, "δ-長期", "", resf(8).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "δ_L-長期", "", resf(9).ToString("#####0"), 1, 0)
        Call PutElement(sw, "δ-短期", "", resf(18).ToString("####0.0"), 1, 0)
        Call PutElement(sw, "δ_L-短期", "", resf(19).ToString("#####0"), 1, 0)
        Call PutElement(sw, "検定比Q", "", resf(21).ToString("#0.00"), 1, 0)
    End Sub

    ''' <summary>
    ''' Returns 1 when the closing Record element is reached, and 0 if the stream ends first or any
    ''' exception occurs. Values read before an exception stay in the globals.
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim i, aa, k As Integer
        Dim SecID, nSection, nVal As Integer
        Dim nPlane As Integer
        Dim sKey, sVal As String
        Dim aTemp(5) As Double
        ' Inverts the section-code mapping used on output, for example 8 → 6, 13 → 8 and 15 → 10.
        Dim bTemp() As Integer = {0, 1, 2, 3, 4, 5, 0, 0, 6, 7, 0, 0, 0, 8, 9, 10}
        sKey = ""
        Try
            i = 0
            aa = 0
            ' aa tracks the enclosing axis block (1 strong, 2 weak, 0 none), and i counts the
            ' loads read inside it. Text nodes are matched to sKey, the last element opened.
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    sKey = reader.Name
                    Select Case sKey
                        Case "梁自重"
                            dati3(3) = GetIntAttr(reader, "Status")
                        Case "鉄骨材料"
                            opt(0) = GetIntAttr(reader, "ID")
                        Case "ボルト材料"
                            opt(1) = GetIntAttr(reader, "ID")
                        Case "端部ボルト"
                            opt(3) = GetIntAttr(reader, "摩擦面") - 1
                            datf1(2) = GetFloatAttr(reader, "穴径")
                        Case "強軸方向"
                            aa = 1
                            i = 0
                        Case "弱軸方向"
                            aa = 2
                            i = 0
                        Case "荷重種別"
                            If aa = 1 Then
                                dati3(8) = GetIntAttr(reader, "ID")
                            ElseIf aa = 2 Then
                                dati3(9) = GetIntAttr(reader, "ID")
                            End If
                        Case "支点"
                            If aa = 2 Then
                                dati3(11) = GetIntAttr(reader, "ID")
                            End If
                        Case TAG_LOAD
                            If aa > 0 Then  '強軸または弱軸
                                If aa = 1 Then
                                    nPlane = 0
                                Else
                                    nPlane = 2
                                End If
                                ' Each axis block keeps at most two loads; later Load elements in
                                ' the same block are skipped.
                                If i <= 1 Then
                                    ' nPlane+i picks the slot: strong loads go to slots 0 and 1,
                                    ' weak loads to slots 2 and 3. Param(1..5) is copied into the
                                    ' datf2 row, while Param(0) is not used.
                                    Call ReadCybebexData(reader, dati1(nPlane + i), dati1(5 + nPlane + i), aTemp, dati2(nPlane + i), dat_name(nPlane + i))

                                    For k = 0 To 4
                                        datf2(nPlane + i, k) = aTemp(k + 1)
                                    Next
                                    i = i + 1
                                End If
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    sVal = reader.Value
                    Select Case sKey
                        Case TAG_VAL_NAME
                            title = sVal
                        Case "L"
                            datf1(0) = StrToFloat(sVal)
                        Case "部材"
                            Call SetMembIndex(sVal, shape_index, shape_list, nSection, SecID, datf3)
                            dati3(0) = bTemp(nSection)
                            dati3(1) = SecID
                        Case "ボルト材料"
                            opt(2) = GetListIndex(sVal, htb_c, 2)
                        Case "端部ボルト"
                            ' The text has the count-size form that WriteXml produces, such as
                            ' 3-M20.
                            Call SetBarData1(sVal, blt_c, 4, dati3(2), nVal, opt(4))
                        Case "lb"
                            datf1(1) = StrToFloat(sVal)
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    Select Case reader.Name
                        Case "強軸方向"
                            aa = 0
                        Case "弱軸方向"
                            aa = 0
                        Case "Record"
                            Return 1
                    End Select
                End If
            Loop
            Return 0
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes one Load element containing LoadName, with the ID and both-sides Status attributes,
    ''' and one Parameter/Val pair per entry of load_def. Param(1) onward are written, so Param(0)
    ''' is not saved.
    ''' </summary>
    Public Sub WriteCybebexData(ByVal sw As StreamWriter, ByVal nLoadIndex As Integer, ByVal Param() As Double, _
                        ByVal nBoth As Integer, ByVal strName As String, ByVal nID As Integer, ByVal nIndent As Integer)
        Dim sAttr, sValue As String, i As Integer
        sAttr = MakeStrProp("Num", nID)
        Call PutTagOpen(sw, TAG_LOAD, sAttr, nIndent)
        sAttr = MakeStrProp("ID", nLoadIndex)
        sAttr = sAttr & MakeStrProp("Status", nBoth)
        Call PutElement(sw, TAG_LOAD_NAME, sAttr, strName, nIndent + 1, 0)

        For i = 1 To load_def(nLoadIndex, 0)
            Call PutTagOpen(sw, TAG_PARAMETER, "", nIndent + 1)
            sAttr = MakeStrProp(TAG_VAL_NAME, dis_inp1(load_def(nLoadIndex, i)))

            ' Values named n are written as integers, those whose unit name is m with two
            ' decimals, and all others with one decimal.
            If dis_inp1(load_def(nLoadIndex, i)) = "n" Then
                sValue = Param(i).ToString("####0")
            ElseIf dis_inp2(load_def(nLoadIndex, i)) = "m" Then
                sValue = Param(i).ToString("####0.00")
            Else
                sValue = Param(i).ToString("#####0.0")
            End If
            Call PutElement(sw, TAG_VAL, sAttr, sValue, nIndent + 2, 0)
            Call PutTagClose(sw, TAG_PARAMETER, nIndent + 1)

        Next
        Call PutTagClose(sw, TAG_LOAD, nIndent)
    End Sub

    ''' <summary>
    ''' Reads from just inside a Load element to its end tag. It fills the load-type ID and its
    ''' cybebex_list value, the both-sides flag, the name, and Param(1..5) by matching each Val's
    ''' Name attribute against that type's parameter names.
    ''' </summary>
    Public Sub ReadCybebexData(ByRef reader As XmlTextReader, _
                    ByRef nLoad As Integer, ByRef nLoadIndex As Integer, ByRef Param() As Double, _
                    ByRef nBoth As Integer, ByRef strName As String)
        Dim sKey, sVal As String
        Dim sName As String
        Dim sElement As String
        Dim j, k As Integer

        ' Outputs are cleared first, so an empty or rejected load leaves a zero slot; strName is
        ' not cleared.
        nLoad = 0
        nBoth = 0
        nLoadIndex = 0
        For j = 0 To 5
            Param(j) = 0
        Next

        j = 0
        sVal = ""
        sElement = ""
        Do While reader.Read()
            If reader.NodeType = XmlNodeType.Element Then
                sElement = reader.Name
                Select Case sElement
                    Case TAG_LOAD_NAME
                        nLoadIndex = GetIntAttr(reader, "ID")
                        nBoth = GetIntAttr(reader, "Status")
                        ' An ID of 0 or above MAX_CYBEBEX_TYPE stops reading this load, leaving nLoad
                        ' at 0.
                        If nLoadIndex = 0 Or nLoadIndex > MAX_CYBEBEX_TYPE Then
                            Exit Do
                        End If
                        nLoad = cybebex_list(nLoadIndex)
                    Case TAG_VAL
                       ' j is the parameter slot whose name matches; an unknown name leaves j at
                       ' 0, and that value is dropped.
                       If nLoadIndex > 0 Then
                            sName = GetStrAttr(reader, TAG_VAL_NAME)
                            j = 0
                            For k = 1 To load_def(nLoadIndex, 0)
                                If sName = dis_inp1(load_def(nLoadIndex, k)) Then
                                    j = k
                                    Exit For
                                End If
                            Next
                        End If
                End Select
            ElseIf reader.NodeType = XmlNodeType.Text Then
                sVal = reader.Value
                Select Case sElement
                    Case TAG_LOAD_NAME
                        strName = sVal
                    Case TAG_VAL
                        If nLoadIndex > 0 And j > 0 Then
                            Param(j) = StrToFloat(sVal)
                        End If
                End Select
            ElseIf reader.NodeType = XmlNodeType.EndElement Then
                sKey = reader.Name
                ' Reaching the Load end tag returns control to ReadXml; the Val end tag resets j
                ' so that stray text is not stored.
                If sKey = TAG_LOAD Then
                    Exit Do
                ElseIf sKey = TAG_VAL Then
                    j = 0
                End If
            End If
        Loop
    End Sub

End Module
