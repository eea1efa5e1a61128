' Designs a strip footing per metre of length for a long-term case and a short-term case. DoCalc
' checks the inputs and works out the total width, the column offset and the self-weight. For each
' active case it calls CalcStr for soil pressure and cantilever shear and moment, then CalcMat for
' required steel area, bar spacing, bond stress and allowable stresses. Every stage shares the
' module-level arrays datf, dati1, dati2, resf and resi, so DoCalc must run before PrintData,
' PrintShape or WriteXml read results. ReadXml fills the inputs from one record, and WriteXml
' writes the inputs and the results back.
Imports System.Xml

Module modMain
    Public Const JOB_NAME As String = "連続基礎の設計"
    ''' <summary>
    ''' Both IDs go to SetUserInfo in Main; a False result ends the program before any form is
    ''' shown.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 11

    ''' <summary>
    ''' Upper bounds, so each array holds bound+1 items (datf has 19). A_DATF is also the resf
    ''' column for allowable shear stress. A_KEI_MAT is also the dati2 index of the long-term case
    ''' flag, the resf column of the right-side moment and the datf index of fe.
    ''' </summary>
    Public Const A_DATF As Integer = 18
    Public Const A_DATI1 As Integer = 1
    Public Const A_DATI2 As Integer = 15
    Public Const A_RESF As Integer = 25
    Public Const A_RESI As Integer = 1
    Public Const A_KEI_MAT As Integer = 10

    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}

    ''' <summary>
    ''' WriteXml searches the selected kei label for the first six of these names to list the bar
    ''' materials in use.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}

    ''' <summary>
    ''' Labels selected by dati2(1), which also indexes the local tables in CalcMat; they are output
    ''' as label@spacing, for example "   D13@200".
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", _
                              "   D19", "   D22", "   D25"}
    ''' <summary>
    ''' Row is the material from kei_mat, column 0 is long-term and 1 is short-term. CalcMat divides
    ''' by these entries, so they need non-zero values before DoCalc runs.
    ''' </summary>
    Public bar_ft(,) As Double = New Double(3, 2) {}

    ''' <summary>
    ''' Inputs, by the XML names: 0 NL, 1 NE, 2 L (m), 3 B0 centre width, 4 B1 left and 5 B2 right
    ''' cantilever, 6 D1, 7 D2, 8 dt, 9 Df, 10 fe, 11 ML, 12 ME, 13 Fc, 14 γ; lengths are in mm.
    ''' </summary>
    Public datf() As Double = New Double(A_DATF) {}
    ''' <summary>
    ''' dati1(0) is the chosen design bar spacing in mm, with 0 meaning none chosen.
    ''' </summary>
    Public dati1() As Integer = New Integer(A_DATI1) {}
    ''' <summary>
    ''' Flags: 0 warning, 1 kei index, 2 use eccentricity, 3 CalcMat option, 4 ignore self-weight, 5
    ''' CalcStr opt1, 6 calculated, 7 bond method, 9 material, 10/11 long/short case active.
    ''' </summary>
    Public dati2() As Integer = New Integer(A_DATI2) {}
    ''' <summary>
    ''' Row 0 is long-term and row 1 is short-term. Columns: 0 W, 1 self-weight, 2 ΣW, 3 Mt, 4/5
    ''' σ1/σ2, 6 e (m), 8/10 M, 9/11 at, 12/14 Q, 13/15 bond stress, 16/17 τ, 18 allowable τ, 19
    ''' allowable bond; left side first in each pair.
    ''' </summary>
    Public resf(,) As Double = New Double(1, A_RESF) {}
    ''' <summary>
    ''' Required bar spacing in mm per case (row) and side (column 0 left, 1 right); 0 means not
    ''' computed and 999 means one bar per metre or fewer.
    ''' </summary>
    Public resi(,) As Integer = New Integer(1, 1) {}

    ''' <summary>
    ''' Maps a bar-table index (from the idw table in CalcMat) to a material row used by bar_ft and
    ''' bar_m_c.
    ''' </summary>
    Public kei_mat() As Integer = New Integer(A_KEI_MAT) {}

    Public title As String

    ''' <summary>
    ''' DoCalc resets this to 0 and then stores the first failing input check as 1 to 6.
    ''' </summary>
    Public err_num As Integer = -1    '   エラーコード -1:データ未入力
    '   1*:入力データエラー   2*:計算済結果

    Sub Main()
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            ' Application.Exit runs before any message loop has started, so Exit Sub is what
            ' actually ends Main here.
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    '-------------------------------------------------------------------------------
    Function DoCalc() As Integer
        Dim sf As Double
        Dim bh As Double, qa As Double, jd As Double
        Dim err_c, warn_c As Integer
        Dim b() As Double
        Dim i, j As Integer

        ' Every result cell is cleared first, so a case skipped below keeps zeros that PrintData
        ' and WriteXml will output.
        DoCalc = 0
        err_num = 0

        For i = 0 To 1
            For j = 0 To A_RESF
                resf(i, j) = 0
            Next j
            For j = 0 To 1
                resi(i, j) = 0
            Next j
        Next i

        '   データチェック
        If (datf(2) < 0.001) Then
            ' Only the first failing check is recorded. The calculation below still runs, so
            ' callers must inspect err_num themselves.
            err_num = 1
        ElseIf (datf(3) < 0.001) Then
            err_num = 2
        ElseIf (datf(4) + datf(5) < 0.001) Then
            err_num = 3
        ElseIf (datf(6) < 0.001) Then
            err_num = 4
        ElseIf (datf(13) < 0.001) Then
            err_num = 5
        ElseIf (datf(6) - datf(8) < 0.001) Then
            ' D1 must exceed dt, because jd = D1 - dt is a divisor for shear stress and lever arm
            ' below.
            err_num = 6
        End If

        '   荷重等を反映
        bh = 0.001 * (datf(3) + datf(4) + datf(5))
        ' sf is the offset of the centre part's midline from the footing centre in m. With B0=600,
        ' B1=500, B2=300: bh=1.4, sf = 0.8 - 0.7 = 0.1, so the load sits right of centre.
        sf = 0.001 * (datf(4) + datf(3) / 2) - (bh / 2)
        ' qa is self-weight per metre: zero, γ times width times mean depth (D1+D2)/2, or, with
        ' Df, the mean of the fixed 16 and γ times width times Df.
        If dati2(4) = 1 Then    '   基礎の自重考慮しない
            qa = 0
        ElseIf datf(9) < 0.001 Then     '   地表と基礎上部が同レベル
            qa = datf(14) * bh * 0.001 * (datf(6) + datf(7)) / 2
        Else                            '   基礎の上に土がのっている
            qa = 0.5 * (16 + datf(14)) * bh * 0.001 * datf(9)
        End If
        ' A case is active only when its loads are non-zero. Long-term needs NL > 0; short-term
        ' needs a non-zero total and either NE or ME.
        dati2(10) = 0
        dati2(11) = 0
        If datf(0) > 0.001 Then
            dati2(10) = 1
        End If
        If (datf(0) + datf(1) > 0.001) And _
            ((Math.Abs(datf(1)) > 0.001) Or (Math.Abs(datf(12)) > 0.001)) Then
            dati2(11) = 1
        End If

        '   長期、短期の計算
        err_c = 0
        warn_c = 0
        ReDim b(6)
        ' Effective depth d in m; the shear stress below uses the lever arm 7d/8.
        jd = 0.001 * (datf(6) - datf(8))

        For i = 0 To 1
            ' Inactive cases are skipped and keep their zeroed results; CalcMat still loops over
            ' both cases.
            If dati2(A_KEI_MAT + i) <> 0 Then

                ' Load and moment are divided by L to give values per metre of footing length.
                resf(i, 0) = datf(i) / datf(2)      '   算定軸力
                resf(i, 3) = datf(i + 11) / datf(2) '   ネットの曲げモーメント
                ' The short-term case adds NE and ME on top of the long-term values, so the long
                ' case (i=0) must be computed first.
                If i = 1 Then
                    resf(i, 0) = resf(i, 0) + resf(0, 0)
                    resf(i, 3) = resf(i, 3) + resf(0, 3)
                End If

                resf(i, 1) = qa
                resf(i, 2) = resf(i, 0) + qa
                ' Passes width bh, unit length 1, the three part widths in m, the offset sf, the
                ' axial load, the self-weight and the moment. A result of 1 (resultant outside the
                ' footing) counts as a warning.
                If CalcStr(bh, 1, 0.001 * datf(3), 0.001 * datf(4), 0.001 * datf(5), _
                        sf, resf(i, 0), qa, resf(i, 3), dati2(2), dati2(5), b) > 0 Then _
                        warn_c = warn_c + 1

                '   結果
                resf(i, 6) = b(0)
                ' Remaps CalcStr's slots into resf: e, σ1, σ2, then left/right moment into 8/10
                ' and left/right shear into 12/14.
                resf(i, 4) = b(1)
                resf(i, 5) = b(2)
                resf(i, 8) = b(4)
                resf(i, A_KEI_MAT) = b(6)
                resf(i, 12) = b(3)
                resf(i, 14) = b(5)
                For j = 0 To 1
                    ' τ = 0.001·Q/(7d/8) in N/mm². For example, Q=100 kN and d=0.4 m give 100/0.35
                    ' = 285.7 kN/m², stored as 0.286.
                    resf(i, 16 + j) = 0.001 * (resf(i, 12 + j * 2)) / (jd * 7 / 8)
                Next j
                ' A negative cantilever moment, which the self-weight subtraction in CalcStr can
                ' cause, counts as an error.
                If resf(i, 8) < -0.001 Or resf(i, A_KEI_MAT) < -0.001 Then
                    err_c = err_c + 1
                End If

            End If
        Next i

        '   B. 設計用応力
        CalcMat()

        '   警告の設定
        dati2(0) = 0
        ' A warning takes priority over an error; PrintData prints 1 as "e/l over 1/2" and 2 as
        ' negative slab bending.
        If warn_c > 0 Then
            dati2(0) = 1
        ElseIf err_c > 0 Then
            dati2(0) = 2
        End If

        '   計算終了
        dati2(6) = 1
        ' DoCalc always returns 1 here, and dati2(6)=1 marks results as computed; PrintData shows
        ' the bond-stress row only when that flag is set.
        DoCalc = 1

    End Function

    ''' <summary>
    ''' Computes, for one metre strip, soil pressure and the shear and moment at each cantilever
    ''' face into rsl: 0 e, 1 left σ, 2 right σ, 3 left Q, 4 left M, 5 right Q, 6 right M. The
    ''' pressure is uniform, trapezoidal (resultant in the middle third) or triangular (partial
    ''' contact). It returns 1 only when the resultant lies beyond the footing edge, and 0
    ''' otherwise.
    ''' </summary>
    Private Function CalcStr(ByVal l As Double, ByVal l0 As Double, ByVal a As Double,
                             ByVal b As Double, ByVal c As Double, ByVal e0 As Double,
                             ByVal an0 As Double, ByVal an1 As Double, ByVal am As Double,
                             ByVal opt0 As Integer, ByVal opt1 As Integer,
                             ByRef rsl() As Double) As Integer

        '   l  : 全体の長さ
        '   l0 : 単位長さ
        '   a : 中央部の長さ
        '   b : 片持部の長さ
        '   c : 片持部の長さ
        '   e0 : 中心軸からの偏心
        '   an0, an1 : 軸力
        '   am : 曲げモーメント
        '   opt0 偏心を考慮
        '   opt1 0:基礎の自重を考慮
        '     戻り値 0:正常 1:偏心が大きい

        Dim e As Double, ee As Double
        Dim qN, qL0, qL, q, q1, q2, x As Double
        Dim i As Integer

        ' rsl is shared with the caller across both cases, so stale values from the previous case
        ' must be cleared.
        For i = 0 To 6
            rsl(i) = 0
        Next i

        ' Average pressures from the applied load and from self-weight; qL is their total.
        qN = an0 / (l * l0)
        qL0 = an1 / (l * l0)
        qL = (qN + qL0)
        ' With no total load, every output stays zero and 0 is returned.
        If Math.Abs(qL) < 0.001 Then Exit Function

        '   偏心がない場合
        If Math.Abs(e0) < 0.001 And Math.Abs(am) < 0.001 Then
            ' Without eccentricity, pressure is uniform. When opt1=0 the cantilever shear uses
            ' only the applied-load pressure qN, which is why this path exits before the
            ' self-weight subtraction at the end.
            rsl(1) = qL
            rsl(2) = qL
            If opt1 = 0 Then
                rsl(3) = qN * b * l0
            Else
                rsl(3) = qL * b * l0
            End If
            ' The right side copies the left values, both based on b.
            rsl(5) = rsl(3)
            rsl(4) = rsl(3) * b / 2
            rsl(6) = rsl(4)
            Exit Function
        End If

        '   荷重の偏心を考慮
        If opt0 > 0 Then
            ' Resultant eccentricity combines the load offset e0, weighted by the load's share of
            ' the total, with the moment divided by the total load.
            e = e0 * an0 / (an0 + an1) + am / (an0 + an1)
            ee = Math.Abs(e / l)
            rsl(0) = e
        Else
            ' With eccentricity disabled, e and ee are zero, so the middle-third branch yields
            ' uniform pressure.
            rsl(0) = 0
            e = 0
            ee = 0
        End If

        '   偏心がある場合
        '   l/2 に対する e の比　ee　に応じて計算
        If ee >= 0.5 Then
            '   応力が生じない状態　不正解
            CalcStr = 1
            ' At ee ≥ 1/2 the resultant lies outside the footing and no bearing distribution
            ' exists; rsl stays zeroed.
            Exit Function
        ElseIf ee <= (1 / 6) Then
            '   中央部1/3の間, q = (1±6.e/L)Q/L
            '   e>0, q1>0, q2<0   e<0, q1<0, q2>0
            If e < 0 Or opt0 = 0 Then
                ' Negative e puts the larger pressure q1 on the left edge and the smaller q2 on
                ' the right. For ee=0.1: 1.6qL and 0.4qL.
                rsl(1) = (1 + 6 * ee) * qL
                rsl(2) = (1 - 6 * ee) * qL
                q1 = rsl(1) * l0
                q2 = rsl(2) * l0
                ' M, Q の計算
                q = q2 + (q1 - q2) * (a + c) / l
                ' q is the pressure at the left face, at distance a+c from the right edge. Shear
                ' is the trapezoid area over b: rectangle q·b plus triangle (q1-q)·b/2.
                rsl(3) = q * b + (q1 - q) * b / 2
                ' The rectangle acts at b/2 from the face and the triangle, peaking at the free
                ' edge, at 2b/3, giving b²/2 and b²/3.
                rsl(4) = q * b * b / 2 + (q1 - q) * b * b / 3
                ' Pressure at the right face, at c from the right edge. The triangle here peaks at
                ' the face, so its moment arm is c/3 (c²/6).
                q = q2 + (q1 - q2) * c / l
                rsl(5) = q2 * c + (q - q2) * c / 2
                rsl(6) = q2 * c * c / 2 + (q - q2) * c * c / 6
            Else
                ' Mirror of the branch above: the right edge carries the peak, so the moment terms
                ' for the two sides swap b²/6 and c²/3.
                rsl(1) = (1 - 6 * ee) * qL
                rsl(2) = (1 + 6 * ee) * qL
                q1 = rsl(1) * l0
                q2 = rsl(2) * l0
                ' M, Q の計算
                q = q1 + (q2 - q1) * b / l
                rsl(3) = q1 * b + (q - q1) * b / 2
                rsl(4) = q1 * b * b / 2 + (q - q1) * b * b / 6
                q = q1 + (q2 - q1) * (a + b) / l
                rsl(5) = q * c + (q2 - q) * c / 2
                rsl(6) = q * c * c / 2 + (q2 - q) * c * c / 3
            End If

        Else
            ' Outside the middle third only part of the base bears. Contact length x = 3(l/2 -
            ' |e|): for l=2 and ee=0.25, x=1.5.
            x = 3 * l * (1 / 2 - ee)

            If e < 0 Then
                ' Peak pressure makes the triangle's total equal the load, 2qL/(3(1/2-ee)). For
                ' ee=0.25 that is 2.667qL, and 2.667qL·1.5/2 = 2qL = qL·l. The right edge pressure
                ' stays 0.
                rsl(1) = 2 / (3 * (1 / 2 - ee)) * qL
                q1 = rsl(1) * l0
                ' If contact ends within the left cantilever, the whole triangle lies there; its
                ' centroid is x/3 from the edge, so the arm to the face is b - x/3.
                If x < b Then
                    rsl(3) = q1 * x / 2
                    rsl(4) = rsl(3) * (b - x / 3)
                Else
                    ' q2 is the pressure at the left face, found by linear decay to zero at x.
                    q2 = q1 * (x - b) / x
                    rsl(3) = q2 * b + (q1 - q2) * b / 2
                    rsl(4) = q2 * b * b / 2 + (q1 - q2) * b * b / 3
                    ' The right cantilever carries load only when contact reaches past its face;
                    ' its leftover triangle has centroid one third of its length from the face.
                    If x > (b + a) Then
                        q2 = q1 * (x - b - a) / x
                        rsl(5) = q2 * (x - b - a) / 2
                        rsl(6) = rsl(5) * (x - b - a) / 3
                    End If
                End If

            Else
                ' Mirror case: the peak is at the right edge and the left side is loaded only if x
                ' > c + a.
                rsl(2) = 2 / (3 * (1 / 2 - ee)) * qL
                q1 = rsl(2) * l0
                If x < c Then
                    rsl(5) = q1 * x / 2
                    rsl(6) = rsl(5) * (c - x / 3)
                Else
                    q2 = q1 * (x - c) / x
                    rsl(5) = q2 * c + (q1 - q2) * c / 2
                    rsl(6) = q2 * c * c / 2 + (q1 - q2) * c * c / 3
                    If x > (c + a) Then
                        q2 = q1 * (x - c - a) / x
                        rsl(3) = q2 * (x - c - a) / 2
                        rsl(4) = rsl(3) * (x - c - a) / 3
                    End If
                End If

            End If
        End If

        ' When opt1=0, the uniform self-weight pressure over each cantilever is taken off its
        ' shear and moment, which can make them negative.
        If opt1 = 0 Then
            rsl(3) = rsl(3) - qL0 * b * l0
            rsl(4) = rsl(4) - qL0 * b * b * l0 / 2
            rsl(5) = rsl(5) - qL0 * c * l0
            rsl(6) = rsl(6) - qL0 * c * c * l0 / 2
        End If

    End Function

    '-------------------------------------------------------------------
    '   配筋   B. 設計用応力
    Private Sub CalcMat()
        ' Tables indexed by dati2(1), parallel to kei. The required area divided by the bar_w
        ' entry gives bars per metre. bar_b multiplies the bar count in the bond-stress divisor,
        ' and bar_m is the value_c term of the alternative bond formula. idw maps the index to a
        ' kei_mat slot.
        Dim bar_w() As Double = {71, 99, 127, 163, 199, 243, 287, 387, 507}
        Dim bar_b() As Double = {30, 35, 40, 45, 50, 55, 60, 70, 80}
        Dim bar_m() As Double = {10, 13, 13, 16, 16, 19, 19, 22, 25}
        Dim idw() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}

        '   設計基準強度、補正値、鉄筋の強さ
        Dim value_fm(1) As Double
        Dim value_j As Double, value_c, value_d As Double
        Dim value_fs As Double

        Dim i, j As Integer

        '   使用材料の設定
        dati2(9) = kei_mat(idw(dati2(1)))
        ' The material is stored in dati2(9) for PrintData, and it picks the long-term and
        ' short-term allowable steel stress rows.
        value_fm(0) = bar_ft(dati2(9), 0)   '    長期
        value_fm(1) = bar_ft(dati2(9), 1)   '    短期

        ' Lever arm j = 7d/8 in mm.
        value_j = (datf(6) - datf(8)) * 7 / 8

        For i = 0 To 1
            For j = 0 To 1
                ' Sides with zero cantilever width get no steel, spacing or bond results.
                If datf(4 + j) >= 0.001 Then
                    If resf(i, 8 + j * 2) > 0.001 Then
                        ' at = M·10⁶/(ft·j) in mm². For example, M=50 kN·m, ft=200, j=350 gives
                        ' 714 mm².
                        resf(i, 9 + j * 2) = 1000000 * resf(i, 8 + j * 2) / (value_fm(i) * value_j)
                        ' Bars per metre, then spacing = truncated 1000/count. For example, at=635
                        ' and bar_w=127 give 5 bars and a spacing of 200.
                        value_fs = resf(i, 9 + j * 2) / bar_w(dati2(1))
                        If value_fs < 1 Then
                            ' Fewer than one bar per metre is stored as 999 so the spacing stays
                            ' an integer that still prints.
                            resi(i, j) = 999
                        Else
                            resi(i, j) = CInt(System.Math.Truncate(1000 / value_fs))
                        End If
                    End If

                    ' The chosen design spacing is used when set, otherwise the required one. With
                    ' neither, 1000/0 becomes Double infinity and the stress computes as 0.
                    If dati2(7) = 0 Then    '  短期の値を使用
                        If dati1(0) = 0 Then
                            value_fs = resi(i, j)
                        Else
                            value_fs = dati1(0)
                        End If
                        value_fs = 1000 / value_fs
                        ' Bond stress 1000·Q/(n·bar_b·j) with n bars per metre.
                        resf(i, 13 + j * 2) = 1000 * resf(i, 12 + j * 2) / (value_fs * bar_b(dati2(1)) * value_j)
                    Else                    '  長期の値を使用
                        ' Alternative method: the cantilever width less 70 and less d (optionally
                        ' also 3.5·value_c, with ft scaled by 2/3) gives a length L'. The stress
                        ' is ft·value_c/(4L'). For example, B1=600, d=400, ft=200 and value_c=13
                        ' give L'=130 and a stress of 5.
                        value_c = bar_m(dati2(1))
                        value_fs = datf(4 + j) - 70
                        value_d = value_fm(i)
                        If dati2(3) = 1 Then
                            value_fs = value_fs - 3.5 * value_c
                            value_d = value_d * 2 / 3
                        End If
                        value_fs = value_fs - (datf(6) - datf(8))
                        ' Results with a non-positive remaining length are skipped and keep their
                        ' zeroed value.
                        If value_fs > 0.1 Then
                            resf(i, 13 + j * 2) = value_d * value_c / (4 * value_fs)
                        End If

                    End If
                End If
            Next j
            ' Allowable concrete stresses from Fc; short-term is 1.5 times long-term, and the
            ' alternative bond method takes 0.8 of the bond value.
            resf(i, A_DATF) = ConcreteFs(datf(13), 0)
            If i = 1 Then resf(i, A_DATF) = resf(i, A_DATF) * 1.5
            resf(i, 19) = ConcreteFa(datf(13), 0)
            If i = 1 Then resf(i, 19) = resf(i, 19) * 1.5
            If dati2(7) > 0 Then
                resf(i, 19) = resf(i, 19) * 0.8
            End If

        Next i

    End Sub


    '-----------------------------------------------------------------------
    Sub PrintData(ByVal g As Graphics)
        ' Column positions in characters for labels, left values, right values and units.
        Const bh1 As Single = 40, bh2 As Single = bh1 + 15, bh3 As Single = bh2 + 15
        Const bh4 As Single = bh3 + 15

        Dim i As Integer, j As Integer, gp As Integer
        Dim bf As String = "", str(3) As String

        ' 印刷のフォント
        Dim ft As Font = New Font(pr_font_name, pr_font_size1)
        Dim fx As Font = New Font("ＭＳ ゴシック", pr_font_size1)

        ' Text is laid out with unit scale; the drawing at the end switches the scale and gap,
        ' then restores the gap.
        pr_scale_x = 1
        pr_scale_y = 1

        ' タイトル
        PrintTitle(g, title, 0)

        ' 枠組み
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        ' The input summary goes on rows 19 to 23; Df is shown only when self-weight is
        ' considered.
        bf = "dt = " & datf(8).ToString("###0") & "mm"
        If (datf(9) > 0.01) And (dati2(4) = 0) Then
            bf = bf & ", Df = " & datf(9).ToString("###0") & "mm"
        End If
        Print_1(g, ft, 19, 2, bf)

        bf = "使用材料：Fc" & datf(13).ToString("###0")
        bf = bf & " " & bar_m_c(dati2(9))
        Print_1(g, ft, 20, 2, bf)

        bf = "軸力(kN) NL = " & FloatToStr(datf(0), 0)
        If dati2(11) > 0 Then
            bf = bf & ", NE = " & FloatToStr(datf(1), 2)
        End If
        Print_1(g, ft, 21, 2, bf)

        ' Moments are listed only when they are non-zero and eccentricity is enabled.
        If ((System.Math.Abs(datf(11)) + System.Math.Abs(datf(12))) > 0.01) _
                And (dati2(2) > 0) Then
            bf = "ML = " & FloatToStr(datf(11), 2) & ", ME = " & FloatToStr(datf(12), 2)
            Print_1(g, ft, 22, 2, bf)
        Else
            Print_1(g, ft, 22, 2, "曲げ(kN･m)：なし")
        End If

        bf = "上記の荷重が作用する長さ L = " & datf(2).ToString("##0.00") & "m"
        Print_1(g, ft, 23, 2, bf)

        '   詳細
        Print_1(g, ft, 1, bh1 + 2, "単位長さ1mに関する計算結果")
        bf = "基礎自重(kN)："
        If dati2(4) = 0 Then
            bf = bf & resf(0, 1).ToString("####0")
        Else
            bf = bf & "考慮しない"
        End If
        Print_1(g, ft, 2, bh1 + 2, bf)

        bf = "設計軸力(kN)：長期 "
        bf = bf & resf(0, 2).ToString("#####0")
        If dati2(11) > 0 Then
            bf = bf & ", 短期 " & resf(1, 2).ToString("#####0")
        End If
        Print_1(g, ft, 3, bh1 + 2, bf)

        ' Value 3 is given the same text as 2.
        If dati2(0) > 0 Then
            Select Case dati2(0)
                Case 1
                    bf = "e/lの値が1/2を超える"
                Case 2, 3
                    bf = "基礎スラブの曲げが負になる"
            End Select
            Print_1(g, ft, 4, bh1 + 2, "警告：" & bf)
        End If

        ' Long-term results fill rows 5 to 13 and short-term rows 15 to 23, matching the grid
        ' lines drawn below.
        For i = 0 To 1
            If i = 0 Then
                gp = 5
                Print_1(g, fx, gp, bh1 + 2, "長期の計算")
            Else
                gp = 15
                Print_1(g, fx, gp, bh1 + 2, "短期の計算")
            End If

            Print_1(g, fx, gp, bh2 + 5, "左側")
            Print_1(g, fx, gp, bh3 + 5, "右側")
            Print_1(g, ft, gp, bh4 + 1, "単位")

            Print_1(g, ft, gp + 1, bh1 + 2, " Mt    e")
            Print_1(g, ft, gp + 2, bh1 + 2, "σ1   σ2")
            Print_1(g, ft, gp + 3, bh1 + 2, " M     at")
            Print_1(g, ft, gp + 4, bh1 + 2, " Q")
            Print_1(g, ft, gp + 5, bh1 + 2, "τ     fs")
            ' The allowable label follows the bond method chosen by dati2(7), matching the factor
            ' applied in CalcMat.
            If dati2(7) = 0 Then
                Print_1(g, ft, gp + 6, bh1 + 2, "τa1   fa")
            Else
                Print_1(g, ft, gp + 6, bh1 + 2, "τa2  0.8fa")
            End If
            Print_1(g, ft, gp + 7, bh1 + 2, "必要配筋")
            Print_1(g, ft, gp + 8, bh1 + 2, "設計配筋")

            Print_1(g, ft, gp + 1, bh4, " kN･m,mm")
            Print_1(g, ft, gp + 2, bh4, " kN/m2")
            Print_1(g, ft, gp + 3, bh4, " kN･m,mm2")
            Print_1(g, ft, gp + 4, bh4, " kN")
            Print_1(g, ft, gp + 5, bh4, " N/mm2")
            Print_1(g, ft, gp + 6, bh4, " N/mm2")

            ' Inactive cases print only their labels.
            If dati2(A_KEI_MAT + i) <> 0 Then

                ' A near-zero total moment prints zeros for both Mt and e; e is converted from m
                ' to mm.
                If System.Math.Abs(resf(i, 3)) > 0.001 Then
                    str(0) = Form_60(resf(i, 3), 0)
                    str(1) = Form_60(1000 * resf(i, 6), 0)
                Else
                    str(0) = "     0"
                    str(1) = "     0"
                End If
                Print_2(g, ft, gp + 1, bh2, str(0), bh2 + 8, str(1))

                str(0) = Form_60(resf(i, 4), 0)
                str(1) = Form_60(resf(i, 5), 0)
                ' Bearing pressures are checked against fe, doubled for the short-term case. The
                ' mark is "<" only when both σ1 and σ2 are below it.
                If datf(A_KEI_MAT) > 0.01 Then
                    str(2) = "fe = " & ((i + 1) * datf(A_KEI_MAT)).ToString("####0")
                    If resf(i, 4) < ((i + 1) * datf(A_KEI_MAT)) And _
                        resf(i, 5) < ((i + 1) * datf(A_KEI_MAT)) Then
                        str(2) = "< " & str(2)
                    Else
                        str(2) = "> " & str(2)
                    End If
                Else
                    str(2) = ""
                End If
                Print_3(g, ft, gp + 2, bh2, str(0), bh2 + 8, str(1), bh3 + 2, str(2))

                For j = 0 To 3
                    str(j) = ""
                Next j
                ' Steel and shear columns stay blank for sides with almost zero cantilever width.
                For j = 0 To 1
                    If datf(4 + j) >= 0.1 Then
                        str(2 * j) = Form_60(resf(i, 8 + j * 2), 0)
                        str(2 * j + 1) = Form_60(resf(i, 9 + j * 2), 0)
                    End If
                Next j
                Print_4(g, ft, gp + 3, bh2, str(0), bh2 + 8, str(1), bh3, str(2), bh3 + 8, str(3))

                str(0) = Form_60(resf(i, 12), 0)
                str(1) = Form_60(resf(i, 14), 0)
                Print_2(g, ft, gp + 4, bh2, str(0), bh3, str(1))

                For j = 0 To 3
                    str(j) = ""
                Next j
                ' Shear stress is shown only when positive, marked against allowable τ from column
                ' 18.
                For j = 0 To 1
                    If resf(i, 16 + j) > 0.001 Then
                        str(2 * j) = Form_32(resf(i, 16 + j))
                        bf = resf(i, 18).ToString("##0.00")
                        If resf(i, 16 + j) < resf(i, 18) Then
                            str(1 + 2 * j) = "< " & bf
                        Else
                            str(1 + 2 * j) = "> " & bf
                        End If
                    End If
                Next j
                Print_4(g, ft, gp + 5, bh2, str(0), bh2 + 8, str(1), bh3, str(2), bh3 + 8, str(3))

                ' The bond row needs a completed calculation; a zero bond stress prints as "
                ' 0.00" so the comparison still shows.
                If dati2(6) > 0 Then
                    For j = 0 To 3
                        str(j) = ""
                    Next j
                    For j = 0 To 1
                        If datf(4 + j) < 0.1 Then
                        Else
                            str(2 * j) = Form_32(resf(i, 13 + j * 2))
                            If str(2 * j) = "" Then str(2 * j) = "  0.00"
                            bf = resf(i, 19).ToString("##0.00")
                            If resf(i, 13 + j * 2) < resf(i, 19) Then
                                str(1 + 2 * j) = "< " & bf
                            Else
                                str(1 + 2 * j) = "> " & bf
                            End If
                        End If
                    Next j
                    Print_4(g, ft, gp + 6, bh2, str(0), bh2 + 8, str(1), bh3, str(2), bh3 + 8, str(3))
                End If

                ' Spacing 0 means nothing was required, so the cell is left blank.
                For j = 0 To 1
                    If resi(i, j) > 0 Then
                        str(j) = kei(dati2(1)) & "@" & CStr(resi(i, j))
                    Else
                        str(j) = ""
                    End If
                Next j
                Print_2(g, ft, gp + 7, bh2 + 2, str(0), bh3 + 2, str(1))

                '  設計配筋
                If dati1(0) > 0 Then
                    ' The design spacing is printed only when one was chosen.
                    bf = kei(dati2(1)) & "@" & CStr(dati1(0))
                    Print_1(g, ft, gp + 8, bh2 + 2, bf)
                End If

            End If

        Next i

        ' Grid lines split the right half into long and short blocks and the label, left, right
        ' and unit columns.
        PrintLine(g, bh1 * chrx, line_h, bh1 * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, bh1 * chrx, 6 * line_h, pr_xw * chrx, 6 * line_h, 0, 1)
        PrintLine(g, bh1 * chrx, 14 * line_h, pr_xw * chrx, 14 * line_h, 0, 1)
        PrintLine(g, bh1 * chrx, 16 * line_h, pr_xw * chrx, 16 * line_h, 0, 1)

        PrintLine(g, bh2 * chrx, 6 * line_h, bh2 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, bh3 * chrx, 6 * line_h, bh3 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, bh4 * chrx, 6 * line_h, bh4 * chrx, 14 * line_h, 0, 1)

        PrintLine(g, bh2 * chrx, 16 * line_h, bh2 * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, bh3 * chrx, 16 * line_h, bh3 * chrx, (pr_yw - 1) * line_h, 0, 1)
        PrintLine(g, bh4 * chrx, 16 * line_h, bh4 * chrx, (pr_yw - 1) * line_h, 0, 1)

        '   モデル
        pr_scale_x = 0.16 * chrx
        ' The drawing uses its own scale of 0.16 character widths per unit and is drawn with
        ' pr_gap set to zero.
        pr_scale_y = pr_scale_x
        gp = pr_gap
        pr_gap = 0
        PrintShape(g)
        pr_gap = gp
        ' Both fonts are created per call and must be disposed here.
        ft.Dispose()
        fx.Dispose()

    End Sub

    '-------------------------------------------------------------------------
    Private Sub PrintShape(ByVal g As Graphics)
        Dim xs, ys As Single
        Dim i As Integer
        Dim fd(18) As Single
        Dim sc, lb, ll, lm As Single    '  加工図のための値
        Dim x1, y1, y2 As Single
        Dim bf As String
        Dim ft As Font = New Font(pr_font_name, pr_font_size2)
        Dim gap_x, gap_y As Single      '   寸法を示す(cm)

        ' A local copy is used so the widths and depths (indices 3 to 9) can be scaled from mm to
        ' cm without changing datf.
        For i = 0 To A_DATF
            fd(i) = datf(i)
        Next i
        For i = 3 To 9
            fd(i) = 0.1 * fd(i)
        Next i

        ' Nothing is drawn without a centre width, both depths and some cantilever; the font is
        ' disposed on this exit too.
        If (fd(3) < 0.01) Or (fd(6) < 0.01) Or (fd(7) < 0.01) Or (fd(4) + fd(5) < 0.01) Then ft.Dispose() : Exit Sub

        ' Character size is scaled to the smaller font to center dimension text.
        gap_x = chrx * pr_font_size2 / pr_font_size1
        gap_y = chry * pr_font_size2 / pr_font_size1

        xs = 25     '   左上位置
        ys = 0
        ' Scale maps the total width to 100 units, or the depth D1 to 70 when it would be taller.
        ' For example, 1400 mm gives 140 cm, sc=1.4, lb=100.
        sc = (fd(3) + fd(4) + fd(5)) / 100.0
        If fd(6) / sc > 70.0 Then sc = fd(6) / 70.0
        '   各部寸法
        lb = (fd(3) + fd(4) + fd(5)) / sc
        ll = fd(4) / sc
        lm = fd(3) / sc
        x1 = fd(5) / sc
        y1 = fd(6) / sc
        y2 = fd(7) / sc

        ' Deep sections are shifted down so the top stays within the drawing.
        If y1 > 60 Then ys = y1 - 20

        '   基礎
        '   地盤
        PrintLine(g, xs, ys + 100, xs + lb, ys + 100, 0, 1)
        ' A cantilever slopes from depth D1 at the face to D2 at its tip; without one, the end is
        ' a vertical line of depth D1.
        If ll > 0.01 Then
            PrintLine(g, xs + ll, ys + 100 - y1, xs, ys + 100 - y2, 0, 1)
            PrintLine(g, xs, ys + 100 - y2, xs, ys + 100, 0, 1)
        Else
            PrintLine(g, xs, ys + 100 - y1, xs, ys + 100, 0, 1)
        End If

        If x1 > 0.01 Then
            PrintLine(g, xs + ll + lm, ys + 100 - y1, xs + lb, ys + 100 - y2, 0, 1)
            PrintLine(g, xs + lb, ys + 100 - y2, xs + lb, ys + 100, 0, 1)
        Else
            PrintLine(g, xs + lb, ys + 100 - y1, xs + lb, ys + 100, 0, 1)
        End If

        '   d1
        PrintLine(g, xs + ll, ys + 100 - y1, xs + ll, ys + 100 - y1 - 20, 0, 1)
        ' Short vertical lines mark the faces of the centre part above the footing.
        PrintLine(g, xs + ll + lm, ys + 100 - y1, xs + ll + lm, ys + 100 - y1 - 20, 0, 1)

        '   W
        PrintLine(g, xs + ll + lm / 2, ys + 70 - y1, xs + ll + lm / 2, ys + 90 - y1, 0, 1)
        ' The load arrow over the centre part is drawn as a shaft with two head strokes, labelled
        ' N.
        PrintLine(g, xs + ll + lm / 2 - 4, ys + 86 - y1, xs + ll + lm / 2, ys + 90 - y1, 0, 1)
        PrintLine(g, xs + ll + lm / 2 + 4, ys + 86 - y1, xs + ll + lm / 2, ys + 90 - y1, 0, 1)
        Print_0(g, ft, xs + ll + lm / 2 + 8, ys + 62 - y1, "N")

        '   寸法
        If ll > 0.01 Then
            ' Dimensions are printed back in mm (×10) and centred by half the text width.
            bf = (10.0 * fd(4)).ToString("####0")
            Print_0(g, ft, xs + ll / 2 - Len(bf) * gap_x / 2, _
                        ys + 124, bf)

        End If
        If x1 > 0.01 Then
            bf = (10.0 * fd(5)).ToString("####0")
            Print_0(g, ft, xs + ll + lm + x1 / 2 - Len(bf) * gap_x / 2, _
                        ys + 124, bf)

        End If

        bf = (10.0 * fd(3)).ToString("####0")
        Print_0(g, ft, xs + ll + lm / 2 - Len(bf) * gap_x / 2, _
                    ys + 124 + gap_y, bf)

        bf = (10.0 * (fd(3) + fd(4) + fd(5))).ToString("####0")
        Print_0(g, ft, xs + lb / 2 - Len(bf) * gap_x / 2, _
                        ys + 124 + 4 * gap_y, bf)

        '   d
        PrintLine(g, xs, ys + 116, xs, ys + 124, 0, 0)
        ' Tick marks at every part boundary sit on the first dimension line; the total width is
        ' dimensioned four text rows lower.
        PrintLine(g, xs + lb, ys + 116, xs + lb, ys + 124, 0, 0)
        If ll > 0.01 Then
            PrintLine(g, xs + ll, ys + 116, xs + ll, ys + 124, 0, 0)
        End If
        If x1 > 0.01 Then
            PrintLine(g, xs + ll + lm, ys + 116, xs + ll + lm, ys + 124, 0, 0)
        End If

        PrintLine(g, xs, ys + 124, xs + lb, ys + 124, 0, 0)

        '   寸法
        PrintLine(g, xs, ys + 124 + 4 * gap_y, xs, _
                                ys + 124 + 4 * gap_y - 8, 0, 0)
        PrintLine(g, xs + lb, ys + 124 + 4 * gap_y, xs + lb, _
                                ys + 124 + 4 * gap_y - 8, 0, 0)
        PrintLine(g, xs, ys + 124 + 4 * gap_y, xs + lb, ys + 124 + 4 * gap_y, 0, 0)

        ' The tip depth D2 is dimensioned only for a tapered section.
        If (y1 - y2) > 0.01 Then
            bf = (10.0 * fd(7)).ToString("####0")

            Print_0(g, ft, xs + lb + 18, ys + 100 - y2 / 2 - gap_y / 2, bf)
            PrintLine(g, xs + lb + 8, ys + 100, xs + lb + 16, ys + 100, 0, 0)
            PrintLine(g, xs + lb + 8, ys + 100 - y2, xs + lb + 16, ys + 100 - y2, 0, 0)
            PrintLine(g, xs + lb + 16, ys + 100, xs + lb + 16, ys + 100 - y2, 0, 0)
        End If

        ' The full depth D1 is always dimensioned further right.
        bf = (10.0 * fd(6)).ToString("####0")
        Print_0(g, ft, xs + lb + 56, ys + 100 - y1 / 2 - gap_y / 2, bf)

        PrintLine(g, xs + lb + 54, ys + 100, xs + lb + 54, ys + 100 - y1, 0, 0)
        PrintLine(g, xs + lb + 46, ys + 100, xs + lb + 54, ys + 100, 0, 0)
        PrintLine(g, xs + lb + 46, ys + 100 - y1, xs + lb + 54, ys + 100 - y1, 0, 0)
        ft.Dispose()

    End Sub

    '--------------------------------------------------------------------------
    '   XML書き込み
    '--------------------------------------------------------------------------
    Sub WriteXml(ByVal sw As System.IO.StreamWriter)

        ' Writes inputs, then one block per case with its status flag and results, then the chosen
        ' design bars and material data.
        Dim til() As String = {"長期", "短期"}
        Dim bf, ks As String
        Dim i As Integer

        '   一般事項
        PutElement(sw, "Name", "", title, 1, 0)
        PutElement(sw, "NL", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "NE", "", datf(1).ToString("#####0"), 1, 0)
        PutElement(sw, "L", "", datf(2).ToString("##0.00"), 1, 0)
        PutElement(sw, "B0", "", datf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "B1", "", datf(4).ToString("#####0"), 1, 0)
        PutElement(sw, "B2", "", datf(5).ToString("#####0"), 1, 0)
        PutElement(sw, "D1", "", datf(6).ToString("#####0"), 1, 0)
        PutElement(sw, "D2", "", datf(7).ToString("#####0"), 1, 0)
        PutElement(sw, "dt", "", datf(8).ToString("#####0"), 1, 0)
        PutElement(sw, "Df", "", datf(9).ToString("#####0"), 1, 0)
        PutElement(sw, "fe", "", datf(10).ToString("#####0"), 1, 0)
        PutElement(sw, "ML", "", datf(11).ToString("#####0"), 1, 0)
        PutElement(sw, "ME", "", datf(12).ToString("#####0"), 1, 0)


        '-------------------------------------------------------------------------
        '   長期スラブ，短期スラブ

        For i = 0 To 1

            ' Status writes the active flag; results are written only for active cases, so
            ' inactive blocks stay empty.
            ks = MakeStrProp("Status", CStr(dati2(10 + i)))
            PutTagOpen(sw, til(i), ks, 1)

            If dati2(10 + i) > 0 Then
                PutElement(sw, "W", "", resf(i, 0).ToString("#####0"), 2, 0)
                PutElement(sw, "ΣW", "", resf(i, 2).ToString("#####0"), 2, 0)
                PutElement(sw, "Mt", "", resf(i, 3).ToString("#####0"), 2, 0) '　Mｔ
                ' e is written in mm.
                PutElement(sw, "e", "", (1000 * resf(i, 6)).ToString("####0"), 2, 0) '   e
                PutElement(sw, "σ1", "", resf(i, 4).ToString("#####0"), 2, 0) '   σ1
                PutElement(sw, "σ2", "", resf(i, 5).ToString("#####0"), 2, 0) '   σ2

                PutElement(sw, "M-左", "", resf(i, 8).ToString("#####0"), 2, 0)  '   設計用応力
                PutElement(sw, "M-右", "", resf(i, 10).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-左", "", resf(i, 12).ToString("#####0"), 2, 0)
                PutElement(sw, "Q-右", "", resf(i, 14).ToString("#####0"), 2, 0)

                PutElement(sw, "at-左", "", resf(i, 9).ToString("#####0"), 2, 0)  '   配筋必要値
                PutElement(sw, "at-右", "", resf(i, 11).ToString("#####0"), 2, 0)
                PutElement(sw, "τa-左", "", resf(i, 13).ToString("##0.00"), 2, 0)
                PutElement(sw, "τa-右", "", resf(i, 15).ToString("##0.00"), 2, 0)
                PutElement(sw, "τ-左", "", resf(i, 16).ToString("##0.00"), 2, 0)  '   せん断応力
                PutElement(sw, "τ-右", "", resf(i, 17).ToString("##0.00"), 2, 0)

                ' "-" marks a side with no required spacing.
                If resi(i, 0) > 0 Then
                    bf = kei(dati2(1)) & "@" & CStr(resi(i, 0))
                Else
                    bf = "-"
                End If
                PutElement(sw, "必要配筋-左", "", bf, 2, 0)
                If resi(i, 1) > 0 Then
                    bf = kei(dati2(1)) & "@" & CStr(resi(i, 1))
                Else
                    bf = "-"
                End If
                PutElement(sw, "必要配筋-右", "", bf, 2, 0)

            End If
            PutTagClose(sw, til(i), 1)
        Next i

        '   配筋

        If dati1(0) > 0 Then
            bf = kei(dati2(1)) & "@" & CStr(dati1(0))
        Else
            bf = "-"
        End If
        PutElement(sw, "設計配筋", "", bf, 1, 0)

        '   材料強度
        ks = MakeStrProp("γ", datf(14).ToString("##0.0"))
        ' The concrete element carries γ and both allowable shear stresses as attributes and Fc as
        ' text.
        ks = ks & MakeStrProp("fs-長期", resf(0, A_DATF).ToString("#0.00"))
        ks = ks & MakeStrProp("fs-短期", resf(1, A_DATF).ToString("#0.00"))
        bf = "Fc" & datf(13).ToString("####")
        PutElement(sw, "コンクリート材料", ks, bf, 1, 0)

        '   鉄筋材料
        '   使用している鉄筋
        Dim mat(5) As Integer
        ' Flags which of the first six bar sizes occur in the selected label. For example,
        ' "D13D16" marks D13 and D16, each written with its material name from kei_mat.
        For i = 0 To 5
            mat(i) = 0
        Next i
        For i = 0 To 5
            If InStr(kei(dati2(1)), bar_d_c(i)) > 0 Then
                mat(i) = 1
            End If
        Next i

        '   書き込み
        bf = ""
        For i = 0 To 5
            If mat(i) > 0 Then
                bf = bf & MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next i
        PutElement(sw, "鉄筋材料", bf, "", 1, 0)

    End Sub
    '-----------------------------------------------------------
    '   XMLファイルの読み込み

    Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim str As String
        Dim resd As Integer

        ' str holds the name of the last element opened, so each text node is assigned to the
        ' field of its enclosing element.
        str = ""

        Try
            ' Reads until the end of the current record, or until the stream ends.
            Do Until reader.Read = False
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        str = reader.Name
                        '   属性の読み込み

                        Select Case str
                            Case "コンクリート材料"
                                ' γ comes from an attribute, so it is read on the element itself
                                ' rather than from its text.
                                datf(14) = GetFloatAttr(reader, "γ")
                        End Select

                    Case XmlNodeType.Text
                        Dim st As String = reader.Value

                        Select Case str
                            Case "Name" : title = st
                            Case "NL" : datf(0) = StrToFloat(st)
                            Case "NE" : datf(1) = StrToFloat(st)
                            Case "L" : datf(2) = StrToFloat(st)
                            Case "B0" : datf(3) = StrToFloat(st)
                            Case "B1" : datf(4) = StrToFloat(st)
                            Case "B2" : datf(5) = StrToFloat(st)
                            Case "D1" : datf(6) = StrToFloat(st)
                            Case "D2" : datf(7) = StrToFloat(st)
                            Case "dt" : datf(8) = StrToFloat(st)
                            Case "Df" : datf(9) = StrToFloat(st)
                            Case "fe" : datf(10) = StrToFloat(st)
                            Case "ML" : datf(11) = StrToFloat(st)
                            Case "ME" : datf(12) = StrToFloat(st)

                            Case "設計配筋"
                                ' "-" means no design spacing. Otherwise the label is parsed into
                                ' the kei index dati2(1) and the spacing dati1(0).
                                If st <> "-" Then SetBarData2(st, kei, 9, resd, dati2(1), dati1(0))

                            Case "コンクリート材料"
                                ' Fc is parsed from text of the form written by WriteXml.
                                SetConcreteData(st, resd, datf(13))

                        End Select
                    Case XmlNodeType.EndElement
                        ' Closing "Record" is the only path that returns 1; reaching the end of
                        ' the stream or any exception returns 0, leaving whatever fields were
                        ' already read.
                        If reader.Name = "Record" Then
                            Return 1
                        End If
                End Select
            Loop
        Catch
            Return 0
        End Try

        Return 0

    End Function

End Module
