' Designs a reinforced concrete slab strip 1 m wide and keeps all of its state in module-level
' arrays. DoCalc validates the inputs in datf, bound and opt. It then calls CalcStr for moments
' and shears, CalcDisp for deflection and SetKeiFt for allowable bar stresses, and stores the bar
' layouts in bar_pla and the results in resf. PrintData and WriteXml read those arrays without
' changing them, so they should follow a DoCalc that returned 1. ReadXml restores the inputs datf,
' opt, bound, kei_mat and title from a saved record. Main checks the user through RCS8.SetUserInfo
' before starting frmMain.
Option Strict Off
Option Explicit On
Imports System.Xml
Imports VB = Microsoft.VisualBasic

Module modMain
	
	Public Const JOB_NAME As String = "スラブの設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 1

    '配筋データのID
    Public bar_ft(3, 2) As Double
	''' <summary>
	''' Allowable bar stress for each kei entry (rows 0–8) and load type opt(14) (column 0
	''' long-term, 1 short-term). SetKeiFt copies it from bar_ft, and DoCalc divides by it when
	''' sizing bar area.
	''' </summary>
	Public kei_ft(9, 2) As Double
	''' <summary>
	''' Bar area per metre width, indexed by kei entry and pitch index in at_n order. DoCalc tests
	''' column 0 first; a required area above it marks the position -1.
	''' </summary>
	Public atf(8, 10) As Double
	''' <summary>
	''' Checked together with atf using the same indexes; DoCalc compares resf(12)–resf(15) against
	''' it.
	''' </summary>
	Public atp(8, 10) As Double
	''' <summary>
	''' Shear coefficients times 10000 for bound 0, row 0 for resf(8) and row 1 for resf(10). Column
	''' k stands for ly/lx = 1.0 + 0.1k, and CalcStr interpolates linearly between neighbouring
	''' columns.
	''' </summary>
	Public qxy(1, 11) As Integer
	''' <summary>
	''' Upper index of datf. Slots used here: 0 lx in m, 1 ly in m, 2 load w, 4 cantilever load p, 5
	''' thickness t in mm, 6 dt (t − dt is the effective depth), 7 stress increase factor, 8
	''' concrete strength, 11 unit weight γ. Slots 3 and 9 only gate XML output.
	''' </summary>
	Public Const A_DATF As Short = 15
	''' <summary>
	''' resf slots are 0–3 M, 4–7 at, 8–11 Q, 16–19 ratio, 20 deflection, 21 lx/δ, 22 lx/t,
	''' 23 wp, 24 required t, 25 τmax and 26 allowable shear.
	''' </summary>
	Public Const A_RESF As Short = 30
	
	''' <summary>
	''' Upper index of bar_pla, which holds three blocks of eight slots.
	''' </summary>
	Public Const A_BAR_PLA As Short = 23
	Public Const A_OPT As Short = 20
	''' <summary>
	''' Upper index of kei_mat; DoCalc also uses it as the start value of p_mat.
	''' </summary>
	Public Const A_KEI_MAT As Short = 10
	Public Const A_DEF_BAR As Short = 7
	
	''' <summary>
	''' Material names; kei_mat and opt(18) hold indexes into this list, and ReadXml maps names back
	''' by exact match.
	''' </summary>
	Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
	Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
	Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
	Public bar_at() As Double = {71.0#, 127.0#, 199.0#, 287.0#, 387.0#, 507.0#, 642.0#, 794.0#, 957.0#, 1140.0#, 1340.0#}
	''' <summary>
	''' Bar kinds as printed, right-aligned to six characters; the index is the kind code stored in
	''' opt(3i+1) and bar_pla(8–15). Mixed kinds sit at the odd indexes 1, 3 and 5, which SetKeiFt
	''' and DoCalc's companion rule rely on.
	''' </summary>
	Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "   D22", "   D25"}
	Public at_n() As String = {"@50 ", "@75 ", "@100", "@125", "@150", "@175", "@200", "@225", "@250", "@275", "@300"}
	''' <summary>
	''' Indexed by bound. Index 2 is the cantilever and 3 the one-way strip; CalcStr solves bounds
	''' 0, 2 and 3 itself, while CalcDisp solves only 2 and 3 itself.
	''' </summary>
	Public bound_name() As String = {"四辺固定（略算）", "四辺固定（精算）", "片持ち版", "短辺方向一方向版", _
		"三辺固定長辺自由", "三辺固定短辺自由", "三辺固定長辺ピン", "三辺固定短辺ピン", _
		"二隣辺固定二辺自由", "二隣辺固定二辺ピン", "二対辺固定長辺ピン", "二対辺固定短辺ピン", _
		"三辺ピン長辺固定", "三辺ピン短辺固定", "四辺ピン"}
	''' <summary>
	''' Maps print and export position to bar_pla slot. The first four (0,5,2,7) form the top-bar
	''' row for short end, short centre, long end and long centre; the last four (4,1,6,3) form the
	''' bottom-bar row. Slot i therefore serves position i on one face and slot i+4 the other.
	''' </summary>
	Public bar_sort() As Integer = {0, 5, 2, 7, 4, 1, 6, 3}
	
	'計算時スラブ諸元
	Public datf(A_DATF) As Double
	'計算結果
	Public resf(A_RESF) As Double
	''' <summary>
	''' Three blocks of eight slots. Slots 0–7 hold status (0 none, 1 placed, -1 required area not
	''' reached even at pitch index 0), 8–15 the kei index, and 16–23 the pitch index or a pitch in
	''' mm. Slot numbering follows bar_sort.
	''' </summary>
	Public bar_pla(A_BAR_PLA) As Integer
	''' <summary>
	''' Per position i (0–3): opt(3i) is the status, opt(3i+1) the kei kind and opt(3i+2) the pitch
	''' index. opt(12) and opt(13) set the companion modes, opt(14) the load type, opt(15) the
	''' deflection multiplier, opt(16) and opt(17) the pitch limits, and opt(18) the resulting
	''' material.
	''' </summary>
	Public opt(A_OPT) As Integer
	''' <summary>
	''' Material index into bar_m_c for each diameter in bar_d_c order; WriteXml and ReadXml key it
	''' by diameter name.
	''' </summary>
	Public kei_mat(A_KEI_MAT) As Integer
	
	''' <summary>
	''' Boundary case 0–14, used as the index into bound_name and into the case tables in CalcStr
	''' and CalcDisp.
	''' </summary>
	Public bound As Integer
	Public title As String
	
	''' <summary>
	''' Holds -1 before any run, 0 after a successful check, 1–4 for input errors and 5–6 for the
	''' errors returned by CalcStr.
	''' </summary>
	Public err_num As Integer = -1
	Public def_bar() As Integer = {0, 11, 0, 11, 0, 11, 0, 11}
	
	'------------------------------------------------------------------------------------
	'   スラブの設計のメインルーチン
	'
	'
	'------------------------------------------------------------------------------------
    Public Sub Main()
        ' If the user check fails, the application ends before any form is created.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End If

        '----------------------------------------------
        'アプリケーションを実行する ( main form の起動 )
        '----------------------------------------------
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmMain)

    End Sub

    '------------------------------------------------------------------------------------
    '   計算結果
    '   ・戻り値
    '       0：異常終了
    '       1：正常終了
    '------------------------------------------------------------------------------------
    Public Function DoCalc() As Integer

        Dim i, j As Integer
        Dim anum As Integer
        Dim lax As Double
        Dim itemp As Integer = 0
        Dim fc As Double
        Dim num, p_mat As Integer

        Dim itmp As Integer

        ' err_num tells the caller why the result was 0; it stays 0 when DoCalc reaches the end.
        DoCalc = 0
        '入力チェック
        err_num = 0

        ' Only the first failing check is reported: lx under 0.01 m gives 1, t under 3 mm gives 2,
        ' an effective depth under 1 mm gives 3, and a missing ly gives 4 except for bounds 2 and
        ' 3, which use lx alone.
        If datf(0) < 0.01 Then
            err_num = 1
        ElseIf datf(5) < 3.0# Then
            err_num = 2
        ElseIf datf(5) - datf(6) < 1.0# Then
            err_num = 3
        ElseIf bound <> 2 And bound <> 3 And datf(1) < 0.01 Then
            err_num = 4
        End If

        If err_num > 0 Then
            Exit Function
        End If

        '配筋初期化
        For i = 0 To A_BAR_PLA
            ' Both arrays are cleared on every run, so a slot this run does not write, such as
            ' resf(9), reads zero.
            bar_pla(i) = 0
        Next

        '応力初期化
        For i = 0 To A_RESF
            resf(i) = 0.0#
        Next

        '断面力の計算
        err_num = CalcStr()
        ' On errors 5 and 6 the moments and shears are incomplete, so DoCalc stops without sizing
        ' bars.
        If err_num > 0 Then
            Exit Function
        End If

        '採用鉄筋量の計算と、応力割増
        If datf(11) > 21.01 Then
            ' anum is 1 when γ is 21.01 or less, the case labelled Lc; it later cuts the allowable
            ' shear by 10 %.
            anum = 0
        Else
            anum = 1
        End If

        If anum = 1 Then
            resf(22) = 1.1 * resf(22)
        End If

        '0.7m幅の単位換算

        resf(20) = opt(15) * CalcDisp()
        ' CalcDisp keeps the sign of w, so an upward load gives a negative δ and resf(21) stays 0.
        ' Example: lx 4.0 m and δ 8 mm give 4000/8 = 500, printed as 1/500.
        If resf(20) > 0.001 Then
            resf(21) = 1000.0# * datf(0) / resf(20)
        End If
        ' Stored as the reciprocal of t/lx: lx 3.0 m and t 150 mm give 3000/150 = 20, printed as
        ' 1/20.
        resf(22) = 1000.0# * datf(0) / datf(5)
        ' kei_ft must be rebuilt from the current kei_mat before the bar-area loop below reads it.
        SetKeiFt()

        ' itemp selects the tension face: 0 normally and 1 for an upward load. For the cantilever,
        ' the sign of the root moment w·lx²/2 + p·lx decides. Adding 4·itemp moves each position
        ' to the other face row of bar_sort.
        itemp = 0
        If bound <> 2 Then
            If datf(2) < 0.0# Then
                itemp = itemp + 1
            End If
        Else
            If datf(2) * datf(0) * datf(0) / 2.0# + datf(4) * datf(0) < 0.0# Then
                itemp = itemp + 1
            End If
        End If

        '部材全幅lbは1mとし、単位変換等の係数なし
        lax = datf(5) - datf(6)
        '基本常数計算
        fc = RCS8.ConcreteFa(datf(8), 0)
        ' Short-term loading raises the allowable concrete stress by a factor of 1.5.
        If opt(14) > 0 Then
            fc = 1.5 * fc
        End If

        '採用鉄筋量、量設定
        Dim tlax(3) As Double
        ' tlax(0) and tlax(1) hold the shear stress of the short and long directions, and stay
        ' zero when that shear is absent.
        For i = 0 To 2
            tlax(i) = 0.0#
        Next

        ' Copies the user's choice for positions 0 short end, 1 short centre, 2 long end and 3
        ' long centre. The pitch is copied only when the status is 1, so automatic positions start
        ' at pitch index 0.
        For i = 0 To 3
            bar_pla(i + itemp * 4) = opt(3 * i)
            bar_pla(8 + i + itemp * 4) = opt(1 + 3 * i)
            If opt(3 * i) = 1 Then
                bar_pla(16 + i + itemp * 4) = opt(2 + 3 * i)
            End If
        Next

        '採用筋量計算
        Dim fsb As Double
        ' Moments are multiplied by datf(7) in place, so the printed and exported M are the
        ' increased values.
        For i = 0 To 3
            resf(i) = resf(i) * datf(7)
            If resf(i) > 0.001 Then
                If bar_pla(i + itemp * 4) <= 0 Then
                    fsb = kei_ft(opt(3 * i + 1), opt(14))
                Else
                    fsb = kei_ft(bar_pla(8 + i + itemp * 4), opt(14))
                End If
                ' Required area at = M·10⁶ / (0.875·fs·d) in mm² per metre, with d = lax for the
                ' short direction and lax − 10 for the long direction. Example: M 10 kN·m, fs 195
                ' and lax 120 give 10⁷/20475 ≈ 488 mm².
                If i <= 1 Then
                    resf(4 + i) = 1000.0# * 1000.0# * resf(i) / (0.875 * fsb * lax)
                Else
                    resf(4 + i) = 1000.0# * 1000.0# * resf(i) / (0.875 * fsb * (lax - 10.0#))
                End If
            End If
        Next

        ' Shear stress over a 1 m strip with the same 0.875 lever arm: τ = Q/(0.875·d) in N/mm².
        ' Example: Q 20 kN and lax 120 give 20/105 ≈ 0.19. Only resf(8) and resf(10) carry shear.
        If resf(8) > 0.001 Then
            resf(8) = resf(8) * datf(7)
            resf(12) = 1000.0# * resf(8) / (0.875 * fc * lax)
            tlax(0) = resf(8) / (0.875 * lax)
        End If
        If resf(10) > 0.001 Then
            resf(10) = resf(10) * datf(7)
            resf(14) = 1000.0# * resf(10) / (0.875 * fc * (lax - 10.0#))
            tlax(1) = resf(10) / (0.875 * (lax - 10.0#))
        End If

        ' resf(25) keeps the larger of the two directions; PrintData compares it with resf(26).
        If tlax(0) > tlax(1) Then
            resf(25) = tlax(0)
        Else
            resf(25) = tlax(1)
        End If

        ' From here resf(12)–resf(15) are zero, so the atp tests below compare atp against zero.
        resf(12) = 0.0# : resf(14) = 0.0#

        ' Automatic selection runs only for status 0. Column 0 of atf is tested first, and a
        ' required area above it marks the position -1.
        For i = 0 To 3
            If bar_pla(i + itemp * 4) = 0 Then
                If resf(4 + i) > atf(opt(1 + 3 * i), 0) Or _
                    resf(12 + i) > atp(opt(1 + 3 * i), 0) Then
                    bar_pla(i + itemp * 4) = -1
                Else
                    If i < 2 Then
                        num = opt(16)
                    Else
                        num = opt(17)
                    End If
                    ' Scans pitch indexes from 0 up to opt(16) (short direction) or opt(17) (long
                    ' direction), overwriting on every pass, so the last passing index is kept. If
                    ' none passes, the status stays 0 and the ratio uses pitch index 0.
                    For j = 0 To num
                        If resf(4 + i) < atf(opt(1 + 3 * i), j) And _
                            resf(12 + i) < atp(opt(1 + 3 * i), j) Then
                            bar_pla(i + itemp * 4) = 1
                            bar_pla(16 + i + itemp * 4) = j
                        End If
                    Next
                End If
            End If
            ' Check ratio = required area / provided area, so a value above 1 means the layout
            ' falls short. A position with M at or below 0.001 has at 0 and a ratio of 0.
            If bar_pla(i + itemp * 4) <> -1 Then
                resf(16 + i) = resf(4 + i) / atf(bar_pla(8 + i + itemp * 4), bar_pla(16 + i + itemp * 4))
            End If
        Next

        ' Fills the other face ((itemp + 1) Mod 2) at end positions 0 and 2 from the centre of the
        ' same direction. opt(12) 0 clears it; 1 copies status, kind and pitch. Above 1 it also
        ' turns an odd kind below 6 into the next larger single size when 2 and the next smaller
        ' otherwise, and stores twice the pitch in mm. Example: kind 3 becomes 4 with 2, and pitch
        ' index 4 becomes 2·(50+100) = 300.
        For i = 0 To 1
            If opt(12) = 0 Then
                bar_pla(2 * i + 4 * ((itemp + 1) Mod 2)) = 0
            Else
                If bar_pla(1 + 2 * i + 4 * itemp) > 0 Then
                    For j = 0 To 2
                        bar_pla(8 * j + 2 * i + 4 * ((itemp + 1) Mod 2)) = bar_pla(8 * j + 1 + 2 * i + 4 * itemp)
                    Next
                    If opt(12) > 1 Then
                        itmp = bar_pla(8 + 2 * i + 4 * ((itemp + 1) Mod 2))
                        If itmp < 6 And itmp Mod 2 = 1 Then
                            If opt(12) = 2 Then
                                itmp = itmp + 1
                            Else
                                itmp = itmp - 1
                            End If
                            bar_pla(8 + 2 * i + 4 * ((itemp + 1) Mod 2)) = itmp
                        End If
                        bar_pla(16 + 2 * i + 4 * ((itemp + 1) Mod 2)) = 2 * (50 + 25 * bar_pla(16 + 2 * i + 4 * ((itemp + 1) Mod 2)))
                    End If
                End If
            End If
        Next
        ' Same rule mirrored under opt(13): centre positions 1 and 3 on the other face take the
        ' bars of the end position in the same direction.
        For i = 0 To 1
            If opt(13) = 0 Then
                bar_pla(1 + 2 * i + 4 * ((itemp + 1) Mod 2)) = 0
            Else
                If bar_pla(2 * i + 4 * itemp) > 0 Then
                    For j = 0 To 2
                        bar_pla(8 * j + 1 + 2 * i + 4 * ((itemp + 1) Mod 2)) = bar_pla(8 * j + 2 * i + 4 * itemp)
                    Next
                    If opt(13) > 1 Then
                        itmp = bar_pla(9 + 2 * i + 4 * ((itemp + 1) Mod 2))
                        If itmp < 6 And itmp Mod 2 = 1 Then
                            If opt(13) = 2 Then
                                itmp = itmp + 1
                            Else
                                itmp = itmp - 1
                            End If
                            bar_pla(9 + 2 * i + 4 * ((itemp + 1) Mod 2)) = itmp
                        End If
                        bar_pla(17 + 2 * i + 4 * ((itemp + 1) Mod 2)) = 2 * (50 + 25 * bar_pla(17 + 2 * i + 4 * ((itemp + 1) Mod 2)))
                    End If
                End If
            End If
        Next

        ' Allowable shear starts from the concrete strength, takes 0.9 in the Lc case and 1.5 for
        ' short-term; together these give a factor of 1.35.
        resf(26) = RCS8.ConcreteFs(datf(8), 0)
        If anum > 0 Then
            resf(26) = resf(26) * 0.9
        End If

        If opt(14) > 0 Then
            resf(26) = resf(26) * 1.5
        End If

        ' opt(18) becomes the material of the thinnest bar in any placed slot. Kinds 0–1 map to
        ' diameter 0, 2–3 to 1, 4–5 to 2, and 6 and up to kind − 3, so a mixed kind counts by its
        ' smaller bar. With no placed slot, kei_mat(10) is used.
        p_mat = A_KEI_MAT
        For i = 0 To 7
            If bar_pla(bar_sort(i)) <> -1 AndAlso bar_pla(bar_sort(i)) <> 0 Then
                j = bar_pla(8 + bar_sort(i))
                If j < 2 Then
                    num = 0
                ElseIf j < 4 Then
                    num = 1
                ElseIf j < 6 Then
                    num = 2
                Else
                    num = j - 3
                End If

                If num < p_mat Then
                    p_mat = num
                End If
            End If
        Next
        opt(18) = kei_mat(p_mat)

        DoCalc = 1
    End Function

    ''' <summary>
    ''' Fills moments resf(0)–resf(3) and shears resf(8) and resf(10) from |w| for the current
    ''' bound, plus wp and the required thickness in resf(23) and resf(24). Returns 0, or 5 or 6 on
    ''' a boundary error.
    ''' </summary>
    Private Function CalcStr() As Integer
        Dim i, anum As Integer
        Dim temp, lax, sx, b, sxy As Double
        Dim r, c As Double
        Dim ir1, ir2, ii1 As Integer
        Dim stemp(6) As Double

        Dim ioption(14) As Integer

        ' Translates bound into the case code that RCS8.PlateStr takes; only the entries for
        ' bounds 1 and 4–14 are read.
        ioption(0) = 0
        ioption(1) = 1
        ioption(2) = 0
        ioption(3) = 0
        ioption(4) = 2
        ioption(5) = 3
        ioption(6) = 4
        ioption(7) = 5
        ioption(8) = 13
        ioption(9) = 10
        ioption(10) = 11
        ioption(11) = 12
        ioption(12) = 15
        ioption(13) = 16
        ioption(14) = 14

        lax = datf(0)
        sx = datf(1)

        '支持条件にy方向寸法入力OK

        If bound <> 2 And bound <> 3 Then
            ' The two-way cases need ly ≥ lx to within 1 %, which makes lx the short span; a
            ' smaller ratio returns 5.
            If sx / lax < 0.99 Then
                CalcStr = 5 '境界条件エラー
                Exit Function
            End If
        End If

        '"ｘ方向端部を計算"
        r = Math.Abs(datf(2))

        ' Only for long-term downward load on bounds 0 and 1: wp is w less the self-weight
        ' γ·t/1000 (w 8, γ 24, t 150 give 8 − 3.6 = 4.4). Then t = 0.02·((λ−0.7)/(λ−0.6))·(1 +
        ' 0.1·wp + 0.1·lx)·1000·lx; λ 1.0 and lx 4 give 0.02·0.75·1.84·4000 ≈ 110 mm.
        If bound <= 1 And datf(2) > 0.01 And opt(14) = 0 Then
            'コンクリートの収縮ひび割れの防止の検討では
            'スラブ厚と鉄筋の強度及びかぶりを考慮する
            resf(23) = r - 0.001 * datf(11) * datf(5)
            resf(24) = 0.02 * ((sx / lax - 0.7) / (sx / lax - 0.6)) * _
                (1.0# + 0.1 * resf(23) + 0.1 * lax) * 1000.0# * lax
        ElseIf bound = 2 And datf(2) > 0.01 And opt(14) = 0 Then
            ' For the cantilever the required thickness is lx/10 in mm; 1.5 m gives 150.
            resf(24) = 100.0# * lax
        End If

        ' Approximate case: the short direction carries the share λ⁴/(1+λ⁴) of the load (λ 1.5
        ' gives about 0.835), with b·lx²/12 at the end and b·lx²/18 at the centre. The long
        ' direction uses the full load at 1/24 and 1/36.
        If bound = 0 Then
            'ドイツの解では、長方形以外を比較的精算においてはできないため
            b = r * sx * sx * sx * sx / (lax * lax * lax * lax + sx * sx * sx * sx)

            resf(0) = b * lax * lax / 12.0#
            resf(1) = b * lax * lax / 18.0#
            resf(2) = r * lax * lax / 24.0#
            resf(3) = r * lax * lax / 36.0#
            ' Above λ 1.99 the shear coefficients are fixed. Otherwise, for λ 1.34: ii1 = 134, ir2
            ' = 3 and c = 0.4, giving qxy(·,3) + 0.4·(qxy(·,4) − qxy(·,3)), which is then
            ' multiplied by 10⁻⁴·r·lx.
            If sx / lax > 1.99 Then
                resf(8) = 0.51 * r * lax
                resf(10) = 0.46 * r * lax
            ElseIf sx / lax > 0.99 Then
                ii1 = CInt(100.0# * (sx / lax + 0.00001))
                ' A ratio just under 1.0 that passed the 0.99 check rounds to 99; clamping it to
                ' 100 keeps ir2 from going below 0.
                If ii1 < 100 Then
                    ii1 = 100
                End If
                ir2 = Int(ii1 / 10.0# - 10.0#)
                For anum = 0 To 1
                    temp = qxy(anum, ir2)
                    sxy = qxy(anum, ir2 + 1)
                    c = (ii1 Mod 10) / 10.0#
                    c = temp + (sxy - temp) * c
                    resf(8 + 2 * anum) = 0.0001 * c * r * lax
                Next
            End If
        ElseIf bound = 2 Then
            resf(22) = 100.0# * lax
            ' The signs of w and p are kept before taking the absolute value, so opposing loads
            ' partly cancel. Example: w 6, p 2 and lx 1.5 give M = 6.75 + 3 = 9.75 kN·m and Q = 11
            ' kN.
            resf(0) = Math.Abs(datf(2) * lax * lax / 2.0# + datf(4) * lax)
            resf(8) = Math.Abs(datf(2) * lax + datf(4))
        ElseIf bound = 3 Then
            ' One-way strip fixed at both ends: wl²/12 at the ends, wl²/24 at midspan and wl/2
            ' shear; the long direction stays zero.
            resf(0) = r * lax * lax / 12.0#
            resf(1) = r * lax * lax / 24.0#
            resf(8) = r * lax / 2.0#
        Else
            ' PlateStr returns four moments and then two shears in stemp; a return of 0 means they
            ' are used as they are.
            ir1 = RCS8.PlateStr(ioption(bound), lax, sx, r, stemp)

            If ir1 = 0 Then
                For i = 0 To 3
                    resf(i) = stemp(i)
                Next
                resf(8) = stemp(4)
                resf(10) = stemp(5)
            ElseIf bound = 1 And ir1 = 1 Then
                temp = sx / lax
                stemp(2) = 0.05714
                stemp(3) = 0.00964
                stemp(5) = 0.4607
                If temp > 2.99 Then
                    stemp(0) = 0.08286
                    stemp(1) = 0.04178
                    stemp(4) = 0.5089
                Else
                    If temp < 2.1 Then
                        stemp(0) = 0.0825 + 0.00036 * (temp - 2.0#) / 0.1
                    Else
                        stemp(0) = 0.08286
                    End If
                    If temp < 2.25 Then
                        stemp(1) = 0.04 + 0.00089 * (temp - 2.0#) / 0.25
                    ElseIf temp < 2.5 Then
                        stemp(1) = 0.0409 + 0.00054 * (temp - 2.25) / 0.25
                    Else
                        stemp(1) = 0.0414 + 0.00038 * (temp - 2.5) / 0.5
                    End If
                    If temp < 2.5 Then
                        stemp(4) = 0.5161 - 0.0054 * (temp - 2.0#) / 0.5
                    Else
                        stemp(4) = 0.5107 - 0.0018 * (temp - 2.5) / 0.5
                    End If
                End If
                For i = 0 To 3
                    resf(i) = stemp(i) * r * lax * lax
                Next
                resf(8) = stemp(4) * r * lax
                resf(10) = stemp(5) * r * lax
            ElseIf ir1 = 1 Then
                CalcStr = 6 '境界条件エラー
                Exit Function
            End If
        End If

        CalcStr = 0
    End Function

    ''' <summary>
    ''' Returns the maximum deflection for the current bound, using E from strength and γ and the
    ''' strip section t³/12; DoCalc then multiplies it by opt(15).
    ''' </summary>
    Private Function CalcDisp() As Double
        Dim r As Double = 0.0#
        Dim sx, sy, e As Double

        Dim ioption(14) As Integer
        ' A separate case table for RCS8.PlateDisp; it is read for every bound except 2 and 3,
        ' including bound 0.
        ioption(0) = 1
        ioption(1) = 1
        ioption(2) = 0
        ioption(3) = 0
        ioption(4) = 2
        ioption(5) = 3
        ioption(6) = 4
        ioption(7) = 5
        ioption(8) = 6
        ioption(9) = 7
        ioption(10) = 8
        ioption(11) = 9
        ioption(12) = 11
        ioption(13) = 12
        ioption(14) = 10

        e = RCS8.ConcreteE(datf(8), datf(11))

        ' sx is the span in mm and sy the section value t³/12; t 150 gives 281250.
        sx = 1000.0# * datf(0)
        sy = 1000.0# * datf(5) * datf(5) * datf(5) / 12.0#

        If bound = 2 Then
            ' Cantilever: wl⁴/(8EI) for the distributed load plus Pl³/(3EI) for the tip load p,
            ' the latter scaled by 1000.
            r = datf(2) * sx * sx * sx * sx / (8.0# * e * sy)
            r = r + 1000.0# * datf(4) * sx * sx * sx / (3.0# * e * sy)
        ElseIf bound = 3 Then
            ' Strip fixed at both ends: wl⁴/(384EI).
            r = datf(2) * sx * sx * sx * sx / (384.0# * e * sy)
        Else
            r = RCS8.PlateDisp(ioption(bound), datf(0), datf(1), datf(5), datf(2), e)
        End If

        CalcDisp = r
    End Function

    ''' <summary>
    ''' Each kei entry consists of the diameters tmp_int1(i) and tmp_int2(i), which are equal for
    ''' single sizes. Each entry takes the bar_ft row of the lower material index of the two.
    ''' Example: D10D13 with D10 as SD345 (1) and D13 as SD295 (0) uses row 0.
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i, j, fck1, fck2, fck As Integer
        Dim tmp_int1(8), tmp_int2(8) As Integer

        tmp_int1(0) = 0 : tmp_int1(1) = 0 : tmp_int1(2) = 1 : tmp_int1(3) = 1
        tmp_int1(4) = 2 : tmp_int1(5) = 2 : tmp_int1(6) = 3 : tmp_int1(7) = 4
        tmp_int1(8) = 5

        tmp_int2(0) = 0 : tmp_int2(1) = 1 : tmp_int2(2) = 1 : tmp_int2(3) = 2
        tmp_int2(4) = 2 : tmp_int2(5) = 3 : tmp_int2(6) = 3 : tmp_int2(7) = 4
        tmp_int2(8) = 5

        For i = 0 To 8
            fck1 = kei_mat(tmp_int1(i))
            fck2 = kei_mat(tmp_int2(i))
            If fck1 < fck2 Then
                fck = fck1
            Else
                fck = fck2
            End If

            For j = 0 To 1
                ' Columns 0 and 1 are the long-term and short-term values, which DoCalc selects by
                ' opt(14).
                kei_ft(i, j) = bar_ft(fck, j)
            Next
        Next
    End Sub

    '---------------------------------------------------------------
    '   印刷イメージの作成
    '       g        : グラフィックスオブジェクト
    '
    '   方法)系により処理が異なる
    '---------------------------------------------------------------
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim i, j, k, ii As Integer
        Dim name_sum(23) As String
        ' The font is created on each call and disposed at the end of the call.
        Dim fnt As New System.Drawing.Font(RCS8.pr_font_name, RCS8.pr_font_size1)

        RCS8.pr_scale_x = 1.0#
        RCS8.pr_scale_y = 1.0#

        RCS8.PrintTitle(g, title, 0)

        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        ' Rows 6–8 hold M, at and Q in four columns 14 characters wide; rows 9–10 hold the top and
        ' bottom bars and row 11 the check ratio.
        RCS8.Print_4(g, fnt, 5, 17, "短辺端部", 31, "短辺中央", 45, "長辺端部", 59, "長辺中央")
        RCS8.Print_1(g, fnt, 6, 4, "M   kN･m")
        RCS8.Print_1(g, fnt, 7, 4, "at  mm2")
        RCS8.Print_1(g, fnt, 8, 4, "Q   kN")

        RCS8.Print_1(g, fnt, 9, 3, "上端筋")
        RCS8.Print_1(g, fnt, 10, 3, "下端筋")
        RCS8.Print_1(g, fnt, 11, 3, "検定比")

        ' name_sum is a scratch buffer reused for three blocks and cleared before each, so any
        ' unfilled cell prints blank.
        For i = 0 To 23
            name_sum(i) = ""
        Next

        name_sum(0) = "lx = "
        name_sum(0) = name_sum(0) & datf(0).ToString("##0.00") & "m"
        If datf(1) > 0.001 Then
            name_sum(1) = ",  ly = " & datf(1).ToString("##0.00") & "m"
        End If
        name_sum(1) = name_sum(1) & ",  t = " & datf(5).ToString("####0") & "mm"
        name_sum(1) = name_sum(1) & ",  dt = " & datf(6).ToString("####0") & "mm"
        RCS8.Print_1(g, fnt, 1, 2, name_sum(0) & name_sum(1))

        name_sum(2) = "w = " & RCS8.FloatToStr(datf(2), 0) & "kN/m2"
        ' wp is shown only when a downward load produced it; otherwise a cantilever's nonzero p
        ' takes its place.
        If datf(2) > 0.0# And resf(23) > 0.001 Then
            name_sum(3) = ",  wp = " & resf(23).ToString("####0.0") & "kN/m2"
        ElseIf bound = 2 And Math.Abs(datf(4)) > 0.001 Then
            name_sum(3) = ",  p = " & RCS8.FloatToStr(datf(4), 0) & "kN/m"
        End If
        If bound = 0 Then
            name_sum(9) = "  →  ly/lx = " & (datf(1) / datf(0)).ToString("#0.00")
        End If
        RCS8.Print_1(g, fnt, 2, 2, name_sum(2) & name_sum(3) & name_sum(9))

        name_sum(0) = "支持条件：" & bound_name(bound)
        Dim buf As String
        ' A γ above 21.001 is labelled Fc, and anything else Lc.
        If datf(11) > 21.001 Then
            buf = "Fc"
        Else
            buf = "Lc"
        End If
        name_sum(1) = ", 使用材料：" & buf & datf(8).ToString("##0")
        name_sum(1) = name_sum(1) & ", " & bar_m_c(opt(18))
        RCS8.Print_1(g, fnt, 3, 2, name_sum(0) & name_sum(1))

        name_sum(7) = "荷重の種別："
        If opt(14) = 0 Then
            name_sum(7) = name_sum(7) & "長期"
        Else
            name_sum(7) = name_sum(7) & "短期"
        End If
        name_sum(7) = name_sum(7) & ",  応力の割増率：" & datf(7).ToString("#0.00")
        name_sum(7) = name_sum(7) & ",  変形増大係数：" & opt(15)
        RCS8.Print_1(g, fnt, 4, 2, name_sum(7))

        For i = 0 To 23
            name_sum(i) = ""
        Next

        ' resf(4j+i) walks through M (j 0), at (j 1) and Q (j 2) for the four positions; an empty
        ' formatted string leaves the cell blank.
        For j = 0 To 2
            For i = 0 To 3
                If j = 0 Or j = 2 Then
                    buf = RCS8.Form_41(resf(4 * j + i))
                Else
                    buf = RCS8.Form_60(resf(4 * j + i), 0)
                End If
                If buf <> "" Then
                    If j = 0 Then
                        name_sum(0 + i) = buf
                    ElseIf j = 1 Then
                        name_sum(4 + i) = buf
                    ElseIf j = 2 Then
                        name_sum(8 + i) = buf
                    End If
                End If
            Next
        Next

        For i = 0 To 3
            name_sum(20 + i) = RCS8.Form_22(resf(16 + i))
        Next

        ' Cells follow bar_sort, so cells 12–15 are top bars and 16–19 bottom bars. A status of -1
        ' prints an asterisk. A pitch under 11 prints from at_n, and larger values print as mm, so
        ' 300 prints @300.
        For j = 0 To 7
            ii = bar_sort(j)
            k = 12 + j
            If bar_pla(ii) = -1 Then
                name_sum(k) = "*          "
            ElseIf bar_pla(ii) = 0 Then
                name_sum(k) = ""
            Else
                name_sum(k) = kei(bar_pla(8 + ii))
                If bar_pla(16 + ii) < 11 Then
                    name_sum(k) = name_sum(k) & at_n(bar_pla(16 + ii))
                Else
                    name_sum(k) = name_sum(k) & "@" & Format(bar_pla(16 + ii), "###")
                End If
            End If
        Next

        RCS8.Print_4(g, fnt, 6, 14, name_sum(0), 28, name_sum(1), 42, name_sum(2), 56, name_sum(3))
        RCS8.Print_4(g, fnt, 7, 14, name_sum(4), 28, name_sum(5), 42, name_sum(6), 56, name_sum(7))
        RCS8.Print_4(g, fnt, 8, 14, name_sum(8), 28, name_sum(9), 42, name_sum(10), 56, name_sum(11))
        RCS8.Print_4(g, fnt, 9, 16, name_sum(12), 30, name_sum(13), 44, name_sum(14), 58, name_sum(15))
        RCS8.Print_4(g, fnt, 10, 16, name_sum(16), 30, name_sum(17), 44, name_sum(18), 58, name_sum(19))
        RCS8.Print_4(g, fnt, 11, 21, name_sum(20), 35, name_sum(21), 49, name_sum(22), 63, name_sum(23))

        For i = 0 To 23
            name_sum(i) = ""
        Next

        If resf(24) > 0.001 Then
            name_sum(0) = "必要スラブ厚：" & resf(24).ToString("####0") & "mm, "
        End If
        If resf(22) > 0.001 Then
            name_sum(1) = "t/lx = 1/" & resf(22).ToString("####0") & ", "
        End If
        ' τmax is compared with the allowable shear; equal values print ">".
        If resf(25) > 0.001 Then
            name_sum(2) = "τmax = " & resf(25).ToString("##0.00") & "N/mm2"
            If resf(26) > 0.001 Then
                buf = resf(26).ToString("##0.00")
                If resf(25) < resf(26) Then
                    name_sum(2) = name_sum(2) & " < " & buf
                Else
                    name_sum(2) = name_sum(2) & " > " & buf
                End If
            End If
        End If
        RCS8.Print_1(g, fnt, 12, 2, name_sum(0) & name_sum(1) & name_sum(2))

        ' The deflection line is skipped when δ is not positive, as with an upward load.
        If resf(20) > 0.001 Then
            name_sum(3) = "最大変位量：" & resf(20).ToString("##0.0") & "mm"
            If resf(21) > 0.001 Then
                name_sum(3) = name_sum(3) & " ( 1/" & resf(21).ToString("#####") & " )"
            End If
            RCS8.Print_1(g, fnt, 13, 2, name_sum(3))
        End If

        ' Draws full-width rules at rows 5, 6, 9 and 12, a partial rule at row 11 from column 14,
        ' the left edge, and four verticals 14 characters apart.
        RCS8.PrintLine(g, 0 * RCS8.chrx, 5 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 5 * RCS8.line_h, 0, 1)

        RCS8.PrintLine(g, 0 * RCS8.chrx, 6 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 6 * RCS8.line_h, 0, 1)

        RCS8.PrintLine(g, 0 * RCS8.chrx, 9 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 9 * RCS8.line_h, 0, 1)

        RCS8.PrintLine(g, 0 * RCS8.chrx, 12 * RCS8.line_h, _
            RCS8.pr_xw * RCS8.chrx, 12 * RCS8.line_h, 0, 1)

        RCS8.PrintLine(g, 14 * RCS8.chrx, 11 * RCS8.line_h, _
                RCS8.pr_xw * RCS8.chrx, 11 * RCS8.line_h, 0, 1)

        RCS8.PrintLine(g, 0 * RCS8.chrx, 1 * RCS8.line_h, _
            0 * RCS8.chrx, 12 * RCS8.line_h, 0, 1)

        For i = 1 To 4
            RCS8.PrintLine(g, 14 * RCS8.chrx * i, 5 * RCS8.line_h, _
                14 * RCS8.chrx * i, 12 * RCS8.line_h, 0, 1)
        Next

        fnt.Dispose()
    End Sub

    '---------------------------------------------------------------
    '   データを XML に出力する
    '       sw      StreamWriter オブジェクト
    '---------------------------------------------------------------
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        ' Writes one slab as elements through XmlMod, using the same names ReadXml reads. Values
        ' are written through fixed formats, so reading them back gives the rounded values.
        Dim i, j As Integer
        Dim strAttr As String
        Dim tmp_str As String
        Dim bar_str(7) As String '断面のDATA'
        Dim iset(5) As Integer

        Dim place(3) As String
        place(0) = "短辺端部" : place(1) = "短辺中央" : place(2) = "長辺端部" : place(3) = "長辺中央"

        XmlMod.PutElement(sw, "Name", "", title, 1, 0) 'タイトル
        XmlMod.PutElement(sw, "lx", "", datf(0).ToString("##0.00"), 1, 0) 'スパン
        ' ly is written only for bounds that use it, so not for bounds 2 and 3.
        If bound <> 2 And bound <> 3 Then
            XmlMod.PutElement(sw, "ly", "", datf(1).ToString("##0.00"), 1, 0) 'スパン
        End If
        XmlMod.PutElement(sw, "t", "", RCS8.FloatToStr(datf(5), 0), 1, 0)  '断面高さ
        XmlMod.PutElement(sw, "dt", "", RCS8.FloatToStr(datf(6), 0), 1, 0)

        XmlMod.PutElement(sw, "w", "", RCS8.FloatToStr(datf(2), 0), 1, 0) '荷重
        ' wp is written only when both w and datf(3) exceed 0.01.
        If datf(2) > 0.01 And datf(3) > 0.01 Then
            XmlMod.PutElement(sw, "wp", "", resf(23).ToString("####0.0"), 1, 0)
        End If
        If bound = 2 And datf(4) > 0.01 Then
            XmlMod.PutElement(sw, "p", "", datf(4).ToString("####0.0"), 1, 0) '集中荷重
        End If

        strAttr = XmlMod.MakeStrProp("ID", CStr(bound))
        XmlMod.PutElement(sw, "支持条件", strAttr, bound_name(bound), 1, 0)

        strAttr = XmlMod.MakeStrProp("ID", CStr(opt(14)))
        Dim tmp As String
        If opt(14) = 0 Then
            tmp = "長期"
        Else
            tmp = "短期"
        End If
        XmlMod.PutElement(sw, "荷重種別", strAttr, tmp, 1, 0)

        XmlMod.PutElement(sw, "応力の割増率", "", datf(7).ToString("##0.00"), 1, 0) '割増率
        XmlMod.PutElement(sw, "変位の割増率", "", CStr(opt(15)), 1, 0)

        ' The bar strings follow the same rules as the printout but are trimmed, the form that
        ' SetBarList parses.
        For j = 0 To 7
            i = bar_sort(j)
            If bar_pla(i) = -1 Then
                bar_str(j) = "*"
            ElseIf bar_pla(i) = 0 Then
                bar_str(j) = ""
            Else
                bar_str(j) = Trim(kei(bar_pla(8 + i)))
                If bar_pla(16 + i) < 11 Then
                    bar_str(j) = bar_str(j) & Trim(at_n(bar_pla(16 + i)))
                Else
                    bar_str(j) = bar_str(j) & "@" & CStr(bar_pla(16 + i))
                End If
            End If
        Next

        ' One Place element per position; bar_str(i) is the top bar and bar_str(4+i) the bottom
        ' bar because of the bar_sort order.
        For i = 0 To 3
            strAttr = XmlMod.MakeStrProp("Name", place(i))
            XmlMod.PutTagOpen(sw, "Place", strAttr, 1)
            XmlMod.PutElement(sw, "M", "", resf(i).ToString("###0.0"), 2, 0)
            XmlMod.PutElement(sw, "at", "", resf(4 + i).ToString("####0"), 2, 0)
            XmlMod.PutElement(sw, "Q", "", resf(8 + i).ToString("###0.0"), 2, 0)
            XmlMod.PutElement(sw, "上端配筋", "", bar_str(i), 2, 0)
            XmlMod.PutElement(sw, "下端配筋", "", bar_str(4 + i), 2, 0)
            XmlMod.PutElement(sw, "検定比", "", resf(16 + i).ToString("##0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "Place", 1)
        Next

        If datf(9) > 0.001 Then
            XmlMod.PutElement(sw, "必要スラブ厚", "", resf(24).ToString("###0"), 1, 0)
        End If
        XmlMod.PutElement(sw, "τmax", "", resf(25).ToString("##0.00"), 1, 0)

        ' The deflection values are written only for a downward load.
        If datf(2) > 0.0# Then
            XmlMod.PutElement(sw, "δ", "", resf(20).ToString("##0.0"), 1, 0)
            XmlMod.PutElement(sw, "δ_lx", "", resf(21).ToString("#####0"), 1, 0)
            XmlMod.PutElement(sw, "t_lx", "", resf(22).ToString("#####0"), 1, 0)
        End If

        strAttr = XmlMod.MakeStrProp("γ", datf(11).ToString("###0.0"))
        strAttr = strAttr & XmlMod.MakeStrProp("fs", resf(26).ToString("##0.00"))

        If datf(11) > 21.01 Then
            tmp_str = "Fc"
        Else
            tmp_str = "Lc"
        End If

        tmp_str = tmp_str & datf(8).ToString("###0")

        XmlMod.PutElement(sw, "コンクリート材料", strAttr, tmp_str, 1, 0)

        For i = 0 To 5
            iset(i) = 0
        Next

        '使用されている鉄筋をセット
        tmp_str = ""
        ' Used sizes are found by searching the joined bar strings for D10 to D25, so D13D16 marks
        ' both sizes. Each found size is written as an attribute holding its material.
        For j = 0 To 7
            tmp_str = tmp_str & bar_str(j)
        Next

        For i = 0 To 5
            If InStr(tmp_str, bar_d_c(i)) > 0 Then
                iset(i) = 1
            End If
        Next

        strAttr = ""

        For i = 0 To 5
            If iset(i) > 0 Then
                strAttr = strAttr & XmlMod.MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next

        XmlMod.PutElement(sw, "鉄筋材料", strAttr, "", 1, 0)
    End Sub

    '---------------------------------------------------------------
    '   データを XML から読み込む
    '   ・引き数
    '       reader      XmlTextReader
    '   ・戻り値
    '           1       正常終了
    '          -1       警告あり
    '           0       エラーあり
    '---------------------------------------------------------------
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim i As Integer
        Dim strVal As String
        Dim fck As Integer
        Dim itemp1, itemp2 As Integer
        Dim j As Integer
        Dim strName As String = ""

        ' ipos tracks the current Place, set to 0–3 from its Name and to -1 after </Place>; an
        ' unknown Name leaves it unchanged.
        Dim ipos As Integer = 0
        Try
            ' strName keeps the name of the last start tag, and each text node is routed by it.
            ' Elements missing from the file leave their values as they were.
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then '要素の始点

                    strName = reader.Name
                    Select Case strName
                        Case "支持条件"
                            bound = XmlMod.GetIntAttr(reader, "ID")
                        Case "荷重種別"
                            opt(14) = XmlMod.GetIntAttr(reader, "ID")
                        Case "コンクリート材料"
                            datf(11) = XmlMod.GetFloatAttr(reader, "γ")
                        Case "鉄筋材料"
                            ' SD295 to SD490 are matched. A missing or other value leaves
                            ' kei_mat(i) unchanged.
                            For i = 0 To A_KEI_MAT
                                strVal = XmlMod.GetStrAttr(reader, bar_d_c(i))
                                For j = 0 To 3
                                    If strVal = bar_m_c(j) Then
                                        kei_mat(i) = j
                                        Exit For
                                    End If
                                Next
                            Next
                        Case "Place"
                            strVal = XmlMod.GetStrAttr(reader, "Name")
                            Select Case strVal
                                Case "短辺端部" : ipos = 0
                                Case "短辺中央" : ipos = 1
                                Case "長辺端部" : ipos = 2
                                Case "長辺中央" : ipos = 3
                            End Select

                    End Select

                ElseIf reader.NodeType = XmlNodeType.Text Then '要素値
                    strVal = reader.Value
                    Select Case strName
                        Case "Name"
                            title = strVal
                        Case "lx"
                            datf(0) = RCS8.StrToFloat(strVal)
                        Case "ly"
                            datf(1) = RCS8.StrToFloat(strVal)
                        Case "t"
                            datf(5) = RCS8.StrToFloat(strVal)
                        Case "dt"
                            datf(6) = RCS8.StrToFloat(strVal)
                        Case "w"
                            datf(2) = RCS8.StrToFloat(strVal)
                        Case "p"
                            datf(4) = RCS8.StrToFloat(strVal)
                        Case "応力の割増率"
                            datf(7) = RCS8.StrToFloat(strVal)
                        Case "変位の割増率"
                            opt(15) = RCS8.StrToInt(strVal)
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(strVal, fck, datf(8))
                        ' A top bar is kept only for end positions 0 and 2, and a bottom bar only
                        ' for centre positions 1 and 3; both go to opt(3i+1) and opt(3i+2). The
                        ' status opt(3i) is not read from the file.
                        Case "上端配筋"
                            SetBarList(strVal, itemp1, itemp2)
                            If ipos = 0 Then
                                opt(1) = itemp1
                                opt(2) = itemp2
                            ElseIf ipos = 2 Then
                                opt(7) = itemp1
                                opt(8) = itemp2
                            End If
                        Case "下端配筋"
                            SetBarList(strVal, itemp1, itemp2)
                            If ipos = 1 Then
                                opt(4) = itemp1
                                opt(5) = itemp2
                            ElseIf ipos = 3 Then
                                opt(10) = itemp1
                                opt(11) = itemp2
                            End If
                    End Select

                ElseIf reader.NodeType = XmlNodeType.EndElement Then '要素の終点
                    ' Reaching </Record> is the only path that returns 1; running out of input or
                    ' any exception shows error 1 and returns 0.
                    If (reader.Name = "Record") Then
                        ReadXml = 1
                        Exit Function
                    ElseIf reader.Name = "Place" Then
                        ipos = -1
                    End If
                End If
            Loop
        Catch
            Call RCS8.ShowError(1)
            ReadXml = 0
            Exit Function
        End Try

        Call RCS8.ShowError(1)

        ReadXml = 0
    End Function

    ''' <summary>
    ''' Parses a bar string such as "D13@150" into a kei index and an at_n pitch index; with the
    ''' defaults, an unmatched kind gives 0 and an unmatched pitch gives 11.
    ''' </summary>
    Private Sub SetBarList(ByVal strBar As String, ByRef nBar As Integer, ByRef nPitch As Integer)

        Dim i As Integer
        Dim strTmp As String
        Dim ipos As Integer

        nBar = 0
        nPitch = -1

        ' A string with no "@", or one starting with it (such as "*" or ""), leaves nBar 0 and
        ' nPitch 11.
        ipos = strBar.LastIndexOf("@")

        If ipos > 0 Then
            'バー径の検索
            strTmp = strBar.Substring(0, ipos)
            For i = 0 To 8
                If strTmp = Trim(kei(i)) Then
                    nBar = i
                    Exit For
                End If
            Next
            'バーピッチの検索
            strTmp = strBar.Substring(ipos)
            ' The pitch part keeps its "@" to match the trimmed at_n labels; "D13@150" gives nBar
            ' 2 and nPitch 4.
            For i = 0 To 10
                If strTmp = Trim(at_n(i)) Then
                    nPitch = i
                    Exit For
                End If
            Next
        End If

        ' 11 is one past the last at_n index and marks a pitch that is not in the list.
        If nPitch = -1 Then
            nPitch = 11
        End If
    End Sub

End Module
