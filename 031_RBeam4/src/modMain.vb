' Computes a beam's bond checks and shear strength from inputs in the shared arrays datf, dati,
' kei_mat and hi_bar, and writes the results into resf. Main runs the main form only after
' RCS8.SetUserInfo succeeds. DoCalc validates the inputs, then calls SetKeiFt and CalcDt, and
' fills resf in four blocks of 11 slots, one per bar layer, plus slots 44 to 55. PrintData and
' WriteXml only read those arrays and resf, so DoCalc has to run first. ReadXml reloads the inputs
' from XML up to the closing Record tag.
Imports System.IO
Imports System.Xml
Module modMain

    Public Const JOB_NAME = "梁の変形能力" ''計算プログラム名
    Public Const JOB_ID1 = 1
    Public Const JOB_ID2 = 20
    ''' <summary>
    ''' Each A_ constant is an upper bound, not a length, so datf holds 15 values, dati 20, resf 70
    ''' and hi_bar 8.
    ''' </summary>
    Public Const A_DATF = 14
    Public Const A_DATI = 19
    Public Const A_RESF = 69
    Public Const A_KEI_MAT = 10
    Public Const A_HI_BAR = 7

    ''' <summary>
    ''' A bar index above this value selects the hi_bar data instead of the 11-entry tables, whose
    ''' indices run 0 to 10.
    ''' </summary>
    Public Const MAX_BAR_LIST = 10

    ''' <summary>
    ''' Indexed by a material code taken from kei_mat, both for printing and for the XML material
    ''' text.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, _
                 195, 195, 295, 215, 490}
    ''' <summary>
    ''' bar_d_c and bar_at are parallel, so bar index 2 gives the name "D16" and the table value
    ''' 199.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", _
                                "D22", "D25", "D29", "D32", _
                                "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, _
                      387, 507, 642, 794, _
                      957, 1140, 1340}
    ''' <summary>
    ''' The nine labels line up with the nine kei_ft rows that SetKeiFt fills.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", _
                "   D13", "D13D16", _
                "   D16", "D16D19", _
                "   D19", "   D22", _
                "   D25"}

    ''' <summary>
    ''' Rows are material codes; DoCalc reads column 1 as the bar strength.
    ''' </summary>
    Public bar_ft(3, 2) As Double
    Public kei_ft(9, 2) As Double

    ''' <summary>
    ''' Slots as printed and saved: 0 width B, 1 depth D, 2 clear span in m, 3 design shear Q, 4
    ''' denominator of the rotation 1/x, 5 cover, 6 Fc.
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' Slots 0 to 3 are bar counts for top layer 1, top layer 2, bottom layer 1 and bottom layer 2;
    ''' 4 stirrup legs; 5 spacing; 6 main bar index; 7 stirrup bar index; 8 hinge case; 9 rotation
    ''' mode; 10 slab case; 11 bond-failure flag; 12 strength-factor flag; 13 set by DoCalc.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' Layer l uses slots 11*l through 11*l+10, so the layer blocks start at 0, 11, 22 and 33;
    ''' slots 44 to 55 hold the shear results.
    ''' </summary>
    Public resf(A_RESF) As Double
    Public kei_mat(A_KEI_MAT) As Integer

    Public hi_bar_name As String
    ''' <summary>
    ''' Slot 0 is used as a diameter, slot 1 is multiplied by 100 to give an area, and slot 3 is the
    ''' stirrup strength.
    ''' </summary>
    Public hi_bar(A_HI_BAR) As Double

    Public title As String

    ''' <summary>
    ''' Stays -1 until DoCalc runs; DoCalc then sets it to 0, or to the code (1 to 9) of the first
    ''' check that failed.
    ''' </summary>
    Public err_num As Integer = -1

    <STAThread()> _
    Public Sub Main()
        ' If the user check fails, the program returns before any form is created.
        If RCS8.SetUserInfo(1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 when results are filled and 0 when validation fails, with err_num holding the
    ''' reason.
    ''' </summary>
    Public Function DoCalc() As Integer
        ' Local per-bar-index tables, the same ones CalcDt uses, so the index in dati(6) or
        ' dati(7) picks matching entries.
        Dim ds() As Integer = {11, 14, 18, 21, 25, 28, 33, _
                36, 40, 43, 47}
        Dim dd() As Integer = {10, 13, 16, 19, 22, 25, 29, _
                        32, 35, 38, 41}
        Dim d1, d2, b, d0, bc, dt, av, rx, db As Double
        Dim pt, xb, wt, nx, vu, xj, q0, qb As Double
        Dim tan1, vc, ckt, nyu As Double
        Dim i As Integer
        Dim ncr, ncc, sig_t, sig_b, dk, pb, p6, mu0, acr, sig_rate As Double
        ''---
        Dim l As Integer

        i = 0
        ' Clears resf first, so an early return leaves zeros instead of results from a previous
        ' run.
        err_num = 0
        For l = 0 To A_RESF
            resf(l) = 0
        Next
        ' Only the first failing check counts: B = 5 with Fc = 0 reports 1, not 2.
        If datf(0) < 10 Or datf(1) < 10 Then
            err_num = 1
        ElseIf datf(6) < 0.1 Then
            err_num = 2
        ElseIf datf(2) < 0.1 Then
            err_num = 3
        ElseIf dati(0) = 0 Or dati(2) = 0 Then
            err_num = 4
        ElseIf dati(4) < 2 Then
            err_num = 5
        ElseIf dati(5) = 0 Then
            err_num = 6
        ElseIf dati(9) = 2 And datf(4) < 0.1 Then
            err_num = 7
        ElseIf dati(7) > MAX_BAR_LIST And hi_bar_name = "" Then
            err_num = 8
        End If
        If err_num > 0 Then Return 0
        ' dati(13) records whether a high-strength stirrup is used; PrintData and the stirrup
        ' formulas below test it.
        If dati(7) > MAX_BAR_LIST Then
            dati(13) = 1
        Else
            dati(13) = 0
        End If

        SetKeiFt()

        If dati(12) = 0 Then
            sig_rate = 1
        Else
            sig_rate = 1.1
        End If
        ' The span is converted from m to the units of B and D, so 3.5 gives nx = 3500.
        nx = 1000 * datf(2)
        b = datf(0)
        d1 = datf(1)
        db = dd(dati(6))
        ' wt is 1.3 times the main bar strength for material code 0 and 1.25 times otherwise; for
        ' example rx = 345 with code 1 gives wt = 431.25.
        rx = bar_ft(kei_mat(dati(6)), 1)
        If kei_mat(dati(6)) = 0 Then
            wt = 1.3 * rx
        Else
            wt = 1.25 * rx
        End If
        ''----
        CalcDt(dati(0), dati(1), dati(6), dati(7), datf(5), dt, d0, d2)
        ' Error 9 means the top bar centroid is not below the top face; the bottom bars get no
        ' such check.
        If d1 - dt < 0.1 Then
            err_num = 9
            Return 0
        End If
        resf(1) = d1 - dt
        resf(1 + 11) = d1 - dt

        CalcDt(dati(2), dati(3), dati(6), dati(7), datf(5), dt, d0, d2)
        resf(1 + 11 * 2) = d1 - dt
        resf(1 + 11 * 3) = d1 - dt
        ' Stress difference per layer by hinge case. Both ends yield: 2wt and 1.5wt. One end:
        ' wt+rx and wt+0.5rx. No hinge: 2rx and 1.5rx. For wt = 431.25, case 0 gives 862.5 and
        ' 646.875.
        If dati(8) = 0 Then
            resf(0) = 2 * wt
            resf(0 + 11) = 1.5 * wt
            resf(0 + 11 * 2) = 2 * wt
            resf(0 + 11 * 3) = 1.5 * wt
        ElseIf dati(8) = 1 Then
            resf(0) = wt + rx
            resf(0 + 11) = wt + 0.5 * rx
            resf(0 + 11 * 2) = wt + rx
            resf(0 + 11 * 3) = wt + 0.5 * rx
        Else
            resf(0) = 2 * rx
            resf(0 + 11) = 1.5 * rx
            resf(0 + 11 * 2) = 2 * rx
            resf(0 + 11 * 3) = 1.5 * rx
        End If

        ' τf = db·Δσ / (4(L - d)) for layers that have bars; db = 22, Δσ = 862.5, L = 3500, d =
        ' 640 gives 18975 / 11440 ≈ 1.659.
        For l = 0 To 3
            If dati(l) > 0 Then
                resf(2 + l * 11) = db * resf(l * 11) / (4 * (nx - resf(1 + l * 11)))
            End If
        Next
        ' Slot 3 is 0.75 + Fc/400 for the top layers (Fc 24 gives 0.81) and 1 for the bottom
        ' layers; slot 4 is 1 for first layers and 0.6 for second layers.
        ncr = 0.75 + datf(6) / 400
        resf(3) = ncr
        resf(3 + 11) = ncr
        resf(3 + 11 * 2) = 1
        resf(3 + 11 * 3) = 1
        resf(4) = 1
        resf(4 + 11 * 2) = 1
        resf(4 + 11) = 0.6
        resf(4 + 11 * 3) = 0.6

        ''---------------------
        If dati(13) > 0 Then
            ' The high-strength bar's area comes from hi_bar(1) times 100; otherwise it comes from
            ' bar_at.
            acr = 100 * hi_bar(1)
        Else
            acr = bar_at(dati(7))
        End If
        ncc = dati(4)
        ' pt = legs × area / (B × spacing); 2 legs of 71 at 100 in B = 400 give 0.00355.
        pt = ncc * acr / (b * dati(5))
        For l = 0 To 3
            If l = 0 Or l = 2 Then
                ' For first layers, bsi = (B - n·db)/(n·db); B = 400, n = 4, db = 22 gives 3.545.
                ' bci uses d0, which the bottom-bar CalcDt call left holding that layer's
                ' first-layer centroid distance. The smaller of the two ratios goes to slot 7 and
                ' selects the kst formula.
                resf(5 + l * 11) = (datf(0) - dati(l) * db) / (dati(l) * db)
                resf(6 + l * 11) = (1.4142 * (d0 + d0) - db) / db
                If resf(6 + l * 11) > resf(5 + l * 11) Then
                    resf(7 + l * 11) = resf(5 + l * 11)
                    resf(8 + l * 11) = (54 + 45 * dati(4) / dati(l)) * (resf(5 + l * 11) + 1) * pt
                Else
                    resf(7 + l * 11) = resf(6 + l * 11)
                    resf(8 + l * 11) = 140 * acr / (db * dati(5))
                End If
            Else
                ' Second layers have no bci, so slot 6 stays 0 and bsi always goes to slot 7.
                If dati(l) > 0 Then
                    resf(5 + l * 11) = (datf(0) - dati(l) * db) / (dati(l) * db)
                    resf(7 + l * 11) = resf(5 + l * 11)
                    resf(8 + l * 11) = 99 * (resf(5 + l * 11) + 1) * pt
                End If
            End If
            If dati(l) > 0 Then
                ' τbu = slot3 × slot4 × ((0.085·slot7 + 0.1)√Fc + kst); the ratio τbu/τf is
                ' skipped when τf ≤ 0.001, leaving 0 to avoid dividing by almost nothing.
                resf(9 + l * 11) = resf(3 + l * 11) * resf(4 + l * 11) * _
                  ((0.085 * resf(7 + l * 11) + 0.1) * Math.Sqrt(datf(6)) + resf(8 + l * 11))
                If resf(2 + l * 11) > 0.001 Then
                    resf(10 + l * 11) = resf(9 + l * 11) / resf(2 + l * 11)
                End If
            End If
        Next

        ' From here d0 is reused as the stirrup diameter plus cover, not as the bar centroid.
        If dati(13) > 0 Then
            d0 = hi_bar(0)
            sig_t = hi_bar(3)
        Else
            d0 = ds(dati(7))
            sig_t = bar_ft(kei_mat(dati(7)), 1)
        End If
        sig_t = sig_rate * sig_t
        d0 = datf(5) + d0
        ' The effective width bc loses 0, 1 or 2 × d0 depending on the slab case.
        If dati(10) = 0 Then
            bc = b
        ElseIf dati(10) = 1 Then
            bc = b - d0
        Else
            bc = b - d0 - d0
        End If
        xb = d1 - d0 - d0
        av = pt * b / bc
        ' The legs are at least 2 after validation, so bc/(legs-1) never divides by zero; 3 legs
        ' in bc = 350 give dk = 175.
        If dati(4) = 2 Then
            dk = bc
        Else
            dk = bc / (dati(4) - 1)
        End If
        p6 = datf(6)
        ' pb is the rotation angle: 0, 1/50, or 1/datf(4).
        If dati(9) = 0 Then
            pb = 0
        ElseIf dati(9) = 1 Then
            pb = 0.02
        Else
            pb = 1 / datf(4)
        End If
        '' mu0
        mu0 = 2 - 20 * pb
        If mu0 < 0 Then mu0 = 0
        '' nyu
        sig_b = 0.7 - p6 / 200
        nyu = (1 - 20 * pb) * sig_b
        If nyu < 0 Then nyu = 0
        ''lambda
        xj = 1 - dati(5) / (2 * xb) - dk / (4 * xb)
        ''tanteta
        If nx / d1 > 1.5 Then
            tan1 = 0.9 * d1 / (2 * nx)
        Else
            tan1 = (Math.Sqrt(nx * nx + d1 * d1) - nx) / d1
        End If


        vu = mu0 * av * sig_t * bc * xb + (nyu * p6 - 5 * av * sig_t / xj) * b * d1 * tan1 / 2
        vc = (xj * nyu * p6 + av * sig_t) * bc * xb / 3
        qb = xj * nyu * p6 * bc * xb / 2

        ' With bond failure on, vu is rebuilt from the top layers' τbu and vc from the bottom
        ' layers' τbu. Each term is weighted by bar count and ckt = 30 + 10 × main bar index, and
        ' reduced by (1 - 10pb) unless no hinge forms.
        If dati(11) = 1 Then
            ''----------------------
            ckt = 30 + 10 * dati(6)
            q0 = resf(9) * ckt * dati(0) + resf(11 + 9) * ckt * dati(1)
            If dati(8) < 2 Then q0 = (1 - 10 * pb) * q0
            vu = q0 * xb + (nyu * p6 - 2 * q0 / (xj * bc)) * b * d1 * tan1 / 2
            q0 = resf(31) * ckt * dati(2) + resf(42) * ckt * dati(3)
            If dati(8) < 2 Then q0 = (1 - 10 * pb) * q0
            vc = q0 * xb + (nyu * p6 - 2 * q0 / (xj * bc)) * b * d1 * tan1 / 2
            ''----------------------
        End If
        ''------------
        resf(44) = av
        resf(45) = mu0
        resf(46) = sig_b
        resf(47) = nyu
        resf(48) = xj
        resf(49) = tan1
        resf(50) = vu
        resf(51) = vc
        resf(52) = qb
        ' resf(53) is the smallest of vu, vc and qb, clamped at 0 and converted to kN.
        If vu < vc Then
            If vu < qb Then
                resf(53) = vu
            Else
                resf(53) = qb
            End If
        Else
            If vc < qb Then
                resf(53) = vc
            Else
                resf(53) = qb
            End If
        End If
        If resf(53) < 0 Then resf(53) = 0
        resf(53) = 0.001 * resf(53)
        ' The Vu/Q ratio is set only when |Q| exceeds 0.01; otherwise it keeps the 0 written by
        ' the reset.
        If Math.Abs(datf(3)) > 0.01 Then
            resf(54) = resf(53) / Math.Abs(datf(3))
        End If

        ' Vc = 0.33√Fc·B·D / 1.5 in kN; Fc 24, B 400, D 700 give about 301.8.
        resf(55) = 0.33 * Math.Sqrt(datf(6)) * b * d1 / 1.5
        resf(55) = 0.001 * resf(55)
        ''------------
        i = 1
        DoCalc = i
    End Function

    ''' <summary>
    ''' Each of the nine rows pairs bar indices i(k) and j(k), takes the lower of their kei_mat
    ''' codes, and copies columns 0 and 1 of that bar_ft row; row 1 pairs indices 0 and 1, matching
    ''' the label "D10D13".
    ''' </summary>
    Private Sub SetKeiFt()
        Dim dc1 As Integer
        Dim i() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim j() As Integer = {0, 1, 1, 2, 2, 3, 3, 4, 5}
        Dim l, mk, mk1, mk2 As Integer
        For dc1 = 0 To 8
            mk1 = kei_mat(i(dc1))
            mk2 = kei_mat(j(dc1))
            If mk1 < mk2 Then
                mk = mk1
            Else
                mk = mk2
            End If
            For l = 0 To 1
                kei_ft(dc1, l) = bar_ft(mk, l)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns in d1 the first-layer centroid (cover + stirrup diameter + half the bar's ds) and in
    ''' d2 the second layer. The layer gap is max(1.5·dd, 31.25) plus ds. dt is the count-weighted
    ''' average. For example, cover 40, stirrup ds 11 and bar index 4 give d1 = 63.5 and d2 = 121.5,
    ''' and 4 and 2 bars give dt = 497/6 ≈ 82.83.
    ''' </summary>
    Private Sub CalcDt(ByVal n1 As Integer, ByVal n2 As Integer, ByVal bar1 As Integer, _
        ByVal bar2 As Integer, ByVal d0 As Double, ByRef dt As Double, _
        ByRef d1 As Double, ByRef d2 As Double)

        Dim ds() As Integer = {11, 14, 18, 21, 25, 28, 33, _
            36, 40, 43, 47}
        Dim dd() As Integer = {10, 13, 16, 19, 22, 25, 29, _
            32, 35, 38, 41}
        Dim dia As Double
        If bar2 > MAX_BAR_LIST Then
            dia = hi_bar(0)
        Else
            dia = ds(bar2)
        End If
        d1 = d0 + dia + 0.5 * ds(bar1)
        d2 = 1.5 * dd(bar1)
        If d2 < 31.25 Then d2 = 31.25
        d2 = d1 + d2 + ds(bar1)
        ' With no second-layer bars, dt is just d1, which also avoids using n1+n2 when only n1 is
        ' set.
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If
    End Sub

    Public Sub PrintData(ByVal g As Graphics)
        Dim ss(9) As String
        Dim l As Integer
        Dim pr_ft1 As Font = New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        RCS8.pr_scale_x = 1
        RCS8.pr_scale_y = 1
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, _
                RCS8.line_h * (RCS8.pr_yw - 1), 1)

        ss(0) = "梁断面：B x D = " + RCS8.FloatToStr(datf(0), 0) + _
                " x " + RCS8.FloatToStr(datf(1), 0)
        ss(1) = ", 内のり長さ：" + datf(2).ToString("##0.00") + "m"
        ss(2) = ", スラブの取付き："
        If dati(10) = 0 Then
            ss(3) = "両側"
        ElseIf dati(10) = 1 Then
            ss(3) = "片側"
        Else
            ss(3) = "なし"
        End If
        RCS8.Print_1(g, pr_ft1, 1, 2, ss(0) + ss(1) + ss(2) + ss(3))

        ' Builds the bar notation "n1/n2-name", for example "4/2-D22"; the "/n2" part is dropped
        ' when layer 2 is empty.
        For l = 0 To 1
            ss(l) = CStr(dati(l * 2))
            If dati(l * 2 + 1) > 0 Then
                ss(l) = ss(l) & "/" & dati(l * 2 + 1)
            End If
            ss(l) = ss(l) & "-" & bar_d_c(dati(6))
        Next
        Dim ds As String
        If dati(13) > 0 Then
            ds = hi_bar_name
        Else
            ds = bar_d_c(dati(7))
        End If
        ' Stirrup notation is legs-name@spacing, such as "2-D10@100".
        ss(2) = dati(4) & "-" & ds & "@" & dati(5)
        RCS8.Print_1(g, pr_ft1, 2, 2, "上端筋 " & ss(0) & _
                            ", 下端筋 " & ss(1) & ", ST. " & ss(2))
        ss(0) = "Fc" + datf(6).ToString("###0")
        ss(1) = bar_m_c(kei_mat(dati(6))) & "(主筋)"
        If dati(13) > 0 Then
            ds = "高強度筋"
        Else
            ds = bar_m_c(kei_mat(dati(7)))
        End If
        ss(2) = ds & "(ST.)"
        ss(0) = "コンクリート " & ss(0) & ", 鉄筋 " & ss(1) & ", " & ss(2)
        RCS8.Print_1(g, pr_ft1, 3, 2, ss(0))

        ss(0) = "・付着強度の検証："
        If dati(8) = 0 Then
            ss(1) = "両端降伏ヒンジとする"
        ElseIf dati(8) = 1 Then
            ss(1) = "一端のみ降伏ヒンジとする"
        Else
            ss(1) = "降伏ヒンジは生じないものとする"
        End If
        RCS8.Print_1(g, pr_ft1, 4, 2, ss(0) & ss(1))

        RCS8.Print_4(g, pr_ft1, 5, 19, "d", 23, "⊿σ", 29, "τf", 37, "bsi")
        RCS8.Print_4(g, pr_ft1, 5, 44, "bci", 51, "kst", 57, "αt", 64, "τbu")
        RCS8.Print_1(g, pr_ft1, 5, 70, "τbu/τf")

        ' A layer with no bars prints only "  -"; bci is filled only for first layers, matching
        ' DoCalc.
        For l = 0 To 3
            If l = 0 Then
                ss(0) = "上端1段筋："
            ElseIf l = 1 Then
                ss(0) = "上端2段筋："
            ElseIf l = 2 Then
                ss(0) = "下端1段筋："
            Else
                ss(0) = "下端2段筋："
            End If
            Dim i As Integer
            For i = 1 To 9
                ss(i) = ""
            Next
            If dati(l) > 0 Then
                ss(1) = RCS8.Form_50(resf(11 * l + 1), 0)
                ss(2) = RCS8.Form_60(resf(11 * l), 0)
                ss(3) = RCS8.Form_33(resf(11 * l + 2))
                ss(4) = RCS8.Form_33(resf(11 * l + 5))
                If l = 0 Or l = 2 Then
                    ss(5) = RCS8.Form_33(resf(11 * l + 6))
                End If
                ss(6) = RCS8.Form_33(resf(11 * l + 8))
                ss(7) = RCS8.Form_33(resf(11 * l + 3))
                ss(8) = RCS8.Form_33(resf(11 * l + 9))
                ss(9) = RCS8.Form_32(resf(11 * l + 10))
            Else
                ss(1) = "  -"
            End If
            RCS8.Print_4(g, pr_ft1, 6 + l, 4, ss(0), 16, ss(1), 21, ss(2), 27, ss(3))
            RCS8.Print_4(g, pr_ft1, 6 + l, 34, ss(4), 41, ss(5), 48, ss(6), 55, ss(7))
            RCS8.Print_2(g, pr_ft1, 6 + l, 62, ss(8), 71, ss(9))
        Next
        ss(0) = "単位 d：mm, ⊿σ･τf･τbu：N/mm2"
        RCS8.Print_1(g, pr_ft1, 10, 44, ss(0))

        If dati(11) = 0 Then
            ss(0) = "・せん断強度の検証"
        Else
            ss(0) = "・付着破壊を考慮したせん断強度の検証"
        End If
        RCS8.Print_1(g, pr_ft1, 11, 2, ss(0))
        ' The Vu/Q text appears only for Q above 0.01, while DoCalc uses |Q| for the ratio.
        ss(0) = "Vu = " & resf(53).ToString("#####0") & "kN"
        If datf(3) > 0.01 Then
            ss(1) = ", Q = " & datf(3).ToString("#####0") & "kN"
            ss(1) = ss(1) & " → 余裕率 Vu/Q = " & _
                            resf(54).ToString("##0.00")
        Else
            ss(1) = ""
        End If
        RCS8.Print_1(g, pr_ft1, 12, 4, ss(0) + ss(1))
        If dati(9) = 0 Then
            ds = "0"
        ElseIf dati(9) = 1 Then
            ds = "1/50"
        Else
            ds = "1/" & datf(4).ToString("####0")
        End If
        ss(0) = "回転角 Rp = " & ds
        ss(1) = ", μ = " + Format(resf(45), "##0.000")
        ss(2) = ", ν = " + Format(resf(47), "##0.000")
        ss(3) = ", λ = " + Format(resf(48), "##0.000")
        ss(4) = ", tanθ = " + Format(resf(49), "##0.000")
        RCS8.Print_1(g, pr_ft1, 13, 4, "( " + ss(0) + ss(1) + ss(2) + ss(3) + ss(4) + " )")
        ss(0) = "せん断ひび割れ強度 Vc = " + resf(55).ToString("#####0") + "kN"
        RCS8.Print_1(g, pr_ft1, 14, 4, ss(0))
        ' The font is created here for this page, so it is disposed here.
        pr_ft1.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the same inputs and results as PrintData as XmlMod elements. Choices also carry their
    ''' numeric code in an ID attribute, which ReadXml reads back in place of the text.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As StreamWriter)
        Dim s As String
        Dim prop As String
        Dim ss(35) As String
        Dim l, j, jj As Integer
        Dim ds, sss As String
        Dim d_title() As String = {"上端一段筋", "上端二段筋", _
                                "下端一段筋", "下端二段筋"}
        Dim n As Integer

        ''basicタグの内容
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "B", "", datf(0).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "D", "", datf(1).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "L", "", datf(2).ToString("##0.00"), 1, 0)
        ' Q is left out when it is 0.1 or less, so a reload keeps whatever datf(3) already held.
        If datf(3) > 0.1 Then
            XmlMod.PutElement(sw, "Q", "", datf(3).ToString("#####0"), 1, 0)
        End If

        If dati(9) = 0 Then
            ds = "0"
        ElseIf dati(9) = 1 Then
            ds = "1/50"
        Else
            ds = "1/" & datf(4).ToString("#####0")
        End If
        XmlMod.PutElement(sw, "Rp", "", ds, 1, 0)

        s = bar_d_c(dati(6))
        For l = 0 To 1
            ss(l) = CStr(dati(2 * l))
            If dati(2 * l + 1) > 0 Then
                ss(l) = ss(l) & "/" & dati(2 * l + 1)
            End If
            ss(l) = ss(l) & "-" & s
        Next
        XmlMod.PutElement(sw, "上端主筋", "", ss(0), 1, 0)
        XmlMod.PutElement(sw, "下端主筋", "", ss(1), 1, 0)
        If dati(7) > MAX_BAR_LIST Then
            ds = hi_bar_name
        Else
            ds = bar_d_c(dati(7))
        End If
        ss(0) = dati(4) & "-" & ds & "@" & dati(5)
        XmlMod.PutElement(sw, "ST", "", ss(0), 1, 0)

        If dati(8) = 0 Then
            sss = "両端"
        ElseIf dati(8) = 1 Then
            sss = "一端"
        Else
            sss = "なし"
        End If
        ds = XmlMod.MakeStrProp("ID", CStr(dati(8)))
        XmlMod.PutElement(sw, "降伏ヒンジの位置", ds, sss, 1, 0)

        If dati(10) = 0 Then
            sss = "両側"
        ElseIf dati(10) = 1 Then
            sss = "片側"
        Else
            sss = "なし"
        End If
        ds = XmlMod.MakeStrProp("ID", CStr(dati(10)))
        XmlMod.PutElement(sw, "スラブの取付き", ds, sss, 1, 0)

        If dati(11) = 0 Then
            sss = "なし"
        Else
            sss = "あり"
        End If
        ds = XmlMod.MakeStrProp("ID", CStr(dati(11)))
        XmlMod.PutElement(sw, "付着破壊の考慮", ds, sss, 1, 0)

        s = "Fc" & datf(6).ToString("#####0")
        XmlMod.PutElement(sw, "コンクリート材料", "", s, 1, 0)

        ds = XmlMod.MakeStrProp("ID", CStr(kei_mat(dati(6))))
        XmlMod.PutElement(sw, "主筋材料", ds, bar_m_c(kei_mat(dati(6))), 1, 0)
        ' The stirrup material ID is 3 for a high-strength bar, and the cover travels as an
        ' attribute of this element; ReadXml takes datf(5) only from it.
        If dati(7) > MAX_BAR_LIST Then
            j = 3
            ds = hi_bar_name
        Else
            j = kei_mat(dati(7))
            ds = bar_m_c(j)
        End If
        prop = XmlMod.MakeStrProp("ID", CStr(j))

        prop = prop + XmlMod.MakeStrProp("かぶり厚", datf(5).ToString("#####0"))

        XmlMod.PutElement(sw, "スタラップ筋材料", prop, ds, 1, 0)

        ' Each layer gets nine strings starting at 9*l; they stay empty for layers without bars.
        For l = 0 To 3
            j = 9 * l
            For jj = 0 To 8
                ss(j + jj) = ""
            Next
            If dati(l) > 0 Then
                ss(j) = resf(1 + 11 * l).ToString("######0")
                ss(j + 1) = resf(11 * l).ToString("######0")
                ss(j + 2) = resf(2 + 11 * l).ToString("###0.000")
                ss(j + 3) = resf(5 + 11 * l).ToString("###0.000")
                If l = 0 Or l = 2 Then
                    ss(j + 4) = resf(6 + 11 * l).ToString("###0.000")
                End If
                ss(j + 5) = resf(8 + 11 * l).ToString("###0.000")
                ss(j + 6) = resf(3 + 11 * l).ToString("###0.000")
                ss(j + 7) = resf(9 + 11 * l).ToString("###0.000")
                ss(j + 8) = resf(10 + 11 * l).ToString("###0.00")
            End If
        Next

        ' Every layer gets a Place element with Status 1 or 0; empty layers have no children, and
        ' bci is skipped when its string is empty.
        For l = 0 To 3
            If dati(l) > 0 Then
                n = 1
            Else
                n = 0
            End If
            prop = XmlMod.MakeStrProp("Status", CStr(n))
            prop = prop + XmlMod.MakeStrProp("Name", d_title(l))
            XmlMod.PutTagOpen(sw, "Place", prop, 1)
            If n <> 0 Then
                j = 9 * l
                XmlMod.PutElement(sw, "d", "", ss(j), 2, 0)
                XmlMod.PutElement(sw, "dσ", "", ss(j + 1), 2, 0)
                XmlMod.PutElement(sw, "τf", "", ss(j + 2), 2, 0)
                XmlMod.PutElement(sw, "bsi", "", ss(j + 3), 2, 0)
                If ss(j + 4) <> "" Then
                    XmlMod.PutElement(sw, "bci", "", ss(j + 4), 2, 0)
                End If
                XmlMod.PutElement(sw, "kst", "", ss(j + 5), 2, 0)
                XmlMod.PutElement(sw, "αt", "", ss(j + 6), 2, 0)
                XmlMod.PutElement(sw, "τbu", "", ss(j + 7), 2, 0)
                XmlMod.PutElement(sw, "τbu_τf", "", ss(j + 8), 2, 0)
            End If
            XmlMod.PutTagClose(sw, "Place", 1)
        Next

        ss(0) = resf(55).ToString("#######0")
        ss(1) = resf(53).ToString("#######0")
        ss(2) = resf(54).ToString("###0.00")
        ss(3) = resf(45).ToString("###0.000")
        ss(4) = resf(47).ToString("###0.000")
        ss(5) = resf(48).ToString("###0.000")
        ss(6) = resf(49).ToString("###0.000")

        XmlMod.PutElement(sw, "Vc", "", ss(0), 1, 0)
        XmlMod.PutElement(sw, "Vu", "", ss(1), 1, 0)
        XmlMod.PutElement(sw, "Vu_Q", "", ss(2), 1, 0)
        XmlMod.PutElement(sw, "μ", "", ss(3), 1, 0)
        XmlMod.PutElement(sw, "ν", "", ss(4), 1, 0)
        XmlMod.PutElement(sw, "λ", "", ss(5), 1, 0)
        XmlMod.PutElement(sw, "tanθ", "", ss(6), 1, 0)

    End Sub

    ''' <summary>
    ''' Text nodes are matched to the last element name seen. Returns 1 when the Record end tag is
    ''' reached, and 0 if the stream ends first or anything throws. Values already read stay in the
    ''' arrays either way.
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim s, t As String
        Dim c As Integer
        Dim curr_element As String = ""
        Dim n As Integer
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    curr_element = reader.Name
                    Select Case curr_element
                        Case "降伏ヒンジの位置"
                            dati(8) = XmlMod.GetIntAttr(reader, "ID")
                        Case "スラブの取付き"
                            dati(10) = XmlMod.GetIntAttr(reader, "ID")
                        Case "付着破壊の考慮"
                            dati(11) = XmlMod.GetIntAttr(reader, "ID")
                        Case "スタラップ筋材料"
                            datf(5) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    s = reader.Value
                    Select Case curr_element
                        Case "Name"
                            title = s
                        Case "B"
                            datf(0) = RCS8.StrToFloat(s)
                        Case "D"
                            datf(1) = RCS8.StrToFloat(s)
                        Case "L"
                            datf(2) = RCS8.StrToFloat(s)
                        Case "Q"
                            datf(3) = RCS8.StrToFloat(s)
                        Case "Rp"
                            ' "1/75" sets datf(4) = 75 and mode 2; text without a slash leaves
                            ' dati(9) unchanged.
                            If s = "0" Then
                                dati(9) = 0
                            ElseIf s = "1/50" Then
                                dati(9) = 1
                            Else
                                n = s.IndexOf("/")
                                If n > 0 Then
                                    t = s.Substring(n + 1)
                                    datf(4) = RCS8.StrToFloat(t)
                                    dati(9) = 2
                                End If
                            End If
                        Case "上端主筋"
                            ' Parses the notation written by WriteXml back into the two counts and
                            ' the main bar index.
                            XmlMod.SetBarData1(s, bar_d_c, 11, dati(0), dati(1), dati(6))
                        Case "下端主筋"
                            XmlMod.SetBarData1(s, bar_d_c, 11, dati(2), dati(3), dati(6))
                        Case "ST"
                            XmlMod.SetBarData2(s, bar_d_c, 11, dati(4), dati(7), dati(5))
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(s, n, datf(6))
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ''Recordタグの終了なら終了
                    If reader.Name = "Record" Then
                        c = 1
                        Exit While
                    End If
                End If
            End While
        Catch
            Return 0
        End Try
        Return c
    End Function

End Module
