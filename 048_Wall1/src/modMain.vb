Option Strict Off
Option Explicit On
Imports System.Xml

' 地下外壁の設計: the module state, the tables and the calculation of a basement wall slab (1 m
' wide strips) under earth and water pressure.
Module modMain

    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 9
    Public Const PITCH_AUTO As Integer = 11         '自動設定（ピッチ選択の最後）
    Private Const GAMMA_W As Double = 9.8           '水の単位体積重量 (kN/m3)

    '配筋データ
    Public bar_ft(3, 2) As Double
    Public kei_ft(9, 2) As Double
    Public atf(8, 10) As Double
    Public atp(8, 10) As Double
    ''' <summary>
    ''' bar_sort(0, k) and bar_sort(1, k) name the bar place (0-4) on the earth face and on the room
    ''' face of result column k, -1 for none. Column k's own bar (place k) takes its tension.
    ''' </summary>
    Public bar_sort(1, 4) As Integer
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "   D22", "   D25"}
    ''' <summary>
    ''' Index k stands for a spacing of 50+25k mm.
    ''' </summary>
    Public at_n() As String = {"@50 ", "@75 ", "@100", "@125", "@150", "@175", "@200", "@225", "@250", "@275", "@300"}
    Public bound_name() As String = {"四辺固定", "三辺固定上辺ピン", "三辺固定上辺自由", "上下辺固定", _
        "上辺ピン下辺固定", "下辺固定上辺自由", "左右辺固定"}
    Public pos_name() As String = {"縦筋上部", "縦筋中央", "縦筋下部", "横筋端部", "横筋中央"}

    ''' <summary>
    ''' datf: 0 H, 1 L (m), 2 and 3 the load at the wall's top and bottom edge (kN/m2), 4 t, 5 dt
    ''' (mm), 6 soil weight (kN/m3), 7 earth-pressure coefficient, 8 surcharge (kN/m2), 9 and 10 the
    ''' depth of the ground surface and of the water level below the wall's top edge (m), 11 Fc.
    ''' </summary>
    Public Const A_DATF As Integer = 11
    ''' <summary>
    ''' dati: 0 support condition, 1 load case (0 long, 1 short term), 2 load input (0 direct, 1
    ''' computed), 3 water pressure (1 on), 4+2k and 5+2k the size and pitch index of bar place k,
    ''' 14 and 15 the largest automatic pitch of the vertical and horizontal bars.
    ''' </summary>
    Public Const A_DATI As Integer = 15
    ''' <summary>
    ''' resf: 0-4 M (kN m/m), 5-9 at (mm2/m), 10-14 Q (kN/m) of the five result columns, 15-19 the
    ''' check ratios, 20 τmax and 21 the allowable shear stress (N/mm2).
    ''' </summary>
    Public Const A_RESF As Integer = 21
    ''' <summary>
    ''' bar_pla: k the state of bar place k (1 placed, -1 even @50 is too little), 5+k its size and
    ''' 10+k its pitch index.
    ''' </summary>
    Public Const A_BAR_PLA As Integer = 14

    Public datf(A_DATF) As Double
    Public dati(A_DATI) As Integer
    Public resf(A_RESF) As Double
    Public bar_pla(A_BAR_PLA) As Integer
    Public kei_mat(10) As Integer
    Public title As String
    Public err_num As Integer = -1
    Public def_bar() As Integer = {2, 11, 2, 11, 2, 11, 2, 11, 2, 11}

    '------------------------------------------------------------------------------------
    '   計算
    '   ・戻り値
    '       0：異常終了 (err_num 1 H, 2 L, 3 t/dt, 4 荷重, 5 辺長比)
    '       1：正常終了
    '------------------------------------------------------------------------------------
    Public Function DoCalc() As Integer
        Dim k, j As Integer
        Dim h, l, d, p1, p2, ft As Double
        Dim ts(7) As Double

        DoCalc = 0
        h = datf(0) : l = datf(1) : d = datf(4) - datf(5)
        '設計荷重: 直接入力、または壁上辺と壁下辺の土圧・水圧
        If dati(2) = 0 Then
            p1 = datf(2) : p2 = datf(3)
        Else
            p1 = EarthLoad(0.0#) : p2 = EarthLoad(h)
        End If

        err_num = 0
        If h < 0.01 Then
            err_num = 1
        ElseIf (dati(0) <= 2 Or dati(0) = 6) And l < 0.01 Then
            err_num = 2
        ElseIf datf(4) < 1.0# Or d < 1.0# Then
            err_num = 3
        ElseIf p1 < 0.0# Or p2 < 0.0# Or p1 + p2 < 0.001 Then
            err_num = 4
        Else
            err_num = CalcStr(h, l, p1, p2 - p1, ts)
        End If
        If err_num > 0 Then Exit Function

        For k = 0 To A_RESF
            resf(k) = 0.0#
        Next
        SetKeiFt()
        For k = 0 To 4
            resf(k) = ts(k)
            ' at = M/(ft j), j = 7/8 d, on a 1000 mm strip
            ft = kei_ft(dati(4 + 2 * k), dati(1))
            resf(5 + k) = 1000000.0# * ts(k) / (0.875 * ft * d)
            bar_pla(k) = 1 : bar_pla(5 + k) = dati(4 + 2 * k) : bar_pla(10 + k) = dati(5 + 2 * k)
            ' 自動設定: the widest pitch up to the largest one given (vertical places 0-2,
            ' horizontal 3-4) that carries at; -1 when @50 does not
            If dati(5 + 2 * k) = PITCH_AUTO Then
                bar_pla(k) = -1
                For j = 0 To dati(14 + k \ 3)
                    If resf(5 + k) <= atf(bar_pla(5 + k), j) Then
                        bar_pla(k) = 1 : bar_pla(10 + k) = j
                    End If
                Next
            End If
            If bar_pla(k) = 1 Then
                resf(15 + k) = resf(5 + k) / atf(bar_pla(5 + k), bar_pla(10 + k))
            End If
        Next
        ' Shear at the top, bottom and side edges (columns 0, 2 and 3); τ = Q/(j b)
        resf(10) = ts(5) : resf(12) = ts(6) : resf(13) = ts(7)
        resf(20) = Math.Max(Math.Max(ts(5), ts(6)), ts(7)) / (0.875 * d)
        resf(21) = RCS8.ConcreteFs(datf(11), 0)
        If dati(1) > 0 Then
            resf(21) = 1.5 * resf(21)
        End If

        DoCalc = 1
    End Function

    ''' <summary>
    ''' The pressure (kN/m2) at the depth z (m) below the wall's top edge: the earth pressure K(γ s + q)
    ''' at the depth s below the ground surface, with the soil under the water level counted at
    ''' γ - γw, plus the water pressure γw sw at the depth sw below the water level when it is on.
    ''' </summary>
    Private Function EarthLoad(ByVal z As Double) As Double
        Dim s, sw As Double

        s = z - datf(9)
        If dati(3) > 0 Then sw = Math.Max(z - datf(10), 0.0#)
        EarthLoad = GAMMA_W * sw
        If s >= 0.0# Then
            EarthLoad += datf(7) * (datf(6) * s - GAMMA_W * Math.Min(s, sw) + datf(8))
        End If
    End Function

    ''' <summary>
    ''' Moments and shears of the wall under the load p at its top edge and p + dp at its bottom edge
    ''' (a uniform load p and a triangular one, 0 at the top, dp at the bottom). ts(0)-ts(4): the
    ''' moment at the top edge, the largest positive vertical moment, the bottom edge, the side edges
    ''' and the largest positive horizontal moment; ts(5)-ts(7): the shear at the top, bottom and side
    ''' edges. Edge moments are hogging (earth face in tension), the others sagging. Returns 0, or 5
    ''' when L/H lies outside the plate tables.
    ''' </summary>
    Private Function CalcStr(ByVal h As Double, ByVal l As Double, ByVal p As Double, ByVal dp As Double, ByRef ts() As Double) As Integer
        Dim i As Integer
        Dim r, z As Double

        CalcStr = 0
        Select Case dati(0)
            Case 0 To 2
                CalcStr = PlateWall(dati(0), h, l, p, dp, ts)
            Case 3 To 5
                ' One-way vertical strip: the end moments of a fixed-fixed, a propped and a
                ' cantilever beam under the trapezoidal load
                If dati(0) = 3 Then
                    ts(0) = p * h * h / 12.0# + dp * h * h / 30.0#
                    ts(2) = p * h * h / 12.0# + dp * h * h / 20.0#
                ElseIf dati(0) = 4 Then
                    ts(2) = p * h * h / 8.0# + dp * h * h / 15.0#
                Else
                    ts(2) = p * h * h / 2.0# + dp * h * h / 6.0#
                End If
                ' The top reaction from the moments, then the largest sagging moment at 100 points
                r = (p * h * h / 2.0# + dp * h * h / 6.0# + ts(0) - ts(2)) / h
                For i = 0 To 100
                    z = h * i / 100.0#
                    ts(1) = Math.Max(ts(1), r * z - p * z * z / 2.0# - dp * z * z * z / (6.0# * h) - ts(0))
                Next
                ts(5) = r
                ts(6) = p * h + dp * h / 2.0# - r
            Case 6
                ' One-way horizontal strips fixed at both sides, under the larger edge load
                r = Math.Max(p, p + dp)
                ts(3) = r * l * l / 12.0#
                ts(4) = r * l * l / 24.0#
                ts(7) = r * l / 2.0#
        End Select
    End Function

    '------------------------------------------------------------------------------
    '  PlateWall : moments and shears of a wall slab fixed at its bottom and side edges, under a
    '   uniform load p plus a triangular load (0 at the top edge, dp at the bottom edge), kN/m2.
    '   Results as CalcStr's ts(0..7). Twin of RCS8.PlateStr: coefficients x 10000 in rows for
    '   L/H = 0.5, 0.6, ..., 3.0, interpolated; each row holds the eight coefficients of the uniform
    '   load, then those of the triangular one, times lx^2 (moments) or lx (shears), lx the shorter
    '   of H and L. Edge moment: the largest along the edge, the outer 1/20 at each corner left out
    '   (the value at a free edge's corner does not settle); centre moments: the largest positive
    '   of the slab; shear: the largest over the middle half of the edge. Kirchhoff plate theory
    '   with Poisson's ratio 0 like PlateStr's tables, solved by a Ritz series of Legendre
    '   polynomials (bottom and top, 20 terms; sides, 16 symmetric terms).
    '------------------------------------------------------------------------------
    Private Function PlateWall(ByVal nCase As Integer, ByVal h As Double, ByVal l As Double, ByVal p As Double, _
                               ByVal dp As Double, ByRef ts() As Double) As Integer
        Dim tbl() As Integer
        Dim i, j As Integer
        Dim r, lx As Double

        Select Case nCase
            Case 0  ' four edges fixed
                tbl = New Integer() {570, 93, 570, 829, 400, 4639, 4639, 5173, 112, 92, 458, 499, 225, 682, 3957, 3519, _
                    571, 99, 571, 793, 367, 4651, 4651, 5192, 135, 94, 436, 449, 196, 829, 3822, 3271, _
                    569, 116, 569, 735, 321, 4652, 4652, 5114, 156, 96, 413, 401, 167, 968, 3684, 3062, _
                    559, 144, 559, 664, 271, 4620, 4620, 4941, 171, 99, 389, 354, 138, 1082, 3538, 2855, _
                    541, 165, 541, 588, 221, 4541, 4541, 4698, 178, 100, 362, 309, 112, 1160, 3381, 2652, _
                    513, 176, 513, 513, 176, 4413, 4413, 4416, 179, 101, 334, 268, 89, 1199, 3214, 2455, _
                    581, 217, 581, 538, 166, 4670, 4670, 4534, 211, 120, 370, 280, 84, 1325, 3345, 2499, _
                    639, 254, 639, 554, 152, 4862, 4862, 4601, 238, 137, 401, 287, 76, 1420, 3442, 2522, _
                    687, 287, 687, 563, 136, 4997, 4997, 4637, 261, 152, 426, 291, 68, 1489, 3508, 2533, _
                    726, 314, 726, 568, 120, 5088, 5088, 4652, 280, 165, 446, 294, 60, 1536, 3552, 2537, _
                    757, 337, 757, 570, 109, 5143, 5143, 4656, 295, 176, 461, 295, 55, 1565, 3578, 2538, _
                    780, 356, 780, 571, 102, 5173, 5173, 4655, 307, 185, 473, 295, 51, 1581, 3592, 2536, _
                    798, 371, 798, 571, 98, 5185, 5185, 4652, 316, 193, 483, 295, 49, 1588, 3596, 2534, _
                    812, 383, 812, 571, 95, 5184, 5184, 4648, 323, 199, 489, 295, 48, 1589, 3595, 2532, _
                    822, 393, 822, 570, 93, 5174, 5174, 4645, 327, 203, 494, 294, 47, 1585, 3590, 2531, _
                    829, 400, 829, 570, 93, 5160, 5160, 4642, 331, 207, 498, 294, 47, 1578, 3582, 2529, _
                    833, 406, 833, 570, 92, 5144, 5144, 4640, 333, 209, 500, 294, 46, 1571, 3574, 2529, _
                    837, 410, 837, 569, 92, 5127, 5127, 4638, 335, 211, 502, 294, 47, 1563, 3565, 2528, _
                    838, 413, 838, 569, 92, 5114, 5114, 4637, 336, 213, 503, 294, 46, 1555, 3559, 2528, _
                    840, 415, 840, 569, 91, 5104, 5104, 4636, 336, 214, 503, 294, 46, 1551, 3554, 2527, _
                    840, 417, 840, 569, 92, 5099, 5099, 4636, 337, 214, 503, 294, 47, 1548, 3551, 2527, _
                    840, 418, 840, 569, 92, 5097, 5097, 4635, 337, 215, 503, 294, 46, 1547, 3552, 2527, _
                    840, 418, 840, 569, 91, 5097, 5097, 4635, 336, 215, 503, 294, 46, 1545, 3552, 2527, _
                    839, 418, 839, 569, 91, 5095, 5095, 4635, 336, 215, 503, 294, 46, 1544, 3550, 2527, _
                    838, 419, 838, 569, 92, 5092, 5092, 4635, 336, 215, 503, 294, 47, 1545, 3549, 2527, _
                    838, 419, 838, 569, 92, 5090, 5090, 4634, 336, 215, 502, 294, 47, 1544, 3546, 2527}
            Case 1  ' three edges fixed, the top edge pinned
                tbl = New Integer() {0, 129, 569, 838, 409, 2387, 4637, 5171, 0, 92, 458, 499, 226, 209, 3956, 3523, _
                    0, 131, 571, 819, 387, 2394, 4646, 5213, 0, 93, 436, 450, 198, 257, 3821, 3271, _
                    0, 137, 572, 782, 354, 2408, 4659, 5218, 0, 93, 414, 405, 172, 311, 3686, 3050, _
                    0, 148, 570, 732, 315, 2424, 4662, 5159, 0, 94, 392, 363, 148, 368, 3550, 2855, _
                    0, 163, 563, 674, 273, 2434, 4643, 5037, 0, 94, 369, 325, 125, 422, 3413, 2671, _
                    0, 180, 550, 613, 232, 2432, 4594, 4865, 0, 95, 347, 289, 105, 467, 3274, 2496, _
                    0, 232, 643, 667, 234, 2656, 4963, 5125, 0, 114, 392, 310, 105, 553, 3448, 2567, _
                    0, 286, 731, 710, 229, 2856, 5280, 5324, 0, 135, 434, 327, 103, 632, 3592, 2618, _
                    0, 339, 812, 742, 219, 3030, 5543, 5468, 0, 154, 471, 340, 98, 702, 3709, 2652, _
                    0, 388, 884, 765, 205, 3178, 5756, 5571, 0, 174, 505, 349, 91, 762, 3802, 2678, _
                    0, 433, 947, 782, 188, 3302, 5924, 5641, 0, 191, 533, 355, 83, 813, 3874, 2695, _
                    0, 473, 1002, 794, 171, 3403, 6052, 5688, 0, 207, 558, 360, 76, 855, 3928, 2705, _
                    0, 509, 1048, 801, 157, 3485, 6149, 5719, 0, 221, 579, 363, 70, 890, 3968, 2710, _
                    0, 540, 1087, 806, 147, 3551, 6219, 5738, 0, 234, 596, 365, 65, 917, 3997, 2714, _
                    0, 567, 1119, 810, 139, 3603, 6268, 5750, 0, 245, 610, 366, 62, 939, 4017, 2715, _
                    0, 590, 1146, 812, 134, 3643, 6302, 5757, 0, 254, 622, 367, 60, 956, 4030, 2716, _
                    0, 609, 1168, 813, 130, 3675, 6323, 5760, 0, 261, 631, 367, 58, 969, 4038, 2716, _
                    0, 626, 1185, 814, 128, 3699, 6336, 5762, 0, 268, 639, 367, 57, 980, 4043, 2716, _
                    0, 640, 1200, 814, 126, 3717, 6341, 5763, 0, 274, 645, 367, 57, 987, 4044, 2715, _
                    0, 652, 1211, 814, 125, 3731, 6342, 5764, 0, 278, 650, 367, 56, 993, 4044, 2715, _
                    0, 662, 1221, 814, 124, 3741, 6340, 5764, 0, 282, 654, 367, 56, 997, 4043, 2715, _
                    0, 670, 1228, 814, 124, 3748, 6336, 5763, 0, 285, 657, 367, 56, 1000, 4040, 2715, _
                    0, 676, 1234, 814, 123, 3753, 6330, 5763, 0, 288, 660, 367, 55, 1002, 4038, 2715, _
                    0, 682, 1238, 814, 122, 3756, 6323, 5763, 0, 290, 662, 367, 55, 1004, 4035, 2715, _
                    0, 686, 1242, 814, 123, 3758, 6316, 5763, 0, 292, 663, 367, 55, 1004, 4031, 2715, _
                    0, 690, 1244, 814, 123, 3759, 6310, 5763, 0, 293, 664, 367, 56, 1005, 4029, 2715}
            Case 2  ' three edges fixed, the top edge free
                tbl = New Integer() {0, 92, 569, 837, 418, 0, 4634, 5103, 0, 92, 458, 499, 225, 0, 3956, 3528, _
                    0, 92, 569, 837, 418, 0, 4634, 5099, 0, 93, 436, 450, 198, 0, 3819, 3310, _
                    0, 92, 569, 840, 419, 0, 4634, 5091, 0, 92, 414, 405, 173, 0, 3682, 3078, _
                    0, 92, 569, 844, 420, 0, 4633, 5093, 0, 90, 392, 365, 153, 0, 3545, 2842, _
                    0, 92, 568, 847, 417, 0, 4632, 5067, 0, 88, 371, 330, 135, 0, 3412, 2626, _
                    0, 92, 568, 848, 412, 0, 4628, 5029, 0, 84, 351, 300, 122, 0, 3282, 2465, _
                    0, 110, 685, 1024, 487, 0, 5082, 5460, 0, 96, 402, 331, 135, 0, 3475, 2538, _
                    0, 129, 813, 1209, 561, 0, 5529, 5848, 0, 107, 453, 361, 148, 0, 3651, 2589, _
                    0, 148, 949, 1402, 633, 0, 5965, 6192, 0, 117, 504, 389, 164, 0, 3812, 2622, _
                    0, 166, 1092, 1599, 699, 0, 6387, 6491, 0, 126, 556, 417, 183, 0, 3959, 2640, _
                    0, 183, 1241, 1796, 759, 0, 6791, 6746, 0, 133, 607, 444, 202, 0, 4094, 2654, _
                    0, 199, 1395, 1991, 812, 0, 7175, 6959, 0, 138, 658, 470, 218, 0, 4218, 2662, _
                    0, 213, 1552, 2181, 856, 0, 7537, 7134, 0, 142, 709, 502, 232, 0, 4330, 2662, _
                    0, 225, 1711, 2364, 892, 0, 7873, 7273, 0, 145, 758, 551, 243, 0, 4432, 2656, _
                    0, 233, 1870, 2538, 919, 0, 8184, 7381, 0, 147, 807, 598, 251, 0, 4524, 2646, _
                    0, 240, 2028, 2704, 939, 0, 8468, 7462, 0, 147, 854, 642, 257, 0, 4607, 2632, _
                    0, 244, 2184, 2858, 951, 0, 8725, 7519, 0, 147, 900, 684, 261, 0, 4680, 2616, _
                    0, 245, 2337, 3003, 955, 0, 8957, 7557, 0, 145, 945, 723, 262, 0, 4745, 2597, _
                    0, 244, 2486, 3136, 953, 0, 9164, 7580, 0, 144, 988, 758, 262, 0, 4803, 2576, _
                    0, 242, 2629, 3258, 946, 0, 9346, 7590, 0, 141, 1029, 791, 260, 0, 4853, 2555, _
                    0, 237, 2768, 3371, 933, 0, 9506, 7592, 0, 137, 1068, 821, 256, 0, 4896, 2537, _
                    0, 231, 2901, 3473, 916, 0, 9646, 7587, 0, 133, 1105, 848, 251, 0, 4933, 2522, _
                    0, 224, 3027, 3566, 895, 0, 9767, 7577, 0, 129, 1140, 873, 245, 0, 4964, 2507, _
                    0, 215, 3148, 3650, 872, 0, 9870, 7565, 0, 124, 1173, 895, 238, 0, 4991, 2492, _
                    0, 206, 3262, 3725, 845, 0, 9957, 7551, 0, 119, 1204, 916, 231, 0, 5013, 2478, _
                    0, 196, 3370, 3794, 817, 0, 10029, 7536, 0, 114, 1234, 934, 223, 0, 5031, 2464}
        End Select

        ' Row position of L/H
        r = 10.0# * (l / h - 0.5)
        If r < -0.001 Or r > 25.001 Then Return 5
        If r < 0.0# Then r = 0.0#
        j = Math.Min(CInt(Int(r)), 24) : r = r - j
        lx = Math.Min(h, l)
        For i = 0 To 7
            ts(i) = 0.0001 * lx * (p * (tbl(16 * j + i) + (tbl(16 * j + 16 + i) - tbl(16 * j + i)) * r) + _
                dp * (tbl(16 * j + 8 + i) + (tbl(16 * j + 24 + i) - tbl(16 * j + 8 + i)) * r))
            If i < 5 Then ts(i) = ts(i) * lx
        Next i
        Return 0
    End Function

    ''' <summary>
    ''' Each kei entry gets the allowable stresses of the weaker grade of its two diameters.
    ''' tmp_int1 and tmp_int2 hold the kei_mat slot of each diameter, and both are equal for single
    ''' sizes.
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i, j, fck1, fck2 As Integer
        Dim tmp_int1() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim tmp_int2() As Integer = {0, 1, 1, 2, 2, 3, 3, 4, 5}

        For i = 0 To 8
            fck1 = kei_mat(tmp_int1(i))
            fck2 = kei_mat(tmp_int2(i))
            For j = 0 To 1
                kei_ft(i, j) = bar_ft(Math.Min(fck1, fck2), j)
            Next
        Next
    End Sub

    '---------------------------------------------------------------
    '   データを XML から読み込む（Record 一件）
    '   ・戻り値
    '           1       正常終了
    '           0       エラーあり
    '---------------------------------------------------------------
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim i, j, n, pitch As Integer
        Dim strVal As String
        Dim strName As String = ""
        Dim fck As Integer
        Dim ipos As Integer = -1
        Dim tags() As String = {"H", "L", "壁上辺", "壁下辺", "t", "dt", "土の重量", "土圧係数", "表面載荷", "地表面"}

        Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then '要素の始点
                    strName = reader.Name
                    Select Case strName
                        Case "支持条件"
                            dati(0) = XmlMod.GetIntAttr(reader, "ID")
                        Case "荷重種別"
                            dati(1) = XmlMod.GetIntAttr(reader, "ID")
                        Case "荷重計算"
                            dati(2) = XmlMod.GetIntAttr(reader, "ID")
                        Case "水圧"
                            dati(3) = XmlMod.GetIntAttr(reader, "ID")
                        Case "Place"
                            ipos = Array.IndexOf(pos_name, XmlMod.GetStrAttr(reader, "Name"))
                        Case "最大ピッチ"
                            For i = 0 To 1
                                strVal = XmlMod.GetStrAttr(reader, If(i = 0, "縦筋", "横筋"))
                                j = Array.FindIndex(at_n, Function(s) Trim(s) = strVal)
                                If j >= 0 Then dati(14 + i) = j
                            Next
                        Case "鉄筋材料"
                            ' A missing or unknown grade leaves kei_mat(i) as it is.
                            For i = 0 To 10
                                j = Array.IndexOf(bar_m_c, XmlMod.GetStrAttr(reader, bar_d_c(i)))
                                If j >= 0 Then kei_mat(i) = j
                            Next
                    End Select

                ElseIf reader.NodeType = XmlNodeType.Text Then '要素値
                    strVal = reader.Value
                    i = Array.IndexOf(tags, strName)
                    If i >= 0 Then
                        datf(i) = RCS8.StrToFloat(strVal)
                    ElseIf strName = "Name" Then
                        title = strVal
                    ElseIf strName = "水圧" Then
                        datf(10) = RCS8.StrToFloat(strVal)
                    ElseIf strName = "コンクリート材料" Then
                        XmlMod.SetConcreteData(strVal, fck, datf(11))
                    ElseIf strName = "配筋" And ipos >= 0 Then
                        ' "D13@200"; a pitch not in at_n ("D13@自動") is 自動設定
                        pitch = 0
                        XmlMod.SetBarData2(strVal, kei, 8, n, dati(4 + 2 * ipos), pitch)
                        If pitch >= 50 And pitch <= 300 And pitch Mod 25 = 0 Then
                            dati(5 + 2 * ipos) = (pitch - 50) \ 25
                        Else
                            dati(5 + 2 * ipos) = PITCH_AUTO
                        End If
                    End If

                ElseIf reader.NodeType = XmlNodeType.EndElement Then '要素の終点
                    If reader.Name = "Record" Then
                        ReadXml = 1
                        Exit Function
                    ElseIf reader.Name = "Place" Then
                        ipos = -1
                    End If
                End If
            Loop
        Catch
        End Try

        Call RCS8.ShowError(1)
        ReadXml = 0
    End Function

End Module
