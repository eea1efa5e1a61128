' Checks a reinforced-concrete column and then prints and saves the result, with all state in
' module-level arrays: datf holds real inputs, dati integer inputs and options, and resf the
' results. The form or ReadXml fills datf, dati, title and hi_bar. DoCalc validates them, sets
' err_num and fills resf. PrintData and WriteXml only format what DoCalc left in resf, so they
' should run after a successful DoCalc. A bar size is an index into the parallel size tables, and
' kei_mat maps that index to a material row of bar_m_c and bar_ft.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Imports System.Windows.Forms
Imports System.Drawing

Module modMain
    Public Const JOB_NAME As String = "柱の変形能力"
    Public Const JOB_ID1 = 1
    Public Const JOB_ID2 = 21

    Public Const A_DATF = 14
    Public Const A_DATI = 19
    Public Const A_RESF = 69
    Public Const A_KEI_MAT = 10
    Public Const A_HI_BAR = 7

    ''' <summary>
    ''' The size tables bar_d_c and bar_at and DoCalc's buff1 and buff2 all have 11 entries, index 0
    ''' to 10. That is why a hoop index above 10 in dati(6) is treated as a high-strength bar
    ''' described by hi_bar.
    ''' </summary>
    Public Const MAX_BAR_LIST = 10

    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}

    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", _
        "   D16", "D16D19", "   D19", "   D22", "   D25"}
    ''' <summary>
    ''' These are indexed by the material index from kei_mat. Column 1 is the value DoCalc takes as
    ''' pwy for main bars and as the hoop value yt2.
    ''' </summary>
    Public bar_ft(3, 2) As Double
    ''' <summary>
    ''' SetKeiFt fills each row with the bar_ft row of the lower material index of the two sizes
    ''' that kei entry pairs.
    ''' </summary>
    Public kei_ft(9, 2) As Double

    ''' <summary>
    ''' datf: 0 B and 1 D in mm, 2 height in m, 3 NL, 4 Nmt, 5 Nmc, 6 rotation denominator, 7 cover,
    ''' 8 Q, 9 Fc. This follows the XML element each one is read from.
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' dati: 0 and 1 bar counts of layers 1 and 2, 2 hoop legs, 3 hoop spacing, 4 total main bars,
    ''' 5 main size, 6 hoop size, options 7 to 11. Slot 12 is recomputed by DoCalc from slot 6.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' Layer 1 results sit at resf(0..10) and layer 2 at resf(11..21), with the same offset in each
    ''' block. Shear and axial results are at 44 to 61.
    ''' </summary>
    Public resf(A_RESF) As Double
    Public kei_mat(A_KEI_MAT) As Integer
    Public hi_bar_name As String
    Public hi_bar(A_HI_BAR) As Double  '0:D1 1:sb 2:D2 3:st 4:sw 5:fwy 6:na 7:kw

    Public title As String
    ''' <summary>
    ''' The value -1 means no calculation has run. DoCalc sets 0 on success or an error code from 1
    ''' to 9.
    ''' </summary>
    Public err_num As Integer = -1

    Public Sub Main()
        ' If SetUserInfo refuses, the program leaves before visual styles are set or any form is
        ' created.
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 and fills resf on success. It returns 0 with err_num from 1 to 9 when an input
    ''' check fails. Because resf is cleared first, a failed run leaves every result at zero.
    ''' </summary>
    Function DoCalc() As Integer
        Dim buff1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim buff2() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}
        Dim d0, d1, d2 As Double
        Dim ra, w, d, H0 As Double
        Dim b, dc As Single
        Dim pwy, tm1, tc1, ao As Double
        Dim ft1, k2, vct, Q0, to1 As Single
        Dim bsi1, hi1, ci1, cx1, bs1, ag As Single
        Dim bit, dtf, t0, as1 As Double
        Dim i, jn As Integer
        Dim pt, vu, yt2 As Single

        DoCalc = 0
        err_num = 0

        For i = 0 To A_RESF
            resf(i) = 0
        Next

        ' The checks run in order and only the first failing one sets err_num. Dimensions under
        ' 10, Fc or height under 0.1, and too few bars or hoop legs are rejected before any
        ' division uses them.
        If datf(0) < 10 Or datf(1) < 10 Then
            err_num = 1
        ElseIf datf(9) < 0.1 Then
            err_num = 2
        ElseIf datf(2) < 0.1 Then
            err_num = 3
        ElseIf dati(0) < 2 Then
            err_num = 4
        ElseIf dati(4) < 4 Then
            err_num = 4
        ElseIf dati(3) < 2 Then
            err_num = 5
        ElseIf dati(4) = 0 Then
            err_num = 6
        ElseIf dati(8) = 2 And datf(6) < 0.1 Then
            err_num = 7
        ElseIf dati(6) > 10 And hi_bar_name = "" Then
            err_num = 8
        End If

        If err_num > 0 Then Exit Function

        ' dati(12) records whether the hoop is the high-strength bar. PrintData and the hoop-area
        ' step below use it instead of testing dati(6) again.
        If dati(6) > 10 Then dati(12) = 1 Else dati(12) = 0

        SetKeiFt()

        If dati(11) = 0 Then
            ao = 1
        Else
            ao = 1.1
        End If

        ' Height is entered in metres and converted to mm so it matches B and D.
        H0 = 1000 * datf(2)

        w = datf(0)
        d = datf(1)
        ' buff2 holds the number in each bar_d_c label, for example 25 for "D25", and is used here
        ' as tm1.
        tm1 = buff2(dati(5))
        pwy = bar_ft(kei_mat(dati(5)), 1)
        If kei_mat(dati(5)) = 0 Then
            tc1 = 1.3 * pwy
        Else
            tc1 = 1.25 * pwy
        End If
        ' The outputs are swapped by position: d1 receives the weighted mean depth dt and d0
        ' receives the layer-1 distance. For example, cover 40, hoop index 0 and main index 5 give
        ' a layer-1 distance of 40+11+14 = 65 and a layer-2 distance of 130.5. With 4 and 2 bars,
        ' dt = 86.83.
        Call CalcDt(dati(0), dati(1), dati(5), dati(6), datf(7), d1, d0, d2)
        If d - d1 < 0.1 Then
            err_num = 9
            Exit Function
        End If
        resf(1) = d - d1
        resf(12) = d - d1

        ' dati(7) is the hinge option. With 0 both layer values use tc1, with 1 one end uses tc1,
        ' and otherwise both use pwy. Layer 2 gets half the pwy share instead.
        If dati(7) = 0 Then
            resf(0) = 2 * tc1
            resf(11) = 1.5 * tc1
        ElseIf dati(7) = 1 Then
            resf(0) = tc1 + pwy
            resf(11) = tc1 + 0.5 * pwy
        Else
            resf(0) = 2 * pwy
            resf(11) = 1.5 * pwy
        End If

        For jn = 0 To 1

            If dati(jn) > 0 Then
                ' Example with tm1 = 25, resf(0) = 862.5, H0 = 3000 and d = 600: resf(1) = 513.17,
                ' so resf(2) = 25*862.5/(4*2486.83) = 2.168.
                resf(2 + jn * 11) = tm1 * resf(jn * 11) / (4 * (H0 - resf(1 + jn * 11)))
            End If
        Next

        resf(3) = 1
        ' Offset 3 of the layer-2 block, matching resf(3) for layer 1.
        resf(14) = 1
        resf(4) = 1
        resf(15) = 0.6

        If dati(12) > 0 Then
            ' The high-strength hoop area is hi_bar(1) scaled by 100. Standard hoops take their
            ' area from bar_at.
            as1 = 100 * hi_bar(1)
        Else
            as1 = bar_at(dati(6))
        End If

        ' t0 is legs times hoop area over width times spacing. For 2 legs of 71 at 100 spacing on
        ' 600 width, t0 = 142/60000 = 0.002367.
        t0 = dati(2) * as1 / (w * dati(3))

        For jn = 0 To 1

            If jn = 0 Then
                ' For layer 1 the smaller of resf(5) and resf(6) goes to resf(7), and the branch
                ' also chooses the resf(8) formula. Example: (600-4*25)/(4*25) = 5 and
                ' (1.4142*130-25)/25 = 6.354, so resf(7) = 5 and resf(8) = 76.5*6*0.002367 =
                ' 1.087.
                resf(5 + jn * 11) = (datf(0) - dati(jn) * tm1) / (dati(jn) * tm1)
                resf(6 + jn * 11) = (1.4142 * (d0 + d0) - tm1) / tm1

                If resf(6 + jn * 11) > resf(5 + jn * 11) Then
                    resf(7 + jn * 11) = resf(5 + jn * 11)
                    resf(8 + jn * 11) = (54 + 45 * dati(2) / (dati(jn))) * (resf(5 + jn * 11) + 1) * t0
                Else
                    resf(7 + jn * 11) = resf(6 + jn * 11)
                    resf(8 + jn * 11) = 140 * as1 / (tm1 * dati(3))
                End If
            ElseIf dati(jn) > 0 Then
                resf(5 + jn * 11) = (datf(0) - dati(jn) * tm1) / (dati(jn) * tm1)
                resf(7 + jn * 11) = resf(5 + jn * 11)
                resf(8 + jn * 11) = 99 * (resf(5 + jn * 11) + 1) * t0
            End If

            If dati(jn) > 0 Then
                ' Continuing the example with Fc 24: (0.425+0.1)*4.899+1.087 = 3.658. This is
                ' resf(9), and resf(10) = 3.658/2.168 = 1.687. The ratio is left at zero when
                ' resf(2) is 0.001 or less.
                bit = (0.085 * resf(7 + jn * 11) + 0.1) * _
                    System.Math.Sqrt(datf(9)) + resf(8 + jn * 11)
                resf(9 + jn * 11) = resf(3 + jn * 11) * resf(4 + jn * 11) * bit

                If resf(2 + jn * 11) > 0.001 Then
                    resf(10 + jn * 11) = resf(9 + jn * 11) / resf(2 + jn * 11)
                End If
            End If
        Next jn

        If dati(12) > 0 Then
            d0 = hi_bar(0)
            yt2 = hi_bar(3)
        Else
            ' From here d0 is reused as cover plus the buff1 value of the hoop, so b and dc are
            ' the width and depth reduced by twice that amount.
            d0 = CDbl(buff1(dati(6)))
            yt2 = bar_ft(kei_mat(dati(6)), 1)
        End If

        yt2 = ao * yt2
        d0 = datf(7) + d0
        b = CSng(w - d0 - d0)
        dc = CSng(d - d0 - d0)

        pt = CSng(t0 * w / b)

        ' ft1 is the spacing between hoop legs: the whole of b for two legs, otherwise b divided
        ' by legs minus 1.
        If (dati(2) = 2) Then
            ft1 = b
        Else
            ft1 = b / (CDbl(dati(2)) - 1)
        End If

        ' dati(8) chooses the rotation: 0, 1/50 as 0.02, or 1/datf(6). Option 2 was checked
        ' earlier to have datf(6) of at least 0.1.
        If dati(8) = 0 Then
            bsi1 = 0
        ElseIf dati(8) = 1 Then
            bsi1 = 0.02
        Else
            bsi1 = 1 / datf(6)
        End If

        ' bs1 and ci1 are clamped at zero. Otherwise a rotation above 1/10 or 1/20 would make them
        ' negative and reverse the sign of the shear terms.
        bs1 = CSng(2 - 20.0 * bsi1)
        If bs1 < 0 Then bs1 = 0

        hi1 = CSng(0.7 - datf(9) / 200)

        ci1 = CSng((1 - 20.0 * bsi1) * hi1)
        If ci1 < 0 Then ci1 = 0

        cx1 = CSng(1 - dati(3) / (2.0 * dc) - ft1 / (4.0 * dc))

        ' For H0/d above 1.5 the simple ratio is used. For example, H0 3000 and d 600 give ag =
        ' 0.09.
        If H0 / d > 1.5 Then
            ag = CSng(0.9 * d / (2 * H0))
        Else
            ag = CSng((System.Math.Sqrt(H0 * H0 + d * d) - H0) / d)
        End If
        ' A net tension, where NL - |Nmt| is below -0.1, removes the ag term entirely.
        If datf(3) - Math.Abs(datf(4)) < -0.1 Then ag = 0

        vct = CSng(bs1 * pt * yt2 * b * dc + (ci1 * datf(9) - 5 * pt * yt2 / cx1) * w * d * ag / 2)
        Q0 = CSng((cx1 * ci1 * datf(9) + pt * yt2) * b * dc / 3)
        to1 = CSng(cx1 * ci1 * datf(9) * b * dc / 2)

        ' When bond failure is considered, vct is rebuilt from the layers' resf(9) times the
        ' factor dtf and the bar counts, and Q0 is set equal to vct. The reduction by 1 - 10*bsi1
        ' applies only to rotation options 0 and 1.
        If dati(10) = 1 Then
            dtf = 30 + 10 * dati(5)
            k2 = resf(9) * dtf * dati(0) + resf(20) * dtf * dati(1)

            If dati(8) < 2 Then
                k2 = CSng((1 - 10.0 * bsi1) * k2)
            End If

            vct = CSng(k2 * dc + (ci1 * datf(9) - 2.0 * k2 / (cx1 * b)) _
                * w * d * ag / 2)
            Q0 = vct
        End If

        resf(44) = pt
        resf(45) = bs1
        resf(46) = hi1
        resf(47) = ci1
        resf(48) = cx1
        resf(49) = ag
        resf(50) = vct
        resf(51) = Q0
        resf(52) = to1

        ' Vu in resf(53) is the smallest of vct, Q0 and to1. It is clamped at zero and scaled by
        ' 0.001, so it is printed in kN.
        If vct < Q0 Then
            If vct < to1 Then
                resf(53) = vct
            Else
                resf(53) = to1
            End If
        Else
            If Q0 < to1 Then
                resf(53) = Q0
            Else
                resf(53) = to1
            End If
        End If

        If resf(53) < 0 Then resf(53) = 0

        resf(53) = 0.001 * resf(53)

        ' The ratio Vu/Q is computed only when |Q| exceeds 0.01. Otherwise resf(54) stays zero
        ' from the initial clearing.
        If Math.Abs(datf(8)) > 0.01 Then
            resf(54) = resf(53) / Math.Abs(datf(8))
        End If

        resf(58) = datf(3) - Math.Abs(datf(4))
        resf(59) = datf(3) + Math.Abs(datf(5))
        ' ra is the tension-side axial force, times 1000, per unit of section area. The cracking
        ' strength resf(55) is skipped when 1 + ra is 0.1 or less.
        ra = 1000 * resf(58) / (w * d)
        vu = CSng(0.33 * System.Math.Sqrt(datf(9)))

        If 1 + ra > 0.1 Then
            resf(55) = System.Math.Sqrt(vu * vu + vu * ra) * w * d / 1.5
            resf(55) = 0.001 * resf(55)
        End If

        ' The tension limit is negative: all main bars times the main bar's bar_at value times
        ' pwy, scaled by 0.001.
        resf(60) = -dati(4) * bar_at(dati(5)) * pwy
        resf(60) = 0.001 * resf(60)
        resf(61) = w * d * datf(9)

        ' dati(9) set to 0 gives k1 = 2/3 and any other value gives 1/3, matching the text
        ' PrintData and WriteXml show.
        If dati(9) = 0 Then
            ra = 2
        Else
            ra = 1
        End If

        ra = ra / 3
        resf(61) = 0.001 * ra * resf(61)

        DoCalc = 1
    End Function


    ''' <summary>
    ''' This only fills kei_ft and changes no other global. DoCalc calls it before any strength is
    ''' looked up.
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i1(8), i2(8), i, j, mat1, mat2, mat As Integer

        ' i1 and i2 give, for each of the 9 kei entries, the two size indices it pairs. For
        ' example, entry 1 "D10D13" pairs 0 and 1, and single sizes repeat their own index.
        i1(0) = 0 : i1(1) = 0 : i1(2) = 1 : i1(3) = 1 : i1(4) = 2
        i1(5) = 2 : i1(6) = 3 : i1(7) = 4 : i1(8) = 5

        i2(0) = 0 : i2(1) = 1 : i2(2) = 1 : i2(3) = 2 : i2(4) = 2
        i2(5) = 3 : i2(6) = 3 : i2(7) = 4 : i2(8) = 5

        For i = 0 To 8
            mat1 = kei_mat(i1(i))
            mat2 = kei_mat(i2(i))

            If mat1 < mat2 Then
                mat = mat1
            Else
                mat = mat2
            End If

            For j = 0 To 1
                kei_ft(i, j) = bar_ft(mat, j)
            Next
        Next

    End Sub

    Private Sub CalcDt(ByVal n1 As Integer, ByVal n2 As Integer, ByVal bar1 As Integer, _
        ByVal bar2 As Integer, ByVal d0 As Double, _
        ByRef dt As Double, ByRef d1 As Double, ByRef d2 As Double)
        Dim buff1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim buff2() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}
        Dim val1 As Double

        If bar2 > 10 Then
            val1 = hi_bar(0)
        Else
            val1 = buff1(bar2)
        End If

        d1 = d0 + val1 + 0.5 * buff1(bar1)
        d2 = 1.5 * buff2(bar1)
        ' The second-layer spacing is at least 31.25. For example, index 2 gives 1.5*16 = 24,
        ' which is raised to 31.25, while index 5 gives 37.5.
        If d2 < 31.25 Then d2 = 31.25
        d2 = d1 + d2 + buff1(bar1)

        ' Without a second layer the mean depth is just the layer-1 distance, which avoids
        ' weighting by a zero count.
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If
    End Sub

    ''' <summary>
    ''' Draws the report page from the current globals. It reads only what DoCalc stored and
    ''' recomputes nothing.
    ''' </summary>
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim i As Integer
        Dim wst(9) As String
        Dim hei As String
        Dim f As New Font(pr_font_name, CType(pr_font_size1, Single))

        ' The scale is reset to 1 before drawing, so later Print_ calls use unscaled positions.
        pr_scale_x = 1
        pr_scale_y = 1

        PrintTitle(g, title, 0)
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        wst(0) = "柱断面：B x D = " + FloatToStr(datf(0), 0) + " x " _
            + FloatToStr(datf(1), 0) + "mm"
        wst(1) = ", 内のり高さ：" + datf(2).ToString("##0.00") + "m"
        Print_1(g, f, 1, 2, wst(0) + wst(1) + wst(2))

        wst(0) = CStr(dati(0))
        If (dati(1) > 0) Then
            wst(i) = wst(0) + "/" + CStr(dati(1))
        End If
        wst(0) = wst(0) + "-" + bar_d_c(dati(5))

        If dati(12) > 0 Then
            hei = hi_bar_name
        Else
            hei = bar_d_c(dati(6))
        End If
        wst(1) = CStr(dati(2)) + "-" + hei + "@" + CStr(dati(3))

        wst(2) = CStr(dati(4)) + "-" + bar_d_c(dati(5))
        Print_1(g, f, 2, 2, "主筋 " + wst(0) + ", HOOP " + wst(1) + ", 全主筋 " + wst(2))

        wst(0) = "Fc" + datf(9).ToString("###0")
        wst(1) = bar_m_c(kei_mat(dati(5))) + "(主筋)"
        If dati(12) > 0 Then
            hei = "高強度筋"
        Else
            hei = bar_m_c(kei_mat(dati(6)))
        End If
        wst(2) = hei + "(HOOP)"
        wst(0) = "コンクリート " + wst(0) + ", " _
            + "鉄筋 " + wst(1) + ", " + wst(2)
        Print_1(g, f, 3, 2, wst(0))

        wst(0) = "・付着強度の検証："
        If dati(7) = 0 Then
            wst(1) = "両端降伏ヒンジとする"
        ElseIf dati(7) = 1 Then
            wst(1) = "一端のみ降伏ヒンジとする"
        Else
            wst(1) = "降伏ヒンジは生じないものとする"
        End If
        Print_1(g, f, 4, 2, wst(0) + wst(1))

        ' The header columns match the resf offsets below: d=1, ⊿σ=0, τf=2, bsi=5, bci=6, kst=8,
        ' αt=3, τbu=9, τbu/τf=10.
        Print_4(g, f, 5, 15, "d", 19, "⊿σ", 25, "τf", 33, "bsi")
        Print_4(g, f, 5, 40, "bci", 47, "kst", 53, "αt", 60, "τbu")
        Print_1(g, f, 5, 66, "τbu/τf")
        For jn As Integer = 0 To 1

            If jn = 0 Then
                wst(0) = "1段筋："
            Else
                wst(0) = "2段筋："
            End If

            ' The strings are cleared for each layer so values from layer 1 do not show on an
            ' empty layer 2.
            For i = 1 To 9
                wst(i) = ""
            Next

            If dati(jn) > 0 Then
                wst(1) = Form_50(resf(1 + jn * 11), 0)
                wst(2) = Form_60(resf(jn * 11), 0)
                wst(3) = Form_33(resf(2 + jn * 11))
                wst(4) = Form_33(resf(5 + jn * 11))
                ' bci exists only for layer 1 and is left blank for layer 2.
                If jn = 0 Then wst(5) = Form_33(resf(6 + jn * 11))
                wst(6) = Form_33(resf(8 + jn * 11))
                wst(7) = Form_33(resf(3 + jn * 11))
                wst(8) = Form_33(resf(9 + jn * 11))
                wst(9) = Form_32(resf(10 + jn * 11))
            Else
                wst(1) = "  -"
            End If

            Print_4(g, f, 6 + jn, 4, wst(0), 12, wst(1), 17, wst(2), 23, wst(3))
            Print_4(g, f, 6 + jn, 30, wst(4), 37, wst(5), 44, wst(6), 51, wst(7))
            Print_2(g, f, 6 + jn, 58, wst(8), 67, wst(9))
        Next

        wst(0) = "単位 d：mm, ⊿σ･τf･τbu：N/mm2"
        Print_1(g, f, 8, 40, wst(0))

        If dati(10) = 0 Then
            wst(0) = "・せん断強度の検証"
        Else
            wst(0) = "・付着破壊を考慮したせん断強度の検証"
        End If
        Print_1(g, f, 9, 2, wst(0))

        wst(0) = "Vu = " + resf(53).ToString("#####0") + "kN"
        If datf(8) > 0.01 Then
            wst(1) = ", Q = " + datf(8).ToString("#####0") + "kN"
            wst(1) = wst(1) + " → 余裕率 Vu/Q = " + resf(54).ToString("##0.00")
        Else
            wst(1) = ""
        End If
        Print_1(g, f, 10, 4, wst(0) + wst(1))

        If dati(8) = 0 Then
            hei = "0"
        ElseIf dati(8) = 1 Then
            hei = "1/50"
        Else
            hei = "1/" + datf(6).ToString("####0")
        End If
        wst(0) = "回転角 Rp = " + hei
        wst(1) = ", μ = " + resf(45).ToString("##0.000")
        wst(2) = ", ν = " + resf(47).ToString("##0.000")
        wst(3) = ", λ = " + resf(48).ToString("##0.000")
        wst(4) = ", tanθ = " + resf(49).ToString("##0.000")
        Print_1(g, f, 11, 4, "( " + wst(0) + wst(1) + wst(2) + wst(3) + wst(4) + " )")

        wst(0) = "せん断ひび割れ強度 Vc = " + resf(55).ToString("#####0") + "kN"
        Print_1(g, f, 12, 4, wst(0))

        Print_1(g, f, 13, 2, "・軸力の検証")
        wst(0) = Form_60(resf(60), 0) + "kN"
        ' The tension comparison is shown only under net tension, below -0.1. Otherwise only the
        ' limit is printed.
        If resf(58) < -0.1 Then
            If resf(60) < resf(58) Then
                wst(1) = " < "
            Else
                wst(1) = " > "
            End If
            wst(1) = wst(1) + "N = " + resf(58).ToString("#####0")
        Else
            wst(1) = ""
        End If
        Print_2(g, f, 14, 4, "引張側の制限値", 22, wst(0) + wst(1))

        wst(0) = Form_60(resf(61), 0) + "kN"
        If resf(61) < resf(59) Then
            wst(1) = " < "
        Else
            wst(1) = " > "
        End If
        wst(1) = wst(1) + "N = " + resf(59).ToString("#####0")
        If dati(9) = 0 Then
            wst(2) = " ( k1 = 2/3 )"
        Else
            wst(2) = " ( k1 = 1/3 )"
        End If
        Print_2(g, f, 15, 4, "圧縮側の制限値", 22, wst(0) + wst(1) + wst(2))
        ' The font created at the top is released here after the last Print_ call.
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the inputs and DoCalc's results as elements at depth 1, with one Place block at depth
    ''' 2 for each bar layer. NL, Nmt, Nmc and Q are written only when their magnitude exceeds 0.1.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim i, j, datl, st As Integer
        Dim ws(17) As String
        Dim attr_str As String
        Dim t0, wh() As String

        wh = New String() {"一段筋", "二段筋"}

        PutElement(sw, "Name", "", title, 1, 0)

        PutElement(sw, "B", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "D", "", datf(1).ToString("#####0"), 1, 0)
        PutElement(sw, "H", "", datf(2).ToString("##0.00"), 1, 0)

        If datf(3) > 0.1 Then PutElement(sw, "NL", "", datf(3).ToString("#####0"), 1, 0)
        If Math.Abs(datf(4)) > 0.1 Then PutElement(sw, "Nmt", "", datf(4).ToString("#####0"), 1, 0)
        If Math.Abs(datf(5)) > 0.1 Then PutElement(sw, "Nmc", "", datf(5).ToString("#####0"), 1, 0)
        If datf(8) > 0.1 Then PutElement(sw, "Q", "", datf(8).ToString("#####0"), 1, 0)

        If dati(8) = 0 Then
            t0 = "0"
        ElseIf dati(8) = 1 Then
            t0 = "1/50"
        Else
            t0 = "1/" + FloatToStr(datf(6), 0)
        End If
        PutElement(sw, "Rp", "", t0, 1, 0)

        t0 = bar_d_c(dati(5))
        ws(0) = CStr(dati(0))
        If (dati(1) > 0) Then
            ws(0) = ws(0) + "/" + CStr(dati(1))
        End If
        ws(0) = ws(0) + "-" + t0
        ws(1) = CStr(dati(4)) + "-" + t0
        PutElement(sw, "主筋", "", ws(0), 1, 0)
        PutElement(sw, "全主筋", "", ws(1), 1, 0)

        If dati(6) > 10 Then
            t0 = hi_bar_name
        Else
            t0 = bar_d_c(dati(6))
        End If
        ws(0) = CStr(dati(2)) + "-" + t0 + "@" + CStr(dati(3))
        PutElement(sw, "HOOP", "", ws(0), 1, 0)

        If dati(7) = 0 Then
            t0 = "両端"
        ElseIf dati(7) = 1 Then
            t0 = "一端"
        Else
            t0 = "なし"
        End If
        attr_str = MakeStrProp("ID", CStr(dati(7)))
        PutElement(sw, "降伏ヒンジの位置", attr_str, t0, 1, 0)

        If dati(9) = 0 Then
            t0 = "2/3"
        Else
            t0 = "1/3"
        End If
        PutElement(sw, "k1", "", t0, 1, 0)

        If dati(10) = 0 Then
            t0 = "なし"
        Else
            t0 = "あり"
        End If
        attr_str = MakeStrProp("ID", CStr(dati(10)))
        PutElement(sw, "付着破壊の考慮", attr_str, t0, 1, 0)

        t0 = "Fc" + datf(9).ToString("#####0")
        PutElement(sw, "コンクリート材料", "", t0, 1, 0)

        attr_str = MakeStrProp("ID", CStr(kei_mat(dati(5))))
        PutElement(sw, "主筋材料", attr_str, bar_m_c(kei_mat(dati(5))), 1, 0)
        ' A high-strength hoop is written with material ID 3, with hi_bar_name as its text.
        If dati(6) > 10 Then
            datl = 3
            t0 = hi_bar_name
        Else
            datl = kei_mat(dati(6))
            t0 = bar_m_c(datl)
        End If
        attr_str = MakeStrProp("ID", CStr(datl))
        attr_str = attr_str + MakeStrProp("かぶり厚", datf(7).ToString("#####0"))
        PutElement(sw, "フープ筋材料", attr_str, t0, 1, 0)

        ' ws holds 9 formatted strings per layer: layer i starts at 9*i in the same d, ⊿σ, τf
        ' order as PrintData. An empty layer keeps all blanks.
        For i = 0 To 1
            datl = 9 * i

            For j = 0 To 8
                ws(datl + j) = ""
            Next

            If dati(i) > 0 Then
                ws(datl) = resf(1 + i * 11).ToString("######0")
                ws(datl + 1) = resf(i * 11).ToString("######0")
                ws(datl + 2) = resf(2 + i * 11).ToString("###0.000")
                ws(datl + 3) = resf(5 + i * 11).ToString("###0.000")
                If i = 0 Or i = 2 Then
                    ws(datl + 4) = resf(6 + i * 11).ToString("###0.000")
                End If
                ws(datl + 5) = resf(8 + i * 11).ToString("###0.000")
                ws(datl + 6) = resf(3 + i * 11).ToString("###0.000")
                ws(datl + 7) = resf(9 + i * 11).ToString("###0.000")
                ws(datl + 8) = resf(10 + i * 11).ToString("###0.00")
            End If
        Next

        For i = 0 To 1

            If dati(i) > 0 Then
                st = 1
            Else
                st = 0
            End If

            attr_str = MakeStrProp("Status", CStr(st)) + MakeStrProp("Name", wh(i))
            PutTagOpen(sw, "Place", attr_str, 1)

            ' The Place element is always written with a Status attribute, but its children only
            ' appear when the layer has bars. bci is left out when blank.
            If st Then
                datl = 9 * i
                PutElement(sw, "d", "", ws(datl), 2, 0)
                PutElement(sw, "dσ", "", ws(datl + 1), 2, 0)
                PutElement(sw, "τf", "", ws(datl + 2), 2, 0)
                PutElement(sw, "bsi", "", ws(datl + 3), 2, 0)
                If ws(datl + 4) <> "" Then PutElement(sw, "bci", "", ws(datl + 4), 2, 0)
                PutElement(sw, "kst", "", ws(datl + 5), 2, 0)
                PutElement(sw, "αt", "", ws(datl + 6), 2, 0)
                PutElement(sw, "τbu", "", ws(datl + 7), 2, 0)
                PutElement(sw, "τbu_τf", "", ws(datl + 8), 2, 0)
            End If

            PutTagClose(sw, "Place", 1)
        Next

        ws(0) = resf(55).ToString("#######0")
        ws(1) = resf(53).ToString("#######0")
        ws(2) = resf(54).ToString("###0.00")
        ws(3) = resf(45).ToString("###0.000")
        ws(4) = resf(47).ToString("###0.000")
        ws(5) = resf(48).ToString("###0.000")
        ws(6) = resf(49).ToString("###0.000")
        ws(7) = resf(60).ToString("#######0")
        ws(8) = resf(61).ToString("#######0")
        ws(9) = resf(58).ToString("#######0")
        ws(10) = resf(59).ToString("#######0")
        PutElement(sw, "Vc", "", ws(0), 1, 0)
        PutElement(sw, "Vu", "", ws(1), 1, 0)
        PutElement(sw, "Vu_Q", "", ws(2), 1, 0)
        PutElement(sw, "μ", "", ws(3), 1, 0)
        PutElement(sw, "ν", "", ws(4), 1, 0)
        PutElement(sw, "λ", "", ws(5), 1, 0)
        PutElement(sw, "tanθ", "", ws(6), 1, 0)
        PutElement(sw, "Nt", "", ws(7), 1, 0)
        PutElement(sw, "Nc", "", ws(8), 1, 0)

        ' Status 1 marks the tension limit resf(60) as below the tension-side force. The element
        ' is written only when that force is below 0.1.
        If resf(58) < 0.1 Then
            If resf(60) < resf(58) Then
                st = 1
            Else
                st = 0
            End If
            attr_str = MakeStrProp("Status", CStr(st))
            PutElement(sw, "引張側N", attr_str, ws(9), 1, 0)
        End If

        ' Status 1 here marks the compression limit as exceeding NL + |Nmc|.
        If resf(61) > resf(59) Then
            st = 1
        Else
            st = 0
        End If
        attr_str = MakeStrProp("Status", CStr(st))
        PutElement(sw, "圧縮側N", attr_str, ws(10), 1, 0)
    End Sub

    ''' <summary>
    ''' Returns 1 when the closing Record tag is reached. It returns 0 if the stream ends first or
    ''' any exception is thrown, and fields read before that point stay changed.
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim t1, t2, val_str As String
        Dim buff As Integer

        ReadXml = 0
        t1 = ""

        Try
            Do While reader.Read
                ' Attributes are read when an element starts. Its name is kept in t1 so the text
                ' node that follows is routed to the right field.
                If reader.NodeType = XmlNodeType.Element Then
                    t1 = reader.Name

                    Select Case t1
                        Case "降伏ヒンジの位置"
                            dati(7) = GetIntAttr(reader, "ID")
                        Case "付着破壊の考慮"
                            dati(10) = GetIntAttr(reader, "ID")
                        Case "フープ筋材料"
                            datf(7) = GetFloatAttr(reader, "かぶり厚")
                    End Select

                ElseIf reader.NodeType = XmlNodeType.Text Then
                    val_str = reader.Value

                    Select Case t1
                        Case "Name"
                            title = val_str
                        Case "B"
                            datf(0) = StrToFloat(val_str)
                        Case "D"
                            datf(1) = StrToFloat(val_str)
                        Case "H"
                            datf(2) = StrToFloat(val_str)
                        Case "NL"
                            datf(3) = StrToFloat(val_str)
                        Case "Nmt"
                            datf(4) = StrToFloat(val_str)
                        Case "Nmc"
                            datf(5) = StrToFloat(val_str)
                        Case "Q"
                            datf(8) = StrToFloat(val_str)
                        Case "Rp"
                            If (val_str = "0") Then
                                dati(8) = 0
                            ElseIf (val_str = "1/50") Then
                                dati(8) = 1
                            Else
                                ' Any other form such as "1/100" keeps the part after the slash as
                                ' the denominator and selects option 2. Text without a slash
                                ' changes nothing.
                                buff = val_str.IndexOf("/")
                                If buff > 0 Then
                                    t2 = val_str.Substring(buff + 1)
                                    datf(6) = StrToFloat(t2)
                                    dati(8) = 2
                                End If
                            End If
                        Case "k1"
                            If val_str = "2/3" Then
                                dati(9) = 0
                            ElseIf val_str = "1/3" Then
                                dati(9) = 1
                            End If
                        Case "主筋"
                            SetBarData1(val_str, bar_d_c, 11, dati(0), dati(1), dati(5))
                        Case "全主筋"
                            ' buff receives the second count here, so only the total and the size
                            ' from 全主筋 are kept.
                            SetBarData1(val_str, bar_d_c, 11, dati(4), buff, dati(5))
                        Case "HOOP"
                            SetBarData2(val_str, bar_d_c, 11, dati(2), dati(6), dati(3))
                        Case "コンクリート材料"
                            SetConcreteData(val_str, buff, datf(9))
                    End Select

                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ' Result elements such as Vu are never matched, so reading ignores them.
                    ' DoCalc must be run again to rebuild resf.
                    If reader.Name = "Record" Then
                        Return 1
                    End If
                End If
            Loop

        Catch ex As Exception
            Return 0
        End Try

    End Function
End Module
