''' <summary>
''' Designs reinforced concrete stair slabs, using global arrays for the inputs, the results for
''' each place and the bar tables that the routines here read and write. DoCalc checks datf, picks a
''' calculation case from opt1 into dati(2), and fills resf with moments, required areas, shears and
''' check ratios and bar_pla with bar choices. PrintData, PrintShape and WriteXml then render those
''' results, so DoCalc must succeed first. ReadXml refills the inputs from a saved record, with
''' SetBarList decoding the bar text.
''' </summary>
Module modMain

    Public Const JOB_NAME As String = "階段の設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 13
    '
    Public bar_ft(,) As Double = New Double(3, 2) {}
    ''' <summary>
    ''' Rows 0..8 follow the arrangement labels in kei and are filled by SetKeiFt. DoCalc reads
    ''' column 0 when it turns a moment into a required area.
    ''' </summary>
    Public kei_ft(9, 2) As Double
    ''' <summary>
    ''' Read as atf(arrangement index, pitch index) and compared with a required area in resf row 1.
    ''' DoCalc scans pitch columns 0..6 only.
    ''' </summary>
    Public atf(8, 10) As Double
    Public atp(8, 10) As Double
    '
    Public Const A_DATF As Integer = 17
    Public Const A_DATI As Integer = 5
    Public Const A_OPT1 As Integer = 7
    Public Const A_OPT2 As Integer = 27
    Public Const A_BAR_PLA As Integer = 23
    Public Const A_RESF As Integer = 5
    Public Const MAX_POS As Integer = 7
    Public Const A_KEI_MAT As Integer = 10
    Public Const A_DEF_BAR As Integer = 7

    ''' <summary>
    ''' Grade names, indexed by the 0..3 values that kei_mat holds.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' Bar size names. dati(1) indexes this for count-based reinforcement, and entries 0..5 match
    ''' the size groups used in kei_mat.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    ''' <summary>
    ''' Per-bar areas, parallel to bar_d_c. DoCalc divides a required area by one entry to get a bar
    ''' count.
    ''' </summary>
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    ''' <summary>
    ''' Arrangement labels indexed by bar_pla(8+k). Entries with two sizes alternate a smaller and a
    ''' larger bar, and SetKeiFt pairs each entry with both size groups.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "   D22", "   D25"}
    ''' <summary>
    ''' Pitch labels indexed by bar_pla(16+k). SetBarList uses 11, one past the end, as its value
    ''' for an unknown pitch.
    ''' </summary>
    Public at_n() As String = {"@50 ", "@75 ", "@100", "@125", "@150", "@175", "@200", "@225", "@250", "@275", "@300"}
    ''' <summary>
    ''' Inputs as written by WriteXml: 0..3 lengths L1..L4, 4 and 5 B and H, 6 t, 7 dt, 8 and 9
    ''' loads w1 and w2, 10 p, 11 stress increase factor, 12 fixity, 14 concrete strength. DoCalc
    ''' writes a depth in mm into 13.
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' 0 holds the bar count, 1 the bar size index into bar_d_c and bar_at, and 2 the calculation
    ''' case 0..5 chosen by DoCalc.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' 0 and 1 are the restraint flags Y0 and X1. 2 and 5 also steer the case choice, 3 chooses
    ''' which places lose 10 mm of depth, and 4 picks Lc or Fc in the output.
    ''' </summary>
    Public opt1(A_OPT1) As Integer
    ''' <summary>
    ''' Eight triples, one per place, in the order (mode, arrangement index, pitch index). DoCalc
    ''' stores the reported steel grade index in element 24.
    ''' </summary>
    Public opt2(A_OPT2) As Integer
    ''' <summary>
    ''' Row 0 holds moments, row 1 required areas, row 2 shears and row 4 check ratios. Columns 0..7
    ''' are the places flight X top/bottom, flight Y top/bottom, landing X top/bottom and landing Y
    ''' top/bottom.
    ''' </summary>
    Public resf(A_RESF, MAX_POS) As Double
    ''' <summary>
    ''' 0..7 hold the mode per place (negative to skip, 0 for automatic selection, positive when a
    ''' choice is set), 8..15 the arrangement index and 16..23 the pitch index.
    ''' </summary>
    Public bar_pla(A_BAR_PLA) As Integer
    ''' <summary>
    ''' Grade index for each bar size group 0..5. SetKeiFt, ReadXml and WriteXml all work on those
    ''' six entries.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer

    Public title As String
    ''' <summary>
    ''' Stays -1 until DoCalc runs. DoCalc then sets 0 on success or the number 1..7 of the check
    ''' that stopped it.
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' refr(case, place): 1 means the place is checked with an arrangement and pitch, 2 means it
    ''' uses a bar count, and 0 or less means the place is neither computed nor printed.
    ''' </summary>
    Public refr(5, 7) As Integer
    Public def_bar() As Integer = {0, 11, 0, 11, 0, 11, 0, 11, 0, 11, 0, 11, 0, 11, 0, 11}

    ''' <summary>
    ''' The form starts only when SetUserInfo returns True. Visual styles are enabled before Run so
    ''' the first form gets them.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        '
        If Not SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' Returns 1 after filling resf and bar_pla. On any failed check it returns 0 with err_num set,
    ''' and resf may then be partly updated.
    ''' </summary>
    Function DoCalc() As Integer
        Dim mj As Double
        Dim qw(5) As Double
        Dim tm() As Double = New Double(2) {}
        Dim ts() As Double = New Double(5) {}
        Dim tp, d As Double
        Dim i, j, ij As Integer
        Dim nn As Integer
        Dim ret As Integer

        DoCalc = 0
        err_num = 0
        ' Each group of checks has its own err_num. The check on datf(6) - datf(7) keeps the
        ' effective depth t − dt at 0.1 or more, so the area formulas never divide by zero or a
        ' negative depth.
        If datf(0) < 0.1 Or datf(1) < 0.1 Or datf(2) < 0.1 Then
            err_num = 1
            Exit Function
        End If
        If datf(4) < 0.1 Or datf(5) < 0.1 Then
            err_num = 2
            Exit Function
        End If
        If datf(6) < 0.1 Or datf(6) - datf(7) < 0.1 Then
            err_num = 3
            Exit Function
        End If
        If datf(8) < 0.1 Or datf(9) < 0.1 Then
            err_num = 4
            Exit Function
        End If
        If datf(14) < 0.1 Then
            err_num = 5
            Exit Function
        End If
        ' A factor below 1 is raised to 1, so loads are never reduced.
        If datf(11) < 1.0# Then datf(11) = 1.0#
        ' Picks the case. opt1(5)=1 forces 5. Otherwise opt1(0)=1 gives 0, 1 or 2 by opt1(1) and
        ' opt1(2), and opt1(0)=0 gives 3 or 4 by opt1(1). For example, opt1(0)=1, opt1(1)=1 and
        ' opt1(2)=0 give nn=1.
        If opt1(5) = 1 Then
            nn = 5
        ElseIf opt1(0) = 1 Then
            If opt1(1) = 0 Then
                nn = 0
            ElseIf opt1(2) = 0 Then
                nn = 1
            Else
                nn = 2
            End If
        Else
            If opt1(1) = 0 Then
                nn = 3
            Else
                nn = 4
            End If
        End If
        ' The case is saved before SetKeiFt, because printing and XML read dati(2) later and the
        ' area checks below need kei_ft.
        dati(2) = nn
        SetKeiFt()
        ' qw(1..4) take the lengths L1..L4. qw(0) then becomes the slope length of one step; for
        ' B=300 and H=150 it is about 335.4.
        For ij = 0 To 3
            qw(ij + 1) = datf(ij)
        Next
        '
        qw(0) = Math.Sqrt(datf(4) * datf(4) + datf(5) * datf(5))
        ' Must run before qw(0) is overwritten, because it uses the step's slope length. It
        ' derives the flight's depth measured along the slope from t and dt.
        qw(5) = (datf(4) * datf(5) / qw(0) + datf(6) - 1.414 * datf(7)) * qw(0) / datf(4)
        ' Scales L1 by slope/B, giving L1 measured along the incline.
        qw(0) = qw(1) * qw(0) / datf(4)
        ' Every qw value is multiplied by 0.001 to turn mm into m. The area formulas use 1000 and
        ' 1000000 to convert back to N and mm.
        For ij = 0 To 5
            qw(ij) = qw(ij) * 0.001
        Next
        ' mj is the tread width B in m, so area loads become loads on one step's strip.
        mj = 0.001 * datf(4)
        ' Cantilever flight: M = (w1·B·L3²/2 + p·B·L3)·factor. For w1=5, B=0.3 m, L3=1.2 m, p=0
        ' and factor 1, M = 1.08 kN·m at place 2 (flight Y top).
        If nn = 0 Or nn = 1 Or nn = 5 Then
            d = bar_ft(kei_mat(dati(1)), 0)
            resf(0, 2) = datf(8) * mj * qw(3) * qw(3) / 2.0#
            resf(0, 2) += datf(10) * mj * qw(3)
            resf(0, 2) *= datf(11)
            ' Area = M·1000/(f·d·7/8), with d in m from qw(5) and f from the bar_ft row of the
            ' grade chosen for bar size dati(1).
            resf(1, 2) = resf(0, 2) * 1000.0# / (d * qw(5) * 7.0# / 8.0#)
            ' The shear at the support is the load on the strip over L3 plus the point load, both
            ' times the factor.
            resf(2, 2) = datf(8) * mj * qw(3)
            resf(2, 2) += datf(10) * mj
            resf(2, 2) *= datf(11)
            ' This stores the flight's effective depth in mm in datf(13). For cases 0, 1 and 5
            ' PrintData prints this value instead of t − dt.
            datf(13) = 1000.0# * qw(5)
        ElseIf nn = 2 Then
            '
            If datf(2) > datf(0) Then
                err_num = 6
                Exit Function
            End If
            ' Passes L3, the inclined L1, and w1·factor scaled by (L1/inclined L1)² to PlateStr.
            ' ts then returns four moments and two shears, which are mapped to flight places 0..3
            ' and to the shears of places 0 and 2.
            tm(0) = qw(3) : tm(1) = qw(0) : tm(2) = datf(8) * datf(11) * qw(1) * qw(1) / (qw(0) * qw(0))
            ret = PlateStr(2, tm(0), tm(1), tm(2), ts)
            If ret = 0 Then
                resf(0, 0) = ts(2)
                resf(0, 1) = ts(3)
                resf(0, 2) = ts(0)
                resf(0, 3) = ts(1)
                resf(2, 0) = ts(5)
                resf(2, 2) = ts(4)
            Else
                err_num = 6
                Exit Function
            End If
        End If
        ' Landing plate: L2, the landing depth 2·L3+L4, and load w2. Cases 0..2 require L2 ≤
        ' 2·L3+L4 (otherwise err_num 7), and case 0 uses PlateStr mode 2 where cases 1 and 2 use
        ' mode 1.
        tm(0) = qw(2) : tm(1) = 2.0# * qw(3) + qw(4) : tm(2) = datf(9)
        If nn < 3 Then
            If tm(0) > tm(1) Then
                err_num = 7
                Exit Function
            End If
            If nn = 0 Then
                ret = PlateStr(2, tm(0), tm(1), tm(2), ts)
            Else
                ret = PlateStr(1, tm(0), tm(1), tm(2), ts)
            End If
            If ret = 0 Then
                For ij = 0 To 3
                    ' Landing moments go to places 4..7, and the two shears to places 4 and 6.
                    resf(0, ij + 4) = ts(ij)
                Next
                resf(2, 4) = ts(4)
                resf(2, 6) = ts(5)
            Else
                err_num = 7
                Exit Function
            End If
        ElseIf nn < 5 Then
            ' Cases 3 and 4 treat the landing and flights as one-way slabs. qw is passed in
            ' metres.
            CalcOneWay(nn, qw)
        Else
            ' Case 5 treats the landing as a cantilever of length L3. For w2=5 and L3=1.2, M=3.6
            ' and Q=6.0.
            resf(0, 6) = datf(9) * qw(3) * qw(3) / 2.0#
            resf(2, 6) = datf(9) * qw(3)
        End If
        '
        For ij = 0 To 7
            bar_pla(ij) = opt2(3 * ij)
            bar_pla(8 + ij) = opt2(1 + 3 * ij)
            If opt2(3 * ij) = 1 Then
                bar_pla(16 + ij) = opt2(2 + 3 * ij)
            End If
        Next
        For ij = 0 To 7
            ' Only places with refr=1 get an area from the arrangement table. The count-based
            ' place 2 was handled above.
            If refr(nn, ij) <> 1 Then Continue For
            tp = datf(6) - datf(7)
            ' 10 mm comes off t − dt for the Y places (2, 3, 6, 7) when opt1(3)=0, or for the X
            ' places (0, 1, 4, 5) otherwise. With t − dt = 150, place 2 under opt1(3)=0 uses 140.
            If opt1(3) = 0 Then
                If ij = 2 Or ij = 3 Or ij = 6 Or ij = 7 Then
                    tp = tp - 10.0#
                End If
            Else
                If ij = 0 Or ij = 1 Or ij = 4 Or ij = 5 Then
                    tp = tp - 10.0#
                End If
            End If
            d = kei_ft(bar_pla(ij + 8), 0)
            ' The factor 1000000 turns kN·m into N·mm. f is column 0 of the kei_ft row for this
            ' place's arrangement.
            resf(1, ij) = 1000000.0# * resf(0, ij) / (d * tp * 7.0# / 8.0#)
        Next
        For ij = 0 To 7
            If refr(nn, ij) <> 1 Then Continue For
            ' Negative modes are skipped, so their ratio in resf row 4 is left unchanged.
            If bar_pla(ij) < 0 Then Continue For
            If bar_pla(ij) = 0 Then
                ' Automatic choice: starts at -1, and each pitch column 0..6 whose table value
                ' exceeds the required area overwrites the pick. The highest such column wins. If
                ' none fits, the mode stays -1 and no ratio is computed.
                bar_pla(ij) = -1
                For i = 0 To 6
                    If resf(1, ij) < atf(opt2(1 + 3 * ij), i) Then
                        bar_pla(ij) = 1 : bar_pla(16 + ij) = i
                    End If
                Next
            End If
            If bar_pla(ij) > 0 Then
                ' Check ratio = required area / table area of the chosen arrangement and pitch.
                resf(4, ij) = resf(1, ij) / atf(bar_pla(8 + ij), bar_pla(16 + ij))
            End If
        Next
        '
        If nn = 0 Or nn = 1 Or nn = 5 Then
            ' With no count given, the bar count is Fix(area/bar area)+1. For 500 mm² of D13
            ' (127), that is 3+1=4 bars with ratio 500/508 ≈ 0.98. A given count is kept as it is.
            If dati(0) = 0 Then
                j = CInt(Fix(resf(1, 2) / bar_at(dati(1))) + 1.0#)
                dati(0) = j
            Else
                j = dati(0)
            End If
            resf(4, 2) = resf(1, 2) / (CDbl(j) * bar_at(dati(1)))
        End If
        ' Finds the smallest size group used by any place. Arrangements 0–1 map to group 0, 2–3 to
        ' 1, 4–5 to 2 and 6..8 to j−3, so arrangements 3 and 7 give groups 1 and 4 and i=1. The
        ' grade of that group is what gets reported.
        i = A_KEI_MAT
        For ij = 0 To 7
            j = opt2(1 + 3 * ij)
            If j < 2 Then
                ts(0) = 0
            ElseIf j < 4 Then
                ts(0) = 1
            ElseIf j < 6 Then
                ts(0) = 2
            Else
                ts(0) = j - 3
            End If
            If ts(0) >= i Then Continue For
            i = CInt(ts(0))
        Next
        opt2(24) = kei_mat(i)
        DoCalc = 1
    End Function

    ''' <summary>
    ''' Landing one-way analysis for cases 3 and 4, with lw holding the metre lengths from DoCalc.
    ''' Row 0 of qw holds the landing's fixed-end moment wL²/12, simple moment wL²/8 and shear wL/2
    ''' over L2; row 1 holds the same values for the factored flight load over the inclined L1.
    ''' </summary>
    Private Sub CalcOneWay(ByVal tp As Integer, ByVal lw() As Double)
        Dim pp, ls, qw(1, 2) As Double

        Dim fs(4) As Double
        Dim f(4) As Double

        pp = datf(9) * lw(2) * lw(2) / 12.0#
        qw(0, 0) = pp
        pp = datf(9) * lw(2) * lw(2) / 8.0#
        qw(0, 1) = pp
        pp = datf(9) * lw(2) / 2.0#
        qw(0, 2) = pp
        pp = datf(11) * datf(8) * lw(1) * lw(1) / 12.0#
        qw(1, 0) = pp
        pp = datf(11) * datf(8) * lw(1) * lw(1) / 8.0#
        qw(1, 1) = pp
        pp = datf(11) * datf(8) * lw(1) / 2.0#
        qw(1, 2) = pp
        '
        pp = 1.0# - datf(12)
        If pp < 0.0# Then pp = 0.0#
        ' ls is the share of the inclined lengths in the total span. For lw(0)=1.5 and lw(2)=2.0,
        ' ls = 3/5 = 0.6.
        ls = 2.0# * lw(0) / (2.0# * lw(0) + lw(2))
        fs(0) = qw(0, 0) + ls * (qw(0, 0) - qw(1, 0)) / 2.0#
        fs(0) += qw(0, 0) * pp * ls / 4.0#
        fs(0) += pp * ls * ls * (qw(0, 0) - qw(1, 0)) / 8.0#
        ' The factor (pp − 1) makes fs(0) zero when fixity is 0 (pp=1) and gives its full value
        ' when fixity is 1 (pp=0).
        fs(0) *= (pp - 1.0#)
        fs(1) = qw(0, 0) + ls * (qw(0, 0) - qw(1, 0)) * (pp - pp * ls - 4.0#) / 4.0#
        fs(1) += qw(0, 0) * pp * (1.0# - ls) * (4.0# + pp * ls) / 8.0#
        fs(2) = qw(1, 1) - fs(1)
        ' The end shears are the simple shear minus or plus the end moment sum divided by the span
        ' L2.
        fs(3) = qw(0, 2) - (fs(0) + fs(1)) / lw(2)
        fs(4) = qw(0, 2) + (fs(0) + fs(1)) / lw(2)
        '
        If tp = 4 Then
            ' The moment and shear at place 5 are written only when fs(0) is positive. Otherwise
            ' those resf entries keep their earlier values.
            If fs(0) > 0.0# Then
                resf(0, 5) = fs(0)
                resf(2, 5) = Math.Abs(fs(3))
            End If
            resf(0, 0) = fs(1)
            resf(0, 4) = fs(1)
            resf(2, 4) = fs(4)
            resf(0, 1) = fs(2)
            resf(2, 0) = qw(1, 2)
        Else
            ' f(0..4) are unit-load coefficients. pp is reused here as the multiplier that
            ' combines them with fs, so it no longer holds 1 − fixity.
            f(0) = -1.0# + pp + ls / 2.0# - pp * ls * (6.0# - 2.0# * pp - ls + pp * ls) / 8.0#
            f(1) = -1.0# + ls + pp / 2.0# - pp * ls * (6.0# - 2.0# * ls - pp + pp * ls) / 8.0#
            f(2) = -f(1)
            f(3) = -(f(0) + f(1)) / lw(2)
            f(4) = f(3)
            pp = (qw(1, 2) + fs(4)) / f(3)
            ' Each combined moment is stored only when its sign matches the face it checks.
            ' Entries that are not written keep their earlier values.
            If pp * f(0) + fs(0) < 0.0# Then
                resf(0, 4) = -(pp * f(0) + fs(0))
            End If
            If pp * f(1) + fs(1) < 0.0# Then
                resf(0, 5) = -(pp * f(1) + fs(1))
            End If
            If pp * f(2) + fs(2) > 0.0# Then
                resf(0, 1) = pp * f(2) + fs(2)
            End If
            resf(2, 4) = Math.Abs(pp * f(3) - fs(3))
            resf(2, 5) = Math.Abs(pp * f(4) - fs(4))
            resf(2, 1) = qw(1, 2)
        End If
    End Sub

    ''' <summary>
    ''' For each arrangement i, kc gives the smaller bar's size group and kk the larger bar's. The
    ''' lower grade index of the two picks the bar_ft row. For i=1 (D10D13) with kei_mat(0)=1 and
    ''' kei_mat(1)=0, the row is 0.
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i, j, k, m, kc() As Integer

        Dim kk() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        ' kc takes the first table's reference before kk is rebound to a new array, so the two
        ' lookups stay distinct.
        kc = kk
        '
        kk = New Integer(8) {0, 1, 1, 2, 2, 3, 3, 4, 5}
        For i = 0 To 8
            j = kei_mat(kc(i))
            k = kei_mat(kk(i))
            If j < k Then
                m = j
            Else
                m = k
            End If
            For j = 0 To 1
                kei_ft(i, j) = bar_ft(m, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws the result sheet. It reads dati(2), datf, resf, bar_pla and opt2(24), so DoCalc must
    ''' have succeeded first.
    ''' </summary>
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim str(5) As String
        Dim f1 As New Font(pr_font_name, CSng(pr_font_size1))
        Dim i, j, k As Integer
        Dim x1 As Single

        pr_scale_x = 1
        pr_scale_y = 1
        pr_scale_x = 1
        pr_scale_y = 1
        '
        PrintTitle(g, title, 0)
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        ' cur_x is moved 38 character widths right while the text and table are drawn. It is
        ' restored to x1 before the sketch.
        i = 38
        x1 = cur_x
        cur_x = x1 + i * chrx
        '
        str(0) = "段床の計算条件："
        ' Flight label: cases 0, 1 and 5 are cantilevers, 2 is three-edge fixed, and 3 and 4 are
        ' one-way. The landing label below maps 0 to three-edge, 1 and 2 to four-edge, 3 and 4 to
        ' one-way, and 5 to cantilever.
        If dati(2) = 0 Or dati(2) = 1 Or dati(2) = 5 Then
            str(1) = "片持ち版"
        ElseIf dati(2) = 2 Then
            str(1) = "三辺固定"
        Else
            str(1) = "一方向版"
        End If
        Print_1(g, f1, 1, 2, str(0) & str(1))
        '
        str(0) = "w = " & datf(8).ToString("###0.0") & "kN/m2"
        If dati(2) = 0 Or dati(2) = 1 Or dati(2) = 5 Then
            If datf(10) > 0.001 Then
                str(0) &= ", p = " & datf(10).ToString("###0.0") & "kN/m"
            End If
            str(1) = datf(13).ToString("###0")
        Else
            str(1) = (datf(6) - datf(7)).ToString("###0")
        End If
        str(1) = ", 有効せい d = " & str(1) & "mm"
        Print_1(g, f1, 2, 4, str(0) & str(1))
        str(0) = "応力割増率 " & datf(11).ToString("#0.00")
        Print_1(g, f1, 3, 4, str(0))
        '
        str(0) = "踊場の計算条件："
        If dati(2) = 0 Then
            str(1) = "三辺固定"
        ElseIf dati(2) <= 2 Then
            str(1) = "四辺固定"
        ElseIf dati(2) <= 4 Then
            str(1) = "一方向版"
        Else
            str(1) = "片持ち版"
        End If
        ' Fixity is printed only for the one-way cases 3 and 4, the only ones where CalcOneWay
        ' uses it.
        If dati(2) = 3 Or dati(2) = 4 Then
            str(1) &= " ( 端部の固定度 " & datf(12).ToString("#0.00") & " )"
        End If
        Print_1(g, f1, 4, 2, str(0) & str(1))
        '
        str(0) = "w = " & datf(9).ToString("###0.0") & "kN/m2"
        str(1) = ", 有効せい d = " & (datf(6) - datf(7)).ToString("###0") & "mm"
        Print_1(g, f1, 5, 4, str(0) & str(1))
        '
        If opt1(4) = 1 Then
            str(0) = "Lc"
        Else
            str(0) = "Fc"
        End If
        str(0) = "使用材料：" & str(0) & datf(14).ToString("###0")
        str(0) &= " " & bar_m_c(opt2(24))
        Print_1(g, f1, 6, 2, str(0))
        '
        Print_3(g, f1, 8, 15, "M", 21, "at", 28, "Q")
        Print_2(g, f1, 8, 36, "配筋", 45, "検定比")
        Print_1(g, f1, 9, 2, "段床   上")
        Print_1(g, f1, 10, 2, "X方向  下")
        Print_1(g, f1, 11, 2, "段床   上")
        Print_1(g, f1, 12, 2, "Y方向  下")
        Print_1(g, f1, 13, 2, "踊場   上")
        Print_1(g, f1, 14, 2, "X方向  下")
        Print_1(g, f1, 15, 2, "踊場   上")
        Print_1(g, f1, 16, 2, "Y方向  下")
        Print_1(g, f1, 17, 21, "単位  M：kN･m, at：mm2, Q：kN")
        '
        For j = 0 To 4
            ' The horizontal rules every two rows, together with the vertical rules at columns 1,
            ' 12, 19, 25, 32, 44 and 52, frame the text columns used in the loop below.
            PrintLine(g, chrx, (9 + 2 * j) * line_h, 52 * chrx, (9 + 2 * j) * line_h, 0, 1)
        Next
        PrintLine(g, chrx, 9 * line_h, chrx, 17 * line_h, 0, 1)
        PrintLine(g, 12 * chrx, 9 * line_h, 12 * chrx, 17 * line_h, 0, 1)
        PrintLine(g, 19 * chrx, 9 * line_h, 19 * chrx, 17 * line_h, 0, 1)
        PrintLine(g, 25 * chrx, 9 * line_h, 25 * chrx, 17 * line_h, 0, 1)
        PrintLine(g, 32 * chrx, 9 * line_h, 32 * chrx, 17 * line_h, 0, 1)
        PrintLine(g, 44 * chrx, 9 * line_h, 44 * chrx, 17 * line_h, 0, 1)
        PrintLine(g, 52 * chrx, 9 * line_h, 52 * chrx, 17 * line_h, 0, 1)
        For k = 0 To 7
            ' Rows for places with refr of 0 or less are left blank. refr=2 prints the bar count
            ' and size from dati. Otherwise the arrangement and pitch are printed only when a mode
            ' is positive, so a failed automatic choice shows empty.
            If refr(dati(2), k) <= 0 Then Continue For
            str(0) = Form_41(resf(0, k))
            str(1) = Form_50(resf(1, k), 0)
            str(2) = Form_41(resf(2, k))
            If refr(dati(2), k) = 2 Then
                str(3) = "   " & dati(0) & "-" & bar_d_c(dati(1))
            ElseIf bar_pla(k) > 0 Then
                str(3) = kei(bar_pla(8 + k)) & at_n(bar_pla(16 + k))
            Else
                str(3) = ""
            End If
            str(4) = Form_22(resf(4, k))
            Print_3(g, f1, 9 + k, 12, str(0), 19, str(1), 25, str(2))
            Print_2(g, f1, 9 + k, 33, str(3), 46, str(4))
        Next
        '
        j = pr_gap
        pr_gap = 0
        cur_x = x1
        pr_scale_x = i * chrx / 280.0#
        pr_scale_y = pr_scale_x
        PrintShape(g)
        pr_gap = j
        f1.Dispose()
        '
    End Sub

    ''' <summary>
    ''' Draws a plan of the flights and landing, followed by a three-step section. Lengths are
    ''' multiplied by 0.1 and divided by wa so they fit a drawing space of about 280 by 300 units.
    ''' </summary>
    Private Sub PrintShape(ByVal g As System.Drawing.Graphics)
        '
        Dim pts(7, 1) As Single
        Dim zs(7) As Single
        '
        Dim w1, w3, w4, w5, w6 As Single
        Dim w2, w9, w11, w15, w16 As Single
        Dim wa, wb, wc, wd, we As Single
        Dim i, lmn, j_n As Integer
        Dim f2 As New Font(pr_font_name, CSng(pr_font_size2))
        Dim r1 As Single = chrx * pr_font_size2 / pr_font_size1
        Dim r2 As Single = chry * pr_font_size2 / pr_font_size1
        Dim ss As String

        '
        w1 = 0.1 * datf(0)
        w2 = 0.1# * datf(1)
        w3 = 0.1# * datf(2)
        w4 = 0.1# * datf(3)
        w5 = 0.1# * datf(4)
        w6 = 0.1# * datf(5)
        w15 = 0.1# * datf(6)
        '
        w9 = 70.0#
        w11 = 50.0#
        wb = 180.0#
        wc = 240.0#

        ' wa fits either the plan width L1+2·L2 into 150 units or the depth 2·L3+L4 into 90. For
        ' L1=2400, L2=1200, L3=1200 and L4=600, 480 > 450, so wa = 3.2.
        If w1 + 2 * w2 > 1.5 * (w4 + 2 * w3) Then
            wa = (w1 + 2 * w2) / 150
        Else
            wa = (w4 + 2 * w3) / 90
        End If
        '
        pts(0, 0) = w9
        pts(4, 0) = w9
        pts(1, 0) = w9 + w2 / wa
        pts(5, 0) = pts(1, 0)
        '
        '段床の開口
        we = pts(1, 0)
        w16 = pts(1, 0) + w1 / wa
' Adds tread widths until reaching the end of L1, so the drawn opening is a whole number of
' treads: L1=2500 and B=300 give 9 treads. The step must be positive for the loop to end, and
' DoCalc rejects B below 0.1.
l1:     we += w5 / wa
        If we < w16 Then GoTo l1
        '
        pts(2, 0) = we
        pts(6, 0) = we
        pts(3, 0) = pts(2, 0) + w2 / wa
        pts(7, 0) = pts(3, 0)
        For i = 0 To 3
            pts(i, 1) = w11
        Next
        For i = 4 To 7
            ' Cases 0..4 draw the full depth 2·L3+L4. The cantilever case 5 draws only L3, and w4
            ' is zeroed so no landing depth is dimensioned.
            If dati(2) < 5 Then
                pts(i, 1) = w11 + (w4 + 2 * w3) / wa
            Else
                pts(i, 1) = w11 + w3 / wa
            End If
        Next
        If dati(2) = 5 Then w4 = 0.0#
        '
        PrintBox(g, pts(0, 0), pts(0, 1), pts(7, 0), pts(7, 1), 1)
        PrintLine(g, pts(1, 0), pts(1, 1), pts(5, 0), pts(5, 1), 0, 1)
        PrintLine(g, pts(2, 0), pts(2, 1), pts(6, 0), pts(6, 1), 0, 1)
        w16 = w11 + w3 / wa : PrintLine(g, pts(1, 0), w16, pts(2, 0), w16, 0, 1)
        we = pts(1, 0)
' Draws tread lines across the first flight band from y=w11 to w11+L3.
l2:     we += w5 / wa
        If we < pts(2, 0) Then
            PrintLine(g, we, w11, we, w16, 0, 1)
            GoTo l2
        End If
        '
        '踊場の開口
        If dati(2) < 5 Then
            w16 += w4 / wa : PrintLine(g, pts(1, 0), w16, pts(2, 0), w16, 0, 1)
            we = pts(1, 0)
l3:         we += w5 / wa
            If we < pts(2, 0) Then
                PrintLine(g, we, pts(5, 1), we, w16, 0, 1)
                GoTo l3
            End If
        End If
        ' Style 4 marks fixed edges, as the legend states. The sides are always fixed for cases
        ' 0..4, the top and bottom edges only when opt1(0) is not 0, and the inner opening edges
        ' only when opt1(1)=1.
        lmn = 4
        Print_0(g, f2, pts(0, 0), pts(4, 1) + 18.0F + 2.0F * r2, "太線：固定辺")
        If dati(2) < 5 Then
            PrintLine(g, pts(4, 0), pts(4, 1), pts(0, 0), pts(0, 1), 0, lmn)
            PrintLine(g, pts(7, 0), pts(7, 1), pts(3, 0), pts(3, 1), 0, lmn)
            If opt1(0) = 0 Then lmn = 1
            PrintLine(g, pts(4, 0), pts(4, 1), pts(7, 0), pts(7, 1), 0, lmn)
            PrintLine(g, pts(0, 0), pts(0, 1), pts(3, 0), pts(3, 1), 0, lmn)
            If opt1(1) = 1 Then
                PrintLine(g, pts(5, 0), pts(5, 1), pts(1, 0), pts(1, 1), 0, lmn)
                PrintLine(g, pts(6, 0), pts(6, 1), pts(2, 0), pts(2, 1), 0, lmn)
            End If
        Else
            PrintLine(g, pts(0, 0), pts(0, 1), pts(3, 0), pts(3, 1), 0, lmn)
        End If
        '
        ss = datf(1).ToString("####0")
        ' Each label is centred by subtracting half its width, using r1, the character width
        ' scaled from font 1 to font 2.
        Print_0(g, f2, (pts(0, 0) + pts(1, 0)) / 2.0F - ss.Length * r1 / 2.0F, pts(4, 1) + 18.0F, ss)
        Print_0(g, f2, (pts(2, 0) + pts(3, 0)) / 2.0F - ss.Length * r1 / 2.0F, pts(4, 1) + 18.0F, ss)
        ss = datf(0).ToString("####0")
        Print_0(g, f2, (pts(1, 0) + pts(2, 0)) / 2.0F - ss.Length * r1 / 2.0F, pts(4, 1) + 18.0F, ss)
        PrintLine(g, pts(0, 0), pts(4, 1) + 16, pts(0, 0), pts(4, 1) + 8, 0, 0)
        PrintLine(g, pts(1, 0), pts(4, 1) + 16, pts(1, 0), pts(4, 1) + 8, 0, 0)
        PrintLine(g, pts(2, 0), pts(4, 1) + 16, pts(2, 0), pts(4, 1) + 8, 0, 0)
        PrintLine(g, pts(3, 0), pts(4, 1) + 16, pts(3, 0), pts(4, 1) + 8, 0, 0)
        PrintLine(g, pts(0, 0), pts(4, 1) + 16, pts(3, 0), pts(4, 1) + 16, 0, 0)
        '
        ss = datf(2).ToString("####0")
        we = w3 / wa
        Print_0(g, f2, w9 - 20.0F - (ss.Length + 1) * r1, CSng(w11 + we / 2.0F - r2 / 2.0#), ss)
        Print_0(g, f2, w9 - 20.0F - (ss.Length + 1) * r1, CSng(pts(4, 1) - we / 2.0F - r2 / 2.0#), ss)
        PrintLine(g, w9 - 8.0F, w11, w9 - 16.0F, w11, 0, 0)
        If w4 > 0.1 Then
            ss = datf(3).ToString("####0")
            Print_0(g, f2, w9 - 20.0F - (ss.Length + 1) * r1, CSng((pts(0, 1) + pts(4, 1)) / 2.0F - r2 / 2.0#), ss)
        End If
        we = w11 + w3 / wa
        PrintLine(g, w9 - 8.0F, we, w9 - 16.0F, we, 0, 0)
        we += w4 / wa
        PrintLine(g, w9 - 8.0F, we, w9 - 16.0F, we, 0, 0)
        PrintLine(g, w9 - 8.0F, pts(4, 1), w9 - 16.0F, pts(4, 1), 0, 0)
        PrintLine(g, w9 - 16.0F, w11, w9 - 16.0F, pts(4, 1), 0, 0)
        '
        '断面の表示
        wd = 25.0#
        If w5 < w6 Then wd = wd * w5 / w6
        w11 = wb : w16 = wc
        w6 = wd * w6 / w5
        For j_n = 0 To 2
            PrintLine(g, w11, w16, w11 - wd, w16, 0, 1)
            If j_n < 2 Then
                PrintLine(g, w11 - wd, w16, w11 - wd, w16 + w6, 0, 1)
            Else
                PrintLine(g, w11 - wd, w16, w11 - wd, w16 + w6 / 2.0F, 0, 1)
            End If
            w11 -= wd : w16 += w6
        Next
        ' The soffit line is offset from the nosing line by t at the section's scale, along the
        ' unit normal (w6, wd)/wa.
        we = wd * w15 / w5
        wa = CSng(Math.Sqrt(wd * wd + w6 * w6))
        w1 = wb + we * w6 / wa
        w9 = wc + we * wd / wa
        If w5 > w6 Then
            PrintLine(g, w1, w9, w11 + wa * we / w6, w16, 0, 1)
        Else
            PrintLine(g, w11 + wa * we / w6, w16, w1, w9, 0, 1)
        End If
        ss = datf(4).ToString("####0")
        Print_0(g, f2, wb - 30.0F - Len(ss) * r1, CSng(wc - 16.0F - 1.5# * r2), ss)
        ss = datf(5).ToString("####0")
        Print_0(g, f2, wb - 95.0F - (Len(ss) + 1) * r1, wc + w6, ss)
        PrintLine(g, wb - 25.0F, wc - 16.0F, wb - 50.0F, wc - 16.0F, 0, 0)
        PrintLine(g, wb - 25.0F, wc - 16.0F, wb - 25.0F, wc - 8.0F, 0, 0)
        PrintLine(g, wb - 50.0F, wc - 16.0F, wb - 50.0F, wc - 8.0F, 0, 0)
        PrintLine(g, wb - 75.0F - 8.0F, wc + w6, wb - 75.0F - 16.0F, wc + w6, 0, 0)
        PrintLine(g, wb - 75.0F - 8.0F, wc + 2.0F * w6, wb - 75.0F - 16.0F, wc + 2.0F * w6, 0, 0)
        PrintLine(g, wb - 75.0F - 16.0F, wc + w6, wb - 75.0F - 16.0F, wc + 2.0F * w6, 0, 0)
        ' w16 is the slope 7·riser/tread, used for the leader of the t dimension.
        w16 = CSng(7.0# * w6 / wd)
        ss = datf(6).ToString("####0")
        Print_0(g, f2, wb + 30.0F, wc - 2.0F * w16 - 4.0F, ss)
        PrintLine(g, w1 + 7.0F + 7.0F, w9 - 2.0F * w16, w1 + 7.0F, w9 - w16, 0, 0)
        PrintLine(g, wb + 7.0F + 7.0F, wc - 2.0F * w16, wb + 7.0F, wc - w16, 0, 0)
        PrintLine(g, w1 + 7.0F + 7.0F, w9 - 2.0F * w16, wb + 7.0F + 7.0F, wc - 2.0F * w16, 0, 0)
        f2.Dispose()
        '
    End Sub

    ''' <summary>
    ''' Writes a record in this order: inputs, case labels with IDs, one Place element per place
    ''' with its results, then materials. It reads the state left by DoCalc.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim i, j(), k As Integer
        Dim s, tmp, m() As String
        ReDim m(5)
        Dim ss() As String = New String(7) {"段床X上", "段床X下", "段床Y上", _
            "段床Y下", "踊場X上", "踊場X下", "踊場Y上", "踊場Y下"}
        '
        PutElement(sw, "Name", "", title, 1, 0)
        PutElement(sw, "L1", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "L2", "", datf(1).ToString("#####0"), 1, 0)
        PutElement(sw, "L3", "", datf(2).ToString("#####0"), 1, 0)
        PutElement(sw, "L4", "", datf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "B", "", datf(4).ToString("#####0"), 1, 0)
        PutElement(sw, "H", "", datf(5).ToString("#####0"), 1, 0)
        PutElement(sw, "t", "", datf(6).ToString("#####0"), 1, 0)
        PutElement(sw, "dt", "", datf(7).ToString("#####0"), 1, 0)
        PutElement(sw, "w1", "", datf(8).ToString("###0.0"), 1, 0)
        PutElement(sw, "w2", "", datf(9).ToString("###0.0"), 1, 0)
        PutElement(sw, "p", "", datf(10).ToString("####0.0"), 1, 0)
        '
        tmp = MakeStrProp("Y0", CStr(opt1(0))) + MakeStrProp("X1", CStr(opt1(1)))
        PutElement(sw, "拘束条件", tmp, "", 1, 0)
        ' Flight ID: 0 for cantilever (cases 0, 1, 5), 1 for three-edge, 2 for one-way. The
        ' landing ID below runs 0..3.
        If dati(2) <= 1 Or dati(2) = 5 Then
            i = 0 : s = "片持ち版"
        ElseIf dati(2) = 2 Then
            i = 1 : s = "三辺固定"
        Else
            i = 2 : s = "一方向版"
        End If
        tmp = MakeStrProp("ID", CStr(i))
        PutElement(sw, "段床の計算", tmp, s, 1, 0)
        If dati(2) = 0 Then
            i = 0 : s = "三辺固定"
        ElseIf dati(2) <= 2 Then
            i = 1 : s = "四辺固定"
        ElseIf dati(2) <= 4 Then
            i = 2 : s = "一方向版"
        Else
            i = 3 : s = "片持ち版"
        End If
        tmp = MakeStrProp("ID", CStr(i))
        PutElement(sw, "踊場の計算", tmp, s, 1, 0)
        ' The factor is written only above 1.1. Otherwise the element is empty.
        If datf(11) - 1.0# > 0.1 Then
            s = datf(11).ToString("###0.00")
        Else
            s = ""
        End If
        PutElement(sw, "段床の応力割増し", "", s, 1, 0)
        If dati(2) > 2 Then PutElement(sw, "固定度", "", datf(12).ToString("###0.00"), 1, 0)
        '
        ReDim j(5)
        For i = 0 To 5
            j(i) = 0
        Next
        For i = 0 To 5
            m(i) = ""
        Next
        For i = 0 To 7
            tmp = MakeStrProp("Status", CStr(refr(dati(2), i)))
            tmp += MakeStrProp("Name", ss(i))
            PutTagOpen(sw, "Place", tmp, 1)
            If refr(dati(2), i) > 0 Then
                m(0) = resf(0, i).ToString("####0.0")
                m(1) = resf(2, i).ToString("####0.0")
                If refr(dati(2), i) = 2 Then
                    m(2) = dati(0) & "-"
                    Select Case dati(1)
                        Case 0 : s = "D10"
                        Case 1 : s = "D13"
                        Case 2 : s = "D16"
                        Case 3 : s = "D19"
                        Case 4 : s = "D22"
                        Case Else : s = bar_d_c(dati(1))
                    End Select
                    m(2) += s
                ElseIf bar_pla(i) > 0 Then
                    m(2) = kei(bar_pla(8 + i)) & at_n(bar_pla(16 + i))
                Else
                    m(2) = ""
                End If
                m(3) = resf(1, i).ToString("####0")
                m(5) = resf(4, i).ToString("##0.00")
                For k = 0 To 5
                    If InStr(m(2), bar_d_c(k)) > 0 Then j(k) = 1
                Next
                ' A place with no bar choice is written as "-", which SetBarList reads back as
                ' arrangement 0 and pitch 11.
                If m(2) = "" Then m(2) = "-"
                PutElement(sw, "M", "", m(0), 2, 0)
                PutElement(sw, "Q", "", m(1), 2, 0)
                PutElement(sw, "配筋", "", m(2), 2, 0)
                PutElement(sw, "at", "", m(3), 2, 0)
                PutElement(sw, "検定比", "", m(5), 2, 0)
            End If
            '
            PutTagClose(sw, "Place", 1)
        Next
        '
        '
        tmp = MakeStrProp("ID", CStr(opt1(4)))
        PutElement(sw, "コンクリート材料", tmp, datf(14).ToString("####"), 1, 0)
        tmp = ""
        For i = 0 To 5
            If j(i) > 0 Then
                tmp += MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next
        PutElement(sw, "鉄筋材料", tmp, "", 1, 0)
        '
    End Sub
    '
    '
    Public Function ReadXml(ByVal reader As Xml.XmlTextReader) As Integer
        Dim s1, s2 As String
        Dim i, j_n, k As Integer
        Dim ss() As String = New String(7) {"段床X上", "段床X下", "段床Y上", _
            "段床Y下", "踊場X上", "踊場X下", "踊場Y上", "踊場Y下"}
        '
        j_n = 0
        s1 = ""
        Try
            While reader.Read()
                If reader.NodeType = Xml.XmlNodeType.Element Then
                    ' s1 keeps the last element name so the text node that follows is routed to
                    ' the matching field.
                    s1 = reader.Name
                    Select Case s1
                        Case "拘束条件"
                            opt1(0) = GetIntAttr(reader, "Y0")
                            opt1(1) = GetIntAttr(reader, "X1")
                        Case "コンクリート材料"
                            opt1(4) = GetIntAttr(reader, "ID")
                        Case "鉄筋材料"
                            For i = 0 To 5
                                s2 = GetStrAttr(reader, bar_d_c(i))
                                For k = 0 To 3
                                    If s2 = bar_m_c(k) Then kei_mat(i) = k
                                Next
                            Next
                        Case "Place"
                            ' Sets j_n to the place whose Name matches. With no match, j_n keeps
                            ' the previous place.
                            For i = 0 To 7
                                If GetStrAttr(reader, "Name") = ss(i) Then
                                    j_n = i
                                    Exit For
                                End If
                            Next
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.Text Then
                    s2 = reader.Value
                    Select Case s1
                        Case "Name"
                            title = s2
                        Case "L1"
                            datf(0) = StrToFloat(s2)
                        Case "L2"
                            datf(1) = StrToFloat(s2)
                        Case "L3"
                            datf(2) = StrToFloat(s2)
                        Case "L4"
                            datf(3) = StrToFloat(s2)
                        Case "B"
                            datf(4) = StrToFloat(s2)
                        Case "H"
                            datf(5) = StrToFloat(s2)
                        Case "t"
                            datf(6) = StrToFloat(s2)
                        Case "dt"
                            datf(7) = StrToFloat(s2)
                        Case "w1"
                            datf(8) = StrToFloat(s2)
                        Case "w2"
                            datf(9) = StrToFloat(s2)
                        Case "p"
                            datf(10) = StrToFloat(s2)
                        Case "固定度"
                            datf(12) = StrToFloat(s2)
                        Case "段床の応力割増し"
                            datf(11) = StrToFloat(s2)
                        Case "コンクリート材料"
                            datf(14) = StrToFloat(s2)
                        Case "配筋"
                            ' A place designed by bar count holds "n-Dxx", the count and size of dati(0) and dati(1).
                            If InStr(s2, "-") > 1 Then SetBarData1(s2, bar_d_c, 4, dati(0), k, dati(1))
                            ' i and k are reused as outputs here. They fill the arrangement and
                            ' pitch slots of place j_n's triple, and the mode slot is left as it
                            ' was.
                            SetBarList(s2, i, k)
                            opt2(1 + 3 * j_n) = i
                            opt2(2 + 3 * j_n) = k
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                    If reader.Name = "Record" Then
                        ReadXml = 1
                        Exit Function
                    End If
                End If
            End While
        Catch
            ReadXml = 0
            Exit Function
        End Try
        ReadXml = 0
    End Function
    '
    Private Sub SetBarList(ByVal strBar As String, ByRef nBar As Integer, ByRef nPitch As Integer)
        Dim i, j As Integer
        Dim tmp As String
        nBar = 0 : nPitch = -1
        j = strBar.LastIndexOf("@")
        If j > 0 Then
            tmp = Trim(strBar.Substring(0, j))
            For i = 0 To 8
                ' kei entries are space-padded, so both sides are trimmed before comparing.
                If tmp = Trim(kei(i)) Then
                    nBar = i : Exit For
                End If
            Next
            ' The tail from the @ is trimmed before comparing with the trimmed pitch entries.
            tmp = Trim(strBar.Substring(j))
            For i = 0 To 10
                If tmp = Trim(at_n(i)) Then nPitch = i : Exit For
            Next
        End If
        ' An unmatched pitch becomes 11, one past the last at_n index.
        If nPitch = -1 Then nPitch = 11
    End Sub
    '
    '
End Module
