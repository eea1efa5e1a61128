' Accumulates closed-form effects of loads on a single span of length al (or l). The ltyp routines
' add end-moment terms to c0(1) and c0(2), a midspan or peak moment to c0(3) and end reactions to
' c0(4) and c0(5). The dtyp routines add a midspan deflection term to delta, and the mtyp routines
' add bending moments at 0.01-spaced stations to dm. In dtyp and mtyp, distributed loads are cut
' into 0.01-wide strips and fed one at a time to the point-load kernels dtyp_50 and mtyp_50.
' CalcDisp and CalcDivMoment map a load-type code and parf onto these routines. Only CalcDisp
' zeroes its output (delta); c0 and dm are only added to.
Partial Module RCS8
    ''' <summary>
    ''' Adds the effects of a linearly varying load from a to a+b with end intensities awl·w and
    ''' bwl·w, c being the length left to the right support. The load is split into a uniform block
    ''' at the smaller end intensity and a triangle carrying the difference, each with its own
    ''' closed forms. It returns unchanged when b &lt; 0.001, a + b &lt; 0.001 or a or c exceeds al.
    ''' </summary>
    Private Sub ltyp_00(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal m0_flag As Integer, ByVal q0_flag As Integer, ByRef c0() As Double)

        Dim df1, al1, bl1, cl1, p1, p2, p3, dp, q1, m1, me_l, me_r, sp, sq, sr, ab1, bc1 As Double
        Dim i, cnt As Integer

        cnt = 0
        If ((a + b < 0.001) Or (a > al) Or (c > al) Or (b < 0.001)) Then Exit Sub

        al1 = a
        bl1 = b
        cl1 = c

        p1 = awl
        p2 = bwl

        ' A start at or left of the support is clipped: the loaded length becomes a+b and p1
        ' becomes the line's intensity at x = 0. For example, awl=2, bwl=4, a=-1, b=4 gives p1 = 2
        ' + 2·1/4 = 2.5 over length 3.
        If (a < 0.001) Then
            al1 = 0
            bl1 = a + b
            ' Both branches give the same interpolated value; they differ only in which end the
            ' interpolation is measured from.
            If (bwl > awl) Then
                p1 = awl - (bwl - awl) * a / b
            Else
                p1 = bwl + (awl - bwl) * (a + b) / b
            End If
        End If

        ' Same clipping at the right support: the length gains c (zero or negative here) and p2
        ' becomes the line's value at the support.
        If (c < 0.001) Then
            cl1 = 0
            bl1 = bl1 + c
            If (bwl > awl) Then
                p2 = awl + (bwl - awl) * (b + c) / b
            Else
                p2 = bwl - (awl - bwl) * c / b
            End If
        End If

        p1 = p1 * w
        p2 = p2 * w

        ' A negative or near-zero w is handled by working with positive magnitudes; cnt records
        ' this so that every term is negated back through dp.
        If (w < 0.001) Then
            cnt = cnt + 1
            p1 = -p1
            p2 = -p2
        End If

        ' df1 is the smaller end intensity, i.e. the height of the uniform block common to both
        ' ends. At or below 0.001 there is no uniform part.
        If (p1 < p2) Then
            df1 = p1
        Else
            df1 = p2
        End If
        If (df1 > 0.001) Then
            dp = df1
            ab1 = al1 + bl1
            bc1 = bl1 + cl1
            p3 = al / 2
            If (cnt > 0) Then dp = -dp
            ' These are partial uniform-load end-moment terms, with ab1 and bc1 the distances from
            ' the block's ends to the far supports. With al1 = cl1 = 0 each reduces to
            ' 0.083·dp·al².
            c0(1) = c0(1) - 0.083 * dp * (bc1 * bc1 * bc1 * (al + 3 * al1) - cl1 * cl1 * cl1 _
                 * (al + 3 * ab1)) / (al * al)
            c0(2) = c0(2) + 0.083 * dp * (ab1 * ab1 * ab1 * (al + 3 * cl1) - al1 * al1 * al1 * _
                  (al + 3 * bc1)) / (al * al)

            ' With q0_flag = 0 each end gets the resultant dp·bl1 times the lever arm to the other
            ' support over al. Any other value uses the ratio polynomial, and the right end takes
            ' the remainder so the two always sum to dp·bl1.
            If (q0_flag = 0) Then
                c0(4) = c0(4) + 0.5 * dp * bl1 * (bl1 + 2 * cl1) / al
                c0(5) = c0(5) + 0.5 * dp * bl1 * (bl1 + 2 * al1) / al
            Else
                sp = al1 / al
                sq = bl1 / al
                sr = cl1 / al
                q1 = 2 * sr + sq - (sp - sr) * (2 * sp * sr + sq * sr + sp * sq)
                q1 = q1 * 0.5 * dp * bl1
                m1 = dp * bl1 - q1
                c0(4) = c0(4) + q1
                c0(5) = c0(5) + m1
            End If

            ' m0_flag = 1 uses a closed form in al1, bl1 and cl1. Otherwise the moment is taken at
            ' midspan p3 = al/2, by whether midspan lies left of, inside or right of the block;
            ' the first term is a reaction times al/2.
            If (m0_flag = 1) Then
                m1 = 0.125 * dp * bl1 * (bl1 + 2 * cl1)
                m1 = m1 * (4 * al1 * al + bl1 * (bl1 + 2 * cl1)) / (al * al)
                c0(3) = c0(3) + m1
            Else
                If (p3 <= al1) Then
                    c0(3) = c0(3) + 0.5 * dp * bl1 * (cl1 + 0.5 * bl1)
                ElseIf (p3 <= al1 + bl1) Then
                    c0(3) = c0(3) + 0.5 * dp * bl1 * (cl1 + 0.5 * bl1) - 0.5 * dp * bl1 * (p3 - al1) * (p3 - al1) / bl1
                Else
                    c0(3) = c0(3) + 0.5 * dp * bl1 * (al1 + 0.5 * bl1)
                End If
            End If

            ' Strips off the uniform block: the larger end keeps only the difference and the other
            ' end becomes zero, leaving a triangle with its zero at one end. Equal ends leave
            ' nothing, and the routine returns at the next test.
            dp = p1 - p2
            If (dp > 0.001) Then
                p1 = p1 - p2
                p2 = 0
            ElseIf (dp < -0.001) Then
                p2 = p2 - p1
                p1 = 0
            Else
                p1 = 0
                p2 = 0
            End If

        End If

        If ((p1 < 0.001) And (p2 < 0.001)) Then Exit Sub

        ' The triangle rises to the right, with its peak p2 at the load's right end; the Else
        ' branch mirrors every formula for a peak at the left end.
        If (p2 > p1) Then
            If (cnt = 0) Then
                dp = p2
            Else
                dp = -p2
            End If
            ' df1 is the triangle's total load, half of peak times length.
            df1 = 0.5 * dp * bl1
            c0(1) = c0(1) - 0.0167 * dp * bl1 * (10 * cl1 * cl1 * (3 * al1 + 2 * bl1) + bl1 * bl1 * (10 * cl1 _
                + 5 * al1 + 2 * bl1) + 20 * al1 * bl1 * cl1) / (al * al)
            c0(2) = c0(2) + 0.0167 * dp * bl1 * (10 * al1 * al1 * (3 * cl1 + 2 * bl1) + bl1 * bl1 * (15 * cl1 _
                + 10 * al1 + 3 * bl1) + 40 * al1 * bl1 * cl1) / (al * al)

            ' Simple reactions of the triangle: its resultant lies bl1/3 from the peak end, so q1
            ' = df1·(cl1 + bl1/3)/al goes to the left end and m1 to the right.
            q1 = 0.333 * df1 * (3 * cl1 + bl1) / al
            m1 = 0.333 * df1 * (3 * al1 + 2 * bl1) / al

            p3 = al / 2
            ' p1 is reused as the distance from the load's start to midspan.
            p1 = p3 - al1
            If (m0_flag = 1) Then
                sp = al1 / al
                sq = bl1 / al
                sr = cl1 / al
                ' Same expression as ltyp_31 called with (al, al1, bl1, cl1, dp).
                c0(3) = c0(3) + df1 * (sq + 3 * sr) * al * (3 * sp + 2 * sq * Math.Sqrt(sr + sq / 3)) / 9
            Else
                ' With midspan inside the triangle, the moment about midspan of the triangle part
                ' left of it, dp·p1³/(6·bl1), is subtracted; 0.333·df1·p1³/bl1² approximates it.
                If (p3 < al1) Then
                    c0(3) = c0(3) + q1 * p3
                ElseIf (p3 < al1 + bl1) Then
                    c0(3) = c0(3) + q1 * p3 - 0.333 * df1 * p1 * p1 * p1 / (bl1 * bl1)
                Else
                    c0(3) = c0(3) + m1 * p3
                End If
            End If

            ' Only a positive q0_flag replaces the simple reactions with the ratio polynomial
            ' here, whereas the uniform block switches on any nonzero q0_flag.
            If (q0_flag > 0) Then
                sq = bl1 / al
                sr = cl1 / al
                q1 = -0.6 * sq * sq * sq + 1.5 * sq * sq _
                    * (1 - 2 * sr)
                q1 = q1 + 6 * sq * sr * (1 - sr) + 3 * sr * sr _
                    * (3 - 2 * sr)
                q1 = q1 * dp * bl1 / 6
                m1 = dp * bl1 / 2 - q1
            End If

            c0(4) = c0(4) + q1
            c0(5) = c0(5) + m1
        Else
            ' Peak p1 at the left end: the lever arms, the midspan test and the polynomial are
            ' mirror images, measured from cl1 instead of al1.
            If (cnt = 0) Then
                dp = p1
            Else
                dp = -p1
            End If
            df1 = 0.5 * dp * bl1
            c0(1) = c0(1) - 0.0167 * dp * bl1 * (10 * cl1 * cl1 * (3 * al1 + 2 * bl1) + bl1 * bl1 * (15 * al1 _
                + 10 * cl1 + 3 * bl1) + 40 * al1 * bl1 * cl1) / (al * al)
            c0(2) = c0(2) + 0.0167 * dp * bl1 * (10 * al1 * al1 * (3 * cl1 + 2 * bl1) + bl1 * bl1 * (10 * al1 + 5 * cl1 + 2 * bl1) + 20 * al1 _
                    * bl1 * cl1) / (al * al)

            q1 = 0.333 * df1 * (3 * cl1 + 2 * bl1) / al
            m1 = 0.333 * df1 * (3 * al1 + bl1) / al

            p3 = al / 2
            ' Distance from midspan to the triangle's zero end at al - cl1, using al - al/2 =
            ' al/2.
            p1 = p3 - cl1
            If (m0_flag = 1) Then
                sp = al1 / al
                sq = bl1 / al
                sr = cl1 / al
                c0(3) = c0(3) + df1 * (sq + 3 * sp) * al * (3 * sr + 2 * sq * Math.Sqrt(sp + sq / 3)) / 9
            Else
                If (p3 < cl1) Then
                    c0(3) = c0(3) + m1 * p3
                ElseIf (p3 < bl1 + cl1) Then
                    c0(3) = c0(3) + m1 * p3 - 0.333 * df1 * p1 * p1 * p1 / (bl1 * bl1)
                Else
                    c0(3) = c0(3) + q1 * p3
                End If
            End If

            If (q0_flag > 0) Then
                sq = bl1 / al
                sp = al1 / al
                m1 = -0.6 * sq * sq * sq + 1.5 * sq * sq * (1 - 2 * sp)
                m1 = m1 + 6 * sq * sp * (1 - sp) + 3 * sp * sp * (3 - 2 * sp)
                m1 = m1 * dp * bl1 / 6
                q1 = dp * bl1 / 2 - m1
            End If

            c0(4) = c0(4) + q1
            c0(5) = c0(5) + m1
        End If

    End Sub

    ''' <summary>
    ''' Adds up to two point loads, p1 at a and p2 at a+b, with b+c and c the matching distances to
    ''' the right support. Terms are fixed-end moments P·l1·l2²/al² and P·l1²·l2/al², reactions
    ''' P·l2/al and P·l1/al (q0_flag = 0) or P·l2²(3·l1+l2)/al³ and its mirror, and a moment: under
    ''' the load (P·l1·l2/al) if m0_flag = 1, otherwise at midspan.
    ''' </summary>
    Private Sub ltyp_10(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal p1 As Double, ByVal p2 As Double, _
    ByVal m0_flag As Integer, ByVal q0_flag As Integer, ByRef c0() As Double)

        Dim i As Integer
        Dim p() As Double = New Double(1) {}
        Dim l1, l2, l3 As Double()
        l1 = New Double(1) {}
        l2 = New Double(1) {}
        l3 = New Double(1) {}

        p(0) = p1
        p(1) = p2

        l1(0) = a
        l1(1) = a + b

        l2(0) = b + c
        l2(1) = c

        i = 0

        Do
            ' A load under 0.001 in magnitude, or positioned outside 0 to al, is skipped; the Do
            ' loop runs for i = 0 and 1 exactly.
            If (Math.Abs(p(i)) < 0.001 Or l1(i) < 0 Or l1(i) > al) Then
            Else
                c0(1) = c0(1) - p(i) * l1(i) * l2(i) * l2(i) / (al * al)
                c0(2) = c0(2) + p(i) * l1(i) * l1(i) * l2(i) / (al * al)
                If (q0_flag = 0) Then
                    c0(4) = c0(4) + p(i) * l2(i) / al
                    c0(5) = c0(5) + p(i) * l1(i) / al
                Else

                    c0(4) = c0(4) + p(i) * l2(i) * l2(i) * (3 * l1(i) + l2(i)) / (al * al * al)
                    c0(5) = c0(5) + p(i) * l1(i) * l1(i) * (3 * l2(i) + l1(i)) / (al * al * al)
                End If

                If (m0_flag = 1) Then
                    c0(3) = c0(3) + p(i) * l1(i) * l2(i) / al
                Else
                    ' Midspan moment is the reaction of the far end times al/2. For example, P=10,
                    ' l1=2, al=8 gives 10·2/8·4 = 10, which is P·l1/2.
                    If (l1(i) < al / 2) Then
                        c0(3) = c0(3) + p(i) * l1(i) / 2
                    Else
                        c0(3) = c0(3) + p(i) * l2(i) / 2
                    End If
                End If
            End If
            i += 1
        Loop While (i <= 1)
    End Sub

    ''' <summary>
    ''' A full-span load applies when a and c are both within 0.001 of zero. flg 0 is uniform w·awl
    ''' (bwl not read), flg 1 varies from w·awl to w·bwl, and any other flg adds nothing. Otherwise
    ''' the load goes to ltyp_00 whatever flg is.
    ''' </summary>
    Private Sub ltyp_20(ByVal flg As Integer, ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal m0_flag As Integer, ByVal q0_flag As Integer, ByRef c0() As Double)

        Dim p1, p2, f1, f2 As Double

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        If (Math.Abs(a) < 0.001 And Math.Abs(c) < 0.001) Then
            Select Case flg
                Case 0
                    c0(1) = c0(1) - 0.0833 * w * awl * al * al
                    c0(2) = c0(2) + 0.0833 * w * awl * al * al
                    c0(3) = c0(3) + 0.125 * w * awl * al * al
                    c0(4) = c0(4) + 0.5 * w * awl * al
                    c0(5) = c0(5) + 0.5 * w * awl * al
                Case 1
                    p1 = w * awl
                    p2 = w * bwl
                    c0(1) = c0(1) - 0.0167 * (3 * p1 + 2 * p2) * al * al
                    c0(2) = c0(2) + 0.0167 * (2 * p1 + 3 * p2) * al * al
                    ' m0_flag = 0 gives the trapezoid's midspan moment, equal to 0.125·p·al² when
                    ' p1 = p2. Any other value adds the uniform minimum's 0.125 term plus
                    ' coefficient 0.06415 on the excess.
                    If (m0_flag = 0) Then
                        c0(3) = c0(3) + 0.0625 * (p1 + p2) * al * al
                    Else
                        If (p1 < p2) Then

                            c0(3) = c0(3) + 0.125 * p1 * al * al
                            c0(3) = c0(3) + 0.06415 * (p2 - p1) * al * al

                        Else

                            c0(3) = c0(3) + 0.125 * p2 * al * al
                            c0(3) = c0(3) + 0.06415 * (p1 - p2) * al * al
                        End If
                    End If

                    If (q0_flag = 0) Then
                        c0(4) = c0(4) + 0.167 * (2 * p1 + p2) * al
                        c0(5) = c0(5) + 0.167 * (p1 + 2 * p2) * al
                    Else
                        ' Fixed-end reactions: each end takes half the uniform minimum, and the
                        ' excess splits 3/20 to its zero end and 7/20 to its peak. For example,
                        ' p1=0, p2=10, al=2 gives f1=3 and f2=7, summing to the total 10.
                        If (p1 < p2) Then
                            f1 = p1 * al / 2
                            f2 = f1
                            f1 = f1 + 3 * (p2 - p1) * al / 20
                            f2 = f2 + 7 * (p2 - p1) * al / 20
                        Else
                            f1 = p2 * al / 2
                            f2 = f1
                            f1 = f1 + 7 * (p1 - p2) * al / 20
                            f2 = f2 + 3 * (p1 - p2) * al / 20
                        End If
                        c0(4) = c0(4) + f1
                        c0(5) = c0(5) + f2
                    End If
            End Select
        Else
            ltyp_00(al, a, b, c, awl, bwl, w, m0_flag, q0_flag, c0)
        End If
    End Sub

    ''' <summary>
    ''' Adds a triangle of base b starting at a, rising from zero to peak p = awl·w at d from its
    ''' start and falling to zero at a+b; qw is its total. Full-span cases use closed forms, those
    ''' for flg 0 independent of d. A load inside the span uses closed forms for flg 0. For flg 1,
    ''' or for a load past a support, it is split into two ltyp_00 ramps; other flg values add
    ''' nothing.
    ''' </summary>
    Private Sub ltyp_30(ByVal flg As Integer, ByVal al As Double, ByVal a As Double, _
    ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal awl As Double, ByVal w As Double, _
    ByVal m0_flag As Integer, ByVal q0_flag As Integer, ByRef c0() As Double)

        Dim al1, p1, p, qw, q_a, q_b, sp, m1, p_a, p_b, dp, sq, m2 As Double

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        p = awl * w
        qw = b * p / 2
        dp = al / 2

        If ((a > -0.001) And (c > -0.001)) Then
            If (a < 0.001 And c < 0.001) Then
                Select Case flg
                    Case 0
                        c0(1) = c0(1) - 0.052 * p * al * al
                        c0(2) = c0(2) + 0.052 * p * al * al
                        c0(3) = c0(3) + 0.083 * p * al * al
                        c0(4) = c0(4) + 0.5 * qw
                        c0(5) = c0(5) + 0.5 * qw
                    Case 1
                        ' al1 is the rising length d and p1 the falling length al - d.
                        al1 = d
                        p1 = al - d
                        ' m2 is the left reaction: the resultant lies (al + d)/3 from the left
                        ' end, and the expression reduces to qw·(2·al - d)/(3·al).
                        m2 = qw * (al1 * p1 + 0.333 * al1 * al1 + 0.667 * p1 * p1) _
                             / (al * al)
                        c0(1) = c0(1) - 0.0167 * p * (2 * al * al * al + p1 * (2 * al1 _
                                + p1) * al + 3 * al1 * p1 * p1) / al
                        c0(2) = c0(2) + 0.0167 * p * (2 * al * al * al + al1 * (2 * p1 _
                                    + al1) * al + 3 * al1 * al1 * p1) / al
                        If (q0_flag = 0) Then
                            c0(4) = c0(4) + m2
                            c0(5) = c0(5) + qw - m2
                        Else
                            sp = d / al
                            sq = 1 - (a + d) / al
                            m1 = -0.6 * sp * sp * sp + 1.5 * sp * sp _
                                 * (1 - 2 * sq)
                            m1 = m1 + 6 * sp * sq * (1 - sq) + 3 * sq * sq _
                                 * (3 - 2 * sq)
                            m1 = m1 * p * d / 6
                            c0(4) = c0(4) + m1
                            c0(5) = c0(5) + p * d / 2 - m1
                            sp = (b - d) / al
                            sq = 1 - sq
                            m1 = -0.6 * sp * sp * sp + 1.5 * sp * sp _
                                 * (1 - 2 * sq)
                            m1 = m1 + 6 * sp * sq * (1 - sq) + 3 * sq * sq _
                                * (3 - 2 * sq)
                            m1 = m1 * p * (b - d) / 6
                            c0(5) = c0(5) + m1
                            c0(4) = c0(4) + p * (b - d) / 2 - m1
                        End If
                        ' With the peak at the left end a fixed coefficient is used; otherwise
                        ' each ramp adds its ltyp_31 term, the second call with the two lengths
                        ' swapped.
                        If (m0_flag = 1) Then
                            If (al1 < 0.001) Then
                                c0(3) = c0(3) + 0.0642 * p * al * al
                            Else
                                ltyp_31(al, 0.0, al1, p1, p, m0_flag, q0_flag, c0)
                                ltyp_31(al, 0.0, p1, al1, p, m0_flag, q0_flag, c0)
                            End If
                        Else
                            ' Midspan moment is a reaction times al/2 minus the moment of the ramp
                            ' between that end and midspan, p·dp³/(6·ramp length).
                            If (dp < al1) Then
                                c0(3) = c0(3) + dp * m2 - 0.167 * p * dp * dp * dp / al1
                            Else
                                c0(3) = c0(3) + dp * (qw - m2) - 0.167 * p * dp * dp * dp / p1
                            End If
                        End If

                End Select
            Else

                Select Case flg
                    Case 0
                        ' al1 and m2 are reused as the distances a+d and c+d from each support to
                        ' the peak.
                        al1 = a + d
                        m2 = c + d
                        c0(1) = c0(1) - 0.167 * ((6 * al1 * m2 * m2 + (a - 2 * c) * d * d) * d * p) / (al * al)
                        c0(2) = c0(2) + 0.167 * ((6 * m2 * al1 * al1 + (c - 2 * a) * d * d) * d * p) / (al * al)
                        c0(4) = c0(4) + qw * (b + c - d) / al
                        c0(5) = c0(5) + qw - qw * (b + c - d) / al
                        ' Reused again as the distances from the load's start to midspan and from
                        ' midspan to the load's end; dp - c equals al - c - dp because dp = al/2.
                        al1 = dp - a
                        m2 = dp - c
                        ' Four cases by where midspan falls: before the load, in the rising part,
                        ' in the falling part, or after the load.
                        If (dp < a) Then
                            c0(3) = c0(3) + dp * qw * (b + c - d) / al
                        ElseIf (dp < (a + d)) Then
                            c0(3) = c0(3) + dp * qw * (b + c - d) / al - 0.167 * p * al1 * al1 * al1 / d
                        ElseIf (dp < (a + b)) Then
                            c0(3) = c0(3) + dp * (qw - qw * (b + c - d) / al) - 0.167 * p * m2 * m2 * m2 / d
                        Else
                            c0(3) = c0(3) + dp * (qw - qw * (b + c - d) / al)
                        End If

                    Case 1
                        dp = c0(3)
                        ltyp_00(al, a, d, c + b - d, 0.0, awl, w, m0_flag, q0_flag, c0)
                        ltyp_00(al, a + d, b - d, c, awl, 0.0, w, m0_flag, q0_flag, c0)
                End Select
            End If
        Else
            ' Reached when a or c is at or below -0.001, i.e. the load runs past a support;
            ' ltyp_00 clips each ramp.
            ltyp_00(al, a, d, c + b - d, 0.0, awl, w, m0_flag, q0_flag, c0)
            ltyp_00(al, a + d, b - d, c, awl, 0.0, w, m0_flag, q0_flag, c0)
        End If
    End Sub

    ''' <summary>
    ''' Adds to c0(3) only, for a ramp of length b with peak w1 and total m1 = w1·b/2, from a closed
    ''' form in a/al, b/al and c/al that includes a square root; ltyp_00 has the same expression
    ''' inline.
    ''' </summary>
    Private Sub ltyp_31(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal w1 As Double, ByVal m0_flag As Integer, _
    ByVal q0_flag As Integer, ByRef c0() As Double)

        Dim p1, p2, p3, m1 As Double
        m1 = 0.5 * w1 * b
        p1 = a / al
        p2 = b / al
        p3 = c / al
        c0(3) = c0(3) + m1 * (p2 + 3 * p3) * al * (3 * p1 + 2 * p2 * Math.Sqrt(p3 + p2 / 3)) / 9
    End Sub

    ''' <summary>
    ''' Adds a load made of a rising ramp of length d up to awl·w, a middle part from awl·w to bwl·w
    ''' and a falling ramp of length e from bwl·w to zero, over base b from a. flg 0 with a and c
    ''' near zero is the symmetric full-span case, reading only d and awl. Otherwise each part
    ''' longer than 0.001 goes to ltyp_00, the two ramps with m0_flag forced to 0 so their c0(3)
    ''' term is the midspan one.
    ''' </summary>
    Private Sub ltyp_40(ByVal flg As Integer, ByVal al As Double, ByVal a As Double, _
    ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e As Double, _
    ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal m0_flag As Integer, ByVal q0_flag As Integer, ByRef c0() As Double)

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        If ((flg = 0) And (a > -0.001) And (a < 0.001) And (c > -0.001) And (c < 0.001)) Then
            c0(1) = c0(1) - 0.0833 * w * awl * (al * al * al - 2 * d * d * al + d * d * d) / al
            c0(2) = c0(2) + 0.0833 * w * awl * (al * al * al - 2 * d * d * al + d * d * d) / al
            c0(3) = c0(3) + 0.0417 * w * awl * (3 * al * al - 4 * d * d)
            c0(4) = c0(4) + 0.5 * w * awl * (al - d)
            c0(5) = c0(5) + 0.5 * w * awl * (al - d)
        Else
            If (d > 0.001) Then _
                ltyp_00(al, a, d, (al - a - d), 0, awl, w, 0, q0_flag, c0)
            If (e > 0.001) Then _
                ltyp_00(al, (a + b - e), e, c, bwl, 0, w, 0, q0_flag, c0)
            If (b - d - e > 0.001) Then _
                ltyp_00(al, (a + d), b - d - e, c + e, awl, bwl, w, m0_flag, q0_flag, c0)
        End If
    End Sub
    ''' <summary>
    ''' Sets delta to zero and adds the midspan deflection term for load type tp, with parf(0) the
    ''' span and parf(1) to parf(5) read as each case needs. Cases 17 to 21 add closed forms
    ''' directly, and a tp outside 0 to 21 leaves delta at zero.
    ''' </summary>
    Sub CalcDisp(ByVal tp As Integer, ByVal parf() As Double, ByRef delta As Double)

        Dim l As Double = parf(0)
        Dim i As Integer
        Dim df1, al1 As Double
        Dim w As Double = parf(1)
        Dim n As Double = parf(2)
        Dim alx As Double = parf(3)
        Dim ar As Double = parf(4)
        Dim br As Double = parf(5)

        delta = 0
        Select Case tp
            Case 0
                dtyp_20(l, 0.0, l, 0.0, 1, 1, w, delta)
            Case 1
                dtyp_10(l, l / 2, l / 2, 0.0, w, 0, delta)
            Case 2
                dtyp_10(l, l / 3, l / 3, l / 3, w, w, delta)
            Case 3
                ' n equal point loads w at spacing l/(n+1), after CInt rounds n (half to even, so
                ' 2.5 becomes 2). For example, l=8, n=3 places loads at 2, 4 and 6.
                n = CInt(n)
                alx = l / (n + 1)
                ar = 0.0
                For i = 1 To n
                    ar += alx
                    dtyp_10(l, ar, l - ar, 0.0, w, 0, delta)
                Next
            Case 4
                dtyp_10(l, w, n, l - w - n, alx, ar, delta)
            Case 5
                dtyp_20(l, 0.0, l, 0.0, w, w, n, delta)
            Case 6
                dtyp_20(l, 0.0, l, 0.0, w, n, alx, delta)
            Case 7
                dtyp_20(l, w, n, l - w - n, alx, ar, br, delta)
            Case 8
                dtyp_30(l, 0.0, l, 0.0, l / 2, l / 2, w, delta)
            Case 9
                dtyp_30(l, 0.0, l, 0.0, w, n, alx, delta)
            Case 10
                dtyp_30(l, w, n + alx, l - w - n - alx, n, ar, br, delta)
            Case 11
                dtyp_40(l, 0.0, l, 0.0, w, w, w, w, n, delta)
            Case 12
                dtyp_40(l, 0.0, l, 0.0, w, n, alx, ar, br, delta)
            Case 13
                ' Cases 13 and 15 add a direct term plus point loads al1 at midspan (13) or at the
                ' third points (15).
                al1 = (w * l / 2 - l * l / 16) * n
                delta = delta + 7 * (n * l / 4) * l * l * l * l / 1024
                dtyp_10(l, l / 2, l / 2, 0.0, al1, 0.0, delta)
            Case 14
                al1 = (n * l / 2 - w * w / 8 - (l - w) * (l - w) / 8) * alx
                ' Two symmetric triangles meeting at w, each peaking at alx times half its base,
                ' plus point load al1 at w.
                dtyp_30(l, 0.0, w, (l - w), w / 2, w / 2, alx, delta)
                dtyp_30(l, w, l - w, 0.0, (l - w) / 2, (l - w) / 2, alx, delta)
                dtyp_10(l, w, l - w, 0.0, al1, 0.0, delta)
            Case 15
                al1 = (w * l / 3 - l * l / 36) * n
                delta = delta + 259 * (n * l / 6) * l * l * l * l / 38880
                dtyp_10(l, l / 3, l / 3, l / 3, al1, al1, delta)
            Case 16
                al1 = (alx * (w + n) / 2 - w * w / 8 - n * n / 8) * ar
                df1 = (alx * (l - w) / 2 - n * n / 8 - (l - w - n) * (l - w - n) / 8) * ar
                dtyp_30(l, 0.0, w, (l - w), w / 2, w / 2, ar, delta)
                dtyp_30(l, w, n, (l - w - n), n / 2, n / 2, ar, delta)
                dtyp_30(l, w + n, (l - w - n), 0.0, (l - w - n) / 2, (l - w - n) / 2, ar, delta)
                dtyp_10(l, w, n, l - w - n, al1, df1, delta)
            Case 17
                delta = delta + w * n * l * l * l * l / 8
            Case 18
                delta = delta + w * l * l * l / 3
            Case 19
                delta = delta + n * (3 * w * w * l - w * w * w) / 6
            Case 20
                al1 = n * l * l / 4
                df1 = n * l * (w / 2 - l / 8)
                delta = delta + al1 * l * l * l * 5 / 48
                delta = delta + df1 * l * l * l / 3
            Case 21
                delta = delta + w * l * l * l * l / 8
        End Select
    End Sub
    ''' <summary>
    ''' Cuts the linearly varying load into strips of width 0.01 from a. Each strip becomes a point
    ''' load w·0.01·xh at its centre, xh being the intensity at the strip's left edge, passed to
    ''' dtyp_50 with the centre's distance to the right support. The loop also runs at x = a + b, so
    ''' b = 1 gives about 100 to 101 strips depending on the rounding of x.
    ''' </summary>
    Private Sub dtyp_00(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByRef delta As Double)

        Dim d, x, xh As Double

        d = 0.01
        If ((a + b < 0.001) Or (a > al) Or (c > al) Or (b < 0.001)) Then Exit Sub

        x = a

        Do
            xh = awl + (bwl - awl) * (x - a) / b
            dtyp_50(al, x + d / 2, al - x - d / 2, w * d * xh, delta)
            x = x + d
        Loop While (x <= a + b)
    End Sub

    ''' <summary>
    ''' Each of p1 at a and p2 at a+b that passes ltyp_10's magnitude and position checks goes to
    ''' dtyp_50.
    ''' </summary>
    Private Sub dtyp_10(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal p1 As Double, ByVal p2 As Double, ByRef delta As Double)

        Dim i As Integer
        Dim p() As Double = New Double(1) {}
        Dim l1, l2, l3 As Double()
        l1 = New Double(1) {}
        l2 = New Double(1) {}
        l3 = New Double(1) {}

        p(0) = p1
        p(1) = p2

        l1(0) = a
        l1(1) = a + b

        l2(0) = b + c
        l2(1) = c

        i = 0

        Do
            If (Math.Abs(p(i)) < 0.001 Or l1(i) < 0 Or l1(i) > al) Then
            Else
                dtyp_50(al, l1(i), l2(i), p(i), delta)
            End If
            i += 1
        Loop While (i <= 1)
    End Sub

    Private Sub dtyp_20(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByRef delta As Double)

        ' Same range check as ltyp_20; dtyp_00 also rejects b < 0.001.
        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        dtyp_00(al, a, b, c, awl, bwl, w, delta)

    End Sub

    ''' <summary>
    ''' Splits a triangle with peak awl at d from its start into a rising and a falling ramp, as
    ''' ltyp_30 does in its split cases.
    ''' </summary>
    Private Sub dtyp_30(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal d As Double, ByVal awl As Double, ByVal w As Double, ByRef delta As Double)

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        dtyp_00(al, a, d, c + b - d, 0.0, awl, w, delta)
        dtyp_00(al, a + d, b - d, c, awl, 0.0, w, delta)

    End Sub

    ''' <summary>
    ''' Same three-part split as ltyp_40's general branch, each part longer than 0.001 going to
    ''' dtyp_00.
    ''' </summary>
    Private Sub dtyp_40(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal d As Double, ByVal e As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByRef delta As Double)

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        If (d > 0.001) Then dtyp_00(al, a, d, (al - a - d), 0, awl, w, delta)
        If (e > 0.001) Then dtyp_00(al, (a + b - e), e, c, bwl, 0, w, delta)
        If (b - d - e > 0.001) Then dtyp_00(al, a + d, b - d - e, c + e, awl, bwl, w, delta)

    End Sub
    ''' <summary>
    ''' Adds the midspan deflection term of point load p at distances a and b from the supports; the
    ''' swap makes b the distance to the nearer support. With al = a + b this reduces to p·b·(3·al²
    ''' - 4·b²)/48, with no stiffness divided out. For example, p=48, al=4, a=b=2 adds 128·0.5 = 64.
    ''' </summary>
    Private Sub dtyp_50(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal p As Double, ByRef delta As Double)
        Dim df1, df2, aa As Double
        ' A load on or past a support adds nothing.
        If ((a < 0.001) Or (b < 0.001)) Then Exit Sub
        If (a < al / 2) Then
            df1 = a
            a = b
            b = df1
        End If
        df1 = p * a * a * b * b / 6
        df2 = 1 / a + 1 / (2 * b) - al * al / (8 * a * a * b)
        delta = delta + df1 * df2
    End Sub
    ''' <summary>
    ''' Adds to dm the bending moment of load type tp at stations 0.01 apart, reading parf as
    ''' CalcDisp does. dm is not cleared. Types 13 and 15 use mtyp_30 triangles where CalcDisp adds
    ''' a closed-form term, and types above 16 add nothing.
    ''' </summary>
    Sub CalcDivMoment(ByVal tp As Integer, ByVal parf() As Double, ByVal nd As Integer, _
            ByRef dm() As Double)

        Dim l As Double = parf(0)
        Dim i As Integer
        Dim a, b As Double
        Dim w As Double = parf(1)
        Dim n As Double = parf(2)
        Dim alx As Double = parf(3)
        Dim ar As Double = parf(4)
        Dim br As Double = parf(5)


        Select Case tp
            Case 0
                mtyp_20(l, 0.0, l, 0.0, 1, 1, w, nd, dm)
            Case 1
                mtyp_10(l, l / 2, l / 2, 0.0, w, 0.0, nd, dm)
            Case 2
                mtyp_10(l, l / 3, l / 3, l / 3, w, w, nd, dm)
            Case 3
                n = CInt(n)
                alx = l / (n + 1)
                ar = 0.0
                For i = 1 To n
                    ar += alx
                    mtyp_10(l, ar, l - ar, 0.0, w, 0.0, nd, dm)
                Next
            Case 4
                mtyp_10(l, w, n, l - w - n, alx, ar, nd, dm)
            Case 5
                mtyp_20(l, 0.0, l, 0.0, w, w, n, nd, dm)
            Case 6
                mtyp_20(l, 0.0, l, 0.0, w, n, alx, nd, dm)
            Case 7
                mtyp_20(l, w, n, l - w - n, alx, ar, br, nd, dm)
            Case 8
                mtyp_30(l, 0.0, l, 0.0, l / 2, l / 2, w, nd, dm)
            Case 9
                mtyp_30(l, 0.0, l, 0.0, w, n, alx, nd, dm)
            Case 10
                mtyp_30(l, w, n + alx, l - w - n - alx, n, ar, br, nd, dm)
            Case 11
                mtyp_40(l, 0.0, l, 0.0, w, w, w, w, n, nd, dm)
            Case 12
                mtyp_40(l, 0.0, l, 0.0, w, n, alx, ar, br, nd, dm)
            Case 13
                mtyp_30(l, 0.0, l / 2, l / 2, l / 4, l / 4, n, nd, dm)
                mtyp_30(l, l / 2, l / 2, 0.0, l / 4, l / 4, n, nd, dm)
                a = (w * l / 2 - l * l / 16) * n
                mtyp_10(l, l / 2, l / 2, 0.0, a, 0.0, nd, dm)
            Case 14
                mtyp_30(l, 0.0, w, (l - w), w / 2, w / 2, alx, nd, dm)
                mtyp_30(l, w, l - w, 0.0, (l - w) / 2, (l - w) / 2, alx, nd, dm)
                a = (n * l / 2 - w * w / 8 - (l - w) * (l - w) / 8) * alx
                mtyp_10(l, w, l - w, 0.0, a, 0.0, nd, dm)

            Case 15
                mtyp_30(l, 0.0, l / 3, 2 * l / 3, l / 6, l / 6, n, nd, dm)
                mtyp_30(l, l / 3, l / 3, l / 3, l / 6, l / 6, n, nd, dm)
                mtyp_30(l, 2 * l / 3, l / 3, 0.0, l / 6, l / 6, n, nd, dm)
                a = (w * l / 3 - l * l / 36) * n
                mtyp_10(l, l / 3, l / 3, l / 3, a, a, nd, dm)
            Case 16
                mtyp_30(l, 0.0, w, (l - w), w / 2, w / 2, ar, nd, dm)
                mtyp_30(l, w, n, (l - w - n), n / 2, n / 2, ar, nd, dm)
                mtyp_30(l, w + n, (l - w - n), 0.0, (l - w - n) / 2, (l - w - n) / 2, ar, nd, dm)

                a = (alx * (w + n) / 2 - w * w / 8 - n * n / 8) * ar
                b = (alx * (l - w) / 2 - n * n / 8 - (l - w - n) * (l - w - n) / 8) * ar
                mtyp_10(l, w, n, l - w - n, a, b, nd, dm)
        End Select
    End Sub
    ''' <summary>
    ''' Same 0.01-wide strip cutting as dtyp_00, feeding mtyp_50; the strip width equals mtyp_50's
    ''' station spacing.
    ''' </summary>
    Private Sub mtyp_00(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal nd As Integer, ByRef dm() As Double)

        Dim d, x, xh As Double

        d = 0.01
        If ((a + b < 0.001) Or (a > al) Or (c > al) Or (b < 0.001)) Then Exit Sub

        x = a

        Do
            xh = awl + (bwl - awl) * (x - a) / b
            mtyp_50(al, x + d / 2, al - x - d / 2, w * d * xh, nd, dm)
            x = x + d
        Loop While (x <= a + b)
    End Sub

    ''' <summary>
    ''' Point loads p1 at a and p2 at a+b, filtered as in ltyp_10, each passed to mtyp_50.
    ''' </summary>
    Private Sub mtyp_10(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal p1 As Double, ByVal p2 As Double, ByVal nd As Integer, ByRef dm() As Double)

        Dim i As Integer
        Dim p() As Double = New Double(1) {}
        Dim l1, l2, l3 As Double()
        l1 = New Double(1) {}
        l2 = New Double(1) {}
        l3 = New Double(1) {}

        p(0) = p1
        p(1) = p2

        l1(0) = a
        l1(1) = a + b

        l2(0) = b + c
        l2(1) = c

        i = 0

        Do
            If (Math.Abs(p(i)) < 0.001 Or l1(i) < 0 Or l1(i) > al) Then
            Else
                mtyp_50(al, l1(i), l2(i), p(i), nd, dm)
            End If
            i += 1
        Loop While (i <= 1)
    End Sub
    Private Sub mtyp_20(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal nd As Integer, ByRef dm() As Double)

        ' Same range check as dtyp_20 before the strip integration.
        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        mtyp_00(al, a, b, c, awl, bwl, w, nd, dm)

    End Sub

    ''' <summary>
    ''' Rising-then-falling split into two mtyp_00 ramps, as in dtyp_30.
    ''' </summary>
    Private Sub mtyp_30(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal d As Double, ByVal awl As Double, ByVal w As Double, ByVal nd As Integer, ByRef dm() As Double)

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        mtyp_00(al, a, d, c + b - d, 0.0, awl, w, nd, dm)
        mtyp_00(al, a + d, b - d, c, awl, 0.0, w, nd, dm)

    End Sub

    ''' <summary>
    ''' Three-part split as in dtyp_40, each part longer than 0.001 sent to mtyp_00.
    ''' </summary>
    Private Sub mtyp_40(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, _
    ByVal d As Double, ByVal e As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, _
    ByVal nd As Integer, ByRef dm() As Double)

        If ((a + b < 0.001) Or (a > al) Or (c > al)) Then Exit Sub

        If (d > 0.001) Then mtyp_00(al, a, d, al - a - d, 0, awl, w, nd, dm)
        If (e > 0.001) Then mtyp_00(al, a + b - e, e, c, bwl, 0, w, nd, dm)
        If (b - d - e > 0.001) Then mtyp_00(al, a + d, b - d - e, c + e, awl, bwl, w, nd, dm)

    End Sub
    ''' <summary>
    ''' Adds the simple-span moment of point load p at a from the left support and b from the right.
    ''' Before the load the moment is the left reaction p·b/al times x; after it, the right reaction
    ''' p·a/al times (al - x). Stations are x = 0.01·i for i = 1 to nd up to float rounding, so dm
    ''' needs an upper bound of at least nd and dm(0) is never written. For example, p=10, al=4, a=1
    ''' gives 5 at x=2.
    ''' </summary>
    Private Sub mtyp_50(ByVal al As Double, ByVal a As Double, ByVal b As Double, _
    ByVal p As Double, ByVal nd As Integer, ByRef dm() As Double)

        Dim i As Integer
        Dim x, m1, m2 As Double

        If ((a < 0.001) Or (b < 0.001)) Then Exit Sub
        x = 0.0
        m1 = p * b / al
        m2 = p * a / al
        For i = 1 To nd
            x = x + 0.01
            If (x < a) Then
                dm(i) = dm(i) + m1 * x
            Else
                dm(i) = dm(i) + m2 * (al - x)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Maps fc onto one of four step values by thresholds checked in rising order: below 27.1 gives
    ''' 15, below 36.1 gives 13, below 48.1 gives 11, otherwise 9. For example, fc = 30 gives 13,
    ''' and fc = 27.1 itself gives 13.
    ''' </summary>
    Public Function GetN(ByVal fc As Double) As Double
        If fc < 27.1 Then
            GetN = 15
        ElseIf fc < 36.1 Then
            GetN = 13
        ElseIf fc < 48.1 Then
            GetN = 11
        Else
            GetN = 9
        End If
    End Function
End Module
