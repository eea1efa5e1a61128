' Computes steel section properties and allowable stresses for member checks, and also holds
' shared helpers for data-file names, message boxes, change detection, fixed-width legacy strings
' and printer settings. The Memb* routines fill an ai() array from the shape dimensions in sp():
' area, moments of inertia, section moduli and related values. MembBH and MembHp may then pass the
' result to MembEf, which cuts the area and moduli for slender plates. SteelFb, SteelFc1 and
' SteelFc2 read those ai() entries, so a caller must fill ai() with the matching Memb* routine
' first. Printer settings move between the registry key KEY_PRINTER and the module fields through
' GetPrnStyle and PutPrnStyle.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Math

Partial Module RCS8
	''' <summary>
	''' Registry path under HKEY_CURRENT_USER that GetPrnStyle opens for reading and PutPrnStyle
	''' creates or updates.
	''' </summary>
	Public Const KEY_PRINTER As String = "Software\Structure\RCS8\Printer"
	''' <summary>
	''' GetPrnStyle sets these copies at its very end, whether the values came from the registry or
	''' from its defaults.
	''' </summary>
	Public pr_page_pos As Integer
	Public pr_caption_style As Integer

	''' <summary>
	''' GetPrnStyle reads this field with a default of 2. PutPrnStyle has no parameter for Gap, so
	''' it writes this field back as it stands.
	''' </summary>
	Public pr_gap_def As Integer
    ''' <summary>
    ''' GetPrnStyle reads this field with a default of 0, but PutPrnStyle writes CybebexForm from
    ''' its own optional argument rather than from this field.
    ''' </summary>
    Public pr_cybebex_form As Integer
	Public pr_page_print As Integer
	
	'部材断面構成文字列の取得
	Public Function GetMembStr(ByVal aShape As String, ByVal sp() As Double) As String
		Dim i, nMax As Integer
		Dim temp, buf As String
		
        ' The label starts with the shape name as passed, untrimmed, followed by "- ". The trimmed
        ' copy is used only to choose how many dimensions to show.
        temp = aShape & "- "

        buf = Trim(aShape)
        If buf = "L" Or buf = "2L" Then
            nMax = 2
        Else
            nMax = 3
        End If

        ' L and 2L take three dimensions (indices 0 to 2) and other shapes take four, joined with
        ' " x ". The loop stops at the first value whose FloatToStr text is empty.
        For i = 0 To nMax
            buf = FloatToStr(sp(i), 0)
            If buf = "" Then Exit For
            temp = temp & buf
            If i < nMax Then temp = temp & " x "
        Next i

		GetMembStr = temp
	End Function
	
	Sub MembEf(ByVal sp() As Double, ByVal r As Double, ByVal f As Double, ByRef ai() As Double)
		Dim a, q, b, c, w, h As Double
		
		' Cuts the area ai(0) and the moduli ai(3) and ai(4), already set by MembBH or MembHp, for
		' plate parts wider than a limit scaled by 1/√f. An f below 0.1 leaves ai() unchanged.
		If f < 0.1 Then Exit Sub
		
        b = 0.1 * sp(0)
        a = 0.1 * sp(1)
        w = 0.1 * sp(2)
        h = 0.1 * sp(3)

        q = System.Math.Sqrt(f)
		' Flange: c is the half-width beyond h·240/√f. Four flange halves each lose an area of
		' c·h.
		c = a / 2 - h * 240 / q
        If c > 0 Then
            ai(0) = ai(0) - 4 * c * h
            ai(3) = ai(3) - 2 * c * h * (b - h)
            ai(4) = ai(4) - 2 * c * h * (a - c)
        End If
		
		' b becomes the clear web depth between the flanges, less 0.2·r. r arrives unscaled, while
		' the other dimensions are scaled by 0.1.
		b = b - 2 * h - 0.2 * r
		
        ' Example: f = 235 (√f ≈ 15.33), sp(0) = 300, sp(3) = 9, sp(2) = 4.5, r = 0. Then b = 30 -
        ' 1.8 = 28.2 and w·735/√f ≈ 21.58. So c ≈ 6.62, and the area drops by about 2.98.
        c = b - w * 735 / q
        If c > 0 Then
            ai(0) = ai(0) - c * w
        End If
		
        ' The moduli use a separate, longer limit, so a web can lose area without losing modulus.
        c = b - w * 1100 / q
        If c > 0 Then
            ai(3) = ai(3) - w * c * c / 6
            ai(4) = ai(4) - c * w * w / 6
        End If
	End Sub
	
	Sub MembBH(ByVal sp() As Double, ByRef ai() As Double, Optional ByVal f As Double = 0)
		Dim c, b, a, w, h As Double
		
        ' sp(0) is the depth, sp(1) the flange width, sp(2) the web thickness and sp(3) the flange
        ' thickness, each scaled by 0.1. SteelFb multiplies ai(0) by 100 and ai(1), ai(2) by 10000
        ' to return to the sp scale.
        b = 0.1 * sp(0)
        a = 0.1 * sp(1)
        w = 0.1 * sp(2)
        h = 0.1 * sp(3)
		
		c = b - 2 * h
        ' 面積
        ai(0) = a * h * 2 + c * w
        ' 座標軸の回りの断面2次モーメント
        ai(1) = a * b * b * b / 12 - (a - w) * c * c * c / 12
        ai(2) = 2 * h * a * a * a / 12 + c * w * w * w / 12
        ' 断面係数
        ai(3) = ai(1) / (b / 2)
        ai(4) = ai(2) / (a / 2)
        ' 断面2次半径
		c = b / 6 - h
		ai(5) = h * a * a * a / 12 + c * w * w * w / 12
		ai(5) = ai(5) / (h * a + c * w)
		ai(5) = System.Math.Sqrt(ai(5))
		' 換算面積
		ai(6) = ai(0)
		' ai(6) is copied before MembEf, so it keeps the gross area while ai(0), ai(3) and ai(4)
		' may be reduced. Passing 0 as r gives no fillet allowance.
		MembEf(sp, 0, f, ai)
	End Sub
	
	Sub MembBox(ByVal sp() As Double, ByRef ai() As Double)
		Dim s, i As Double
        Dim b1, b2, w, h, ho, wo, ro, yc As Double
		
        ' sp(0) is the width s, sp(1) the height h, sp(2) the wall thickness i and sp(3) the outer
        ' corner radius wo. ro is the inner radius, wo minus the thickness.
        s = 0.1 * sp(0)
        i = 0.1 * sp(2)
        ro = 0.1 * sp(3) - i
        wo = 0.1 * sp(3)
        b1 = s - 2 * wo
        b2 = s - 2 * i
        h = 0.1 * sp(1)
        w = h - 2 * wo
        ho = h - 2 * i
        ' A corner radius above 0.001 selects the rounded-corner formulas. There, b1 and w are the
        ' flat lengths, and the four quarter-circle corners add an annulus of area (wo² - ro²)π
        ' whose centroid sits at yc. Otherwise the section is a plain outer rectangle minus the
        ' inner one.
        If wo > 0.001 Then
            ' 面積
            ai(0) = 2 * (b1 + w) * i + (wo * wo - ro * ro) * PI
            ' 座標軸の回りの断面2次モーメント
            yc = 4 * (wo * wo + ro * wo + ro * ro) / (3 * PI * (ro + wo)) + b1 / 2
            ai(1) = (w * (s * s * s - b2 * b2 * b2) + 2 * i * b1 * b1 * b1) / 12 + PI * (wo * wo - ro * ro) * yc * yc
            yc = 4 * (wo * wo + ro * wo + ro * ro) / (3 * PI * (ro + wo)) + w / 2
            ai(2) = (b1 * (h * h * h - ho * ho * ho) + 2 * i * w * w * w) / 12 + PI * (wo * wo - ro * ro) * yc * yc
            ' 断面2次半径
            ai(5) = b1 * w + 2 * ro * (b1 + w) + PI * ro * ro
        Else
            ' 面積
            ai(0) = s * h - b2 * ho
            ' 座標軸の回りの断面2次モーメント
            ai(1) = (h * s * s * s - ho * b2 * b2 * b2) / 12
            ' Example: sp = 200, 200, 9, 0 gives s = h = 20 and b2 = ho = 18.2, so the area above
            ' is 400 - 331.24 = 68.76.
            ai(2) = (s * h * h * h - b2 * ho * ho * ho) / 12
            ' 断面2次半径
            ai(5) = b2 * ho
        End If
        ' 断面係数
        ai(3) = ai(1) / (s / 2)
        ai(4) = ai(2) / (h / 2)
    End Sub
	
	Sub MembPipe(ByVal sp() As Double, ByRef ai() As Double)
		Dim d, s As Double
		
		' sp(0) is the outer diameter and sp(1) the wall thickness, so s is the inner diameter.
		' Example 100 x 5: d = 10, s = 9, area = (100 - 81)π/4 ≈ 14.92. ai(5) holds the hollow
		' inner area.
		d = 0.1 * sp(0)
		s = 0.1 * (sp(0) - 2 * sp(1))
		'面積
		ai(0) = (d * d - s * s) * PI / 4
		'座標軸の回りの断面2次モーメント
		ai(1) = (d * d * d * d - s * s * s * s) * PI / 64
		ai(2) = ai(1)
		'断面係数
		ai(3) = ai(1) / (d / 2)
		ai(4) = ai(3)
		'断面2次半径
		ai(5) = PI * s * s / 4
	End Sub
	
	Sub MembHp(ByVal sp() As Double, ByRef ai() As Double, Optional ByVal f As Double = 0)
		Dim ds, dw, dh, d1, d2, B, H, W, fr, s As Double
		
		' A fillet radius sp(4) below 0.001 falls back to MembBH. Otherwise the fillets add
		' 0.8584·fr², which is (4 - π)·fr², to the area. d1 and d2 are the offsets of that area
		' from each axis.
		If sp(4) < 0.001 Then
            MembBH(sp, ai, f)
		Else
            B = 0.1 * sp(0)
            H = 0.1 * sp(1)
            W = 0.1 * sp(2)
            dh = 0.1 * sp(3)
            fr = 0.1 * sp(4)
            ds = B - 2 * dh
            d1 = 0.5 * B - dh - 0.2234 * fr
            d2 = 0.2234 * fr + 0.5 * W
            ' 面積
            ai(0) = H * dh * 2 + ds * W + 0.8584 * fr * fr
            ' 座標軸の回りの断面2次モーメント
            ai(1) = (H * B * B * B - (H - W) * ds * ds * ds) / 12 + 0.8584 * fr * fr * d1 * d1
            ai(2) = dh * H * H * H / 6 + ds * W * W * W / 12 + 0.8584 * fr * fr * d2 * d2
            ' 断面係数
            ai(3) = ai(1) / (B / 2)
            ai(4) = ai(2) / (H / 2)
            ' 断面2次半径
            ds = B / 6 - dh
            s = H * dh + ds * W + (4 - PI) * fr * fr / 2
            dw = dh * H * H * H / 12 + ds * W * W * W / 12
            dw = dw + 0.0364 * fr * fr * fr * fr + 0.0959 * W * fr * fr * fr + 0.1073 * W * W * fr * fr
            ai(5) = System.Math.Sqrt(dw / s)
            ' 換算面積
            ai(6) = ai(0)
            ' The unscaled sp(4) is passed as r, so MembEf takes its 0.2·r fillet allowance off
            ' the clear web depth.
            MembEf(sp, sp(4), f, ai)
        End If
    End Sub
	
	'弾性横座屈耐力の計算
	Function SteelFb(ByVal ns As Integer, ByVal sp() As Double, ByVal ai() As Double, ByVal lb As Double, ByVal f1 As Double, ByVal f2 As Double, ByVal cb As Double, ByVal m2m1 As Double, Optional ByVal nOld As Integer = 0) As Double
		Dim lmdE, fb, lbmm, mp As Double
		Dim IY, Iw, j, ds, w, A, Af, Ix, D, F, fr, z As Double
		Dim L, ii, ws, s As Double
		
		' ns is the section type. For types 3, 7 and 11 a thickness sp(3) above 40, and for type
		' 12 an sp(1) above 40, switches the base stress from f1 to f2.
		fb = f1
        ' ns = 3,7,11 : FD≦40mm
        ' ns = 12 : フランジの厚さ ≦40mm
        If ns = 3 Or ns = 7 Or ns = 11 Then
            If sp(3) > 40 Then fb = f2
        ElseIf ns = 12 Then
            If sp(1) > 40 Then fb = f2
        End If
		'Eのルートの値
		lmdE = 1.291
		'弾性横座屈耐力のチェック
		If ns <= 4 And nOld > 0 And lb > 0.001 Then
            SteelFb = SteelFbOld(sp, ai, lb, fb, cb)
            Exit Function
        End If
        ' 係数 CB
        ' 片持梁，ピン支持梁のとき
        '　　CB = 1
        ' 両端ピン，両端固定梁の時
        '　　荷重作用時　　　CB = 1.3
        '　　モーメント作用時  CB = 2.3
        If (lb < 0.001) Or ns = 6 Or ns = 7 Or ns = 10 Or ns = 11 Or ns >= 13 Then
            SteelFb = fb / 1.5
        Else
            lbmm = 1000 * lb
            ' cb is ByVal, so this lower bound of 1 affects only this call.
            If cb < 1 Then cb = 1
            ' mp and the later L both come out as N·mm divided by 10⁶, so ii = √(mp/L) is
            ' dimensionless.
            mp = fb * ai(3) / 1000 'Mp/1000
            ' Y軸回りの断面2次モーメント
            IY = 10000 * ai(2)
            ' Each branch builds the warping constant Iw and the torsion constant j in the sp
            ' scale. Types 4, 5, 8 and 9 use ai(7), scaled by 10, as a distance, so the caller
            ' must fill it. Types 8 and 9 double j and add the parallel-axis term for a pair.
            If ns <= 3 Then
                ' (1)ボックス Y軸
                ds = sp(0) - sp(3)
                Iw = IY * ds * ds / 4
                j = 0.6667 * sp(1) * sp(3) * sp(3) * sp(3) + 0.33 * ds * sp(2) * sp(2) * sp(2)
            Else
                If ns = 4 Then
                    ' (2)上下１対Ｈ
                    ds = sp(0) - sp(3)
                    w = sp(1) - 1 / 2 * sp(2)
                    A = 100 * ai(0)
                    Af = 10 * ai(7)
                    Ix = 10000 * ai(1)
                    D = Af - 1 / 2 * sp(2)
                    F = 1 - ds * ds * A / (4 * Ix)
                    Iw = 1 / 4 * ds * ds * (IY + D * D * A * F)
                    j = 0.3333 * (2 * w * sp(3) * sp(3) * sp(3) + ds * sp(2) * sp(2) * sp(2))
                ElseIf ns = 5 Then
                    ' (3)上下一対溝形鋼
                    fr = sp(3)
                    ds = sp(0) - fr
                    w = sp(1) - fr
                    z = sp(2) - 1 / 2 * fr
                    A = 100 * ai(0)
                    Af = 10 * ai(7)
                    Ix = 10000 * ai(1)
                    D = Af - 1 / 2 * fr
                    F = 1 - ds * ds * A / (4 * Ix)
                    Iw = 1 / 4 * ds * ds * (IY + D * D * A * F)
                    j = 0.3333 * (2 * w + ds + 2 * z) * fr * fr * fr
                ElseIf ns = 8 Then
                    ' (4)リップ溝形（複合Ｔ）
                    ds = sp(0) - sp(3)
                    w = sp(1) - 1 / 2 * sp(2)
                    A = 100 * ai(0)
                    Af = 10 * ai(7)
                    j = 0.3333 * (2 * w * sp(3) * sp(3) * sp(3) + ds * sp(2) * sp(2) * sp(2))
                    j = 2 * j
                    IY = 2 * IY + 2 * A * Af * Af
                    Iw = IY * ds * ds / 4
                ElseIf ns = 9 Then
                    ' (5)リップ溝形（複合Ｃ）
                    fr = sp(3)
                    ds = sp(0) - fr
                    w = sp(1) - fr
                    z = sp(2) - 1 / 2 * fr
                    A = 100 * ai(0)
                    Af = 10 * ai(7)
                    j = 0.3333 * (2 * w + ds + 2 * z) * fr * fr * fr
                    j = 2 * j
                    IY = 2 * IY + 2 * A * Af * Af
                    Iw = IY * ds * ds / 4
                ElseIf ns = 12 Then
                    ' (14)円管
                    ds = sp(0)
                    w = sp(1)
                    Iw = IY * ds * ds / 4
                    j = 0.3333 * ds * w * w * w
                End If
            End If
            IY = 205000 * IY 'E=205000
            Iw = 205000 * Iw
            j = 79000 * j 'G=79000
            ' L is the elastic buckling moment, cb·√(π⁴·EIy·EIw/l⁴ + π²·EIy·GJ/l²), scaled by
            ' 10⁻⁶.
            L = PI * PI * PI * PI * IY * Iw / (lbmm * lbmm * lbmm * lbmm)
            L = L + PI * PI * IY * j / (lbmm * lbmm)
            L = cb * System.Math.Sqrt(L) * 0.000001
            ii = System.Math.Sqrt(mp / L)
            ' 片持梁のときのλmax
            ' リニアな範囲 λmax
            If cb < 1.01 Then
                ws = 0.3
            Else
                ws = 0.6 - 0.3 * m2m1
            End If
            s = 1.5 + 0.667 * (ii * ii) / (lmdE * lmdE)
            ' Example: fb = 235, cb = 1.3, m2m1 = 0 (ws = 0.6) and ii = 1.0 give s ≈ 1.900. The
            ' factor is 1 - 0.4·0.4/0.691 ≈ 0.768, so the result is ≈ 95.0. With ii = 1.5, the
            ' last branch gives 235/(2.17·2.25) ≈ 48.1.
            If ii < ws Then
                SteelFb = fb / s
            ElseIf ii < lmdE Then
                SteelFb = (1 - 0.4 * (ii - ws) / (lmdE - ws)) * fb / s
            Else
                SteelFb = fb / (2.17 * ii * ii)
            End If
        End If
    End Function
	
	Function SteelFbOld(ByVal sp() As Double, ByVal ai() As Double, ByVal lb As Double, ByVal fy As Double, ByVal c As Double) As Double
		Dim c1, fb1, f, fb2, fb As Double
		
		' Returns the larger of two estimates, capped at fy/1.5. fb1 comes from the slenderness
		' 100·lb/ai(5) and is clipped at zero. fb comes from sp(1)·sp(3) over lb·sp(0).
		c1 = fy / 1.5
		f = PI * PI * 205000 / (0.6 * fy)
        fb2 = 100 * lb / ai(5)
        fb1 = (1 - 0.4 * fb2 * fb2 / (c * f)) * c1
        If fb1 < 0 Then fb1 = 0
        f = sp(1) * sp(3)
        fb = 89000 * f / (1000 * lb * sp(0))
        If fb1 > fb Then
            fb2 = fb1
        Else
            fb2 = fb
        End If
        If fb2 > c1 Then fb2 = c1
        SteelFbOld = fb2
    End Function
	
	Function SteelFb_2C(ByVal sp() As Double, ByVal ai() As Double, ByVal lb As Double, ByVal t As Double, ByVal f As Double, ByVal c As Double, ByVal m2m1 As Double) As Double
        Dim dJ, f1, E, fe, lmd As Double

        ' Stresses are scaled by 0.01 here, and E = 205000 is on the same scale. The result
        ' is scaled back by 100. For example, f = 235 gives f1 = 1.567.
        f1 = 0.01 * f / 1.5
        E = 2050
        lb = lb * 100
        ' 組み立て梁
        fe = 2 * ai(5) + 1 / 10 * t
        fe = 2 * (ai(2) + ai(0) * fe * fe / 4)
        dJ = sp(3) * (sp(1) + sp(2) + sp(0) / 6)
        dJ = 0.02 * dJ
        lmd = lb / System.Math.Sqrt(fe / 2 / dJ)

        ' A slenderness up to 120·√c uses the parabolic formula and a larger one the elastic
        ' formula. The smaller of that value and f1 is returned, scaled back by 100.
        If lmd <= 120 * System.Math.Sqrt(c) Then
            fe = (1.1 - 0.44999999999999996 * f1 * lmd * lmd / (PI * PI * E * c)) * f1
        Else
            fe = 2 * PI * PI * E * c / (3 * lmd * lmd)
        End If

        If fe < f1 Then
            dJ = fe
        Else
            dJ = f1
        End If

        SteelFb_2C = 100 * dJ
    End Function
	'短期の許容圧縮応力度の計算
	Function SteelFc1(ByVal ns As Integer, ByVal ai() As Double, ByVal tf As Double, ByVal lx As Double, ByVal ly As Double, ByVal f1 As Double, ByVal f2 As Double, ByRef r() As Double) As Double
        Dim lmd(1), E, lambda, fc, fc1, nu As Double
        Dim i As Integer

        E = 205000
        fc = f1
        ' ns = 3,7,11 : FD > 40mm
        If ns = 3 Or ns = 7 Or ns = 11 Then If tf > 40 Then fc = f2
        ' λの値
        lambda = System.Math.Sqrt(PI * PI * E / (0.6 * fc))
        ' r() must hold at least two entries and returns the slenderness about each axis. Type 6
        ' uses ai(2) and ai(3) as its inertia pair.
        If ns <> 6 Then
            r(0) = 100 * lx / System.Math.Sqrt(ai(1) / ai(0))
            r(1) = 100 * ly / System.Math.Sqrt(ai(2) / ai(0))
        Else
            r(0) = 100 * lx / System.Math.Sqrt(ai(2) / ai(0))
            r(1) = 100 * ly / System.Math.Sqrt(ai(3) / ai(0))
        End If
		For i = 0 To 1
            ' A zero length gives fc/1.5 for that axis. The smaller of the two axis values is
            ' returned.
            If r(i) < 0.001 Then
                lmd(i) = fc / 1.5
            Else
                fc1 = r(i) * r(i) / (lambda * lambda)
                nu = 1.5 + 2 * fc1 / 3
                If r(i) <= lambda Then
                    lmd(i) = (1 - 0.4 * fc1) * fc / nu
                Else
                    lmd(i) = 0.277 * fc / fc1
                End If
            End If
		Next i
        If lmd(0) > lmd(1) Then
            SteelFc1 = lmd(1)
        Else
            SteelFc1 = lmd(0)
        End If
    End Function
	'組立材の短期の許容圧縮応力度の計算
	Function SteelFc2(ByVal ns As Integer, ByVal ai() As Double, ByVal lx As Double, ByVal ly As Double, ByVal l1 As Double, ByVal t As Double, ByVal f1 As Double, ByRef r() As Double) As Double
        Dim lmd(1), E, lambda, fc, fc1, nu As Double
        Dim r1, rx, ry, yc As Double
        Dim i As Integer

        E = 205000
        ' yc is the distance from each component's centroid to the pair's axis: ai(5) plus half
        ' the gap t, scaled by 0.1. The ns branch combines it with a component radius by the
        ' parallel-axis rule, on the axis that crosses the gap.
        yc = ai(5) + 0.1 * t / 2
        If ns < 10 Then
            r1 = System.Math.Sqrt(ai(2) / ai(0))
            rx = System.Math.Sqrt(ai(1) / ai(0))
            ry = System.Math.Sqrt(yc * yc + r1 * r1)
        ElseIf ns = 10 Then
            r1 = System.Math.Sqrt(ai(3) / ai(0))
            rx = System.Math.Sqrt(ai(1) / ai(0))
            ry = System.Math.Sqrt(yc * yc + rx * rx)
        Else
            r1 = System.Math.Sqrt(ai(2) / ai(0))
            ry = r1
            rx = System.Math.Sqrt(ai(1) / ai(0))
            rx = System.Math.Sqrt(yc * yc + rx * rx)
        End If
        ' r() needs three entries. r(2) is the slenderness of a single component over the
        ' connector spacing l1, which is scaled by 0.1.
        r(0) = 100 * lx / rx
        r(1) = 100 * ly / ry
        r(2) = 0.1 * l1 / r1
        ' When r(2) exceeds 20, it is combined as √(r² + r(2)²) into r(1) for types below 11, and
        ' into r(0) otherwise. The rest matches SteelFc1, without the f2 switch.
        If r(2) > 20 Then
            If ns < 11 Then
                r(1) = System.Math.Sqrt(r(1) * r(1) + r(2) * r(2))
            Else
                r(0) = System.Math.Sqrt(r(0) * r(0) + r(2) * r(2))
            End If
        End If
        fc = f1
        ' λの値
        lambda = System.Math.Sqrt(PI * PI * E / (0.6 * fc))
        For i = 0 To 1
            If r(i) < 0.001 Then
                lmd(i) = fc / 1.5
            Else
                fc1 = r(i) * r(i) / (lambda * lambda)
                nu = 1.5 + 2 * fc1 / 3
                If r(i) <= lambda Then
                    lmd(i) = (1 - 0.4 * fc1) * fc / nu
                Else
                    lmd(i) = 0.277 * fc / fc1
                End If
            End If
        Next i
        If lmd(0) > lmd(1) Then
            SteelFc2 = lmd(1)
        Else
            SteelFc2 = lmd(0)
        End If
    End Function
	
	Sub MembCT(ByVal sp() As Double, ByRef ai() As Double, Optional ByVal f As Double = 0)
		Dim B, H, w, t, d, yc, dy As Double
		
        ' sp(0) is the total height, sp(1) the flange width, sp(2) the stem thickness and sp(3)
        ' the flange thickness. yc is measured from the flange's outer face.
        H = 0.1 * sp(0)
        B = 0.1 * sp(1)
        w = 0.1 * sp(2)
        t = 0.1 * sp(3)
        d = H - t
        ' 面積
        ai(0) = B * t + d * w
        yc = (B * t * t / 2 + d * w * (t + d / 2)) / ai(0)
        ' 座標軸の回りの断面2次モーメント
        ai(1) = B * t * t * t / 12 + w * d * d * d / 12
        dy = yc - t / 2
        ai(1) = ai(1) + B * t * dy * dy
        dy = yc - t - d / 2
        ai(1) = ai(1) + d * w * dy * dy
        ai(2) = t * B * B * B / 12 + d * w * w * w / 12
        ' 断面係数
        ai(3) = ai(1) / (H - yc)
        ai(4) = ai(2) / (0.5 * B)
        ai(5) = yc
        ' 換算面積
        ai(6) = ai(0)
        ' Unlike MembEf, this reduction touches only ai(0), so ai(3) and ai(4) keep their gross
        ' values and ai(6) keeps the gross area. The stem limit is measured against the full
        ' height H.
        If f > 0.1 Then
            f = System.Math.Sqrt(f)
            dy = B / 2 - t * 240 / f
            If dy > 0 Then
                ai(0) = ai(0) - 2 * dy * t
            End If
            dy = H - w * 240 / f
            If dy > 0 Then
                ai(0) = ai(0) - dy * w
            End If
        End If
	End Sub
	
	'全塑性モーメントの計算
	Function SteelZp(ByVal sp() As Double) As Double
		Dim b, h, tw, tf, r As Double
		Dim s As Double
		
		b = 0.1 * sp(0)
		h = 0.1 * sp(1)
		tw = 0.1 * sp(2)
		tf = 0.1 * sp(3)
		r = 0.1 * sp(4)
		' Flanges give h·tf·(b - tf), the web gives s²·tw/4, and the last term adds the fillets.
		' Example: sp = 300, 150, 6.5, 9, 0 gives 392.85 + 129.22 ≈ 522.1.
		s = b - 2 * tf
        SteelZp = h * tf * (b - tf) + s * s * tw / 4 + 0.4292 * r * r * (s - 0.4467 * r)
    End Function
	
	'データファイル用のファイルフィルタを返す
	Function GetFilter(ByVal job As String, ByVal id1 As Integer, ByVal id2 As Integer) As String
		Dim ext As String
		
		' Example: job "X", id1 = 2, id2 = 3 gives "X(*.S03)|*.S03|", followed by the XML and
		' all-files pairs.
		ext = GetExtName(id1, id2)
        GetFilter = job & "(*." & ext & ")|*." & ext & _
                    "|XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
    End Function
	'データファイル用の拡張子を返す
	Function GetExtName(ByVal id1 As Integer, ByVal id2 As Integer) As String
		Dim S As String
		
        ' id1 = 1 gives R, 2 gives S and any other value P. id2 is padded to two digits, so 3
        ' becomes 03 while 123 stays as three digits.
        If id1 = 1 Then
            S = "R"
        ElseIf id1 = 2 Then
            S = "S"
        Else
            S = "P"
        End If

        S = S & id2.ToString("00")
        GetExtName = S
    End Function
	
	'データのIDを返す
	Function GetDataID(ByVal id1 As Integer, ByVal id2 As Integer) As Short
		' The bases 5000, 6000 and 7000 follow the same R, S, P choice as GetExtName. CShort
		' throws an OverflowException if the sum exceeds 32767.
		If id1 = 1 Then
            GetDataID = CShort(5000 + id2)
        ElseIf id1 = 2 Then
            GetDataID = CShort(6000 + id2)
		Else
            GetDataID = CShort(7000 + id2)
        End If
    End Function
	
	'3:警告
	Public Sub ShowWarning(ByVal nMsg As Integer)
		Dim S As String
		
        S = ""
        ' An unlisted number leaves S empty, and no box is shown.
        Select Case nMsg
            Case 1
                S = "これは旧版のデータです" & vbLf & _
                    "再度計算を実行して結果を確認してください"
            Case 2
                S = "印刷領域が確保できません" & vbLf & _
                    "文字サイズ・行間・余白等を小さくしてください"
            Case 3
                S = "これ以上データを追加できません"
            Case 4
                S = "データにエラーがあるために処理を続行できません"
            Case 5
                S = "この部材は登録済みです"
        End Select
        If S <> "" Then MsgBox(S, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "警告")
    End Sub
	
	'4:エラー
	Public Sub ShowError(ByVal nMsg As Integer)
		Dim S As String
		
        S = ""
        ' As in ShowWarning, an unlisted number shows nothing.
        Select Case nMsg
            Case 1
                S = "ファイルの読み込み時にエラーが発生しました"
            Case 2
                S = "このデータは互換性がありません"
            Case 3
                S = "データが選択されていません"
            Case 4
                S = "すべてのデータを削除することはできません"
            Case 5
                S = "データにエラーがあるため計算を実行できません"
            Case 6
                S = "部材長の入力がないために描画できません"
            Case 7
                S = "入力値に誤りがあります"
            Case 8
                S = "ファイルの書き込み時にエラーが発生しました"
            Case 9
                S = "杭の種別が一致しません"
            Case 10
                S = "このファイル形式は選択できません"
            Case 20
                S = "体験版では印刷は行えません"
        End Select
        If S <> "" Then MsgBox(S, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー")
    End Sub
	
	'5:確認
	Public Function ShowConfirm(ByVal nMsg As Integer) As Integer
		Dim S As String
		Dim nRes As Integer
		
        S = ""
        Select Case nMsg
            Case 1
                S = "データの保存を行わずに終了してもよろしいですか？"
            Case 2
                S = "現在のデータを破棄してもよろしいですか？"
            Case 3
                S = "選択されたデータを削除してもよろしいですか？"
            Case 4
                S = "この荷重形を削除してもよろしいですか？"
            Case 5
                S = "設定された梁種別と荷重形が一致しません" & vbLf & "この荷重形を削除してもよろしいですか？"
            Case 6
                S = "すべてのデータを削除してもよろしいですか？"
        End Select

        ' Returns 1 for Yes and 0 for No. Only message 1 adds Cancel, with No as the default, and
        ' returns -1 for Cancel or for closing the box. An unlisted number returns 1 without
        ' asking.
        If S <> "" Then
            If (nMsg <> 1) Then
                nRes = MsgBox(S, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "確認")
                If nRes = MsgBoxResult.Yes Then
                    ShowConfirm = 1
                Else
                    ShowConfirm = 0
                End If
            Else
                nRes = MsgBox(S, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "確認")
                If nRes = MsgBoxResult.Yes Then
                    ShowConfirm = 1
                ElseIf nRes = MsgBoxResult.No Then
                    ShowConfirm = 0
                Else
                    ShowConfirm = -1
                End If
            End If
        Else
            ShowConfirm = 1
        End If
    End Function
	
	'浮動小数点の比較
	Public Function CompareFloat(ByRef a As Double, ByVal b As Double) As Integer
		' Differences within ±0.001 count as equal. Otherwise b is copied into a through ByRef and
		' 1 is returned, so summing many calls both updates the fields and shows whether any
		' changed.
		If (-0.001 < a - b) And (a - b < 0.001) Then
			CompareFloat = 0
		Else
			a = b 
			CompareFloat = 1
		End If
	End Function
	
	'整数の比較
	Public Function CompareInt(ByRef a As Integer, ByVal b As Integer) As Integer
		' Same contract as CompareFloat, but with exact equality.
		If a = b Then
			CompareInt = 0
		Else
			a = b 
			CompareInt = 1
		End If
	End Function
	
	'一時ファイル名の取得
	Public Function GetTempFile(ByVal id1 As Integer, ByVal id2 As Integer) As String
		Dim PathName As String
        Dim data_id As Integer

        ' Example: id1 = 2, id2 = 3 gives _203.Tmp in the user's temp folder. Names stay distinct
        ' while id2 is between 0 and 99.
        data_id = 100 * id1 + id2
        PathName = System.IO.Path.GetTempPath
        If Right(PathName, 1) <> "\" Then PathName = PathName & "\"
        GetTempFile = PathName & "_" & CStr(data_id) & ".Tmp"
    End Function
	
	<Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
	Public Function ReadOldString(ByVal fn As Integer, ByVal nLen As Integer, Optional ByVal NoBlank As Integer = 0) As String
		Dim head, nDelimit As Integer
        LendFile(Reflection.Assembly.GetCallingAssembly(), fn)
		Dim buf, temp As String
		
		temp = ""
        buf = "1"
        ' Reads a fixed-width field of nLen characters at the current position. The text ends at
        ' the first backslash, and reading the last character into the one-character buf moves the
        ' position past the field for the next read.
        head = Seek(fn)
        temp = New String(" "c, nLen - 1)
        FileGet(fn, temp, head)
        nDelimit = InStr(temp, "\")
        If nDelimit > 0 Then
            temp = Left(temp, nDelimit - 1)
        End If
		FileGet(fn, buf, head + nLen - 1)
		If temp = "" And NoBlank = 1 Then temp = "-"
        ReadOldString = temp
        LendFile(Nothing, fn)
    End Function
	<Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
	Public Sub WriteOldString(ByVal fn As Integer, ByVal nLen As Integer, ByVal buf As String, ByVal head As Integer)
        LendFile(Reflection.Assembly.GetCallingAssembly(), fn)
		' A negative head writes at the current position. A backslash ends the trimmed text and is
		' also placed at the field's last character, which is the layout ReadOldString reads.
		If head < 0 Then head = Seek(fn)
		buf = Trim(buf) & "\"
		FilePut(fn, buf, head)
        FilePut(fn, "\", head + nLen - 1)
        LendFile(Nothing, fn)
    End Sub
	
	'印刷のスタイルを取得する
	Public Sub GetPrnStyle(ByRef pr_fname As Integer, ByRef pr_fsize1 As Integer, ByRef pr_fsize2 As Integer, ByRef left_margin As Integer, ByRef right_margin As Integer, ByRef top_margin As Integer, ByRef bottom_margin As Integer, ByRef centering As Integer, ByRef section_style As Integer, ByRef section_space As Integer, ByRef page_print As Integer, ByRef page_pos As Integer, ByRef line_space As Integer, ByRef caption_style As Integer, ByRef line_width As Integer)

        Try
            Dim RegKey As RegistryKey
            ' If the key is absent, OpenSubKey returns Nothing and the first GetValue throws.
            ' That, or a value CInt cannot convert, reaches Catch, which applies the same defaults
            ' as the GetValue fallbacks and overwrites anything read before the failure.
            RegKey = Registry.CurrentUser.OpenSubKey(KEY_PRINTER, True)

            pr_fname = CInt(RegKey.GetValue("FontName", 0))
            pr_fsize1 = CInt(RegKey.GetValue("FontSize1", 1))
            pr_fsize2 = CInt(RegKey.GetValue("FontSize2", 1))
            left_margin = CInt(RegKey.GetValue("LeftMargin", 15))
            right_margin = CInt(RegKey.GetValue("RightMargin", 15))
            top_margin = CInt(RegKey.GetValue("TopMargin", 15))
            bottom_margin = CInt(RegKey.GetValue("BottomMargin", 15))
            centering = CInt(RegKey.GetValue("Centering", 0))
            section_style = CInt(RegKey.GetValue("SectionStyle", 0))
            section_space = CInt(RegKey.GetValue("SectionSpace", 10))

            page_print = CInt(RegKey.GetValue("PagePrint", 1))
            page_pos = CInt(RegKey.GetValue("PagePos", 0))
            ' PagePos values above 3 fall back to 0.
            If page_pos > 3 Then page_pos = 0
            line_space = CInt(RegKey.GetValue("LineSpace", 1))
            caption_style = CInt(RegKey.GetValue("CaptionStyle", 1))
            line_width = CInt(RegKey.GetValue("LineWidth", 1))

            pr_gap_def = CInt(RegKey.GetValue("Gap", 2))
            pr_cybebex_form = CInt(RegKey.GetValue("CybebexForm", 0))
            RegKey.Close()
        Catch
            pr_fname = 0
            pr_fsize1 = 1
            pr_fsize2 = 1
            left_margin = 15
            right_margin = 15
            top_margin = 15
            bottom_margin = 15
            centering = 0
            section_style = 0
            section_space = 10

            page_print = 1
            page_pos = 0
            line_space = 1
            caption_style = 1
            line_width = 1

            pr_gap_def = 2
            pr_cybebex_form = 0
        End Try

        ' These copies are made after Try/Catch, so they follow whichever path ran.
        pr_page_print = page_print
        pr_page_pos = page_pos
        pr_caption_style = caption_style

    End Sub
	
	'印刷のスタイルを設定する
	Public Sub PutPrnStyle(ByVal pr_fname As Integer, ByVal pr_fsize1 As Integer, ByVal pr_fsize2 As Integer, ByVal left_margin As Integer, ByVal right_margin As Integer, ByVal top_margin As Integer, ByVal bottom_margin As Integer, ByVal centering As Integer, ByVal section_style As Integer, ByVal section_space As Integer, ByVal page_print As Integer, ByVal page_pos As Integer, ByVal line_space As Integer, ByVal caption_style As Integer, ByVal line_width As Integer, Optional ByVal cybebex_form As Integer = -1, Optional ByVal new_page As Integer = -1)
        Dim RegKey As RegistryKey

        ' CreateSubKey opens the key or creates it. The two optional values are written only when
        ' they are not -1, which leaves any earlier registry value in place.
        RegKey = Registry.CurrentUser.CreateSubKey(KEY_PRINTER)
        RegKey.SetValue("FontName", pr_fname)
        RegKey.SetValue("FontSize1", pr_fsize1)
        RegKey.SetValue("FontSize2", pr_fsize2)

        RegKey.SetValue("LineSpace", line_space)
        RegKey.SetValue("LeftMargin", left_margin)
        RegKey.SetValue("RightMargin", right_margin)
        RegKey.SetValue("TopMargin", top_margin)
        RegKey.SetValue("BottomMargin", bottom_margin)
        RegKey.SetValue("Centering", centering)
        RegKey.SetValue("SectionStyle", section_style)
        RegKey.SetValue("SectionSpace", section_space)

        RegKey.SetValue("PagePrint", page_print)
        RegKey.SetValue("PagePos", page_pos)
        RegKey.SetValue("CaptionStyle", caption_style)
        RegKey.SetValue("LineWidth", line_width)

        RegKey.SetValue("Gap", pr_gap_def)
        If cybebex_form <> -1 Then
            RegKey.SetValue("CybebexForm", cybebex_form)
        End If
        If new_page <> -1 Then
            RegKey.SetValue("NewPage", new_page)
        End If
        RegKey.Close()
    End Sub

End Module
