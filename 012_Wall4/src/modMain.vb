' Designs a reinforced-concrete column with wall wings on one or both sides, working on the shared
' module arrays datf and dati (inputs) and resf (results). Main opens frmMain only after
' SetUserInfo succeeds. ReadXml fills the inputs from an XML record. DoCalc then validates them
' and fills resf with section properties, steel areas, the left- and right-tension bending checks
' and the short-term shear check. PrintData draws and WriteXml writes the inputs plus the results,
' so DoCalc must run first because both read resf and dati(22) as DoCalc leaves them.
Imports System.Xml

Module modMain
    Public Const JOB_NAME As String = "壁付き柱の設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 24

    ''' <summary>
    ''' Material grade names; kei_mat maps a bar size index to an index in this array, and bar_ft
    ''' has one row per entry here.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' bar_d_c and bar_at are parallel arrays indexed by bar size 0..MAX_BAR_LIST, and bar_at gives
    ''' the area of one bar in mm2 (index 5 is D25 with 507).
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}

    ''' <summary>
    ''' Wall bar choices selected by dati(8) and dati(10); SetKeiFt and DoCalc's hi() table are laid
    ''' out in this same order of nine entries.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", _
        "   D19", "   D22", "   D25"}

    ''' <summary>
    ''' Column 1 of bar_ft is the steel stress ft (N/mm2) that DoCalc uses; kei_ft is filled from
    ''' bar_ft by SetKeiFt, one row per kei entry.
    ''' </summary>
    Public bar_ft(3, 2), kei_ft(9, 2) As Double

    ''' <summary>
    ''' datf holds B, D, left wall length, right wall length and wall thickness t in 0..4,
    ''' left-tension NS/MS/QS in 6..8, right-tension NS/MS/QS in 9..11, the offset passed to CalcDt
    ''' as d0 in 12 and the concrete strength in 13.
    ''' </summary>
    Public datf(A_DATF), resf(A_RESF) As Double

    ''' <summary>
    ''' dati holds main bar counts and size (0, 1, 2), hoop legs, size and pitch (3, 4, 5), wall
    ''' horizontal and vertical kei index and pitch (8..11), the single/double layer flag (13),
    ''' bending bar counts and size (14..16), concrete type (18) and, from DoCalc, the result-valid
    ''' flag (20), the high-strength hoop flag (21) and the wall bar size index (22).
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' These are upper bounds, and a VB array declared with bound N has N+1 slots, so resf has 60.
    ''' </summary>
    Public Const A_DATF As Integer = 19
    Public Const A_DATI As Integer = 27
    Public Const A_RESF As Integer = 59
    Public Const A_KEI_MAT As Integer = 10
    Public Const A_HI_BAR As Integer = 7
    ''' <summary>
    ''' A hoop size index dati(4) above this selects the high-strength bar described by hi_bar_name
    ''' and hi_bar instead of bar_d_c and bar_at.
    ''' </summary>
    Public Const MAX_BAR_LIST As Integer = 10

    Public kei_mat(A_KEI_MAT) As Integer
    Public hi_bar_name As String
    ''' <summary>
    ''' DoCalc and CalcDt use hi_bar(0) in place of the hoop's dx value, hi_bar(1) as its area,
    ''' 100*hi_bar(3) as its ft, and 0.01*hi_bar(4) and 0.01*hi_bar(5) as the lower and upper limits
    ''' of pw.
    ''' </summary>
    Public hi_bar(A_HI_BAR) As Double
    Public title As String
    ''' <summary>
    ''' err_num is -1 until DoCalc runs, 0 after a successful run, and 1 to 8 for the check that
    ''' stopped it.
    ''' </summary>
    Public err_num As Integer = -1

    Public mnval(9, 1) As Single

    <STAThread()> _
    Sub Main()
        ' If SetUserInfo fails, the application exits before frmMain is shown.
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' DoCalc returns 1 and sets dati(20) when every check passes, and returns 0 with err_num &gt;
    ''' 0 as soon as an input check fails, leaving resf zeroed.
    ''' </summary>
    Public Function DoCalc() As Integer
        ' Bar area for each kei entry: single sizes copy bar_at, and two-size entries take the
        ' mean of both sizes, for example hi(1) = (71 + 127) / 2 = 99 for D10D13.
        Dim hi(8) As Double
        hi(0) = 71 : hi(1) = 99 : hi(2) = 127
        hi(3) = 163 : hi(4) = 199 : hi(5) = 243 : hi(6) = 287
        hi(7) = 387 : hi(8) = 507

        Dim n As Double
        Dim b1, b2 As Boolean
        Dim k As Integer
        Dim by(1), fs(1), dhk(3, 1) As Double
        Dim i, jk As Integer
        Dim y1, x, yp, ny As Double
        Dim dtmp, ftmp, mtmp As Double

        DoCalc = 0
        err_num = 0

        ' Clearing resf and dati(20) first means a failed run leaves dati(20) = 0, so WriteXml
        ' skips the result section.
        For i = 0 To A_RESF
            resf(i) = 0
        Next i
        dati(20) = 0 : dati(21) = 0

        ' Only the first failing input in this order is reported.
        If datf(4) < 0.1 Then
            err_num = 1 'tが0.1(mm)以下
        ElseIf datf(4) < 100 Then
            err_num = 2 'tが100(mm)以下
        ElseIf datf(0) < 0.1 Then
            err_num = 3 'Bが0.1(mm)以下
        ElseIf datf(1) < 0.1 Then
            err_num = 4 'Dが0.1(mm)以下
        ElseIf datf(13) < 0.1 Then
            err_num = 5 'ｺﾝｸﾘｰﾄのF値が0.1(N/mm2)以下
        ElseIf datf(2) < 0.1 And datf(3) < 0.1 Then
            err_num = 6 '左右の壁長が両方０
        End If

        ' This check runs after the chain above, so err_num 7 takes the place of any code set
        ' there.
        If dati(4) > MAX_BAR_LIST Then
            dati(21) = 1
            If hi_bar_name = "" Then err_num = 7
        End If

        If err_num > 0 Then Exit Function

        ''''' 基本定数の計算 ''''''
        resf(0) = datf(1) + datf(2) + datf(3) 'L

        ' n is the total area A and mtmp is twice its first moment about the column centre, so e
        ' is the centroid shift toward the right wall. For example, B=D=600, no left wall, right
        ' wall 1000 and t=200 give A=560000, mtmp=320000000 and e=285.7 mm.
        n = datf(0) * datf(1) + datf(4) * (datf(2) + datf(3))
        mtmp = datf(4) * datf(3) * (datf(3) + datf(1))
        mtmp -= datf(4) * datf(2) * (datf(2) + datf(1))
        resf(1) = 0.5 * mtmp / n 'e

        ' resf(2) is the distance from the left edge to the centroid and resf(3) is the distance
        ' from the right edge; the example above gives 585.7 and 1014.3.
        resf(2) = datf(2) + 0.5 * datf(1) + resf(1)
        resf(3) = resf(0) - resf(2)
        resf(5) = n 'A

        ' With n2 = 0, CalcDt returns the single-layer depth d1 of the main bars in n, and a depth
        ' larger than D stops the run with err_num 8.
        CalcDt(dati(0), 0, dati(2), dati(4), datf(12), n, mtmp, dtmp)
        If n > datf(1) Then
            err_num = 8
            Exit Function
        End If
        resf(4) = n

        ' Maps the wall horizontal bar's kei index to the bar_d_c index of its larger size (D10D13
        ' gives 1, D13), which is passed to CalcDt as the transverse bar.
        Select Case dati(8)
        Case 1, 2 : i = 1
        Case 3, 4 : i = 2
        Case 5, 6 : i = 3
        Case 7 : i = 4
        Case 8 : i = 5
        Case Else : i = 0
        End Select

        ' A wall shorter than 0.1 mm counts as absent, and b1/b2 choose between wall bending bars
        ' and column main bars below.
        If datf(2) < 0.1 Then
            b1 = False
        Else
            b1 = True
        End If
        If datf(3) < 0.1 Then
            b2 = False
        Else
            b2 = True
        End If

        n = 0 : mtmp = 0 : dtmp = 0
        ' IG applies the parallel-axis rule to each part. The column centre lies e from the
        ' centroid, and each wall's own centre lies resf(2) - l1/2 or resf(3) - l2/2 from it.
        n = (datf(0) * datf(1) * datf(1) * datf(1)) / 12
        n += datf(0) * datf(1) * resf(1) * resf(1)
        If b1 = True Then
            mtmp = (datf(4) * datf(2) * datf(2) * datf(2)) / 12
            ftmp = resf(2) - 0.5 * datf(2)
            mtmp += datf(4) * datf(2) * ftmp * ftmp
        End If
        If b2 = True Then
            dtmp = (datf(4) * datf(3) * datf(3) * datf(3)) / 12
            ftmp = resf(3) - 0.5 * datf(3)
            dtmp += datf(4) * datf(3) * ftmp * ftmp
        End If
        resf(6) = n + mtmp + dtmp 'IG

        ' Returns the first-layer depth d1 in mtmp and the count-weighted depth of both layers in
        ' n, for the bending bars (resf(8), resf(9)).
        CalcDt(dati(14), dati(15), dati(16), i, datf(12), n, mtmp, dtmp)
        resf(8) = mtmp 'dt1
        resf(9) = n    'dt2
        ' de on each tension side is measured from the opposite edge: L minus the bending bar
        ' depths when that wall exists, otherwise L minus the main bar depth resf(4).
        If b1 = True Then
            resf(10) = resf(0) - resf(8) 'de(1)
            resf(11) = resf(0) - resf(9) 'de(2)
        Else
            resf(10) = resf(0) - resf(4) 'de(1)
            resf(11) = resf(0) - resf(4) 'de(2)
        End If
        If b2 = True Then
            resf(12) = resf(0) - resf(8) 'de(1)
            resf(13) = resf(0) - resf(9) 'de(2)
        Else
            resf(12) = resf(0) - resf(4) 'de(1)
            resf(13) = resf(0) - resf(4) 'de(2)
        End If

        '''' 鉄筋量の計算 ''''
        resf(14) = bar_at(dati(2)) * dati(0)
        ' Column bars are two faces of dati(0), plus, when dati(6) = 0, two faces of dati(1) less
        ' the four shared corners; 4 and 3 give 8 + 6 - 4 = 10.
        k = 2 * dati(0)
        If dati(6) = 0 Then k += 2 * dati(1) - 4
        resf(15) = bar_at(dati(2)) * k
        resf(16) = bar_at(dati(16)) * (dati(14) + dati(15))
        resf(17) = resf(16)
        ' resf(16) covers one wall end, so both walls present doubles it.
        If b1 = True And b2 = True Then
            resf(17) = 2 * resf(17)
        End If
        If dati(7) = 0 Then 'これは暫定処理
            If b1 = True Then
                ' The wall vertical bar count is Fix((length - pitch) / pitch), doubled for two
                ' layers; 1000 mm at 200 gives Fix(4) = 4, then 8 bars of hi(dati(10)).
                n = datf(2) - dati(11)
                If n > 0.1 Then
                    k = Fix(n / dati(11))
                    If dati(13) = 0 Then k = 2 * k
                    resf(18) = resf(18) + k * hi(dati(10))
                End If
            End If
            If b2 = True Then
                n = datf(3) - dati(11)
                If n > 0.1 Then
                    k = Fix(n / dati(11))
                    If dati(13) = 0 Then k = 2 * k
                    resf(18) = resf(18) + k * hi(dati(10))
                End If
            End If
        End If
        ' resf(19) holds the total steel area Σat.
        resf(19) = resf(15) + resf(17) + resf(18)


        '''' 許容応力度から必要な鉄筋を求める。
        by(0) = datf(13) / 3 : by(1) = 2 * by(0)
        ' ny steps down as strength rises, with 30 giving 13; CalcN1 uses it as the
        ' steel-to-concrete stress ratio.
        If datf(13) < 27.1 Then
            ny = 15
        ElseIf datf(13) < 36.1 Then
            ny = 13
        ElseIf datf(13) < 48.1 Then
            ny = 11
        Else
            ny = 9
        End If

        ' SetKeiFt must run before dhk is filled, since row 2 reads kei_ft.
        SetKeiFt()

        For jk = 0 To 1
            dhk(0, jk) = bar_ft(kei_mat(dati(2)), jk) '主筋のｆｔ
            dhk(1, jk) = bar_ft(kei_mat(dati(16)), jk) '曲げ補強筋のｆｔ
            dhk(2, jk) = kei_ft(dati(10), jk) '壁縦筋のｆｔ
        Next jk

        ' min(fti) is the smallest ft of main bars, bending bars and, only when vertical wall bars
        ' were counted, wall vertical bars.
        n = dhk(0, 1)
        If n > dhk(1, 1) Then n = dhk(1, 1)
        If resf(18) > 0.1 And n > dhk(2, 1) Then n = dhk(2, 1)

        resf(20) = n 'min(fti)
        ' NT/MT is the all-steel tension end and N3/M3 the full-compression end of the N-M
        ' polyline GetMa interpolates; both act at the centroid, so M = N*e about the column
        ' centre, then N→kN and N·mm→kN·m.
        resf(21) = -n * resf(19) 'NT
        resf(22) = resf(21) * resf(1) 'MT
        resf(21) = 0.001 * resf(21)
        resf(22) = 0.000001 * resf(22)
        resf(23) = by(1) * resf(5) 'n3
        resf(24) = resf(23) * resf(1)
        resf(23) = 0.001 * resf(23)
        resf(24) = 0.000001 * resf(24) 'm3
        '左側引張時の応力計算
        If b1 = True Then
            n = dhk(1, 1) : mtmp = resf(16)
        Else
            n = dhk(0, 1) : mtmp = resf(14)
        End If
        If b2 = True Then
            dtmp = datf(3) : ftmp = datf(4)
        Else
            dtmp = datf(1) : ftmp = datf(0)
        End If
        ' y1 is the distance from the right edge to the column centre, the point about which
        ' CalcN1 takes moments.
        y1 = datf(3) + 0.5 * datf(1)
        CalcN1(by(1), n, ny, mtmp, dtmp, resf(10), resf(11), ftmp, y1, resf(25), resf(26), resf(27), resf(28))

        ' Point 2 is the linear stress state with zero at the left edge and by(1) at the right
        ' edge.
        CalcN2(by(1), resf(0), resf(2), resf(5), resf(6), resf(1), resf(29), resf(30))
        ' MA is the moment capacity at the design axial force datf(6), and resf(32) = MS/MA, with
        ' 99.99 standing for a capacity of 0.1 or less.
        resf(31) = GetMa(resf(21), resf(22), resf(27), resf(28), resf(29), resf(30), resf(23), resf(24), datf(6))
        ' resf(52) holds the axial force where the segment from point 1 to point 2 crosses M = 0.
        resf(52) = GetM0(resf(27), resf(28), resf(29), resf(30))
        If resf(31) > 0.1 Then
            resf(32) = datf(7) / resf(31)
        Else
            resf(32) = 99.99
        End If

        ' The right-tension case mirrors the left: wall roles swap, y1 is measured from the left
        ' edge, and CalcN2 gets -e.
        If b2 = True Then
            n = dhk(1, 1) : mtmp = resf(16)
        Else
            n = dhk(0, 1) : mtmp = resf(14)
        End If
        If b1 = True Then
            dtmp = datf(2) : ftmp = datf(4)
        Else
            dtmp = datf(1) : ftmp = datf(0)
        End If
        y1 = datf(2) + 0.5 * datf(1)
        CalcN1(by(1), n, ny, mtmp, dtmp, resf(12), resf(13), ftmp, y1, resf(33), resf(34), resf(35), resf(36))
        CalcN2(by(1), resf(0), resf(3), resf(5), resf(6), -resf(1), resf(37), resf(38))
        ' CalcN1 and CalcN2 return right-tension moments with a positive sign, so M1 and M2 are
        ' negated to match NT/MT and N3/M3, making MA negative for this side.
        resf(36) = -resf(36) : resf(38) = -resf(38)
        resf(39) = GetMa(resf(21), resf(22), resf(35), resf(36), resf(37), resf(38), resf(23), resf(24), datf(9))
        resf(53) = GetM0(resf(35), resf(36), resf(37), resf(38))

        ' Because MA is negative here, the ratio is -MS/MA and a valid capacity is one below -0.1.
        If resf(39) < -0.1 Then
            resf(40) = -datf(10) / resf(39)
        Else
            resf(40) = 99.99
        End If
        '水平荷重時の検討
        fs(0) = ConcreteFs(datf(13), dati(18))
        fs(1) = 1.5 * fs(0)
        If dati(13) = 0 Then
            k = 2
        Else
            k = 1
        End If
        ' ps = layers × bar area / (t × pitch); double D10 at 200 with t=200 gives 2*71/40000 =
        ' 0.00355. Only the capped resf(42) (at most 0.012) enters Qw, while WriteXml reports the
        ' uncapped value.
        resf(41) = k * hi(dati(8)) / (datf(4) * dati(9))
        resf(42) = resf(41) : If resf(42) > 0.012 Then resf(42) = 0.012
        ' Q1 is the concrete-only capacity t × L × fs(1) in kN.
        resf(45) = datf(4) * (datf(1) + datf(2) + datf(3)) * fs(1)
        resf(45) = 0.001 * resf(45)

        ' Qw = ps × t × 0.9 × (total wall length) × ft of the horizontal wall bar, in kN.
        n = kei_ft(dati(8), 1)
        resf(47) = resf(42) * datf(4) * 0.9 * (datf(2) + datf(3)) * n
        resf(47) = 0.001 * resf(47)

        ' mtmp and dtmp become the lower and upper limits of pw, n the hoop area per set and ftmp
        ' its ft, taken from hi_bar for a high-strength hoop.
        If dati(4) > MAX_BAR_LIST Then
            mtmp = 0.01 * hi_bar(4) : dtmp = 0.01 * hi_bar(5)
            n = dati(3) * hi_bar(1) : ftmp = 100 * hi_bar(3)
        Else
            mtmp = 0.002 : dtmp = 0.012
            n = dati(3) * bar_at(dati(4)) : ftmp = bar_ft(kei_mat(dati(4)), 1)
        End If


        ' pw = area / (B × pitch); two D13 at 100 with B=600 give 254/60000 = 0.00423, then pw is
        ' clamped into [mtmp, dtmp].
        resf(43) = n / (datf(0) * dati(5))
        yp = resf(43)
        If yp > dtmp Then
            yp = dtmp
        ElseIf yp < mtmp Then
            yp = mtmp
        End If
        x = 0.8 * datf(0) * datf(1)
        ' Qc grows with the hoop ratio above its lower limit, using 0.8BD as the column shear
        ' area.
        resf(48) = 0.001 * x * (fs(1) + 0.5 * ftmp * (yp - mtmp))

        resf(44) = yp
        resf(46) = resf(47) + resf(48)
        ' QA is the larger of Q1 and Q2, and resf(50) and resf(51) are the left and right QS
        ' divided by QA.
        If resf(45) > resf(46) Then resf(49) = resf(45) Else resf(49) = resf(46)
        resf(50) = datf(8) / resf(49)
        resf(51) = datf(11) / resf(49)

        ' The smaller wall bar index maps to a bar_d_c index (two-size entries take the smaller
        ' size), which PrintData uses for the wall bar material.
        If dati(8) < dati(10) Then
            k = dati(8)
        Else
            k = dati(10)
        End If

        Select Case k
            Case 2 : dati(22) = 1
            Case 3 : dati(22) = 1
            Case 4 : dati(22) = 2
            Case 5 : dati(22) = 2
            Case 6 : dati(22) = 3
            Case 7 : dati(22) = 4
            Case 8 : dati(22) = 5
            Case Else : dati(22) = 0
        End Select

        ' dati(20) = 1 marks resf as complete for WriteXml.
        dati(20) = 1

        DoCalc = 1

        Exit Function

    End Function

    ''' <summary>
    ''' Assumes the neutral axis at depth xn from the compression edge. a is the edge concrete
    ''' stress when steel at de reaches ft (xn=1000, de=1500, ft=295, n=15 give 39.3), capped at fc.
    ''' st is the stress of the steel at dt under that state, and n1 is the concrete triangle minus
    ''' steel force.
    ''' </summary>
    Private Sub CalcN1(ByVal fc As Double, ByVal ft As Double, ByVal n As Double, _
    ByVal at As Double, ByVal xn As Double, ByVal de As Double, ByVal dt As Double, _
    ByVal b1 As Double, ByVal l0 As Double, ByRef sc As Double, ByRef st As Double, _
    ByRef n1 As Double, ByRef m1 As Double)
        Dim a As Double

        a = xn / (de - xn) * ft / n
        If a > fc Then sc = fc Else sc = a

        n1 = 0.5 * b1 * xn * sc
        st = n * sc * (dt - xn) / xn
        ' Moments are about the column centre l0: the concrete resultant acts xn/3 from the
        ' compression edge and the steel acts at dt.
        m1 = n1 * (l0 - xn / 3) + at * st * (dt - l0)
        n1 = 0.001 * (n1 - at * st) 'kN
        m1 = 0.000001 * m1 'kN-m
    End Sub

    ''' <summary>
    ''' The stress is linear from 0 to fc across L, so the stress at the centroid (ymax from the
    ''' zero edge) times A gives n2. The slope fc/L times ig gives the moment about the centroid,
    ''' and n2*e shifts it to the column centre.
    ''' </summary>
    Private Sub CalcN2(ByVal fc As Double, ByVal l As Double, ByVal ymax As Double, _
    ByVal a As Double, ByVal ig As Double, ByVal e As Double, _
    ByRef n2 As Double, ByRef m2 As Double)

        n2 = a * fc * ymax / l
        m2 = fc * ig / l + n2 * e
        n2 = 0.001 * n2 'kN
        m2 = 0.000001 * m2 'kN-m
    End Sub

    ''' <summary>
    ''' Interpolates M linearly on the polyline (nt,mt)-(n1,m1)-(n2,m2)-(n3,m3) at nd. For example,
    ''' nt=-500, mt=-50, n1=200, m1=300 and nd=0 give -50 + 350*500/700 = 200.
    ''' </summary>
    Private Function GetMa(ByVal nt As Double, ByVal mt As Double, ByVal n1 As Double, _
    ByVal m1 As Double, ByVal n2 As Double, ByVal m2 As Double, ByVal n3 As Double, _
    ByVal m3 As Double, ByVal nd As Double) As Double
        Dim a, b, c, d As Double
        Dim ma As Double = 0

        ' An axial force outside [nt, n3] returns the default 0, which DoCalc turns into a ratio
        ' of 99.99.
        If nd < nt Or nd > n3 Then
            Exit Function
        ElseIf nd < n1 Then
            a = nd - nt : b = n1 - nt : c = mt : d = m1 - mt
        ElseIf nd < n2 Then
            a = nd - n1 : b = n2 - n1 : c = m1 : d = m2 - m1
        Else
            a = nd - n2 : b = n3 - n2 : c = m2 : d = m3 - m2
        End If
        ma = c + d * a / b : GetMa = ma
    End Function

    ''' <summary>
    ''' Returns the axial force where M crosses zero between the two points: (100,-50) and (500,150)
    ''' give 200. A near-zero end returns that end's N, and same-sign or nearly equal moments return
    ''' 0.
    ''' </summary>
    Private Function GetM0(ByVal n1 As Double, ByVal m1 As Double, _
    ByVal n2 As Double, ByVal m2 As Double) As Double
        Dim n0 As Double

        If -0.1 < m1 And m1 < 0.1 Then
            GetM0 = n1 : Exit Function
        ElseIf -0.1 < m2 And m2 < 0.1 Then
            GetM0 = n2 : Exit Function
        End If
        If m1 * m2 > 0 Or Math.Abs(m2 - m1) < 0.1 Then
            GetM0 = 0 : Exit Function
        End If
        n0 = (n1 * m2 - n2 * m1) / (m2 - m1) : GetM0 = n0
    End Function

    Private Sub SetKeiFt()
        Dim i, j, k, k1 As Integer
        ' a1 and a2 give the bar_d_c indices of the two sizes in each kei entry (the same index
        ' twice for a single size), and the smaller kei_mat of the pair picks the bar_ft row.
        Dim a1() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim a2() As Integer = {0, 1, 1, 2, 2, 3, 3, 4, 5}

        i = 0
        Do
            j = kei_mat(a1(i))
            k = kei_mat(a2(i))
            If j < k Then
                k1 = j
            Else
                k1 = k
            End If
            For j = 0 To 1
                kei_ft(i, j) = bar_ft(k1, j)
            Next j
            i += 1
        Loop Until i > 8
    End Sub

    ''' <summary>
    ''' d1 = d0 + transverse bar dx + half the main bar dx, and the layer gap is the larger of 1.5 ×
    ''' the nominal size in dy and 31.25. With d0=40, D10 and D25 this gives d1=65 and d2=130.5, and
    ''' 4 + 2 bars give dt=86.8.
    ''' </summary>
    Private Sub CalcDt(ByVal n1 As Integer, ByVal n2 As Integer, ByVal bar1 As Integer, _
        ByVal bar2 As Integer, ByVal d0 As Double, ByRef dt As Double, ByRef d1 As Double, _
        ByRef d2 As Double)

        Dim a, d As Double
        Dim dx() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim dy() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        If bar2 > MAX_BAR_LIST Then
            a = hi_bar(0)
        Else
            a = dx(bar2)
        End If
        d1 = d0 + a + 0.5 * dx(bar1)
        d = 1.5 * dy(bar1)
        If d < 31.25 Then d = 31.25
        d2 = d1 + d + dx(bar1)
        If n2 > 0 Then dt = (n1 * d1 + n2 * d2) / (n1 + n2) Else dt = d1
    End Sub

    Public Sub PrintData(ByVal g As Graphics)
        Dim strs(5) As String
        ' Builds each report row from datf, dati and resf and hands it to Print_1/Print_2 with
        ' rows 1 to 19, disposing both fonts at the end.
        Dim fb As New Font(pr_font_name, pr_font_size1)
        Dim fh As New Font("ＭＳ ゴシック", pr_font_size1)
        Dim i As Integer
        Dim x, n As Single
        Dim st As String

        pr_scale_x = 1 : pr_scale_y = 1
        PrintTitle(g, title, 0)
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        x = 2
        strs(0) = "柱断面 B x D = " & FloatToStr(datf(0), 0) & " x " & _
                FloatToStr(datf(1), 0) & "mm"
        st = dati(0) & "-" & bar_d_c(dati(2))
        strs(1) = ", 引張鉄筋 " & st

        ' Orthogonal bars are printed under the same dati(6) = 0 condition under which DoCalc
        ' counts them.
        If dati(1) > 2 And dati(6) = 0 Then
            strs(1) += ", 直交鉄筋 " & dati(1) & "-" & bar_d_c(dati(2))
        End If

        st = dati(3) & "-"
        If dati(4) <= MAX_BAR_LIST Then
            st += bar_d_c(dati(4))
        Else
            st += hi_bar_name
        End If
        st += "@" & dati(5)
        strs(3) = ", HOOP " & st
        Print_1(g, fb, 1, x, strs(0) & strs(1) & strs(2) & strs(3))

        strs(0) = "左の壁の長さ " & datf(2).ToString("####0") & "mm"
        strs(1) = ", 右の壁の長さ " & datf(3).ToString("####0") & "mm"
        strs(2) = ", 壁厚 " & datf(4).ToString("####0") & "mm"
        Print_1(g, fb, 2, x, strs(0) & strs(1) & strs(2))

        If dati(13) = 0 Then st = "2-" Else st = "1-"

        strs(0) = "壁の配筋 横筋 " & st & Trim(kei(dati(8))) & "@" & dati(9)
        If dati(7) = 0 Then
            strs(0) += " 縦筋 " & st & Trim(kei(dati(10))) & "@" & dati(11)
        End If

        st = dati(14) & "-" & bar_d_c(dati(16))
        strs(1) = ", 曲げ補強筋 " & st & "(1段目)"
        If dati(15) > 0 Then
            st = " + " & dati(15) & "-" & bar_d_c(dati(16))
            strs(1) += " " & st & "(2段目)"
        End If
        Print_1(g, fb, 3, x, strs(0) & strs(1))

        If dati(18) = 0 Then st = "Fc" Else st = "Lc"
        st += datf(13).ToString("####")
        strs(0) = "コンクリート " & st
        strs(1) = ", 鉄筋 " & bar_m_c(kei_mat(dati(2))) & "(柱主筋)"
        If dati(4) <= MAX_BAR_LIST Then
            st = bar_m_c(kei_mat(dati(4)))
        Else
            st = "高強度"
        End If
        strs(2) = " " & st & "(HOOP)"
        strs(3) = " " & bar_m_c(kei_mat(dati(22))) & "(壁筋)"
        strs(4) = " " & bar_m_c(kei_mat(dati(16))) & "(曲げ補強筋)"
        Print_1(g, fb, 4, x, strs(0) & strs(1) & strs(2) & strs(3) & strs(4))

        ' i = 0..2 read datf(6..8) for left tension and i = 3..5 read datf(9..11) for right
        ' tension, matching DoCalc.
        For i = 0 To 5
            If i = 0 Or i = 3 Then
                strs(i) = " NS =" & Form_60(datf(6 + i), 0) & "kN"
            ElseIf i = 1 Or i = 4 Then
                strs(i) = ", MS =" & Form_60(datf(6 + i), 0) & "kN･m"
            Else
                strs(i) = ", QS =" & Form_50(datf(6 + i), 0) & "kN"
            End If
        Next
        Print_2(g, fb, 5, x, "左側引張時の設計応力 ", x + 22, strs(0) & strs(1) & strs(2))
        Print_2(g, fb, 6, x, "右側引張時の設計応力 ", x + 22, strs(3) & strs(4) & strs(5))

        strs(0) = "断面の全せい L = " & resf(0).ToString("#####") & "mm"
        strs(1) = ", 柱断面の中心から全断面の図心まで e = " & resf(1).ToString("#####") & "mm"
        Print_1(g, fb, 8, x, strs(0) & strs(1))

        strs(0) = "全断面積 A = " & resf(5).ToString("#########") & "mm2"
        strs(1) = ", Σat = " & resf(19).ToString("########") & "mm2"
        strs(2) = " ( 柱主筋 " & resf(15).ToString("########")
        strs(2) += ", 曲げ補強筋 " & resf(17).ToString("########")
        If resf(18) > 0.1 Then
            strs(2) += ", 壁縦筋 " & resf(18).ToString("########")
        End If
        strs(2) += " )"
        Print_1(g, fb, 9, x, strs(0) & strs(1) & strs(2))

        strs(0) = "min(fti) = " & resf(20).ToString("#####") & "N/mm2"
        For i = 0 To 3
            strs(i + 1) = resf(21 + i).ToString("########0")
        Next
        strs(1) = " → NT = " & strs(1) & "kN"
        strs(2) = ", MT = " & strs(2) & "kN･m"
        strs(3) = ", N3 = " & strs(3) & "kN"
        strs(4) = ", M3 = " & strs(4) & "kN･m"
        Print_1(g, fb, 10, x, strs(0) & strs(1) & strs(2) & strs(3) & strs(4))

        If datf(2) > 0.1 Then
            strs(0) = "壁の曲げ補強筋による "
        Else
            strs(0) = "柱の主筋による"
        End If

        Print_1(g, fb, 11, x, "・左側引張時の検討：" & strs(0))
        strs(1) = "de = " & resf(10).ToString("#####") & "mm"
        strs(2) = ", dt = " & resf(11).ToString("#####") & "mm"
        strs(3) = ", σc = " & resf(25).ToString("#####") & "N/mm2"
        strs(4) = ", σt = " & resf(26).ToString("#####") & "N/mm2"
        Print_1(g, fb, 12, x + 2, strs(1) & strs(2) & strs(3) & strs(4))

        For i = 0 To 3
            strs(i) = resf(27 + i).ToString("########0")
        Next i
        strs(4) = resf(31).ToString("########0")
        strs(0) = "N1 = " & strs(0) & "kN"
        strs(1) = ", M1 = " & strs(1) & "kN･m"
        strs(2) = ", N2 = " & strs(2) & "kN"
        strs(3) = ", M2 = " & strs(3) & "kN･m"
        strs(4) = " → MA = " & strs(4) & "kN･m"

        strs(5) = ""
        ' " > " is printed when the ratio is below 1, that is, when MA exceeds the design moment.
        If datf(7) > 0.1 Then
            strs(5) = FloatToStr(datf(7), 0)
            If resf(32) < 1 Then
                strs(5) = " > " & strs(5)
            Else
                strs(5) = " < " & strs(5)
            End If
        End If

        Print_1(g, fb, 13, x + 2, strs(0) & strs(1) & strs(2) & strs(3) & strs(4) & strs(5))


        If datf(3) > 0.1 Then
            strs(0) = "壁の曲げ補強筋による"
        Else
            strs(0) = "柱の主筋による"
        End If

        Print_1(g, fb, 14, x, "・右側引張時の検討：" & strs(0))
        strs(1) = "de = " & resf(12).ToString("#####") & "mm"
        strs(2) = ", dt = " & resf(13).ToString("#####") & "mm"
        strs(3) = ", σc = " & resf(33).ToString("#####") & "N/mm2"
        strs(4) = ", σt = " & resf(34).ToString("#####") & "N/mm2"
        Print_1(g, fb, 15, x + 2, strs(1) & strs(2) & strs(3) & strs(4))

        For i = 0 To 3
            strs(i) = Format(resf(35 + i), "########0")
        Next i
        strs(4) = -resf(39).ToString("########0")
        strs(0) = "N1 = " & strs(0) & "kN"
        strs(1) = ", M1 = " & strs(1) & "kN･m"
        strs(2) = ", N2 = " & strs(2) & "kN"
        strs(3) = ", M2 = " & strs(3) & "kN･m"
        strs(4) = " → MA = " & strs(4) & "kN･m"

        strs(5) = ""
        If datf(10) > 0.1 Then
            strs(5) = FloatToStr(datf(10), 0)
            If resf(40) < 1 Then
                strs(5) = " > " & strs(5)
            Else
                strs(5) = " < " & strs(5)
            End If
        End If

        Print_1(g, fb, 16, x + 2, strs(0) & strs(1) & strs(2) & strs(3) & strs(4) & strs(5))


        Print_1(g, fh, 17, x, "・短期せん断力の検討")
        strs(0) = "QA = " & resf(49).ToString("#####0") & "kN"
        strs(1) = ""
        n = datf(8)
        ' The larger of the two design shears is compared with QA.
        If datf(11) > n Then n = datf(11)
        If n > 0.1 Then
            strs(1) = FloatToStr(n, 0)
            If resf(49) > n Then
                strs(1) = " > " & strs(1)
            Else
                strs(1) = " < " & strs(1)
            End If
        End If
        Print_1(g, fb, 18, x + 2, strs(0) & strs(1))

        strs(0) = "( Q1 = " & resf(45).ToString("#####0") & "kN"
        strs(0) += ", Q2 = " & resf(46).ToString("#####0") & "kN"
        strs(0) += ", Qw = " & resf(47).ToString("#####0") & "kN"
        strs(0) += ", Qc = " & resf(48).ToString("#####0") & "kN"
        strs(0) += ", ps = " & (100 * resf(42)).ToString("#0.00") & "%"
        strs(0) += ", pw = " & (100 * resf(44)).ToString("#0.00") & "% )"
        Print_1(g, fb, 19, x + 2, strs(0))
        fb.Dispose()
        fh.Dispose()
    End Sub

    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim i, j As Integer
        ' x flags each bar size that appears, so the 鉄筋材料 element lists materials only for sizes
        ' in use.
        Dim x(10) As Integer
        Dim a() As String = {"左側引張時", "右側引張時"}
        Dim stp As String
        Dim strs(4) As String
        Dim st As String


        For i = 0 To 10
            x(i) = 0
        Next i

        PutElement(sw, "Name", "", title, 1, 0)
        PutElement(sw, "B", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "D", "", datf(1).ToString("#####0"), 1, 0)
        If datf(2) > 0.1 Then PutElement(sw, "左の壁長", "", datf(2).ToString("#####0"), 1, 0)
        If datf(3) > 0.1 Then PutElement(sw, "右の壁長", "", datf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "t", "", datf(4).ToString("#####0"), 1, 0)

        st = dati(0) & "-" & bar_d_c(dati(2))
        PutElement(sw, "引張主筋", "", st, 1, 0)
        st = dati(1) & "-" & bar_d_c(dati(2))
        PutElement(sw, "直交主筋", "", st, 1, 0)
        strs(0) = dati(3)
        strs(1) = "-"
        If dati(4) <= MAX_BAR_LIST Then
            strs(2) = bar_d_c(dati(4))
        Else
            strs(2) = hi_bar_name
        End If
        strs(3) = "@"
        strs(4) = dati(5)
        st = strs(0) & strs(1) & strs(2) & strs(3) & strs(4)
        PutElement(sw, "HOOP", "", st, 1, 0)
        x(dati(2)) = 1
        If dati(4) <= MAX_BAR_LIST Then x(dati(4)) = 1

        stp = MakeStrProp("ps", (100 * resf(41)).ToString("#0.00"))
        If dati(13) = 0 Then st = "2-" Else st = "1-"
        st += Trim(kei(dati(8))) & "@" & dati(9)
        PutElement(sw, "壁横筋", stp, st, 1, 0)

        ' A two-size wall entry such as "2-D10D13@200" contains both size names, so InStr flags
        ' both indexes 0 and 1.
        For i = 0 To 5
            If InStr(st, bar_d_c(i)) > 0 Then x(i) = 1
        Next i
        If dati(13) = 0 Then st = "2-" Else st = "1-"
        st += Trim(kei(dati(10))) & "@" & dati(11)
        PutElement(sw, "壁縦筋", "", st, 1, 0)

        For i = 0 To 5
            If InStr(st, bar_d_c(i)) > 0 Then x(i) = 1
        Next i

        st = dati(14) & "-" & bar_d_c(dati(16))
        PutElement(sw, "一段目の曲げ補強筋", "", st, 1, 0)
        If dati(15) > 0 Then
            st = dati(15) & "-" & bar_d_c(dati(16))
            PutElement(sw, "二段目の曲げ補強筋", "", st, 1, 0)
        End If
        x(dati(16)) = 1

        For j = 0 To 1
            PutTagOpen(sw, a(j), "", 1)
            PutElement(sw, "NS", "", datf(6 + 3 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "MS", "", datf(7 + 3 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "QS", "", datf(8 + 3 * j).ToString("#####0"), 2, 0)
            PutTagClose(sw, a(j), 1)
        Next j

        stp = MakeStrProp("ID", dati(18))
        If dati(18) = 0 Then st = "Fc" Else st = "Lc"
        st += datf(13).ToString("#####0")
        PutElement(sw, "コンクリート材料", stp, st, 1, 0)

        stp = ""
        For i = 0 To MAX_BAR_LIST
            If x(i) > 0 Then
                stp += MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next i
        PutElement(sw, "鉄筋材料", stp, "", 1, 0)

        ' Results are written only after a DoCalc that finished, since dati(20) is 0 otherwise.
        If dati(20) = 0 Then Exit Sub

        PutElement(sw, "L", "", resf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "e", "", resf(1).ToString("#####0"), 1, 0)
        PutElement(sw, "A", "", resf(5).ToString("#####0"), 1, 0)
        PutElement(sw, "Σat", "", resf(19).ToString("#####0"), 1, 0)
        PutElement(sw, "minfti", "", resf(20).ToString("#####0"), 1, 0)
        PutElement(sw, "NT", "", resf(21).ToString("#####0"), 1, 0)
        PutElement(sw, "MT", "", resf(22).ToString("#####0"), 1, 0)
        PutElement(sw, "N3", "", resf(23).ToString("#####0"), 1, 0)
        PutElement(sw, "M3", "", resf(24).ToString("#####0"), 1, 0)

        ' Side j reads resf 10+2j/11+2j for de/dt and 25+8j..31+8j for σc to MA, the left and
        ' right blocks DoCalc fills.
        For j = 0 To 1
            PutTagOpen(sw, a(j), "", 1)
            PutElement(sw, "de", "", resf(10 + 2 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "dt", "", resf(11 + 2 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "σc", "", resf(25 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "σt", "", resf(26 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "N1", "", resf(27 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "M1", "", resf(28 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "N2", "", resf(29 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "M2", "", resf(30 + 8 * j).ToString("#####0"), 2, 0)
            PutElement(sw, "MA", "", resf(31 + 8 * j).ToString("#####0"), 2, 0)
            PutTagClose(sw, a(j), 1)
        Next j
        PutElement(sw, "QAS", "", resf(49).ToString("#####0"), 1, 0)
        PutElement(sw, "Q1", "", resf(45).ToString("#####0"), 1, 0)
        PutElement(sw, "Q2", "", resf(46).ToString("#####0"), 1, 0)
        PutElement(sw, "Qw", "", resf(47).ToString("#####0"), 1, 0)
        PutElement(sw, "Qc", "", resf(48).ToString("#####0"), 1, 0)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads nodes until the end of a Record element and returns 1, or returns 0 if the stream ends
    ''' first or reading throws. Each text node is routed by the most recent element name.
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim dummy As Integer
        Dim a() As String = {"左側引張時", "右側引張時"}
        Dim side As Integer = -1
        Dim nm, st As String

        nm = ""
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    nm = reader.Name
                    Select Case nm
                        ' side is set inside a left- or right-tension group and reset at its end,
                        ' so NS/MS/QS outside a group are ignored.
                        Case a(0) : side = 0
                        Case a(1) : side = 1
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    st = reader.Value
                    Select Case nm
                        Case "Name" : title = st
                        Case "B" : datf(0) = StrToFloat(st)
                        Case "D" : datf(1) = StrToFloat(st)
                        Case "左の壁長" : datf(2) = StrToFloat(st)
                        Case "右の壁長" : datf(3) = StrToFloat(st)
                        Case "t" : datf(4) = StrToFloat(st)
                        Case "NS"
                            If side <> -1 Then datf(6 + 3 * side) = StrToFloat(st)
                        Case "MS"
                            If side <> -1 Then datf(7 + 3 * side) = StrToFloat(st)
                        Case "QS"
                            If side <> -1 Then datf(8 + 3 * side) = StrToFloat(st)
                        ' 壁筋 is accepted as another name for the horizontal wall bar, and dummy
                        ' receives outputs this record does not store.
                        Case "壁横筋", "壁筋"
                            SetBarData2(st, kei, 9, dummy, dati(8), dati(9))
                        Case "壁縦筋"
                            SetBarData2(st, kei, 9, dummy, dati(10), dati(11))
                        Case "一段目の曲げ補強筋"
                            SetBarData1(st, bar_d_c, 11, dati(14), dummy, dati(16))
                        Case "二段目の曲げ補強筋"
                            SetBarData1(st, bar_d_c, 11, dati(15), dummy, dati(16))
                        Case "引張主筋"
                            SetBarData1(st, bar_d_c, 11, dati(0), dummy, dati(2))
                        Case "直交主筋"
                            SetBarData1(st, bar_d_c, 11, dati(1), dummy, dati(2))
                        Case "HOOP"
                            SetBarData2(st, bar_d_c, 11, dati(3), dati(4), dati(5))
                        Case "コンクリート材料"
                            SetConcreteData(st, dati(18), datf(13))
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = a(0) Or reader.Name = a(1) Then
                        side = -1
                    ElseIf reader.Name = "Record" Then
                        Return 1
                    End If
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try
        Return 0
    End Function

End Module
