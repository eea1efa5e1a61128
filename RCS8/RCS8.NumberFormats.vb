' Turns raw numbers into short fixed-width report strings and computes two kinds of coefficients.
' PlateDisp picks one of twelve integer tables by bound, interpolates it linearly on the ratio
' ly/lx and scales the result by w, lx to the fourth power, y and t. Each Form_ function returns
' an empty string for values near zero, returns a fixed cap string for values out of range, and
' left-pads the rest to a set width. SetCybebexDef fills arrays supplied by the caller with
' definitions, labels and units. CalcCybebex clears c0, then either passes it to ltyp_10 through
' ltyp_40 according to tp or sets entries by closed formulas, and finally flips the sign of c0(1).
Partial Module RCS8
    '******************************************************************************
    '  Class for RCS82.FOR
    '******************************************************************************

#Region " Fixed Global Variables "

    ''' <summary>
    ''' Unit labels written into dis_inp2 by SetCybebexDef.
    ''' </summary>
    Public Const UNIT_KN As String = "kN"
    Public Const UNIT_KN_M As String = "kN/m"
    Public Const UNIT_KN_M2 As String = "kN/m2"

#End Region    'Fixed Variables

#Region "ÆÇ¿ÍÀÇ Ã³Áü¿Í ÀÌÀ½"

    '------------------------------------------------------------------------------
    '  DOC050 :
    '   - Ý«µ¿Ç°À¸·Î ´ÜÁö´©¸®ÀÇ ´Ü¸éÇÏÁß Ã³Áü¿Í ÀÌÀ½º¸ Å½»ö
    '  31.s8w50   07.10.19
    ' 
    '  "DOC050" ---> "PlateDisp" à»°æ
    '  08.s9b02  01.02.2016
    '------------------------------------------------------------------------------
    Public Function PlateDisp(ByVal bound As Integer, ByVal lx As Double, ByVal ly As Double, ByVal t As Double, _
                               ByVal w As Double, ByVal y As Double) As Double
        ' The tables hold coefficients as integers, and the 0.0001 factor applied later means an
        ' entry of 150 enters the formula as 0.015. Each table is indexed in steps of 0.1 of the
        ' ly/lx ratio from 1.0, so tbl1(0) belongs to a ratio of 1.0 and tbl1(20) to 3.0.
        Dim tbl1(20), tbl2(30), tbl3(10), tbl4(10), tbl5(10), tbl6(30), tbl7(10), tbl8(10), tbl9(10), _
            tbl10(30), tbl11(10), tbl12(10), num(12) As Integer
        Dim list() As Integer
        Dim i, j As Integer
        Dim tmp, t2, u, v, L As Double

        tbl1(0) = 150 : tbl1(1) = 178 : tbl1(2) = 207 : tbl1(3) = 228 : tbl1(4) = 246 : tbl1(5) = 260
        tbl1(6) = 275 : tbl1(7) = 285 : tbl1(8) = 292 : tbl1(9) = 300 : tbl1(10) = 303 : tbl1(11) = 307
        tbl1(12) = 310 : tbl1(13) = 312 : tbl1(14) = 312 : tbl1(15) = 314 : tbl1(16) = 314 : tbl1(17) = 314
        tbl1(18) = 314 : tbl1(19) = 314 : tbl1(20) = 314

        tbl2(0) = 400 : tbl2(1) = 466 : tbl2(2) = 600 : tbl2(3) = 800 : tbl2(4) = 1066 : tbl2(5) = 1333
        tbl2(6) = 1666 : tbl2(7) = 2000 : tbl2(8) = 2400 : tbl2(9) = 2800 : tbl2(10) = 3200
        tbl2(11) = 3600 : tbl2(12) = 4133 : tbl2(13) = 4600 : tbl2(14) = 5000 : tbl2(15) = 5466
        tbl2(16) = 5933 : tbl2(17) = 6266 : tbl2(18) = 6666 : tbl2(19) = 7066 : tbl2(20) = 7533
        tbl2(21) = 7866 : tbl2(22) = 8266 : tbl2(23) = 8666 : tbl2(24) = 9000 : tbl2(25) = 9333
        tbl2(26) = 9666 : tbl2(27) = 10000 : tbl2(28) = 10266 : tbl2(29) = 10466 : tbl2(30) = 10666
        tbl3(0) = 400 : tbl3(1) = 390 : tbl3(2) = 380 : tbl3(3) = 370 : tbl3(4) = 360 : tbl3(5) = 350
        tbl3(6) = 340 : tbl3(7) = 330 : tbl3(8) = 320 : tbl3(9) = 310 : tbl3(10) = 300

        tbl4(0) = 193 : tbl4(1) = 243 : tbl4(2) = 287 : tbl4(3) = 331 : tbl4(4) = 375 : tbl4(5) = 412
        tbl4(6) = 443 : tbl4(7) = 475 : tbl4(8) = 500 : tbl4(9) = 518 : tbl4(10) = 537

        tbl5(0) = 193 : tbl5(1) = 218 : tbl5(2) = 237 : tbl5(3) = 256 : tbl5(4) = 268 : tbl5(5) = 281
        tbl5(6) = 287 : tbl5(7) = 293 : tbl5(8) = 300 : tbl5(9) = 306 : tbl5(10) = 306

        tbl6(0) = 4000 : tbl6(1) = 5200 : tbl6(2) = 6060 : tbl6(3) = 6920 : tbl6(4) = 7660 : tbl6(5) = 8400
        tbl6(6) = 9100 : tbl6(7) = 9320 : tbl6(8) = 10240 : tbl6(9) = 10800 : tbl6(10) = 11500
        tbl6(11) = 11720 : tbl6(12) = 12060 : tbl6(13) = 12460 : tbl6(14) = 12700 : tbl6(15) = 13000
        tbl6(16) = 13200 : tbl6(17) = 13440 : tbl6(18) = 13600 : tbl6(19) = 13780 : tbl6(20) = 13840
        tbl6(21) = 13900 : tbl6(22) = 13950 : tbl6(23) = 14000 : tbl6(24) = 14060 : tbl6(25) = 14090
        tbl6(26) = 14090 : tbl6(27) = 14120 : tbl6(28) = 14120 : tbl6(29) = 14120 : tbl6(30) = 14120

        tbl7(0) = 250 : tbl7(1) = 306 : tbl7(2) = 350 : tbl7(3) = 393 : tbl7(4) = 431 : tbl7(5) = 462
        tbl7(6) = 493 : tbl7(7) = 512 : tbl7(8) = 537 : tbl7(9) = 550 : tbl7(10) = 562

        tbl8(0) = 235 : tbl8(1) = 300 : tbl8(2) = 378 : tbl8(3) = 464 : tbl8(4) = 550 : tbl8(5) = 635
        tbl8(6) = 721 : tbl8(7) = 800 : tbl8(8) = 878 : tbl8(9) = 942 : tbl8(10) = 1007

        tbl9(0) = 235 : tbl9(1) = 250 : tbl9(2) = 264 : tbl9(3) = 278 : tbl9(4) = 285 : tbl9(5) = 292
        tbl9(6) = 300 : tbl9(7) = 307 : tbl9(8) = 314 : tbl9(9) = 314 : tbl9(10) = 314

        tbl10(0) = 492 : tbl10(1) = 581 : tbl10(2) = 670 : tbl10(3) = 754 : tbl10(4) = 834 : tbl10(5) = 914
        tbl10(6) = 982 : tbl10(7) = 1051 : tbl10(8) = 1113 : tbl10(9) = 1167 : tbl10(10) = 1221
        tbl10(11) = 1261 : tbl10(12) = 1301 : tbl10(13) = 1334 : tbl10(14) = 1360 : tbl10(15) = 1385
        tbl10(16) = 1405 : tbl10(17) = 1425 : tbl10(18) = 1443 : tbl10(19) = 1457 : tbl10(20) = 1471
        tbl10(21) = 1482 : tbl10(22) = 1494 : tbl10(23) = 1503 : tbl10(24) = 1508 : tbl10(25) = 1514
        tbl10(26) = 1519 : tbl10(27) = 1525 : tbl10(28) = 1530 : tbl10(29) = 1532 : tbl10(30) = 1535

        tbl11(0) = 343 : tbl11(1) = 381 : tbl11(2) = 425 : tbl11(3) = 456 : tbl11(4) = 481 : tbl11(5) = 506
        tbl11(6) = 531 : tbl11(7) = 550 : tbl11(8) = 562 : tbl11(9) = 575 : tbl11(10) = 581

        tbl12(0) = 343 : tbl12(1) = 437 : tbl12(2) = 518 : tbl12(3) = 612 : tbl12(4) = 700 : tbl12(5) = 775
        tbl12(6) = 850 : tbl12(7) = 931 : tbl12(8) = 993 : tbl12(9) = 1056 : tbl12(10) = 1112

        ' num(k) is how many entries of tbl k are used, one more than each declared upper bound
        ' (tbl2(30) gives 31). num(0) is never needed, because bound 0 falls to Case Else.
        num(0) = 0 : num(1) = 21 : num(2) = 31 : num(3) = 11 : num(4) = 11 : num(5) = 11
        num(6) = 31 : num(7) = 11 : num(8) = 11 : num(9) = 11 : num(10) = 31 : num(11) = 11
        num(12) = 11

        tmp = 0.0
        ' list gets 32 slots so the longest table, with 31 entries, fits. Slots past num(bound)
        ' stay 0 but are never read, since the interpolation below reaches at most index
        ' num(bound) - 1.
        ReDim list(31)
        ' Preset so that a bound outside 1 to 12, which jumps to the end through Case Else,
        ' returns 0.0.
        PlateDisp = 0.0

        ' Each case copies the chosen table into list, so the interpolation below works on one
        ' array whatever bound is.
        Select Case bound
            Case 1
                For i = 0 To num(bound) - 1
                    list(i) = tbl1(i)
                Next i
            Case 2
                For i = 0 To num(bound) - 1
                    list(i) = tbl2(i)
                Next i
            Case 3
                For i = 0 To num(bound) - 1
                    list(i) = tbl3(i)
                Next i
            Case 4
                For i = 0 To num(bound) - 1
                    list(i) = tbl4(i)
                Next i
            Case 5
                For i = 0 To num(bound) - 1
                    list(i) = tbl5(i)
                Next i
            Case 6
                For i = 0 To num(bound) - 1
                    list(i) = tbl6(i)
                Next i
            Case 7
                For i = 0 To num(bound) - 1
                    list(i) = tbl7(i)
                Next i
            Case 8
                For i = 0 To num(bound) - 1
                    list(i) = tbl8(i)
                Next i
            Case 9
                For i = 0 To num(bound) - 1
                    list(i) = tbl9(i)
                Next i
            Case 10
                For i = 0 To num(bound) - 1
                    list(i) = tbl10(i)
                Next i
            Case 11
                For i = 0 To num(bound) - 1
                    list(i) = tbl11(i)
                Next i
            Case 12
                For i = 0 To num(bound) - 1
                    list(i) = tbl12(i)
                Next i
            ' Any other bound skips all computation, and the result stays at the 0.0 set above.
            Case Else : GoTo DOC0501
        End Select

        'µÎÇÏÁß¿¡ ÀÇÇÑ ÂÑ±â°ª
        t2 = 100 * (ly / lx + 0.00001)
        ' The 0.00001 adds 0.001 to t2, which keeps a ratio meant to sit on an exact tenth from
        ' falling just below it after rounding. Ratios below 1 are raised to 1, so any ly shorter
        ' than lx reads the first table entry.
        If t2 < 100 Then t2 = 100
        ' j is the interval index: ly/lx = 1.25 gives t2 = 125.001, t2 / 10 - 10 = 2.5001 and j =
        ' 2. A zero lx makes t2 infinite or NaN, and CInt then throws OverflowException.
        j = CInt(Int(t2 / 10.0 - 10))

        ' Ratios at or beyond the last table point use the last entry unchanged. With bound 3 (11
        ' entries) and ly/lx = 2.0, j = 10 reaches num(bound) - 1 and tmp = list(10) = 300.
        If j >= num(bound) - 1 Then      'ÃÑ ÀÎµ¦½º°¡ ÃÖ´ë°ªÀ» ³ÑÀ¸¸é
            tmp = list(num(bound) - 1)
        Else 'ÃÑÀÎµ¦½º°¡ ÇØ´ç ÅÃ¾÷ÀÇ ÃÖ´ë°ªÀ» ³ÑÁö¾ÊÀ¸¸é j, j+1 À» »ç¿ëÇÏ¿© Àß¶ó¼­ °è»ê
            ' When both bracketing entries are zero, interpolation is skipped and tmp stays 0, so
            ' the function returns 0.
            If list(j) = 0 And list(j + 1) = 0 Then GoTo DOC0500 'Á÷»ç°¢Çü°ú °°À»¶§
            ' L is the fractional position inside the interval, taken from the remainder of t2
            ' over 10; Mod on a Double keeps the fraction. Continuing ly/lx = 1.25 with bound 1: L
            ' is about 0.5, u = 207, v = 228, and tmp is about 217.5.
            u = list(j) : v = list(j + 1) : L = (t2 Mod 10) / 10
            tmp = u + (v - u) * L
        End If

DOC0500:
        ' The parameters are ByVal, so rescaling y and t changes only local copies. tmp returns to
        ' its real size (217.5 becomes 0.02175), y is multiplied by 1000 and t by 0.001 before the
        ' formula.
        tmp = 0.0001 * tmp : y = 1000 * y : t = 0.001 * t
        ' Computes coefficient × w × lx^4 / (y × t^3). A zero y or t gives Double infinity or NaN
        ' rather than an exception.
        tmp = tmp * w * lx * lx * lx * lx / (y * t * t * t)

        ' With coefficient 0.02175 and w, lx, y and t all 1, the scaled y is 1000 and t is 0.001.
        ' So tmp = 0.02175 / (1000 × 1e-9) = 21750, and the function returns 21,750,000.
        PlateDisp = 1000.0 * tmp 'MM_DOC050
DOC0501:
    End Function

#End Region 'ÆÇ¿ÍÀÇ Ã³Áü¿Í ÀÌÀ½

#Region "Data Out: ¹®ÀÚÀÚ¸® ¹× ¼ýÀÚÀÚ¸® º¸Á¤"

    '------------------------------------------------------------
    '  <<Çü½Ä Àüº¯È¯ ÇÔ¼öÀÇ ¿ø Çü½Ä>>
    '   xxx.yyyy ----> xxxx ----------> Form_00
    '   xxx.yyyy ----> x.xx ----------> Form_21
    '   xxx.yyyy ----> xx.xx ----------> Form_22
    '   xxx.yyyy ----> xxx.xxx --------> Form_23
    '   xxxx     ----> xxxx -----------> Form_30
    '   xxxx.yyy ----> xxx.x ----------> Form_31
    '   xxxx.yyy ----> xxx.xx ---------> Form_32
    '   xxxx.yyy ----> xxx.xxx --------> Form_33
    '   xxxxxx.yy ----> xxxx  ---------> Form_40
    '   xxxxxx.yy ----> xxxx.x  -------> Form_41
    '   xxxxxx.yy ----> xxxx.xx  ------> Form_42
    '   xxxxxxxx.yy ----> xxxxx -------> Form_50
    '   xxxxxxxx.yy ----> xxxxx.x -----> Form_51
    '   xxxxxxxxxx.yy ----> xxxxxx ----> Form_60
    '   xxxxxxxxxx.yy ----> xxxxxx.x --> Form_61
    '   xxxxxxxxxxxx.yy ----> xxxxxxx -> Form_70
    '  30.s8w05  07.07.31
    '------------------------------------------------------------
    Public Function Form_00(ByVal n As Double) As String
        ' Magnitudes under 0.001 print as an empty string rather than "0". CInt rounds halves to
        ' even, so 2.5 gives "2" and 3.5 gives "4". The result gets no padding, and values beyond
        ' the Integer range throw OverflowException.
        If Math.Abs(n) < 0.001 Then
            Form_00 = ""
        Else
            Form_00 = CStr(CInt(n))
        End If
    End Function
    '------------------------------------------------------------
    '   xxx.yyyy ----> x.xx
    '------------------------------------------------------------
    Public Function Form_21(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_21 = ""
            Exit Function
        ElseIf n > 100.0 Then
            Form_21 = "99.9"
            Exit Function
        ElseIf n < -10.0 Then
            Form_21 = "-9.9"
            Exit Function
        End If
        ' The custom format keeps at least one digit before the point, rounds to one decimal and
        ' uses the current culture's decimal separator.
        Form_21 = n.ToString("#0.0")
        ' Pads on the left with spaces to 4 characters, so 3.14 gives "3.1" and then " 3.1". The
        ' caps test n before rounding, so 99.97 formats to "100.0" with five characters, and the
        ' loop then runs zero times.
        For i = 1 To 4 - Form_21.Length
            Form_21 = " " & Form_21
        Next
    End Function
    '------------------------------------------------------------
    '   xxx.yyyy ----> xx.xx
    '------------------------------------------------------------
    Public Function Form_22(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_22 = ""
            Exit Function
        ElseIf n > 100.0 Then
            Form_22 = "99.99"
            Exit Function
        ElseIf n < -10.0 Then
            Form_22 = "-9.99"
            Exit Function
        End If
        Form_22 = n.ToString("#0.00")
        ' Pads to 5 characters: 7.1 gives "7.10" and then " 7.10", while -2.5 gives "-2.50", which
        ' already has five.
        For i = 1 To 5 - Len(Form_22)
            Form_22 = " " & Form_22
        Next
    End Function
    '------------------------------------------------------------
    '   xxx.yyyy ----> xxx.xxx
    '------------------------------------------------------------
    Public Function Form_23(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_23 = ""
            Exit Function
        ElseIf n > 100.0 Then
            ' Above 100 the value is not capped but printed with at least three integer digits and
            ' two decimals. So 123.4567 gives "123.46" and 1234.5 gives "1234.50", both without
            ' padding.
            Form_23 = Format(n, "000.00")
            Exit Function
        ElseIf n < -10.0 Then
            Form_23 = "-9.999"
            Exit Function
        End If
        Form_23 = n.ToString("#0.000")
        ' Pads to 6 characters: 1.5 gives "1.500" and then " 1.500".
        For i = 1 To 6 - Len(Form_23)
            Form_23 = " " & Form_23
        Next
    End Function
    '------------------------------------------------------------
    '   xxxx ----> xxx
    '------------------------------------------------------------
    Public Function Form_30(ByVal n As Integer) As String
        ' Takes an Integer: zero and negative values print as an empty string, and the branches
        ' pad to three characters directly, so 7 gives "  7" and 42 gives " 42".
        If n <= 0 Then
            Form_30 = ""
        ElseIf n > 999 Then
            Form_30 = "999"
        ElseIf n < 10 Then
            Form_30 = "  " & n.ToString("0")
        ElseIf n < 100 Then
            Form_30 = " " & n.ToString("00")
        Else
            Form_30 = n.ToString("000")
        End If
    End Function
    '------------------------------------------------------------
    '   xxxx.yyy ----> xxx.x
    '------------------------------------------------------------
    Public Function Form_31(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_31 = ""
            Exit Function
        ElseIf n > 1000.0 Then
            Form_31 = "999.9"
            Exit Function
        ElseIf n < -100.0 Then
            Form_31 = "-99.9"
            Exit Function
        End If
        Form_31 = n.ToString("##0.0")
        ' Pads to 5 characters: 12.34 gives "12.3" and then " 12.3".
        For i = 1 To 5 - Len(Form_31)
            Form_31 = " " & Form_31
        Next
    End Function
    '------------------------------------------------------------
    '   xxxx.yyy ----> xxx.xx
    '------------------------------------------------------------
    Public Function Form_32(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_32 = ""
            Exit Function
        ElseIf n > 1000.0 Then
            Form_32 = "999.99"
            Exit Function
        ElseIf n < -100.0 Then
            Form_32 = "-99.99"
            Exit Function
        End If
        Form_32 = n.ToString("##0.00")
        ' Pads to 6 characters: 5.678 gives "5.68" and then "  5.68".
        For i = 1 To 6 - Len(Form_32)
            Form_32 = " " & Form_32
        Next
    End Function
    '------------------------------------------------------------
    '   xxxx.yyy ----> xxx.xxx
    '------------------------------------------------------------
    Public Function Form_33(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_33 = ""
            Exit Function
        ElseIf n > 1000.0 Then
            Form_33 = "999.999"
            Exit Function
        ElseIf n < -100.0 Then
            Form_33 = "-99.999"
            Exit Function
        End If
        Form_33 = n.ToString("##0.000")
        ' Pads to 7 characters: 12.5 gives "12.500" and then " 12.500".
        For i = 1 To 7 - Len(Form_33)
            Form_33 = " " & Form_33
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxx.yy ----> xxxx
    '------------------------------------------------------------
    Public Function Form_40(ByVal n As Double, Optional ByVal nOpt As Integer = 0) As String
        Dim i As Integer

        Form_40 = ""
        If Math.Abs(n) < 0.001 Then
            ' With nOpt = 2 a value near zero prints as a right-aligned "0"; any other nOpt leaves
            ' it empty.
            If nOpt = 2 Then Form_40 = "   0"
            Exit Function
        ElseIf n > 9999.0 Then
            Form_40 = "9999"
            Exit Function
        ElseIf n < -999.0 Then
            Form_40 = "-999"
            Exit Function
        End If
        ' nOpt 0 rounds with CInt (halves to even), and any other value truncates toward zero. So
        ' 12.7 gives "13" with nOpt 0 and "12" otherwise, padded to "  13" or "  12".
        If nOpt = 0 Then
            Form_40 = CStr(CInt(n))
        Else
            Form_40 = CStr(Math.Truncate(n))
        End If
        For i = 1 To 4 - Len(Form_40)
            Form_40 = " " & Form_40
        Next
    End Function
    '------------------------------------------------------------
    Public Function Form_41(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_41 = ""
            Exit Function
        ElseIf n > 10000.0 Then
            Form_41 = "9999.9"
            Exit Function
        ElseIf n < -1000.0 Then
            Form_41 = "-999.9"
            Exit Function
        End If
        Form_41 = n.ToString("###0.0")
        ' Pads to 6 characters: -12.34 gives "-12.3" and then " -12.3".
        For i = 1 To 6 - Len(Form_41)
            Form_41 = " " & Form_41
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxx.yy ----> xxxx.xx
    '------------------------------------------------------------
    Public Function Form_42(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_42 = ""
            Exit Function
        ElseIf n > 10000.0 Then
            Form_42 = "9999.99"
            Exit Function
        ElseIf n < -1000.0 Then
            Form_42 = "-999.99"
            Exit Function
        End If
        Form_42 = n.ToString("###0.00")
        ' Pads to 7 characters: 3.2 gives "3.20" and then "   3.20".
        For i = 1 To 7 - Len(Form_42)
            Form_42 = " " & Form_42
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxxxx.yy ----> xxxxx
    '------------------------------------------------------------
    Public Function Form_50(ByVal n As Double, Optional ByVal nOpt As Integer = 0) As String
        Dim i As Integer

        Form_50 = ""
        If Math.Abs(n) < 0.001 Then
            If nOpt = 2 Then Form_50 = "    0"
            Exit Function
        ElseIf n > 99999.0 Then
            Form_50 = "99999"
            Exit Function
        ElseIf n < -9999.0 Then
            Form_50 = "-9999"
            Exit Function
        End If

        ' Follows the same rules as Form_40 at width 5. For example, 1234.5 with nOpt 0 rounds to
        ' the even 1234 and prints " 1234".
        If nOpt = 0 Then
            Form_50 = CStr(CInt(n))
        Else
            Form_50 = CStr(Math.Truncate(n))
        End If
        For i = 1 To 5 - Len(Form_50)
            Form_50 = " " & Form_50
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxxxx.yy ----> xxxxx.x
    '------------------------------------------------------------
    Public Function Form_51(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_51 = ""
            Exit Function
        ElseIf n > 100000.0 Then
            Form_51 = "99999.9"
            Exit Function
        ElseIf n < -10000.0 Then
            Form_51 = "-9999.9"
            Exit Function
        End If
        Form_51 = n.ToString("####0.0")
        ' Pads to 7 characters: 250.06 gives "250.1" and then "  250.1".
        For i = 1 To 7 - Len(Form_51)
            Form_51 = " " & Form_51
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxxxxxx.yy ----> xxxxxx
    '------------------------------------------------------------
    Public Function Form_60(ByVal n As Double, Optional ByVal nOpt As Integer = 0) As String
        Dim i As Integer

        Form_60 = ""
        If Math.Abs(n) < 0.001 Then
            If nOpt = 2 Then Form_60 = "     0"
            Exit Function
        ElseIf n > 999999.0 Then
            Form_60 = "999999"
            Exit Function
        ElseIf n < -99999.0 Then
            Form_60 = "-99999"
            Exit Function
        End If
        ' Follows the same rounding choice as Form_40, padded to 6 characters: -42.6 with nOpt 0
        ' gives "-43" and then "   -43".
        If nOpt = 0 Then
            Form_60 = CStr(CInt(n))
        Else
            Form_60 = CStr(Math.Truncate(n))
        End If
        For i = 1 To 6 - Len(Form_60)
            Form_60 = " " & Form_60
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxxxxxx.yy ----> xxxxxx.x
    '------------------------------------------------------------
    Public Function Form_61(ByVal n As Double) As String
        Dim i As Integer
        If Math.Abs(n) < 0.001 Then
            Form_61 = ""
            Exit Function
        ElseIf n > 1000000.0 Then
            Form_61 = "999999.9"
            Exit Function
        ElseIf n < -100000.0 Then
            Form_61 = "-99999.9"
            Exit Function
        End If
        Form_61 = n.ToString("#####0.0")
        ' Pads to 8 characters: 1.25 rounds to one decimal and is padded on the left to fill
        ' eight.
        For i = 1 To 8 - Len(Form_61)
            Form_61 = " " & Form_61
        Next
    End Function
    '------------------------------------------------------------
    '   xxxxxxxxxxxx.yy ----> xxxxxxx
    '------------------------------------------------------------
    Public Function Form_70(ByVal n As Double, Optional ByVal nOpt As Integer = 0) As String
        Dim i As Integer

        Form_70 = ""
        If Math.Abs(n) < 0.001 Then
            If nOpt = 2 Then Form_70 = "      0"
            Exit Function
        ElseIf n > 9999999.0 Then
            Form_70 = "9999999"
            Exit Function
        ElseIf n < -999999.0 Then
            Form_70 = "-999999"
            Exit Function
        End If
        ' The cap is checked before rounding, so 9999998.7 with nOpt 0 still rounds to 9999999 and
        ' fills all seven characters.
        If nOpt = 0 Then
            Form_70 = CStr(CInt(n))
        Else
            Form_70 = CStr(Math.Truncate(n))
        End If
        For i = 1 To 7 - Len(Form_70)
            Form_70 = " " & Form_70
        Next
    End Function
#End Region    'Number Form Setting

#Region "Reserved Variable for VS.NET(07/11/30) --> ReadOnly"

    '*** From CMQMOD8.PRG

    Public Sub SetCybebexDef(ByRef load_def(,) As Integer, ByRef dis_inp1() As String, ByVal dis_inp2() As String, _
                         ByVal cybebex_list() As Integer)
        Dim i, k As Integer

        ' Clears all 22 × 6 entries first, so load_def must be at least (21, 5), and every entry
        ' not set below stays 0.
        For i = 0 To 21
            For k = 0 To 5
                load_def(i, k) = 0
            Next
        Next

        ' Column 0 of each row holds how many of the following columns are used. Row 4 has 4
        ' followed by 1, 2, 6, 7; row 0 has 2 followed by the cleared 0 and 8. Every used value
        ' lies between 0 and 10, the same range as the indices filled in dis_inp1 and dis_inp2
        ' below. The 22 rows match the tp values 0 to 21 that CalcCybebex handles.
        load_def(0, 0) = 2 : load_def(0, 2) = 8
        load_def(1, 0) = 1 : load_def(1, 1) = 9
        load_def(2, 0) = 1 : load_def(2, 1) = 9
        load_def(3, 0) = 2 : load_def(3, 1) = 9
        load_def(3, 2) = 10
        load_def(4, 0) = 4 : load_def(4, 1) = 1
        load_def(4, 2) = 2 : load_def(4, 3) = 6
        load_def(4, 4) = 7
        load_def(5, 0) = 2 : load_def(5, 1) = 1 : load_def(5, 2) = 5
        load_def(6, 0) = 3 : load_def(6, 1) = 1 : load_def(6, 2) = 2
        load_def(6, 3) = 5
        load_def(7, 0) = 5 : load_def(7, 1) = 1 : load_def(7, 2) = 2
        load_def(7, 3) = 3 : load_def(7, 4) = 4 : load_def(7, 5) = 5
        load_def(8, 0) = 1 : load_def(8, 1) = 5
        load_def(9, 0) = 3 : load_def(9, 1) = 1 : load_def(9, 2) = 2
        load_def(9, 3) = 5
        load_def(10, 0) = 5 : load_def(10, 1) = 1 : load_def(10, 2) = 2
        load_def(10, 3) = 3 : load_def(10, 4) = 4 : load_def(10, 5) = 5
        load_def(11, 0) = 2 : load_def(11, 1) = 1 : load_def(11, 2) = 5
        load_def(12, 0) = 5 : load_def(12, 1) = 1 : load_def(12, 2) = 2
        load_def(12, 3) = 3 : load_def(12, 4) = 4 : load_def(12, 5) = 5
        load_def(13, 0) = 2 : load_def(13, 1) = 1 : load_def(13, 2) = 5
        load_def(14, 0) = 3 : load_def(14, 1) = 1 : load_def(14, 2) = 2
        load_def(14, 3) = 5
        load_def(15, 0) = 2 : load_def(15, 1) = 1 : load_def(15, 2) = 5
        load_def(16, 0) = 4 : load_def(16, 1) = 1 : load_def(16, 2) = 2
        load_def(16, 3) = 3 : load_def(16, 4) = 5
        load_def(17, 0) = 2 : load_def(17, 1) = 1 : load_def(17, 2) = 5
        load_def(18, 0) = 1 : load_def(18, 1) = 9
        load_def(19, 0) = 2 : load_def(19, 1) = 1 : load_def(19, 2) = 9
        load_def(20, 0) = 2 : load_def(20, 1) = 1 : load_def(20, 2) = 5
        load_def(21, 0) = 2 : load_def(21, 2) = 8

        ' dis_inp1 needs at least 11 elements, and indices 0 to 10 each get a short label.
        dis_inp1(0) = "L"
        dis_inp1(1) = "A"
        dis_inp1(2) = "B"
        dis_inp1(3) = "C"
        dis_inp1(4) = "D"
        dis_inp1(5) = "w"
        dis_inp1(6) = "P1"
        dis_inp1(7) = "P2"
        dis_inp1(8) = "w0"
        dis_inp1(9) = "P"
        dis_inp1(10) = "n"

        ' dis_inp2 is passed ByVal, but an array is a reference, so these element writes still
        ' reach the caller's array. Entries 0 to 4 get "m", and entry 10 is left empty.
        dis_inp2(0) = "m"
        dis_inp2(1) = "m"
        dis_inp2(2) = "m"
        dis_inp2(3) = "m"
        dis_inp2(4) = "m"
        dis_inp2(5) = UNIT_KN_M2
        dis_inp2(6) = UNIT_KN
        dis_inp2(7) = UNIT_KN
        dis_inp2(8) = UNIT_KN_M
        dis_inp2(9) = UNIT_KN
        dis_inp2(10) = ""

        ' Fills cybebex_list(1) to cybebex_list(20) with 11 to 14, 21 to 24, and so on up to 51 to 54. So
        ' cybebex_list(5) = 21 and cybebex_list(20) = 54. The array needs at least 21 elements.
        cybebex_list(0) = 0
        Dim k2 As Integer
        k2 = 0
        For i = 1 To 5
            For k = 1 To 4
                k2 = k2 + 1
                cybebex_list(k2) = 10 * i + k
            Next
        Next
    End Sub

    '*** CYBEBEX8_BS.PRG

    Public Sub CalcCybebex(ByVal tp As Integer, ByVal m0_flag As Integer, ByVal q0_flag As Integer, _
                       ByRef parf() As Double, ByRef c0() As Double)
        Dim i, cnt As Integer
        Dim t, p1, len1, p2, len2, p3, x, x2 As Double

        ' c0 needs at least six elements. Clearing it first means every early Exit Sub below
        ' returns c0 all zero, since those exits also skip the final sign flip.
        For i = 0 To 5
            c0(i) = 0.0
        Next

        ' parf(0) is the span t used by every case. parf(1) to parf(5) take different roles per
        ' case; for example len1 is a count in case 3 and a multiplier in case 13.
        t = parf(0) : p1 = parf(1) : len1 = parf(2) : p2 = parf(3)
        len2 = parf(4) : p3 = parf(5)

        ' Only p1 to p3, len1 and len2 enter this test, so a nonzero t on its own still exits with
        ' c0 zero.
        If Math.Abs(p1) + Math.Abs(len1) + Math.Abs(p2) + Math.Abs(len2) _
            + Math.Abs(p3) < 0.001 Then Exit Sub
        If tp < 0 Then Exit Sub

        ' m0_flag is ByVal, so forcing it to 0 affects only the calls below, for tp 0, 1, 2, 3, 5,
        ' 8, 11, 13 and 15. Other cases pass the caller's value.
        Select Case tp
            Case 0, 1, 2, 3, 5, 8, 11, 13, 15 : m0_flag = 0
        End Select

        Select Case tp
            Case 0
                Call ltyp_20(0, t, 0.0, t, 0.0, 1.0, 1.0, p1, m0_flag, q0_flag, c0)
            Case 1
                Call ltyp_10(t, t / 2, t / 2, 0.0, p1, 0.0, m0_flag, q0_flag, c0)
            Case 2
                Call ltyp_10(t, t / 3, t / 3, t / 3, p1, p1, m0_flag, q0_flag, c0)
            Case 3
                ' CInt rounds halves to even, and a count of zero or less becomes 3. p2 is reused
                ' as the spacing t / (cnt + 1) and len2 as the running position. So t = 8 and cnt
                ' = 3 give calls at 2, 4 and 6 with remainders 6, 4 and 2, each handed the same
                ' c0.
                cnt = CInt(len1)
                If cnt <= 0 Then cnt = 3
                p2 = t / (cnt + 1) : len2 = 0.0
                For i = 1 To cnt
                    len2 = len2 + p2
                    Call ltyp_10(t, len2, t - len2, 0.0, p1, 0.0, m0_flag, q0_flag, c0)
                Next
            Case 4
                ' The span is split into p1, len1 and the remainder t - p1 - len1.
                Call ltyp_10(t, p1, len1, t - p1 - len1, p2, len2, m0_flag, q0_flag, c0)
            Case 5
                Call ltyp_20(0, t, 0.0, t, 0.0, p1, p1, len1, m0_flag, q0_flag, c0)
            Case 6
                Call ltyp_20(1, t, 0.0, t, 0.0, p1, len1, p2, m0_flag, q0_flag, c0)
            Case 7
                Call ltyp_20(1, t, p1, len1, t - p1 - len1, p2, len2, p3, m0_flag, q0_flag, c0)
            Case 8
                Call ltyp_30(0, t, 0.0, t, 0.0, t / 2, t / 2, p1, m0_flag, q0_flag, c0)
            Case 9
                Call ltyp_30(1, t, 0.0, t, 0.0, p1, len1, p2, m0_flag, q0_flag, c0)
            Case 10
                ' Picks a routine by which of len1 and p2 is effectively zero. When len1 is near
                ' zero, ltyp_20 gets p2 as the middle length. When p2 is near zero, ltyp_20 gets
                ' len1. Otherwise ltyp_30 gets len1 + p2 as the middle length and len1 again as a
                ' separate argument.
                If len1 < 0.001 Then
                    Call ltyp_20(1, t, p1, p2, t - p1 - p2, len2, 0.0, p3, m0_flag, q0_flag, c0)
                ElseIf p2 < 0.001 Then
                    Call ltyp_20(1, t, p1, len1, t - p1 - len1, 0.0, len2, p3, m0_flag, q0_flag, c0)
                Else
                    Call ltyp_30(1, t, p1, len1 + p2, t - p1 - len1 - p2, len1, len2, p3, m0_flag, q0_flag, c0)
                End If
            Case 11
                Call ltyp_40(0, t, 0.0, t, 0.0, p1, p1, p1, p1, len1, m0_flag, q0_flag, c0)
            Case 12
                Call ltyp_40(1, t, 0.0, t, 0.0, p1, len1, p2, len2, p3, m0_flag, q0_flag, c0)
            Case 13
                ' With t = 4, p1 = 1 and len1 = 2, x = (2 - 1) × 2 = 2. ltyp_30 then runs on each
                ' half, and ltyp_10 runs at the midpoint with x; m0_flag is already forced to 0
                ' for this tp.
                x = (p1 * t / 2 - t * t / 16) * len1
                Call ltyp_30(0, t, 0.0, t / 2, t / 2, t / 4, t / 4, len1, m0_flag, q0_flag, c0)
                Call ltyp_30(0, t, t / 2, t / 2, 0.0, t / 4, t / 4, len1, m0_flag, q0_flag, c0)
                Call ltyp_10(t, t / 2, t / 2, 0.0, x, 0.0, m0_flag, q0_flag, c0)
            Case 14
                ' The split is at p1: t = 4, p1 = 2, len1 = 3 and p2 = 1 give x = (6 - 0.5 - 0.5)
                ' × 1 = 5. A literal 0 goes to both ltyp_30 calls, and the caller's m0_flag goes
                ' only to ltyp_10, because tp 14 is not in the forced list.
                x = (len1 * t / 2 - p1 * p1 / 8 - (t - p1) * (t - p1) / 8) * p2
                Call ltyp_30(0, t, 0.0, p1, t - p1, p1 / 2, p1 / 2, p2, 0, q0_flag, c0)
                Call ltyp_30(0, t, p1, t - p1, 0.0, (t - p1) / 2, (t - p1) / 2, p2, 0, q0_flag, c0)
                Call ltyp_10(t, p1, t - p1, 0.0, x, 0.0, m0_flag, q0_flag, c0)
            Case 15
                ' The span is cut into thirds, with the same x at both interior points: t = 6, p1
                ' = 1 and len1 = 1 give x = (2 - 1) × 1 = 1.
                x = (p1 * t / 3 - t * t / 36) * len1
                Call ltyp_30(0, t, 0.0, t / 3, t * 2 / 3, t / 6, t / 6, len1, m0_flag, q0_flag, c0)
                Call ltyp_30(0, t, t / 3, t / 3, t / 3, t / 6, t / 6, len1, m0_flag, q0_flag, c0)
                Call ltyp_30(0, t, t * 2 / 3, t / 3, 0.0, t / 6, t / 6, len1, m0_flag, q0_flag, c0)
                Call ltyp_10(t, t / 3, t / 3, t / 3, x, x, m0_flag, q0_flag, c0)
            Case 16
                ' Three segments, p1, len1 and the rest, with x for the point at p1 and x2 for the
                ' point at p1 + len1. As in case 14, ltyp_30 gets a literal 0 for the m0_flag
                ' argument.
                x = (p2 * (p1 + len1) / 2 - p1 * p1 / 8 - len1 * len1 / 8) * len2
                x2 = (p2 * (t - p1) / 2 - len1 * len1 / 8 - (t - p1 - len1) _
                    * (t - p1 - len1) / 8) * len2
                Call ltyp_30(0, t, 0.0, p1, t - p1, p1 / 2, p1 / 2, len2, 0, q0_flag, c0)
                Call ltyp_30(0, t, p1, len1, t - p1 - len1, len1 / 2, len1 / 2, len2, 0, q0_flag, c0)
                Call ltyp_30(0, t, p1 + len1, t - p1 - len1, 0.0, (t - p1 - len1) / 2, (t - p1 - len1) / 2, len2, 0, q0_flag, c0)
                Call ltyp_10(t, p1, len1, t - p1 - len1, x, x2, m0_flag, q0_flag, c0)
            Case 17
                ' Cases 17 to 21 call no routine and set only c0(1) and c0(4) by closed formulas,
                ' so the other entries stay 0.
                c0(1) = -p1 * len1 * t * t / 2 : c0(4) = p1 * len1 * t

            Case 18
                ' With p1 = 5 and t = 2, c0(1) = -10, which becomes 10 after the sign flip at the
                ' end, and c0(4) = 5.
                c0(1) = -p1 * t : c0(4) = p1

            Case 19
                c0(1) = -p1 * len1 : c0(4) = len1

            Case 20
                ' With len1 = 1, t = 2 and p1 = 1, c0(1) = -1 - 4 × 0.25 = -2, which ends as 2,
                ' and c0(4) = 1 + 2 × 0.25 = 1.5.
                c0(1) = -len1 * t * t * t / 8 - len1 * t * t * (p1 / 2 - t / 8)
                c0(4) = len1 * t * t / 4 + len1 * t * (p1 / 2 - t / 8)

            Case 21
                c0(1) = -p1 * t * t / 2 : c0(4) = p1 * t
        End Select
        ' Runs after every case, including tp above 21 where nothing matched and c0 stays zero. So
        ' the formulas above store c0(1) with the opposite sign to its final value, and whatever
        ' the ltyp_ routines leave in c0(1) is flipped too.
        c0(1) = -c0(1)
    End Sub

#End Region

End Module
