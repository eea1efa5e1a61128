' Checks deck-floor slab input, computes stress ratios and deflections, prints them with a scaled
' cross-section sketch, and saves or loads one record as XML. Everything passes through shared
' arrays: datf holds numeric input, dati holds integer choices, and resf receives results. DoCalc
' validates the input and writes resf by running the construction-stage check and then one
' normal-stage routine picked by dati(0). PrintData and WriteXml only read these arrays, so they
' show current results only after a DoCalc that returned 1. ReadXml fills datf, dati and title
' from a record.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Module modMain
	
	Public Const JOB_NAME As String = "デッキ床の設計"
	Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 9

    ''' <summary>
    ''' Array bounds, not element counts: a VB array declared with (n) holds n+1 elements, so datf
    ''' has slots 0..21, dati 0..9 and resf 0..27.
    ''' </summary>
    Public Const A_DATF As Integer = 21
	Public Const A_DATI As Integer = 9
	Public Const A_RESF As Integer = 27
	Public Const CONTENTS_ID As Integer = 6
	
	''' <summary>
	''' Indices 0 and 1 are the deck allowable stresses, chosen by dati(4); DoCalc uses one tenth of
	''' them, e.g. 135 becomes 13.5. Indices 2 and 3 are the paired values printed as "F値" through
	''' dati(4)+2.
	''' </summary>
	Private deck_si() As Integer = New Integer() {135, 155, 205, 235}
	''' <summary>
	''' Multiplied by 10 before every deflection formula.
	''' </summary>
	Private STEEL_E As Double = 2.05
	
	''' <summary>
	''' CalcType3 reads only indices 0, 2 and 6.
	''' </summary>
	Private bar_si() As Integer = New Integer() {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
	''' <summary>
	''' bar_d_c and bar_at are parallel arrays indexed by the bar-size choice dati(3); bar_at is the
	''' area of one bar, which is multiplied by the bar count dati(2).
	''' </summary>
	Private bar_d_c() As String = New String() {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
	Private bar_at() As Double = New Double() {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
	Private bar_m_c() As String = New String() {"SD295", "SD345", "SD390"}
	
	''' <summary>
	''' datf slots, per the XML tags: 0 H, 1 B (rib pitch), 2 b, 3 b1, 4 t, 5 A, 6 y, 7 I, 8 Ze1, 9
	''' Ze2, 10 S (concrete depth), 11 Fc, 12 unit weight, 13 span L in m, 14 finish load, 15 normal
	''' live load, 16 construction load, 17 rd.
	''' </summary>
	Public datf(A_DATF) As Double
	''' <summary>
	''' dati slots: 0 slab type (0, 1 or other), 1 span condition (0 simple, 1 two-span, other three
	''' or more), 2 bar count, 3 bar size index, 4 deck strength index, 5 bar material index.
	''' </summary>
	Public dati(A_DATI) As Integer
	Public resf(A_RESF) As Double
	Public title As String
	''' <summary>
	''' -1 until DoCalc first runs; DoCalc sets 0 when input passes, or a code from 1 to 7 when it
	''' fails.
	''' </summary>
	Public err_num As Integer = -1
	
	Public Sub Main()
        ' The user check runs before any form is created; when it fails, the application exits
        ' without showing a window.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
			System.Windows.Forms.Application.Exit()
			Exit Sub
		End If
		
		' Visual styles must be enabled before Run creates the main form.
		System.Windows.Forms.Application.EnableVisualStyles()
		System.Windows.Forms.Application.Run(New frmMain)
		
	End Sub
	
	'===============================================================================
	'  機能 :確認クリックイベント
	'  引数 :なし
	'      :err No.
	' 戻値 :0=error  1=ok
	'===============================================================================
	Function DoCalc() As Integer
		
		Dim i As Integer
		Dim fc_s As Double
		Dim ze_s As Double
		Dim w_c As Double
		
		' err_num and all 28 result slots are reset, so a failed or shortened calculation leaves
		' zeros instead of the previous results.
		err_num = 0
		
		For i = 0 To A_RESF
			resf(i) = 0
		Next 
		
        'Start Err
        For i = 0 To 13

            ' Slots 0–9 and 13 must be at least 0.001. Slots 10–12 (concrete depth, Fc, unit
            ' weight) are checked only when dati(0) < 2. The loop does not stop at the first
            ' failure, so the last failing slot sets the code: datf(3)=0 and datf(11)=0 with
            ' dati(0)=0 give err_num 4.
            If ((i <= 9 Or i = 13) And (datf(i) < 0.001)) Then

                If i <= 9 Then
                    err_num = 1
                Else
                    err_num = 2
                End If

            ElseIf (i >= 10 And i <= 12 And dati(0) < 2) Then
                If (datf(i) < 0.001) Then
                    Select Case i
                        Case 10
                            err_num = 3
                        Case 11
                            err_num = 4
                        Case 12
                            err_num = 5
                    End Select
                End If
            End If

        Next i

		' DoCalc is never assigned on this path, so it returns 0.
		If (err_num > 0) Then
			Exit Function
        End If

		'End Err
		
        '施工時未考慮チェック
        If (dati(0) = 1 And (dati(2) = 0 Or datf(17) < 0.1)) Then
			
            ' For slab type 1, both a bar count and a bar depth rd of at least 0.1 are required.
            ' Code 6 takes priority over code 7 when both are missing.
            If (dati(2) = 0) Then
                err_num = 6
            Else
                err_num = 7
            End If
			
			Exit Function
		End If
		
		' Any nonzero dati(4) selects index 1, giving fc_s 15.5; zero gives 13.5.
		If (dati(4) = 0) Then
			fc_s = deck_si(0) * 0.1
		Else
			fc_s = deck_si(1) * 0.1
		End If
		
		If (datf(10) > 0.1) Then
			
			' This is an equivalent concrete thickness: one tenth of the topping depth plus the
			' rib area H*(b+b1)/2 spread over pitch B. It is then multiplied by 0.01 times the
			' unit weight. Example: S=80, H=50, b=60, b1=40, B=200 gives 8 + 1.25 = 9.25, and 9.25
			' × 0.23 = 2.1275.
			w_c = 0.1 * datf(10) + 0.1 * (datf(0) * (datf(2) + datf(3)) / 2) / datf(1)
			w_c = 0.01 * datf(12) * w_c
			
		Else
			w_c = 0
		End If
		
		ze_s = 0.0077 * datf(5)
		' resf(0) is the dead load (concrete plus deck weight). It is printed and written as the
		' fixed load.
		resf(0) = w_c + ze_s
		
        ' The construction stage is always checked, on the deck alone, with the construction load
        ' added. It fills resf 1–4, 10, 13 and 14. The normal-stage routines below write other
        ' slots, so the order does not overwrite these.
        Call CalcType1(fc_s, resf(0) + datf(16), 0)

        If (dati(0) = 0) Then
            Call CalcType2(fc_s)
        ElseIf (dati(0) = 1) Then
            Call CalcType3()
        Else
            ' Any dati(0) other than 0 or 1 checks the bare deck again for the normal stage, with
            ' finish and live load added to the dead load.
            Call CalcType1(fc_s, resf(0) + datf(14) + datf(15), 1)
        End If

        ' DoCalc returns 1 whenever validation passed, even if CalcType3 leaves early and its
        ' normal-stage slots stay zero.
        DoCalc = 1
        Exit Function

	End Function
	
	''' <summary>
	''' Treats the deck as a beam under area load w over span datf(13). lc=0 is the construction
	''' stage: the allowable stress is raised 1.5 times and results start at resf(1). lc=1 is the
	''' normal stage, with results from resf(6). The four slots from r_idx hold the positive-moment
	''' ratio, the negative-moment ratio, the deflection, and span divided by deflection.
	''' </summary>
	Private Sub CalcType1(ByVal f As Double, ByVal w As Double, ByVal lc As Integer)
		
		Dim ft As Double '許容応力度
		Dim alpha As Double
		Dim a As Double
		Dim r_idx As Integer
		Dim lx As Double
		Dim mu As Double
		Dim mv As Double
		Dim e As Double
		Dim ss As Double
		
		mv = 0 '側面の分布モーメント（埋め込み用）
		alpha = 1
		ft = f
		
		If (lc = 0) Then
			' Example: fc_s 13.5 becomes ft 20.25 for the construction check.
			ft = 1.5 * ft
			r_idx = 1
			resf(10) = w
		Else
			r_idx = 6
			resf(11) = w
		End If
		
		lx = datf(13)
		a = 1
		
		' Moment coefficients: simple span wL²/8 with mv left at 0, so the negative ratio is 0.
		' Two-span uses wL²/16 positive and twice that negative. Three or more spans use 0.08wL²
		' and wL²/10. Example: w=2, L=3, simple span gives mu = 2.25.
		If (dati(1) = 0) Then
			
			'単純梁
			mu = a * w * lx * lx / 8
			
		ElseIf (dati(1) = 1) Then
			
			'二連梁
			mu = a * w * lx * lx / 16
			mv = 2 * mu
			
		Else
			
			'三連梁以上
			mu = 8 * a * w * lx * lx / 100
			mv = a * w * lx * lx / 10
			
		End If
		
		' Positive moment uses Ze1 (datf(8)) and negative moment uses Ze2 (datf(9)); a is always
		' 1.
		resf(r_idx) = 100 * mu / datf(8) / ft '検定比
		
		resf(r_idx + 1) = 100 * mv / datf(9) / ft '負配分応力度

        ' Deflection is increased when B − b1 > 50t. Example: B=200, b1=40, t=1.2 gives 160 > 60,
        ' so alpha becomes 1.2 (construction) or 1.16 (normal).
        If (datf(1) - datf(3) > 50 * datf(4)) Then
            '変形の割り増し
            If (lc = 0) Then
                alpha = 1.2
            Else
                alpha = 1.16
            End If
        End If

		' These conversions must come after the moments, which use the span in metres.
		lx = 100 * lx '変位量計算用 長さcmに
		w = 0.00001 * w '荷重kg/cm2
		
		'面外
		ss = datf(7)
		e = 10 * STEEL_E
		' Deflection coefficients are 5/384 for simple, 1/185 for two-span, and 1/145 for three or
		' more spans.
		If (dati(1) = 0) Then
			'単純梁
			resf(r_idx + 2) = alpha * 5 * w * lx * lx * lx * lx / (384 * e * ss)
		ElseIf (dati(1) = 1) Then
			resf(r_idx + 2) = alpha * w * lx * lx * lx * lx / (185 * e * ss)
		Else
			resf(r_idx + 2) = alpha * w * lx * lx * lx * lx / (145 * e * ss)
		End If
		' This is span in cm over deflection, shown as "1/n". Example: L=3 m and a deflection of
		' 0.6 give 300/0.6 = 500.
		resf(r_idx + 3) = 100 * datf(13) / resf(r_idx + 2)
		
		If (lc = 0) Then
			resf(13) = mu
			resf(14) = mv
		Else
			' The normal stage also copies the deck's Ze1, Ze2 and I, because PrintData and
			' WriteXml read those slots for every slab type.
			resf(15) = mu
			resf(16) = mv
			resf(17) = datf(8) 'ze1
			resf(18) = datf(9) 'ze2
			resf(22) = datf(7) 'I0
		End If
		
	End Sub
	
	''' <summary>
	''' Normal-stage check for slab type 0. It uses a transformed section (ratio N=15) of topping
	''' concrete and deck steel over one rib pitch. Positive moment uses a cracked section under
	''' dead, finish and live load. Negative moment uses a fully effective section under finish and
	''' live load only. Deflection is computed last.
	''' </summary>
	Private Sub CalcType2(ByVal ft As Double)
		
		Dim S As Double
		Dim Sh As Double
		Dim Ss As Double
		Dim sd As Double
		Dim Se As Double
		Dim B As Double
		Dim Sc As Double
		Dim St As Double
		Dim C As Double
		Dim X As Double
		Dim M As Double
		Dim N As Double
		Dim N1 As Double
		Dim I1 As Double
		Dim A1 As Double
		Dim lx As Double
		Dim e As Double
		Dim Smax As Double
		Dim ze As Double
		Dim Mu As Double
		
		N = 15
		sd = 0.1 * datf(1) 'mm
		Ss = 0.1 * datf(3)
		Sh = 0.1 * datf(0)
		B = 0.1 * datf(10)
		A1 = datf(5) * sd / 100
		I1 = datf(7) * sd / 100
		C = datf(6) + 0.1 * datf(10)
		
		' Positive root of sd·X²/2 = N·A1·(C−X), the neutral axis when only the topping is in
		' compression.
		X = (-N * A1 + Math.Sqrt(N * N * A1 * A1 + 2 * N * sd * A1 * C)) / sd
		
		If (X < 0.1 * datf(10)) Then
			
			Sc = sd * X * X * X / 3
			St = N * I1 + N * A1 * (C - X) * (C - X)
			
		Else
			
			' When the axis falls below the topping, the rib width Ss joins the compression zone.
			' This gives Ss·X² + 2M·X − N1 = 0, whose positive root is the next line.
			M = B * (sd - Ss) + N * A1
			N1 = B * B * (sd - Ss) + 2 * N * A1 * C
			X = (-M + Math.Sqrt(M * M + Ss * N1)) / Ss
			
			M = X - B / 2
			N1 = X - B
			
			Sc = sd * B * B * B / 12 + sd * B * M * M + Ss * N1 * N1 * N1 / 3
			St = N * I1 + N * A1 * (C - X) * (C - X)
			
		End If
		
		' Se is the transformed inertia converted back to per metre. Smax is the modulus at the
		' concrete top. ze is the modulus at the deck bottom, depth Sh+B, expressed in steel terms
		' by dividing by N.
		Se = (Sc + St) * 100 / sd
		Smax = Se / X
		ze = Se / (N * (Sh + B - X))
		
		S = resf(0) + datf(14) + datf(15) 'N
		
		lx = datf(13)
		' Positive moment is always taken as simple span, whatever dati(1) says.
		Mu = S * lx * lx / 8
		
		' M is reused here as the concrete allowable, Fc/3 scaled by 0.1. resf(6) checks deck
		' tension against ft, and resf(5) checks concrete compression.
		M = 0.1 * datf(11)
		
		resf(6) = 100 * Mu / ze / ft 'Sr
		resf(5) = 100 * Mu / Smax / (M / 3) 'Sc
		resf(11) = S
		resf(15) = Mu
		resf(17) = ze
		resf(18) = Smax
		
		'全圧縮のときの断面係数 Z
		
		Ss = 0.1 * (datf(2) + datf(3)) / 2
		
		' Centroid depth of the fully effective section: topping at B/2, rib at B+Sh/2 using the
		' averaged width, and transformed deck at C.
		X = (sd * B * B / 2 + Sh * Ss * (B + Sh / 2) + N * A1 * C) / (sd * B + Sh * Ss + N * A1)
		M = X - B / 2
		N1 = B + Sh / 2 - X
		' Parallel-axis sum of topping, rib and transformed deck about X.
		Sc = sd * B * B * B / 12 + sd * B * M * M + Ss * Sh * Sh * Sh / 12 + Ss * Sh * N1 * N1
		Sc = Sc + N * (I1 + A1 * (C - X) * (C - X))
		
		Sc = Sc * 100 / sd
		
		ze = Sc / X
		
		S = datf(14) + datf(15) 'N
		
		' Negative moment is wL²/12 using finish and live load only; dead load is excluded.
		' resf(20) is the top-fibre tension stress.
		Mu = S * lx * lx / 12
		
		resf(20) = 1000 * Mu / ze
		
		' resf(21) holds the allowable concrete tension 0.62·√Fc in N/mm2; Fc=21 gives 2.84.
		resf(21) = 0.62 * Math.Sqrt(datf(11))
		
		resf(7) = resf(20) / resf(21)
		
		resf(12) = S
		resf(16) = Mu
		resf(19) = ze
		
		'面外
		N = 15
		' Deflection load also excludes dead load. Dividing Se by N returns the inertia in steel
		' terms. 7.5/384 is 1.5 × 5/384, matching the factor 1.5 printed in PrintData.
		S = 0.00001 * (datf(14) + datf(15)) 'kg
		lx = 100 * lx
		e = 10 * STEEL_E
		Se = Se / N
		resf(8) = 7.5 * S * lx * lx * lx * lx / (384 * e * Se)
		resf(9) = lx / resf(8)
		resf(22) = Se
		
		' Span over total depth H+S, both in mm, printed as "t/lx = 1/n". Example: L=3, H=50, S=80
		' gives 3000/130 ≈ 23. The guard skips a zero depth.
		If (datf(0) + datf(10) > 0.001) Then
			resf(23) = 1000 * datf(13) / (datf(0) + datf(10))
		End If
		
	End Sub
	
	''' <summary>
	''' Normal-stage check for slab type 1. It follows CalcType2, but the tension member is the
	''' reinforcing bars at depth rd instead of the deck. The deck's own inertia is added only for
	''' deflection.
	''' </summary>
	Private Sub CalcType3()
		
		Dim S As Double
		Dim Sh As Double
		Dim Ss As Double
		Dim sd As Double
		Dim Se As Double
		Dim B As Double
		Dim Sc As Double
		Dim St As Double
		Dim C As Double
		Dim X As Double
		Dim M As Double
		Dim N As Double
		Dim N1 As Double
		Dim I1 As Double
		Dim A1 As Double
		Dim lx As Double
		Dim e As Double
		Dim Smax As Double
		Dim i As Double
		Dim yg As Double
		Dim ze As Double
		Dim Mu As Double
		Dim Fs As Double
		Dim rd As Double
		
		N = 15
		' Total bar area in cm². Example: D13 (127) × 5 bars gives 6.35.
		C = 0.01 * bar_at(dati(3)) * dati(2)
		
		' Bar allowable: material 0 gives 195. Any other material gives 215 for sizes below index
		' 6 (D10–D25), else 195. The 0.1 scaling makes these 19.5 or 21.5.
		If (dati(5) = 0) Then
			Fs = bar_si(0)
		Else
			If (dati(3) < 6) Then
				Fs = bar_si(2)
			Else
				Fs = bar_si(6)
			End If
		End If
		
		Fs = 0.1 * Fs
		sd = 0.1 * datf(1) 'mm
		Ss = 0.1 * datf(3)
		Sh = 0.1 * datf(0)
		B = 0.1 * datf(10)
		rd = 0.1 * datf(17)
		
		' Same quadratic as CalcType2, with bar area C acting at depth rd.
		X = (-N * C + Math.Sqrt(N * N * C * C + 2 * N * sd * C * rd)) / sd
		
		If (X < 0.1 * datf(10)) Then
			
			Sc = sd * X * X * X / 3
			St = N * C * (rd - X) * (rd - X)
			
		Else
			
			M = B * (sd - Ss) + N * C
			N1 = B * B * (sd - Ss) + 2 * N * C * rd
			X = (-M + Math.Sqrt(M * M + Ss * N1)) / Ss
			
			M = X - B / 2
			N1 = X - B
			
			Sc = sd * B * B * B / 12 + sd * B * M * M + Ss * N1 * N1 * N1 / 3
			St = N * C * (rd - X) * (rd - X)
			
		End If
		
		' If the neutral axis reaches the bars, ze would divide by zero or a negative depth. The
		' routine stops, leaving the normal-stage slots at the zeros set by DoCalc.
		If (rd - X < 0.001) Then
			Exit Sub
		End If
		
		Se = (Sc + St) * 100 / sd
		Smax = Se / X
		ze = Se / (N * (rd - X))
		
		S = resf(0) + datf(14) + datf(15) 'N
		
		lx = datf(13)
		Mu = S * lx * lx / 8
		
		M = 0.1 * datf(11)
		
		resf(5) = 100 * Mu / Smax / (M / 3) 'Sc
		resf(6) = 100 * Mu / ze / Fs 'Sr
		resf(11) = S
		resf(15) = Mu
		resf(17) = ze
		resf(18) = Smax
		
		'全圧縮のときの断面係数 Z
		
		Ss = 0.1 * (datf(2) + datf(3)) / 2
		
		' A1, I1 and i are reused as topping area, rib area and rib centroid depth. The rib
		' centroid is B + Sh·b/(b+b1).
		A1 = sd * B
		I1 = Ss * Sh
		i = B + Sh * datf(2) / (datf(2) + datf(3))
		
		yg = (A1 * B / 2 + I1 * i) / (A1 + I1)
		
		Sc = sd * B * B * B / 12 + A1 * (yg - B / 2) * (yg - B / 2)
		Sc = Sc + Ss * Sh * Sh * Sh / 12 + I1 * (i - yg) * (i - yg)
		
		' The concrete centroid yg is shifted to X once the transformed bars at rd are added. St
		' is then the whole inertia about X.
		X = ((A1 + I1) * yg + N * C * rd) / (A1 + I1 + N * C)
		
		St = Sc + (A1 + I1) * (yg - X) * (yg - X) + N * C * (X - rd) * (X - rd)
		
		St = St * 100 / sd
		
		ze = St / X
		
		S = datf(14) + datf(15) 'N
		
		Mu = S * lx * lx / 12
		
		resf(20) = 1000 * Mu / ze
		
		resf(21) = 0.62 * Math.Sqrt(datf(11))
		
		resf(7) = resf(20) / resf(21)
		
		resf(12) = S
		resf(16) = Mu
		resf(19) = ze
		
		'面外
		N = 15
		S = 0.00001 * (datf(14) + datf(15)) 'kg
		lx = 100 * lx
		e = 10 * STEEL_E
		
		' Deflection inertia is the cracked section in steel terms plus the deck's own I.
		Ss = Se / N + datf(7)
		
		resf(8) = 7.5 * S * lx * lx * lx * lx / (384 * e * Ss)
		resf(9) = lx / resf(8)
		resf(22) = Ss
		
	End Sub
	
	'データの表示
	Public Sub PrintData(ByVal g As System.Drawing.Graphics)
		
		' Lays out the results page. An input summary comes first, with row position moji_drop
		' passed through Inc. Then come the construction and normal checks and the section sketch.
		' Everything is read from datf, dati and resf, so DoCalc must have run first.
		Dim moji_drop As Single
		Dim font_1 As System.Drawing.Font
        Dim font_m As System.Drawing.Font
		Dim mj_sp As Single
		Dim s(3) As String
		Dim y As Single
	
		' Text uses unit scale; the sketch below sets its own scale.
		pr_scale_x = 1
		pr_scale_y = 1
		
		font_1 = New System.Drawing.Font(pr_font_name, pr_font_size1)
		font_m = New System.Drawing.Font("ＭＳ ゴシック", pr_font_size1)
		
		PrintTitle(g, title, 0)

        Call PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        mj_sp = 37
        moji_drop = 0
        s(0) = "設計条件："

        If (dati(0) = 0) Then
            s(1) = "合成スラブ"
        ElseIf (dati(0) = 1) Then
            s(1) = "複合スラブ"
        Else
            s(1) = "構造スラブ"
        End If

        Call Print_2(g, font_1, Inc(moji_drop), 2, s(0) & s(1), mj_sp, _
            "デッキプレートの性能 (幅1mあたり)")

        s(0) = "スパン長：" & datf(13).ToString("##0.00") & "m"

        If (dati(0) = 0) Then
            s(0) = s(0) & ", t/lx = 1/" & resf(23).ToString("#####0")
        End If

        s(1) = "A = " & FloatToStr(datf(5), 0) & "cm2"
        s(2) = ", I = " & FloatToStr(datf(7), 0) & "cm4"
        s(3) = ", y = " & FloatToStr(datf(6), 0) & "cm"

        Call Print_2(g, font_1, Inc(moji_drop), 2, s(0), mj_sp + 2, s(1) & s(2) & s(3))

        s(0) = "Ze+ = " & FloatToStr(datf(8), 0) & "cm3"
        s(1) = ", Ze- = " & FloatToStr(datf(9), 0) & "cm3"
        Call Print_1(g, font_1, Inc(moji_drop), mj_sp + 2, s(0) & s(1))

        ' The raw deck_si value is printed, not the tenth used in calculation. Indexing with
        ' dati(4)+2 assumes dati(4) is 0 or 1.
        s(0) = "ft = " & deck_si(dati(4)) & "N/mm2"
        s(1) = " ( F値 " & deck_si(dati(4) + 2) & " )"

        Call Print_1(g, font_1, Inc(moji_drop), mj_sp + 2, s(0) & s(1))

        If (datf(10) > 0.1) Then
            s(0) = "コンクリート Fc" & datf(11).ToString("###0")
            s(1) = ", 単位重量：" & FloatToStr(datf(12), 0) & "kN/m3"
            Call Print_1(g, font_1, Inc(moji_drop), mj_sp, s(0) & s(1))
        End If

        If (dati(0) = 1) Then
            s(0) = "鉄筋 " & dati(2) & "-" & bar_d_c(dati(3))
            s(0) = s(0) & " (" & bar_m_c(dati(5)) & ")"
            Call Print_1(g, font_1, Inc(moji_drop), mj_sp, s(0))
        End If

        s(0) = "固定荷重：" & resf(0).ToString("##0.00") & "kN/m2( 仕上重量 "
        If (datf(14) > 0.1) Then
            s(0) = s(0) & datf(14).ToString("##0.00")
        Else
            s(0) = s(0) & "0"
        End If
        s(0) = s(0) & "kN/m2 )"
        Call Print_1(g, font_1, Inc(moji_drop), mj_sp, s(0))

        s(1) = "積載荷重 常時：" & datf(15).ToString("##0.00") & "kN/m2"
        s(2) = ", 施工時：" & datf(16).ToString("##0.00") & "kN/m2"
        Call Print_1(g, font_1, Inc(moji_drop), mj_sp, s(1) & s(2))

        ' The construction block starts at fixed row 9, however many optional concrete and bar
        ' rows were printed above. Its heading and span note share that row.
        moji_drop = 9

        Call Print_1(g, font_m, moji_drop, 2, "施工時の検定")

        ' Any dati(1) other than 0 prints the two-span label. The negative-moment part is added
        ' only when dati(1) = 1.
        If (dati(1) = 0) Then
            s(0) = "( 単純梁として計算 )"
        Else
            s(0) = "( 二連梁として計算 )"
        End If
        Call Print_1(g, font_1, moji_drop, 16, s(0))

        s(0) = "w = " & resf(10).ToString("##0.00") & "kN/m2"
        s(0) = s(0) & ", M+ = " & resf(13).ToString("##0.0") & "kN･m"
        s(1) = " → σt/ft = " & resf(1).ToString("##0.00")

        If (dati(1) = 1) Then
            s(2) = ", M- = " & resf(14).ToString("##0.0") & "kN･m"
            s(2) = s(2) & " → σt/ft = " & resf(2).ToString("##0.00")
        Else
            s(2) = ""
        End If

        Call Print_1(g, font_1, Inc(moji_drop), 2.5, s(0) & s(1) & s(2))

        s(0) = "変位量 " & (10 * resf(3)).ToString("##0.0") & "mm = 1/"
        ' Ratios above 10000 print as 9999 to keep the field width.
        If resf(4) > 10000 Then
            s(0) = s(0) & "9999"
        Else
            s(0) = s(0) & resf(4).ToString("####0")
        End If

        Call Print_1(g, font_1, Inc(moji_drop), 2, s(0))


        Call Print_1(g, font_m, Inc(moji_drop), 2, "常時の検定")

        '正曲げ
        s(0) = "正曲げ w = " & resf(11).ToString("##0.00") & "kN/m2"
        s(0) = s(0) & ", M = " & resf(15).ToString("##0.0") & "kN･m"

        s(1) = "→ σt/ft = " & resf(6).ToString("##0.00")

        s(2) = resf(17).ToString("#####0")
        ' Type 2 shows the deck's own Ze1 copied by CalcType1; the other types show the cracked
        ' modulus.
        If (dati(0) = 2) Then
            s(2) = " ( Z = " & s(2)
        Else
            s(2) = " ( cZt = " & s(2)
        End If
        s(2) = s(2) & "cm3 )"

        Call Print_2(g, font_1, Inc(moji_drop), 2, s(0), 40, s(1) & s(2))

        ' Types 0 and 1 show concrete compression and the negative-moment stress against its
        ' allowable, with the comparison sign. Type 2 shows a negative ratio only for two-span
        ' decks, using Ze2 in resf(18).
        If (dati(0) < 2) Then

            s(0) = "→ σc/fc = " & resf(5).ToString("##0.00")
            s(1) = " ( cZc = " & resf(18).ToString("#####0") & "cm3 )"
            Call Print_1(g, font_1, Inc(moji_drop), 40, s(0) & s(1))

            '負曲げ
            s(0) = "負曲げ w = " & resf(12).ToString("##0.00") & "kN/m2"
            s(0) = s(0) & ", M = " & resf(16).ToString("##0.0") & "kN･m"

            s(1) = "→ σt = " & resf(20).ToString("##0.00") & "N/mm2"

            If (resf(20) > resf(21)) Then
                s(1) = s(1) & " > "
            Else
                s(1) = s(1) & " < "
            End If

            s(1) = s(1) & resf(21).ToString("##0.00")

            s(2) = " ( Z = " & resf(19).ToString("####0") & "cm3 )"

            Call Print_2(g, font_1, Inc(moji_drop), 2, s(0), 40, s(1) & s(2))


        ElseIf (dati(1) = 1) Then

            s(0) = "負曲げ M = " & resf(16).ToString("##0.0") & "kN･m"
            s(0) = s(0) & " → σt/ft = " & resf(7).ToString("##0.00")
            s(1) = " ( Z = " & resf(18).ToString("####0") & "cm3 )"
            Call Print_1(g, font_1, Inc(moji_drop), 2, s(0) & s(1))

        End If

        s(0) = "変位量 " & (10 * resf(8)).ToString("###0.0") & "mm = 1/"
        If resf(9) > 10000 Then
            s(0) = s(0) & "9999"
        Else
            s(0) = s(0) & resf(9).ToString("#####0")
        End If

        ' Type 2 deflection comes from CalcType1, which has no 1.5 factor, so the note is omitted.
        If (dati(0) = 2) Then
            s(1) = " ( I = " & resf(22).ToString("######0") & "cm4 )"
        Else
            s(1) = " ( I = " & resf(22).ToString("######0") & "cm4, 変形増大係数 1.5 )"
        End If

        Call Print_1(g, font_1, Inc(moji_drop), 2, s(0) & s(1))

        ' pr_gap and cur_y are saved and restored around the sketch, so later output continues
        ' from the same place. cur_x is left shifted by one character. The scale makes the
        ' sketch's 200 drawing units span 23 characters.
        moji_drop = pr_gap
        pr_gap = 0
        y = cur_y
        pr_scale_x = 23 * chrx / 200
        pr_scale_y = pr_scale_x
        cur_x = cur_x + chrx
        cur_y = cur_y + 2.5 * line_h
        Call PrintShape(g)
        cur_y = y
        pr_gap = moji_drop
        font_1.Dispose()
        font_m.Dispose()

	End Sub
	
	
	
	''' <summary>
	''' Draws two rib pitches of the deck to scale. The yd array holds horizontal positions, and yc,
	''' yl(0) and yl(1) are vertical. Hatching marks the topping, and dimension lines label b1, B,
	''' b, S, H, t and, for type 1, the bar depth.
	''' </summary>
	Private Sub PrintShape(ByRef g As System.Drawing.Graphics)
		
        Dim sd As Single
        Dim ss As Single
        Dim sh As Single
        Dim font_s As System.Drawing.Font
        Dim sa As Single
        Dim zc As Integer
        Dim mis As Single
        Dim cdl As Single
        Dim mmm As Single
        Dim x As Single
		
        Dim del As Single
		Dim hcd As Single
		
		Dim yd(9) As Single
		Dim yl(2) As Single
		
		Const dy As Single = 60
		Const yc As Single = 80 '断面図の芯
		
        font_s = New System.Drawing.Font(pr_font_name, pr_font_size2)

        mis = font_s.GetHeight(g)
        cdl = mis / 2

        '定数を設定
        mmm = 2 * datf(1) / 100
        sd = datf(0) / mmm
        sa = datf(1) / mmm
        ss = datf(2) / mmm
        sh = datf(3) / mmm

        'Yの芯
        yd(0) = dy
		' Flats of width B−b1 alternate with openings of width b1 at the deck top yc. yd(6)–yd(9)
		' are the narrower or wider bottoms of width b, centred under the first two openings.
		yd(1) = yd(0) + (sa - sh) / 2
        yd(2) = yd(1) + sh
        yd(3) = yd(2) + sa - sh
        yd(4) = yd(3) + sh
        yd(5) = yd(4) + (sa - sh) / 2

        yd(6) = yd(1) + (sh - ss) / 2
		yd(7) = yd(6) + ss
        yd(8) = yd(3) + (sh - ss) / 2
        yd(9) = yd(8) + ss
		
		' yl(0) is the concrete top, above yc by the topping depth; yl(1) is the rib bottom.
		yl(0) = yc - 1 * datf(10) / mmm
		
		yl(1) = yc + sd
		
		'床版のコンクリート高さ、鉄筋ピッチ高さ
		
		Call PrintLine(g, yd(0), yc, yd(1), yc, 0, 1)
		Call PrintLine(g, yd(2), yc, yd(3), yc, 0, 1)
		Call PrintLine(g, yd(4), yc, yd(5), yc, 0, 1)
		
		Call PrintLine(g, yd(6), yl(1), yd(7), yl(1), 0, 1)
		Call PrintLine(g, yd(8), yl(1), yd(9), yl(1), 0, 1)
		
		Call PrintLine(g, yd(1), yc, yd(6), yl(1), 0, 1)
		
		Call PrintLine(g, yd(2), yc, yd(7), yl(1), 0, 1)
		Call PrintLine(g, yd(3), yc, yd(8), yl(1), 0, 1)
		Call PrintLine(g, yd(4), yc, yd(9), yl(1), 0, 1)
		
		'梁の天端とタイル、及びデッキプレート
		
        If (datf(10) > 0.1) Then
            Call PrintLine(g, yd(0), yl(0), yd(5), yl(0), 0, 1)
        End If

        '挟み角を書く------------------------------------------------------
		
        zc = 0
		
        '均し天端のコンクリート範囲

        x = (yd(0) + yd(1)) / 2
        ' Offsetting the upper end by the topping depth makes each hatch stroke run at 45°.
        del = 1 * datf(10) / mmm
		
		Call PrintLine(g, x + del, yl(0) + zc, x, yc - zc, 0, 0)
		Call PrintLine(g, x + del + 2, yl(0) + zc, x + 2, yc - zc, 0, 0)
		
		x = (yd(2) + yd(3)) / 2
		
		Call PrintLine(g, x + del, yl(0) + zc, x, yc - zc, 0, 0)
		Call PrintLine(g, x + del + 2, yl(0) + zc, x + 2, yc - zc, 0, 0)

        Dim moji As String

		moji = FloatToStr(datf(3), 0)
        Call Print_0(g, font_s, (yd(3) + yd(4)) / 2, yl(0) - 16 - mis, moji)
		
		Call PrintLine(g, yd(3), yl(0) - 12, yd(4), yl(0) - 12, 0, 0)
		Call PrintLine(g, yd(3), yl(0) - 12, yd(3), yl(0) - 4, 0, 0)
		Call PrintLine(g, yd(4), yl(0) - 12, yd(4), yl(0) - 4, 0, 0)
		
		moji = FloatToStr(datf(1), 0)
		Call Print_0(g, font_s, (yd(1) + yd(2) + yd(3) + yd(4)) / 4 - Len(moji) * cdl / 2, yl(0) - 26 - mis, moji)
		
		Call PrintLine(g, (yd(1) + yd(2)) / 2, yl(0) - 20, (yd(3) + yd(4)) / 2, yl(0) - 20, 0, 0)
		Call PrintLine(g, (yd(1) + yd(2)) / 2, yl(0) - 20, (yd(1) + yd(2)) / 2, yl(0) - 4, 0, 0)
		Call PrintLine(g, (yd(3) + yd(4)) / 2, yl(0) - 20, (yd(3) + yd(4)) / 2, yl(0) - 4, 0, 0)
		
		moji = FloatToStr(datf(2), 0)
		Call Print_0(g, font_s, (yd(8) + yd(9)) / 2 - Len(moji) * cdl / 2, yl(1) + 12, moji)
		
        Call PrintLine(g, yd(8), yl(1) + 12, yd(9), yl(1) + 12, 0, 0)
        Call PrintLine(g, yd(8), yl(1) + 4, yd(8), yl(1) + 12, 0, 0)
        Call PrintLine(g, yd(9), yl(1) + 4, yd(9), yl(1) + 12, 0, 0)

        If (datf(10) > 0.1) Then

            moji = FloatToStr(datf(10), 0)
            Call Print_0(g, font_s, yd(5) + 14, (yl(0) + yc) / 2 - mis / 2.0, moji)

        End If

        moji = FloatToStr(datf(0), 0)
        Call Print_0(g, font_s, yd(5) + 14, (yc + yl(1)) / 2 - mis / 2.0, moji)

        moji = FloatToStr(datf(4), 0)
        moji = "( t = " & moji & " )"
        Call Print_0(g, font_s, yd(5), yl(1) + 12, moji)

		Call PrintLine(g, yd(5) + 4, yl(0), yd(5) + 12, yl(0), 0, 0)
		Call PrintLine(g, yd(5) + 4, yc, yd(5) + 12, yc, 0, 0)
		Call PrintLine(g, yd(5) + 4, yl(1), yd(5) + 12, yl(1), 0, 0)
		Call PrintLine(g, yd(5) + 12, yl(0), yd(5) + 12, yl(1), 0, 0)
		
		' zc is reused as a loop index. The loop draws one bar circle under the centre of each of
		' the first two openings, at depth rd below the concrete top.
		If (dati(0) = 1 And datf(17) > 0.1) Then
			
			hcd = yl(0) + datf(17) / mmm
			For zc = 0 To 1
				
				x = (yd(zc * 2 + 1) + yd(zc * 2 + 2)) / 2
				PrintCircle(g, x, hcd, 2, 1)
				
			Next 
			
			moji = FloatToStr(datf(17), 0)
			
			Call Print_0(g, font_s, dy - 16 - (Len(moji) + 1) * cdl, (yl(0) + hcd) / 2 - mis / 2.0, moji)
			Call PrintLine(g, dy - 12, yl(0), dy - 4, yl(0), 0, 0)
			Call PrintLine(g, dy - 12, hcd, dy - 4, hcd, 0, 0)
			Call PrintLine(g, dy - 12, yl(0), dy - 12, hcd, 0, 0)
			
		End If
		font_s.Dispose()
		
	End Sub
	
	Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
		Dim s_ps As String
		Dim nd As String
		Dim idx As Integer
		
		' Element names and order must match the cases in ReadXml. The level argument 1 or 2
		' matches the nesting under the section tags.
		Call PutElement(sw, "Name", "", title, 1, 0)

        s_ps = MakeStrProp("ID", dati(0))

        If (dati(0) = 0) Then
            nd = "合成スラブ"
        ElseIf (dati(0) = 1) Then
            nd = "複合スラブ"
        Else
            nd = "構造スラブ"
        End If

        Call PutElement(sw, "設計条件", s_ps, nd, 1, 0)

        Call PutElement(sw, "H", "", datf(0).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "B", "", datf(1).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "b", "", datf(2).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "b1", "", datf(3).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "t", "", datf(4).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "A", "", datf(5).ToString("###0.00"), 1, 0)
        Call PutElement(sw, "y", "", datf(6).ToString("###0.00"), 1, 0)
        Call PutElement(sw, "I", "", datf(7).ToString("####0.0"), 1, 0)
        Call PutElement(sw, "Ze1", "", datf(8).ToString("####0.0"), 1, 0)
        Call PutElement(sw, "Ze2", "", datf(9).ToString("####0.0"), 1, 0)
        ' Writes the allowable value itself, 135 or 155. ReadXml maps "155" back to 1 and any
        ' other text to 0.
        Call PutElement(sw, "ft", "", deck_si(dati(4)), 1, 0)

        Call PutElement(sw, "S", "", datf(10).ToString("#####0"), 1, 0)
        s_ps = MakeStrProp("γ", datf(12).ToString("#####0.0"))
        nd = "Fc" & datf(11).ToString("#####0")
        Call PutElement(sw, "コンクリート材料", s_ps, nd, 1, 0)

        If (dati(0) = 1) Then
            nd = dati(2) & "-" & bar_d_c(dati(3))
            Call PutElement(sw, "鉄筋", "", nd, 1, 0)

            s_ps = MakeStrProp("ID", dati(5))

            If (dati(5) = 0) Then
                nd = "SD295"
            ElseIf (dati(5) = 1) Then
                nd = "SD345"
            Else
                nd = "SD390"
            End If

            Call PutElement(sw, "鉄筋材料", s_ps, nd, 1, 0)
            Call PutElement(sw, "rd", "", Format(datf(17), "###0.0"), 1, 0)
        End If

        Call PutElement(sw, "L", "", datf(13).ToString("###0.00"), 1, 0)
        ' Dead load is written for reference only. ReadXml has no case for it, and DoCalc
        ' recomputes it.
        Call PutElement(sw, "固定荷重", "", resf(0).ToString("###0.00"), 1, 0)
        Call PutElement(sw, "仕上荷重", "", datf(14).ToString("###0.00"), 1, 0)
        Call PutElement(sw, "積載荷重-常時", "", datf(15).ToString("###0.00"), 1, 0)
        Call PutElement(sw, "積載荷重-施工時", "", datf(16).ToString("###0.00"), 1, 0)

        s_ps = MakeStrProp("Status", dati(1))
        Call PutTagOpen(sw, "施工時", s_ps, 1)

        Call PutElement(sw, "w", "", resf(10).ToString("###0.00"), 2, 0)
        Call PutElement(sw, "M1", "", resf(13).ToString("###0.00"), 2, 0)
        Call PutElement(sw, "検定比M1", "", resf(1).ToString("###0.00"), 2, 0)

        If (dati(1) = 1) Then
            Call PutElement(sw, "M2", "", resf(14).ToString("###0.00"), 2, 0)
            Call PutElement(sw, "検定比M2", "", resf(2).ToString("###0.00"), 2, 0)
        End If

        Call PutElement(sw, "δ", "", resf(3).ToString("###0.0"), 2, 0)
        Call PutElement(sw, "δ_L", "", resf(4).ToString("#####0"), 2, 0)

        Call PutTagClose(sw, "施工時", 1)

        If (dati(0) = 2) Then
            idx = 0
        Else
            idx = 1
        End If

        Call PutTagOpen(sw, "常時正曲げ", "", 1)

        Call PutElement(sw, "w", "", resf(11).ToString("###0.00"), 2, 0)
        Call PutElement(sw, "M", "", resf(15).ToString("###0.00"), 2, 0)
        Call PutElement(sw, "Z-引張側", "", resf(17).ToString("####0.0"), 2, 0)
        Call PutElement(sw, "検定比-引張側", "", resf(6).ToString("###0.00"), 2, 0)

        If (dati(0) < 2) Then
            Call PutElement(sw, "Z-圧縮側", "", resf(18).ToString("####0.0"), 2, 0)
            Call PutElement(sw, "検定比-圧縮側", "", resf(5).ToString("###0.00"), 2, 0)
        End If

        Call PutTagClose(sw, "常時正曲げ", 1)

        If (dati(0) < 2 Or dati(1) = 1) Then

            ' s_ps still holds the Status attribute built for the construction section.
            Call PutTagOpen(sw, "常時負曲げ", s_ps, 1)

            If (dati(0) < 2) Then
                Call PutElement(sw, "w", "", resf(12).ToString("###0.00"), 2, 0)
                Call PutElement(sw, "M", "", resf(16).ToString("###0.00"), 2, 0)
                Call PutElement(sw, "Z", "", resf(19).ToString("####0.0"), 2, 0)
                ' Same value as resf(7), recomputed from the stress and its allowable.
                Call PutElement(sw, "検定比", "", (resf(20) / resf(21)).ToString("###0.00"), 2, 0)
            Else
                Call PutElement(sw, "M", "", resf(16).ToString("###0.00"), 2, 0)
                Call PutElement(sw, "Z", "", resf(18).ToString("####0.0"), 2, 0)
                Call PutElement(sw, "検定比", "", resf(7).ToString("###0.00"), 2, 0)

            End If

            Call PutTagClose(sw, "常時負曲げ", 1)

        End If

        Call PutElement(sw, "δ", "", resf(8).ToString("###0.0"), 1, 0)
        Call PutElement(sw, "δ_L", "", resf(9).ToString("#####0"), 1, 0)

    End Sub
	
	''' <summary>
	''' Streams nodes. An element start records its name in nm and reads any attributes. A text node
	''' is dispatched on the last element name seen. Returns 1 at the end of a Record element, and 0
	''' on any exception or if the stream ends first. Slots with no element in the record keep their
	''' earlier values.
	''' </summary>
	Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
		Dim nm As String
		Dim vu As String
		Dim bar_si As Integer
		Dim itemp As Integer
		
		nm = ""

        Try
            Do While (reader.Read())

                If (reader.NodeType = System.Xml.XmlNodeType.Element) Then
                    nm = reader.Name

                    Select Case nm
                        Case "設計条件"
                            dati(0) = GetIntAttr(reader, "ID")
                        Case "コンクリート材料"

                            datf(12) = GetFloatAttr(reader, "γ")

                        Case "鉄筋材料"

                            dati(5) = GetIntAttr(reader, "ID")

                        Case "施工時"

                            dati(1) = GetIntAttr(reader, "Status")

                    End Select

                ElseIf (reader.NodeType = System.Xml.XmlNodeType.Text) Then
                    vu = reader.Value
                    Select Case nm
                        Case "Name"

                            title = vu

                        Case "H"

                            datf(0) = StrToFloat(vu)

                        Case "B"

                            datf(1) = StrToFloat(vu)

                        Case "b"

                            datf(2) = StrToFloat(vu)

                        Case "b1"

                            datf(3) = StrToFloat(vu)

                        Case "t"

                            datf(4) = StrToFloat(vu)

                        Case "A"

                            datf(5) = StrToFloat(vu)

                        Case "y"

                            datf(6) = StrToFloat(vu)

                        Case "I"

                            datf(7) = StrToFloat(vu)

                        Case "Ze1"

                            datf(8) = StrToFloat(vu)

                        Case "Ze2"

                            datf(9) = StrToFloat(vu)

                        Case "ft"

                            ' Reverses the mapping in WriteXml: only "155" selects the higher deck
                            ' strength.
                            If (vu = "155") Then
                                dati(4) = 1
                            Else
                                dati(4) = 0
                            End If

                        Case "S"

                            datf(10) = StrToFloat(vu)

                        Case "コンクリート材料"

                            ' Fc is parsed from the element text into datf(11); the γ attribute
                            ' was already read when the element opened.
                            Call SetConcreteData(vu, itemp, datf(11))

                        Case "鉄筋"

                            Call SetBarData1(vu, bar_d_c, 5, _
                            dati(2), bar_si, dati(3))

                        Case "rd"

                            datf(17) = StrToFloat(vu)

                        Case "L"

                            datf(13) = StrToFloat(vu)

                        Case "仕上荷重"

                            datf(14) = StrToFloat(vu)

                        Case "積載荷重-常時"

                            datf(15) = StrToFloat(vu)

                        Case "積載荷重-施工時"
                            datf(16) = StrToFloat(vu)

                    End Select

                ElseIf (reader.NodeType = System.Xml.XmlNodeType.EndElement) Then

                    If (reader.Name = "Record") Then
                        ReadXml = 1
                        Exit Function
                    End If

                End If
            Loop

        Catch ex As Exception

            ReadXml = 0
            Exit Function

        End Try

        ReadXml = 0

    End Function


End Module
