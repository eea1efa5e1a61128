' Computes the allowable bearing capacity of up to MAX_PILE + 1 piles of one kind, then prints the
' results or saves and loads them as XML. The inputs live in the module arrays datq, opt, dati and
' datf. DoCalc checks them, loads the L/d table into l_d and hands off by opt(8) to DoCalc1
' (cast-in-place), DoCalc2 (precast) or DoCalc3 (steel), each of which fills one resf row per
' pile. PrintData and WriteXml only read these arrays, so DoCalc must run first for their results
' to be current. ReadXml refills the inputs and sets opt(8) and opt(9), and err_num holds the
' reason whenever DoCalc returns 0.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Xml

Module modMain
    Public Const JOB_NAME As String = "杭の許容支持力"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 6

    ''' <summary>
    ''' These are upper bounds, not lengths: an array declared with them runs from 0 to the bound,
    ''' so datq has 19 slots and each resf row has 13.
    ''' </summary>
    Public Const A_DATQ As Integer = 18
    Public Const A_DATI As Integer = 5
    Public Const A_DATF As Integer = 5
    Public Const A_OPT As Integer = 14
    Public Const A_RESF As Integer = 12

    ''' <summary>
    ''' MAX_PILE is the last pile index, so every per-pile array and ReadXml hold 16 piles, indexed
    ''' 0 to 15.
    ''' </summary>
    Public Const MAX_PILE As Integer = 15

    ''' <summary>
    ''' A_LD is the last index of the L/d table, which gives 70 entries laid out by DoCalc as five
    ''' rows of 14.
    ''' </summary>
    Public Const A_LD As Integer = 69

    ''' <summary>
    ''' Selects the UserContents header pair in SetUserLd whose column 0 is the table's file
    ''' position and whose column 1 must be above 0 for the table to be read.
    ''' </summary>
    Public Const CONTENTS_ID As Integer = 5

    ''' <summary>
    ''' Shared inputs as WriteXml labels them: 0 N, 1 α, 2 Ns, 3 Ls, 4 qu, 5 Lc, 6 γ, 7 pile length,
    ''' 8 LB, 9 and 10 the direct Ra2 unit values, 11 to 13 n1 to n3.
    ''' </summary>
    Public datq(A_DATQ) As Double
    ''' <summary>
    ''' Options as the calculations read them: 0 pile type or class, 1 method, 2 precast class, 3 to
    ''' 6 calculation switches and steel material, 8 pile group, 9 pile count.
    ''' </summary>
    Public opt(A_OPT) As Integer
    ''' <summary>
    ''' Per-pile doubles: column 0 is the neighbour reduction factor, and columns 1 and 2 are the
    ''' steel outer diameter and wall thickness in mm.
    ''' </summary>
    Public datf(MAX_PILE, A_DATF) As Double
    ''' <summary>
    ''' Per-pile integers: 0 shaft or pile diameter, 1 enlarged base diameter, 2 joint count, 3
    ''' design value, all entered by the user.
    ''' </summary>
    Public dati(MAX_PILE, A_DATI) As Integer
    ''' <summary>
    ''' Per-pile results: 0 R1, 1 R2, 2 W, 3 Ra, 4 L/d, 5 L/d reduction, 6 Ra1, 7 Ra2, 8 β or joint
    ''' rate, 9 η for steel.
    ''' </summary>
    Public resf(MAX_PILE, A_RESF) As Double
    ''' <summary>
    ''' Stays -1 until DoCalc first runs; DoCalc then resets it to 0 and leaves an error code in it
    ''' when it returns 0.
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' The working L/d reduction table. DoCalc fills it from built-in values, and SetUserLd may
    ''' replace it with the user's table.
    ''' </summary>
    Public l_d(A_LD) As Integer

    <STAThread()>
    Sub Main()
        ' JOB_ID1 and JOB_ID2 go to SetUserInfo. A False result ends the program before visual
        ' styles are enabled or any form opens.
        If Not SetUserInfo(JOB_ID1, JOB_ID2) Then Application.Exit() : Exit Sub
        Application.EnableVisualStyles()
        Application.Run(New MainForm)
    End Sub
    ''' <summary>
    ''' Returns 1 on success and 0 on failure. On failure err_num holds the code: 1 no piles; 2 to 4
    ''' N, Ns or qu above 60, 30 or 200; 5 a diameter under 200 mm outside the steel group; 6 a
    ''' steel wall under 0.1; 7 LB under 0.1; 8 from DoCalc3; 9 from DoCalc1.
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim rc As Integer = 0
        Dim i, j As Integer
        Dim l_d1(A_LD) As Integer

        ' Five rows of 14. DoCalc1 reads entry 14 * (9 - i) + (rc - 70) \ 10, where i is the
        ' integer part of L/d (5 to 9) and rc is the shaft diameter \ 10 (70 to 200). Row 0 is
        ' for i = 9 and row 4 for i = 5.
        l_d1(0) = 40
        l_d1(1) = 50
        l_d1(2) = 65
        l_d1(3) = 80
        l_d1(4) = 95
        l_d1(5) = 110
        l_d1(6) = 130
        l_d1(7) = 150
        l_d1(8) = 175
        l_d1(9) = 200
        l_d1(10) = 225
        l_d1(11) = 255
        l_d1(12) = 280
        l_d1(13) = 310

        l_d1(14) = 80   '16
        l_d1(15) = 100
        l_d1(16) = 130
        l_d1(17) = 160
        l_d1(18) = 190   '18
        l_d1(19) = 220
        l_d1(20) = 260
        l_d1(21) = 300
        l_d1(22) = 350
        l_d1(23) = 400
        l_d1(24) = 450
        l_d1(25) = 510
        l_d1(26) = 560
        l_d1(27) = 620

        l_d1(28) = 120   '20
        l_d1(29) = 150
        l_d1(30) = 195
        l_d1(31) = 240
        l_d1(32) = 285
        l_d1(33) = 330
        l_d1(34) = 390
        l_d1(35) = 450
        l_d1(36) = 525
        l_d1(37) = 600
        l_d1(38) = 675
        l_d1(39) = 765
        l_d1(40) = 840
        l_d1(41) = 930

        l_d1(42) = 160
        l_d1(43) = 200
        l_d1(44) = 260
        l_d1(45) = 320
        l_d1(46) = 380
        l_d1(47) = 440
        l_d1(48) = 520
        l_d1(49) = 600
        l_d1(50) = 700
        l_d1(51) = 800
        l_d1(52) = 900
        l_d1(53) = 1020
        l_d1(54) = 1120
        l_d1(55) = 1240

        l_d1(56) = 200
        l_d1(57) = 250
        l_d1(58) = 325
        l_d1(59) = 400
        l_d1(60) = 475
        l_d1(61) = 550
        l_d1(62) = 650
        l_d1(63) = 750
        l_d1(64) = 875
        l_d1(65) = 1000
        l_d1(66) = 1125
        l_d1(67) = 1275
        l_d1(68) = 1400
        l_d1(A_LD) = 1550

        err_num = 0
        ' Only the first of codes 1 to 4 that applies is kept. Values up to 60.001, 30.001 or
        ' 200.001 pass here and are capped later by each calculation routine.
        If opt(9) = 0 Then
            err_num = 1
        ElseIf datq(0) > 60.001 Then
            err_num = 2
        ElseIf datq(2) > 30.001 Then
            err_num = 3
        ElseIf datq(4) > 200.001 Then
            err_num = 4
        End If

        ' The per-pile check runs even after codes 1 to 4 are set and replaces them when a pile
        ' fails. With opt(9) = 0 the loop body never runs.
        For i = 0 To opt(9) - 1
            If opt(8) < 2 Then
                If dati(i, 0) < 200 Then err_num = 5
            Else
                If datf(i, 2) < 0.1 Then err_num = 6
            End If
        Next

        If err_num > 0 Then GoTo err_out

        ' Every cell is cleared because the routines only write the columns their branch reaches.
        ' Skipped piles and unused columns must therefore read as 0 in the print and the XML.
        For i = 0 To MAX_PILE
            For j = 0 To A_RESF
                resf(i, j) = 0.0#
            Next
        Next

        '--< l/d値を設定する >--
        For i = 0 To A_LD
            ' l_d is refilled from the built-in values on every call, so a user table loaded by
            ' SetUserLd in an earlier run does not carry over.
            l_d(i) = l_d1(i)
        Next

        If opt(8) = 0 Then   '場所打ち杭
            If DoCalc1() = 0 Then GoTo err_out
        ElseIf opt(8) = 1 Then  '既成杭
            If DoCalc2() = 0 Then GoTo err_out
        Else
            ' DoCalc3 scales its plugging ratio by datq(8), so a value under 0.1 stops here with
            ' code 7.
            If datq(8) < 0.1 Then err_num = 7 : GoTo err_out
            If DoCalc3() = 0 Then GoTo err_out
        End If

        ' rc reaches 1 only when the chosen routine succeeds; every GoTo err_out leaves it at 0.
        rc = 1
err_out:
        Return rc
    End Function 'DoCalc

    ''' <summary>
    ''' Handles cast-in-place piles, classes A and B by opt(0). For each pile it computes R1 from
    ''' the tip, R2 from shaft friction, the self weight W and Ra = R1 + R2 − W. Ra1 is Ra times the
    ''' neighbour factor. Ra2 comes from idt, a direct input or a diameter formula, less the L/d
    ''' reduction, times the same factor. The routine returns 0, with err_num 9, only when the user
    ''' L/d table cannot be read.
    ''' </summary>
    Private Function DoCalc1() As Integer
        Dim rc As Integer = 0
        Dim beta, ap As Double
        Dim i, j, k, m As Integer

        ' Four rows of 9. The row is opt(0) * 2 + j, and the column is (ld10 − 70) \ 10 for
        ' diameters of 700 to 1500 mm. Example: class B, α 1.0 (j = 0) and 1000 mm give 9 * 2 + 3
        ' = 21, so idt(21) = 170 and Ra2 = 1700 before reductions.
        Dim idt(35) As Integer
        Dim ld10 As Integer

        Dim ra1 As Double
        Dim rz, ll As Double

        'Data beta, aqu, baq, aw, bw
        Dim beta1, alpha1, alpha2 As Double

        idt(0) = 100
        idt(1) = 130
        idt(2) = 160
        idt(3) = 200
        idt(4) = 240
        idt(5) = 280
        idt(6) = 330
        idt(7) = 385
        idt(8) = 440

        idt(9) = 85
        idt(10) = 110
        idt(11) = 135
        idt(12) = 170
        idt(13) = 205
        idt(14) = 240
        idt(15) = 280
        idt(16) = 325
        idt(17) = 375

        idt(18) = 85
        idt(19) = 110
        idt(20) = 135
        idt(21) = 170
        idt(22) = 205
        idt(23) = 240
        idt(24) = 280
        idt(25) = 325
        idt(26) = 375

        idt(27) = 75
        idt(28) = 95
        idt(29) = 120
        idt(30) = 150
        idt(31) = 175
        idt(32) = 210
        idt(33) = 245
        idt(34) = 285
        idt(35) = 330

        ' opt(4) = 1 replaces l_d with the user file's table. A return of 0, whether from a read
        ' failure or a file without the table, stops with code 9. rc is reset because it is reused
        ' below as the diameter \ 10.
        If opt(4) = 1 Then
            rc = SetUserLd()
            If rc = 0 Then
                err_num = 9 : GoTo err_out
            End If
            rc = 0
        End If

        ' The caps repeat DoCalc's limits. alpha1 and alpha2 become n2·Ns·Ls and n3·qu·Lc, two
        ' friction terms shared by every pile.
        beta1 = datq(0)
        If beta1 > 60.0# Then beta1 = 60.0#
        alpha1 = datq(2)
        If alpha1 > 30.001 Then alpha1 = 30#
        alpha1 = datq(12) * alpha1 * datq(3)
        alpha2 = datq(4)
        If alpha2 > 200.001 Then alpha2 = 200#
        alpha2 = datq(13) * alpha2 * datq(5)

        j = 0
        ' j = 1 selects the lower rows of idt and the 0.85 factor in the large-diameter formula.
        If datq(1) < 0.999 Then j = 1

        For k = 0 To opt(9) - 1
            ' A missing neighbour factor is written back into datf as 1.0, so the print and the
            ' XML show 1.00 afterwards.
            If datf(k, 0) < 0.001 Then datf(k, 0) = 1.0#    '制限 隣地による低減率 
            'Area Result    '全体 R1 , R2, W, Ra, L_d, 制限L_d, 隣地 =9個
            beta = 0.001 * dati(k, 0) '軸部径
            ap = 0.001 * dati(k, 1)   '拡底径
            ' Without an enlarged base, the tip area is taken from the shaft diameter.
            If ap < 0.001 Then ap = beta
            ' β falls linearly for tip diameters over 1.5 m. For example, 2.5 m gives 1 − 0.3 *
            ' 1.0 / 2.5 = 0.88, which is printed as the β column.
            If ap > 1.501 Then resf(k, 8) = 1.0# - 0.3 * (ap - 1.5) / 2.5 Else resf(k, 8) = 1.0#

            ' R1 = n1 · N · α · β · tip area / 3, with N capped at 60.
            resf(k, 0) = datq(11) * beta1 * datq(1) * resf(k, 8)  'R1
            resf(k, 0) = resf(k, 0) * Math.PI * ap * ap / 4.0# / 3.0#

            ' R2 = (n2·Ns·Ls + n3·qu·Lc) · π · shaft diameter / 3. W = γ · shaft area · pile
            ' length, and Ra subtracts it.
            resf(k, 1) = (alpha1 + alpha2) * beta * Math.PI / 3.0#
            resf(k, 2) = datq(6) * (Math.PI * beta * beta / 4.0#) * datq(7)
            resf(k, 3) = resf(k, 0) + resf(k, 1) - resf(k, 2)
            ' L/d always uses the shaft diameter, even when the base is enlarged.
            resf(k, 4) = datq(7) / beta
            ' Int truncates to the integer part, so ll below lies between 0 and 1, and an
            ' L/d of 9.6 gives i = 9 and a reduction stepped toward 10.
            i = CInt(Int(resf(k, 4)))
            rc = dati(k, 0) \ 10
            ' Shafts under 700 mm or an L/d under 5 skip Ra1, Ra2 and the reductions, which
            ' stay 0.
            If rc < 70 Or i < 5 Then GoTo l_100
            ' These piles keep Ra1 and Ra2 at 0, because the jump bypasses l_90 as well.
            If rc > 150 And opt(0) = 1 Then GoTo l_100    '打込工法は150mm以下

            ' The larger of the shaft and base diameters picks both the idt column and the branch
            ' at 1500 mm.
            If dati(k, 1) > dati(k, 0) Then
                ld10 = dati(k, 1) \ 10    'l/d-1の呼称径を求める
            Else
                ld10 = dati(k, 0) \ 10    'l/d-1の呼称径を求める
            End If

            ' opt(3) = 1 takes Ra2 as datq(9) or datq(10), chosen by opt(0), times the tip area.
            ' There is no table lookup and no scaling by 10.
            If opt(3) = 1 Then
                resf(k, 7) = datq(9 + opt(0)) * (ap * ap * Math.PI / 4.0#)
                GoTo l_50
            End If

            'Ra1=qu*fai-s*L1*ld*(fai/1000.0)
            'Setup Data of Ra1 150㎜以下, 200mmPHC以下
            If ld10 > 150 Then GoTo l_20
            resf(k, 7) = idt((9 * (opt(0) * 2 + j)) + ((ld10 - 70) \ 10))
            resf(k, 7) = resf(k, 7) * 10.0#
            GoTo l_50

            'Ra1=qu*fai-s*L1*ld*(fai/1000.0)
            'Setup Data of Ra1 200㎜以上
l_20:
            ' Above 1500 mm, Ra2 is 250 times the tip area, reduced to 0.85 of that when α is
            ' under 0.999, and then scaled by 10 like the table value.
            resf(k, 7) = 250.0# * (ap * ap * Math.PI / 4.0#)
            If j = 1 Then resf(k, 7) = resf(k, 7) * 0.85
            resf(k, 7) = resf(k, 7) * 10.0#

            'L_dによる低減 setup
            '施行令38条　自重を除いて計算
            '一般杭でl_d=< 100, 適用外    　
            '200㎜以下でFc25, それ以上Fc18
            '200mm以下 ra2=pai*Dl*10m * qd(表) / 20  2/3擁壁面 , ra2=pai*d*l*qd/3
            ' 1999から 30%追加
l_50:
            ' opt(4) = 2 turns the L/d reduction off. An L/d of 10 or more needs none.
            If opt(4) = 2 Or i >= 10 Then GoTo l_90
            ' Shafts over 2000 mm use a formula instead of l_d, whose columns stop at 2000 mm. For
            ' example, 2.2 m with L/d 8.3 gives 10 · 3.80 · (10 − 8) · 10, about 760.
            If rc > 200 Then
                resf(k, 5) = 10.0# * beta * beta * Math.PI / 4.0# * (10 - i)
                resf(k, 5) = resf(k, 5) * 10.0#

            Else
                ' ll is the part of L/d above i. The reduction runs linearly from row i at ll = 0
                ' to row i + 1 at ll = 1, or to 0 when i = 9. Example: 1000 mm (column 3) at L/d
                ' 7.5 reads l_d(31) = 240 and l_d(17) = 160, so ra1 = 80 and 0.1 * (240 − 0.5 *
                ' 80) = 20, which becomes 200 when opt(4) = 0.
                ll = resf(k, 4) - i
                rz = l_d(14 * (9 - i) + (rc - 70) \ 10)
                If i = 9 Then
                    ra1 = rz
                Else
                    ra1 = rz - l_d(14 * (8 - i) + (rc - 70) \ 10)
                End If
                resf(k, 5) = 0.1 * (rz - ll * ra1)

                ' The built-in table is scaled by 10 like Ra2, while a user table loaded under
                ' opt(4) = 1 is used at 0.1 times its values.
                If opt(4) = 0 Then
                    resf(k, 5) = resf(k, 5) * 10.0#
                End If
            End If

l_90:
            ' Both allowable values are multiplied by the neighbour factor, and Ra2 loses the L/d
            ' reduction before the factor is applied.
            resf(k, 6) = datf(k, 0) * resf(k, 3)
            resf(k, 7) = datf(k, 0) * (resf(k, 7) - resf(k, 5))

l_100:
            ' Negative results are shown as 0. This covers Ra when W exceeds R1 + R2, and Ra2
            ' after a large reduction.
            For m = 0 To A_RESF
                If resf(k, m) < 0.0# Then resf(k, m) = 0.0#
            Next m
        Next k

        rc = 1
err_out:
        Return rc
    End Function 'DoCalc1

    ''' <summary>
    ''' PC and RALBEVAN piles. Ra2 comes from tables for the diameters 300, 350, 400, 450, 500 and 600 mm
    ''' only. This routine always returns 1.
    ''' </summary>
    Public Function DoCalc2() As Integer
        Dim rc As Integer = 0
        Dim bl, rz, ll As Double
        Dim i, j, k, ii As Integer
        ' ldt holds the embedded-pile Ra2 per diameter at N = 50 (row 0), 40 (row 1) and 30 (row
        ' 2). Values for N in between are interpolated below.
        Dim ldt(2, 5) As Integer
        ' Ten rows of 6 diameters, with c3 from 0 to 5. Row 0 is the Ra2 table for driven piles.
        ' Row k − 1, for class codes k from 2 to 10, gives Ra1.
        Dim idt(59) As Integer
        Dim c1, c3 As Integer
        Dim t1 As Double
        Dim dia As Double
        Dim lo, dif As Double

        idt(0) = 45   'F3
        idt(1) = 60   'F4
        idt(2) = 80   'F5
        idt(3) = 100  'F6
        idt(4) = 130  'F8
        idt(5) = 160  'F10

        idt(6) = 35
        idt(7) = 45
        idt(8) = 65
        idt(9) = 75
        idt(10) = 90
        idt(11) = 130
        idt(12) = 15

        idt(13) = 20
        idt(14) = 30
        idt(15) = 40
        idt(16) = 45
        idt(17) = 70


        idt(18) = 10
        idt(19) = 10
        idt(20) = 15
        idt(21) = 20
        idt(22) = 25
        idt(23) = 35
        idt(24) = 70
        idt(25) = 80

        idt(26) = 105
        idt(27) = 130
        idt(28) = 165
        idt(29) = 225

        idt(30) = 65  'F4
        idt(31) = 85 'F5
        idt(32) = 105
        idt(33) = 130 'F10
        idt(34) = 165
        idt(35) = 230

        idt(36) = 60
        idt(37) = 75
        idt(38) = 90
        idt(39) = 115
        idt(40) = 145
        idt(41) = 200
        idt(42) = 50
        idt(43) = 65
        idt(44) = 75
        idt(45) = 100
        idt(46) = 125
        idt(47) = 170

        idt(48) = 40
        idt(49) = 50
        idt(50) = 60
        idt(51) = 80
        idt(52) = 100
        idt(53) = 140

        idt(54) = 30
        idt(55) = 40
        idt(56) = 50
        idt(57) = 65
        idt(58) = 80
        idt(59) = 115

        ldt(0, 0) = 29
        ldt(0, 1) = 40 'F1
        ldt(0, 2) = 52 'F2
        ldt(0, 3) = 66 'F3 F4=118
        ldt(0, 4) = 82
        ldt(0, 5) = 118

        ldt(1, 0) = 24
        ldt(1, 1) = 32 'F2
        ldt(1, 2) = 42 'E3
        ldt(1, 3) = 53 'F4=94
        ldt(1, 4) = 65 'FS=148
        ldt(1, 5) = 94

        ldt(2, 0) = 18
        ldt(2, 1) = 24
        ldt(2, 2) = 31
        ldt(2, 3) = 40
        ldt(2, 4) = 49
        ldt(2, 5) = 71

        ' As in PrintData, opt(0) = 2 is RALBEVAN with classes A to F (j 5 to 10) and opt(0) = 3 is PC
        ' with classes A to C (j 2 to 4). Adding 10 * opt(1) marks embedded piles, j 12 to 20.
        If opt(0) = 2 Then   '打込式
            j = 5 + 10 * opt(1) + opt(2)
        Else
            j = 2 + 10 * opt(1) + opt(2)
        End If

        ' The caps and friction terms match DoCalc1. Precast Ra has no W term, so resf(i, 2) stays
        ' 0.
        bl = datq(0)
        rz = datq(2)
        ll = datq(4)

        If bl > 60.0# Then bl = 60.0#
        If rz > 30.0# Then rz = 30.0#
        If ll > 200.0# Then ll = 200.0#
        rz = datq(12) * rz * datq(3)
        ll = datq(13) * ll * datq(5)

        ' k is the class code without the method, from 2 to 10. PC uses an L/d threshold of 80 and
        ' RALBEVAN 85.
        k = j Mod 10
        If k = 0 Then k = 10
        If k < 5 Then
            t1 = 80.0#
        Else
            t1 = 85.0#
        End If

        For i = 0 To opt(9) - 1
            dia = 0.001 * dati(i, 0)   ' Condition of Beta and Lcng

            'r1,r2,w, ra=r1+r2-w, ld, ra1,ra2
            resf(i, 0) = datq(11) * bl * (Math.PI * dia * dia / 4.0#) / 3.0#
            resf(i, 1) = (rz + ll) * dia * Math.PI / 3.0#
            resf(i, 3) = resf(i, 0) + resf(i, 1)
            resf(i, 4) = datq(7) / dia

            ' Integer division means that 300 to 309 mm all map to the 300 column. Any diameter
            ' outside the six groups gets c3 = 6, and the pile keeps Ra1 and Ra2 at 0.
            c1 = dati(i, 0) \ 10
            Select Case c1
                Case 30
                    c3 = 0
                Case 35
                    c3 = 1
                Case 40
                    c3 = 2
                Case 45
                    c3 = 3
                Case 50
                    c3 = 4
                Case 60
                    c3 = 5
                Case Else
                    c3 = 6
            End Select

            ' Piles whose L/d is more than 25 above the threshold, that is over 105 or 110, get no
            ' Ra1 or Ra2.
            If resf(i, 4) > t1 + 25.0# Or c3 > 5 Then GoTo l_100

            ' Any opt(5) other than 0 sets Ra2 to 0 and leaves only Ra1.
            If opt(5) = 0 Then
                If j < 11 Then
                    resf(i, 7) = idt(c3)
                Else
                    ' For embedded piles, N of 50 or more takes row 0, N from 40 to 50
                    ' interpolates between rows 1 and 0, and N from 30 to 40 between rows 2 and 1.
                    ' Below 30, Ra2 is 0. Example: N 45 at 400 mm gives 42 + 5 · (52 − 42) / 10 =
                    ' 47, then 470.
                    If bl > 29.999 Then

                        If bl > 49.999 Then
                            resf(i, 7) = ldt(0, c3)
                        ElseIf bl > 39.999 Then
                            lo = ldt(1, c3)
                            dif = ldt(0, c3) - lo
                            resf(i, 7) = lo + (bl - 40.0#) * dif / 10.0#
                        Else
                            lo = ldt(2, c3)
                            dif = ldt(1, c3) - lo
                            resf(i, 7) = lo + (bl - 30.0#) * dif / 10.0#
                        End If
                    Else
                        resf(i, 7) = 0.0#
                    End If
                End If
                resf(i, 7) = resf(i, 7) * 10.0#
            Else
                resf(i, 7) = 0.0#
            End If

            ' Example: RALBEVAN A driven (k = 5) at 400 mm gives idt(26) = 105. With L/d 95 (0.10) and
            ' 2 joints (0.10), 105 * 0.8 * 10 = 840.
            resf(i, 6) = idt(6 * (k - 1) + c3)

            ' Each unit of L/d above the threshold takes 0.01 off, and each joint takes 0.05. At
            ' threshold plus 25 with 5 joints the factor is 1 − 0.25 − 0.25 = 0.5.
            If resf(i, 4) > t1 Then resf(i, 5) = (resf(i, 4) - t1) / 100.0#  'ld suitei
            If dati(i, 2) > 0 Then resf(i, 8) = 0.05 * dati(i, 2)        'jointo suitei
            resf(i, 6) = resf(i, 6) * (1.0# - resf(i, 5) - resf(i, 8))
            resf(i, 6) = resf(i, 6) * 10.0#

l_100:
            ' Only columns 0 to 8 are clamped.
            For ii = 0 To 8
                If resf(i, ii) < 0.0# Then resf(i, ii) = 0.0#
            Next ii
        Next i

        rc = 1
        Return rc
    End Function

    ''' <summary>
    ''' Handles steel pipe piles. R1 is scaled by the plugging efficiency η, which comes from LB
    ''' times the outer over the inner diameter. Ra1 comes from the wall's steel area and a stress
    ''' of 235 or 315 chosen by opt(6), less the L/d and joint reductions. No Ra2 is computed. When
    ''' a pile's ratio is under 2 the routine returns 0 with err_num 8, and the piles before it keep
    ''' their results.
    ''' </summary>
    Public Function DoCalc3() As Integer
        Dim rc As Integer = 0
        Dim t1, s1 As Double
        Dim i, ii As Integer
        Dim bl, rz, ll, t2 As Double
        Dim s2 As Double
        Dim s3 As Double

        bl = datq(0)
        rz = datq(2)
        ll = datq(4)

        If bl > 60.0# Then bl = 60.0#
        If rz > 30.0# Then rz = 30.0#
        If ll > 200.0# Then ll = 200.0#

        rz = datq(12) * rz * datq(3)
        ll = datq(13) * ll * datq(5)
        t2 = 100.0#
        For i = 0 To opt(9) - 1
            ' datf(i, 1) is the outer diameter and datf(i, 2) the wall thickness, in mm. s1 first
            ' holds the inner diameter in metres, then becomes D · LB / inner diameter.
            t1 = 0.001 * datf(i, 1)
            s1 = 0.001 * (datf(i, 1) - 2.0# * datf(i, 2))
            s1 = t1 * datq(8) / s1
            s2 = 0.0#
            If s1 < 2.0# Then err_num = 8 : GoTo err_out
            ' η is 0.16 times the ratio up to a ratio of 5, then 0.8. The two meet at 5, so η
            ' rises from 0.32 at ratio 2 to 0.8.
            If s1 < 5.001 Then s2 = 0.16 * s1 Else s2 = 0.8

            ' R1 uses the full outer circle times η and R2 uses the outer perimeter. As for
            ' precast piles, Ra has no W.
            resf(i, 0) = s2 * datq(11) * bl * (Math.PI * t1 * t1 / 4.0#) / 3.0#
            resf(i, 1) = (rz + ll) * t1 * Math.PI / 3.0#
            resf(i, 3) = resf(i, 0) + resf(i, 1)
            resf(i, 4) = datq(7) / t1
            resf(i, 9) = s2
            ' Piles with L/d over 130 keep Ra1 at 0, but η is already stored in resf(i, 9) for
            ' printing.
            If resf(i, 4) > t2 + 30.0# Then GoTo l_100

            If opt(6) = 0 Then   'Material:SKK400
                s3 = 235.0#
            Else              'Material:SKK490
                s3 = 315.0#
            End If

            ' A thin wall lowers the stress. When (t − 1) / (D/2 − 1) is under 0.08, the stress is
            ' multiplied by 0.8 + 2.5 times that ratio, which equals 1.0 at 0.08. Example: D 400
            ' and t 9 give 8 / 199 = 0.0402, a factor of about 0.90.
            s1 = (datf(i, 2) - 1.0#) / (datf(i, 1) / 2.0# - 1.0#)
            If s1 < 0.0801 Then s3 = s3 * (0.8 + 2.5 * s1)

            ' The area is the ring between radii D/2 − 1 and D/2 − t in mm, which is the wall less
            ' 1 mm at its outer face.
            s1 = datf(i, 1) / 2.0# - 1.0#
            s2 = datf(i, 1) / 2.0# - datf(i, 2)
            resf(i, 6) = Math.PI / 1000.0# * (s1 * s1 - s2 * s2) * s3 / 1.5   'Kn

            ' Same reductions as PC and RALBEVAN, with a threshold of 100 and no scaling by 10.
            If resf(i, 4) > t2 Then resf(i, 5) = (resf(i, 4) - t2) / 100.0#  'ld low rate
            If dati(i, 2) > 0 Then resf(i, 8) = 0.05 * dati(i, 2)        'joint low rate
            resf(i, 6) = resf(i, 6) * (1.0# - resf(i, 5) - resf(i, 8))

l_100:
            For ii = 0 To 8
                If resf(i, ii) < 0.0# Then resf(i, ii) = 0.0#
            Next ii
        Next i

        rc = 1
err_out:
        Return rc
    End Function

    ''' <summary>
    ''' Clears l_d so that nothing from the built-in table survives. The routine reads one leading
    ''' integer and then 16 pairs into UserContents. Pair CONTENTS_ID gives the table's position and
    ''' a value that must exceed 0; that value is also the return value, and 70 integers are read
    ''' only when it does. Any exception closes file number 1 and returns 0.
    ''' </summary>
    Public Function SetUserLd() As Integer
        Dim i, s As Integer, cc As Integer
        Dim rc As Integer = 0

        For i = 0 To A_LD
            l_d(i) = 0
        Next i

        Try
            FileOpen(1, RCS8.UserFileName, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            ' cc is read only to move past the leading value.
            FileGet(1, cc)
            For i = 0 To 15
                For s = 0 To 1
                    FileGet(1, UserContents(i, s))
                Next s
            Next i
            rc = UserContents(CONTENTS_ID, 1)
            If rc > 0 Then
                Seek(1, UserContents(CONTENTS_ID, 0))
                For i = 0 To A_LD
                    FileGet(1, l_d(i))
                Next i
            End If
            FileClose(1)

        Catch e As Exception
            FileClose(1)
            rc = 0
        End Try

        Return rc
    End Function 'SetUserLd

    '----------------------------------------------------.
    '   印刷プログラム
    '----------------------------------------------------'
    Public Sub PrintData(ByVal g As Graphics)
        Dim text(13) As String, pagec As Integer
        Dim pfont1 As Font
        Dim i, j, cpo As Integer
        Dim ofs As Single

        pagec = pr_page_count
        ' pfont1 is disposed at the end of the routine.
        pfont1 = New Font(pr_font_name, pr_font_size1)
        pr_scale_x = 1.0#
        pr_scale_y = 1.0#

        PrintPageNum(g, pagec)
        PrintCaption(g)

        ' line_h, taken from chry after the caption, turns the row numbers below into page units
        ' for PrintLine and PrintBox. chrx does the same for columns.
        line_h = chry

        ' ofs stays 0 and only shifts the underscore marks.
        ofs = 0.0
        ' Same cpo coding as WriteXml: 0 and 1 are cast-in-place A and B, 2 to 20 are PC or RALBEVAN
        ' with class and method, and 99 is steel.
        If opt(0) < 2 Then
            cpo = opt(0)
        ElseIf opt(0) = 2 Then
            cpo = 5 + 10 * opt(1) + opt(2)
        ElseIf opt(0) < 4 Then
            cpo = 2 + 10 * opt(1) + opt(2)
        Else
            cpo = 99
        End If

        ' cpo Mod 10 gives the class: 2 to 4 are PC A to C, and 5 to 9 and 0 are RALBEVAN A to F.
        Select Case cpo
            Case 0, 2, 5, 12, 15  'A
                text(0) = "A"
            Case 1, 3, 6, 13, 16  'B
                text(0) = "B"
            Case 4, 7, 14, 17 'C
                text(0) = "C"
            Case 8, 18    'D
                text(0) = "D"
            Case 9, 19    'E
                text(0) = "E"
            Case 10, 20   'F
                text(0) = "F"
            Case Else
                text(0) = ""
        End Select

        ' The type name is placed before the class letter chosen above. Steel replaces the letter
        ' entirely.
        If cpo = 99 Then
            text(0) = "鋼管杭"
        ElseIf cpo < 2 Then
            text(0) = "場所打ち杭 " + text(0)
        Else
            If cpo Mod 10 > 0 And cpo Mod 10 < 5 Then
                text(0) = "PC杭 " + text(0) + "種"
            Else
                text(0) = "PHC杭 " + text(0) + "種"
            End If
        End If
        ' Steel adds its material, and precast adds its method, with driven for cpo under 11.
        If cpo = 99 Then
            If opt(6) = 0 Then
                text(0) = text(0) + " ( 材質 SKK400 )"
            Else
                text(0) = text(0) + " ( 材質 SKK490 )"
            End If
        ElseIf cpo > 1 Then
            If cpo < 11 Then
                text(0) = text(0) + " ( 打込み工法 )"
            Else
                text(0) = text(0) + " ( 埋込み工法 )"
            End If
        End If
        Print_1(g, pfont1, 2.0!, 2.0!, "杭種別 ： " + text(0))

        text(1) = datq(7).ToString("##0.00")
        Print_1(g, pfont1, 3.5!, 2.0!, "杭長   ： " + text(1) + "m")

        Print_1(g, pfont1, 5.0!, 2.0!, "算定式及び計算条件")

        ' n1 is printed for every type, but the α·β factor and the − W term appear only for
        ' cast-in-place, matching the terms only DoCalc1 uses.
        text(4) = "Ra =     { "
        text(4) = text(4) + Form_30(CInt(datq(11)))
        If cpo < 2 Then
            text(4) = text(4) + "α･β"
        End If
        text(4) = text(4) + "･N･Ap + " + "(" + Form_22(datq(12)) + " Ns･Ls"
        text(4) = text(4) + " +" + Form_22(datq(13)) + " qu･Lc )･φ }"

        If cpo < 2 Then
            text(4) = text(4) + " - W"
        End If
        Print_1(g, pfont1, 8.0!, 5.0!, text(4))


        ' The "1" and the "3" at column 11.5, with the rule drawn between them, stack into the 1/3
        ' factor that R1 and R2 carry in the calculations.
        Print_1(g, pfont1, 7.3!, 11.5!, "1")
        If cpo < 2 Then
            Print_1(g, pfont1, 6.9 + ofs, 25.75!, "_")
            Print_1(g, pfont1, 6.9 + ofs, 40.0!, "_")
            Print_1(g, pfont1, 6.9 + ofs, 53.5!, "_")
        Else
            Print_1(g, pfont1, 6.9 + ofs, 20.5!, "_")
            Print_1(g, pfont1, 6.9 + ofs, 35.0!, "_")
            Print_1(g, pfont1, 6.9 + ofs, 48.5!, "_")
        End If
        Print_1(g, pfont1, 8.7!, 11.5!, "3")
        PrintLine(g, 11 * chrx, 8.7 * line_h, 13.7 * chrx, 8.7 * line_h, 0, 1)

        ' Only text(0) to text(6) are reset, because the condition line joins exactly those.
        For j = 0 To 6
            text(j) = ""
        Next j
        text(0) = Form_31(datq(0))
        text(1) = Form_31(datq(2))
        text(2) = datq(4).ToString("##0.0")
        text(3) = datq(3).ToString("##0.00")
        text(4) = datq(5).ToString("##0.00")

        ' If the formatter returns an empty string for N or Ns, a padded 0 is printed in its
        ' place.
        For j = 0 To 1
            If text(j) = "" Then text(j) = "    0"
        Next j

        text(0) = "N =" + text(0)
        text(1) = ", Ns =" + text(1)
        text(2) = ", qu = " + text(2) + "kN/m2"     'qu    (kn/m2) = kN * 1000 / m2
        text(3) = ", Ls = " + text(3) + "m"        'Ls    (m)
        text(4) = ", Lc = " + text(4) + "m"        'Lc    (m)
        If cpo < 2 Then
            text(5) = ", α = " + datq(1).ToString("##0.00")         'alpha (-) 先端係数
            text(6) = ", γ = " + datq(6).ToString("###0.0") + "kN/m3"   'Gamma (kN/m3)地盤単位体積重量
        End If
        Print_1(g, pfont1, 11.0!, 5.0!, text(0) + text(1) + text(2) + text(3) + text(4) + text(5) + text(6))

        '罫線 5, 15, 25
        Print_1(g, pfont1, 9.9 + ofs, 5.0!, "_")
        Print_1(g, pfont1, 9.9 + ofs, 15.5!, "_")
        Print_1(g, pfont1, 9.9 + ofs, 26.5!, "_")

        Print_1(g, pfont1, 14.0!, 2.0!, "許容支持力    単位：mm, kN")

        ' The cast-in-place table has 13 columns, including β, W, the neighbour factor and the
        ' design value.
        If cpo < 2 Then
            Print_3(g, pfont1, 16.0!, 11.0!, "設計", 58.0!, "L/d", 64.0!, "隣地")
            Print_5(g, pfont1, 17.0!, 3.0!, "軸部径", 11.0!, "拡底径", 20.0!, "β", 26.0!, "R1", 33.0!, "R2")
            Print_5(g, pfont1, 17.0!, 40.0!, "W", 46.0!, "Ra", 52.0!, "L/d", 58.0!, "低減", 64.0!, "低減")
            Print_3(g, pfont1, 17.0!, 71.0!, "Ra1", 78.0!, "Ra2", 84.0!, "設計")
            Print_1(g, pfont1, 18.0!, 64.0!, "係数")
            Print_1(g, pfont1, opt(9) + 21, 5.0!, "R1：先端支持力によるもの．R2：摩擦によるもの．W：杭自重")
            Print_1(g, pfont1, opt(9) + 22.5!, 5.0!, "Ra1：Raに行政指導による低減値を考慮したもの")
            Print_1(g, pfont1, opt(9) + 24, 5.0!, "Ra2：行政指導による最大支持力")

            For i = 0 To opt(9) - 1
                For j = 0 To 12 : text(j) = "" : Next
                For j = 0 To 1
                    ' A diameter of 0, as for a pile without an enlarged base, prints as "-".
                    If dati(i, j) > 0 Then text(j) = Form_50(dati(i, j), 0) Else text(j) = "  -"
                Next j
                text(2) = resf(i, 8).ToString("0.00")  'beta

                For j = 0 To 1
                    text(3 + j) = Form_60(resf(i, j), 0)  'R1, R2
                Next j
                text(5) = Form_50(resf(i, 2), 0)     'W
                text(6) = Form_60(resf(i, 3), 0)     'Ra
                text(7) = Form_31(resf(i, 4))          'l/d
                text(8) = Form_50(resf(i, 5), 0)     'l/d
                text(9) = datf(i, 0).ToString("0.00")    'Menseki
                For j = 0 To 1
                    text(10 + j) = Form_60(resf(i, 6 + j), 0) 'Ra1,Ra2
                Next j

                ' The design value is a user input, and zero or a negative value prints as "-".
                If dati(i, 3) <= 0 Then
                    text(12) = "   -"
                Else
                    text(12) = Form_60(dati(i, 3), 0)  '設計
                End If

                Print_4(g, pfont1, 20 + i, 3.0!, text(0), 11.0!, text(1), 19.0!, text(2), 24.0!, text(3))
                Print_4(g, pfont1, 20 + i, 31.0!, text(4), 38.0!, text(5), 44.0!, text(6), 51.0!, text(7))
                Print_4(g, pfont1, 20 + i, 57.0!, text(8), 64.0!, text(9), 69.0!, text(10), 76.0!, text(11))
                Print_1(g, pfont1, 20 + i, 83.0!, text(12))
            Next i

            PrintBox(g, 2 * chrx, 15.5 * line_h, 90 * chrx, (opt(9) + 20.5) * line_h, 1)
            PrintLine(g, 2 * chrx, 19.5 * line_h, 90 * chrx, 19.5 * line_h, 0, 1)
            Dim yy1() As Integer = {10, 18, 24, 31, 38, 44, 51, 57, 63, 69, 76, 83}
            For i = 0 To 11
                PrintLine(g, yy1(i) * chrx, 15.5 * line_h, yy1(i) * chrx, (opt(9) + 20.5) * line_h, 0, 1)
            Next i

        ElseIf cpo < 99 Then
            ' In the precast table, j <> 2 skips W, so text(3) stays empty and Ra lands in
            ' text(4).
            Print_2(g, pfont1, 16.0!, 36.0!, "L/d", 52.0!, "溶接")
            Print_5(g, pfont1, 17.0!, 3.0!, "杭径", 10.0!, "R1", 17.0!, "R2", 24.0!, "Ra", 30.0!, "L/d")
            Print_2(g, pfont1, 17.0!, 36.0!, "低減率", 44.0!, "継手数")
            Print_4(g, pfont1, 17.0!, 52.0!, "低減率", 61.0!, "Ra1", 68.0!, "Ra2", 74.0!, "設計")
            Print_1(g, pfont1, opt(9) + 21, 5.0!, "R1：先端支持力によるもの．R2：摩擦によるもの")
            Print_1(g, pfont1, opt(9) + 22.5!, 5.0!, "Ra1：行政指導による杭材から定まる支持力")

            ' The Ra2 footnote differs for driven piles (cpo under 11) and embedded piles,
            ' matching DoCalc2's use of idt row 0 or ldt.
            If cpo < 11 Then
                Print_1(g, pfont1, opt(9) + 24, 5.0!, "Ra2：行政指導による地盤から定まる支持力")
            Else
                Print_1(g, pfont1, opt(9) + 24, 5.0!, "Ra2：行政指導による最大支持力")
            End If

            For i = 0 To opt(9) - 1
                For j = 0 To 12 : text(j) = "" : Next
                text(0) = Form_50(dati(i, 0), 0)           '杭径（mm）d
                For j = 0 To 3
                    If j <> 2 Then text(1 + j) = Form_60(resf(i, j), 0) 'R1, R2, Ra
                Next j
                text(5) = Form_50(resf(i, 4), 0)         'L/d
                text(6) = Form_32(resf(i, 5))            'L/d低減率
                ' The joint count reaches the string through implicit conversion.
                text(7) = dati(i, 2)  ' jointkasei
                text(8) = Form_22(resf(i, 8)) ' joint
                For j = 0 To 1
                    text(9 + j) = Form_60(resf(i, 6 + j), 0) 'Ra1,Ra2
                Next j

                If dati(i, 3) <= 0 Then
                    text(11) = "  -"
                Else
                    text(11) = Form_60(dati(i, 3), 0)    '設計
                End If
                Print_4(g, pfont1, 20 + i, 2.0!, text(0), 8.0!, text(1), 15.0!, text(2), 22.0!, text(4))
                Print_3(g, pfont1, 20 + i, 29.0!, text(5), 35.0!, text(6), 46.0!, text(7))
                Print_4(g, pfont1, 20 + i, 52.0!, text(8), 59.0!, text(9), 66.0!, text(10), 73.0!, text(11))
            Next i

            PrintBox(g, 2 * chrx, 15.5 * line_h, 80 * chrx, (opt(9) + 20.5) * line_h, 1)
            PrintLine(g, 2 * chrx, 19.5 * line_h, 80 * chrx, 19.5 * line_h, 0, 1)

            Dim yy2() As Integer = {8, 15, 22, 29, 35, 43, 51, 59, 66, 73}
            For i = 0 To 9
                PrintLine(g, yy2(i) * chrx, 15.5 * line_h, yy2(i) * chrx, (opt(9) + 20.5) * line_h, 0, 1)
            Next
        Else    '鋼管杭===================
            ' In the steel table, the diameter and thickness come from datf and η from resf(i, 9).
            ' There is no Ra2 column, since DoCalc3 leaves resf(i, 7) at 0.
            Print_1(g, pfont1, 16.0!, 49.0!, "L/d")
            Print_1(g, pfont1, 16.0!, 65.0!, "溶接")
            Print_5(g, pfont1, 17.0!, 3.0!, "杭径", 10.0!, "板厚", 17.0!, "η", 23.0!, "R1", 30.0!, "R2")
            Print_2(g, pfont1, 17.0!, 37.0!, "Ra", 43.0!, "L/d")
            Print_2(g, pfont1, 17.0!, 49.0!, "低減率", 57.0!, "継手数")
            Print_3(g, pfont1, 17.0!, 65.0!, "低減率", 74.0!, "Ra1", 80.0!, "設計")

            ' The footnote repeats datq(8), the ratio DoCalc3 uses to derive η.
            text(0) = datq(8).ToString("##0.00")
            text(0) = " ( 支持層への根入れ深さ/杭の外径 = " + text(0) + " )"
            Print_1(g, pfont1, opt(9) + 21, 5.0!, "η：閉塞効率" + text(0))
            Print_1(g, pfont1, opt(9) + 22.5!, 5.0!, "R1：先端支持力によるもの．R2：摩擦によるもの")
            Print_1(g, pfont1, opt(9) + 24, 5.0!, "Ra1：行政指導による杭材から定まる支持力")

            For i = 0 To opt(9) - 1
                For j = 0 To 13 : text(j) = "" : Next

                text(0) = Form_41(datf(i, 1))        '杭径（mm）  
                For j = 0 To 3
                    If j <> 2 Then text(1 + j) = Form_60(resf(i, j), 0) 'R1, R2, Ra
                Next j
                text(5) = Form_50(resf(i, 4), 0)       'L/d
                text(6) = Form_32(resf(i, 5))          'L/d低減率

                text(7) = dati(i, 2) ' 継手数
                text(8) = Form_32(resf(i, 8))         'joint

                text(9) = Form_60(resf(i, 6), 0)       'Ra1

                If dati(i, 3) <= 0 Then
                    text(11) = "  -"
                Else
                    text(11) = Form_60(dati(i, 3), 0)    '設計
                End If
                text(12) = Form_31(datf(i, 2))
                text(13) = Form_22(resf(i, 9))        'eta

                Print_3(g, pfont1, 20 + i, 2.0!, text(0), 9.0!, text(12), 15.0!, text(13))
                Print_3(g, pfont1, 20 + i, 21.0!, text(1), 28.0!, text(2), 35.0!, text(4))
                Print_3(g, pfont1, 20 + i, 42.0!, text(5), 48.0!, text(6), 59.0!, text(7))
                Print_3(g, pfont1, 20 + i, 64.0!, text(8), 72.0!, text(9), 79.0!, text(11))

            Next i
            '-------------------------------


            PrintBox(g, 2 * chrx, 15.5 * line_h, 86 * chrx, (opt(9) + 20.5) * line_h, 1)
            PrintLine(g, 2 * chrx, 19.5 * line_h, 86 * chrx, 19.5 * line_h, 0, 1)

            Dim yy3() As Integer = {9, 15, 21, 28, 35, 42, 48, 56, 64, 72, 79}

            For i = 0 To 10
                PrintLine(g, yy3(i) * chrx, 15.5 * line_h, yy3(i) * chrx, (opt(9) + 20.5) * line_h, 0, 1)
            Next
        End If

        pfont1.Dispose()
    End Sub

    '--------------------------------------------------------------------------.
    '   XMLファイルに結果を書き込む
    '--------------------------------------------------------------------------'
    Public Sub WriteXml(ByVal sw As StreamWriter)
        ' Elements are written in the order ReadXml needs: type first, then class or material,
        ' then method. Each later element is thus read against the opt(0) already set. cpo is
        ' coded as in PrintData.
        Dim s As String, t As String, cpo, z As Integer

        If opt(0) < 2 Then
            cpo = opt(0)
        ElseIf opt(0) = 2 Then
            cpo = 5 + 10 * opt(1) + opt(2)
        ElseIf opt(0) < 4 Then
            cpo = 2 + 10 * opt(1) + opt(2)
        Else
            cpo = 99
        End If

        If cpo < 2 Then
            s = "場所打ち杭"
            z = 0
        ElseIf cpo = 99 Then
            s = "鋼管杭"
            z = 3
        ElseIf cpo Mod 10 > 0 And cpo Mod 10 < 5 Then
            s = "PC杭"
            z = 1
        Else
            s = "PHC杭"
            z = 2
        End If
        ' Type ID: 0 cast-in-place, 1 PC, 2 RALBEVAN, 3 steel. ReadXml turns these into opt(0) 0, 3, 2
        ' and 4.
        t = MakeStrProp("ID", z)
        PutElement(sw, "杭の種類", t, s, 1, 0)

        ' The class ID is the letter index from 0 to 5. ReadXml stores it in opt(0) for
        ' cast-in-place and in opt(2) for precast, which restores the same cpo in both cases.
        If cpo <> 99 Then
            Select Case cpo
                Case 0, 2, 5, 12, 15  'A
                    s = "A"
                    z = 0
                Case 1, 3, 6, 13, 16  'B
                    s = "B"
                    z = 1
                Case 4, 7, 14, 17 'C
                    s = "C"
                    z = 2
                Case 8, 18    'D
                    s = "D"
                    z = 3
                Case 9, 19    'E
                    s = "E"
                    z = 4
                Case 10, 20   'F
                    s = "F"
                    z = 5
            End Select
            t = MakeStrProp("ID", z)
            PutElement(sw, "杭の種別", t, s, 1, 0)

        Else
            If opt(6) = 0 Then
                s = "SKK400"
            Else
                s = "SKK490"
            End If
            ' For steel, the material ID is opt(6) itself.
            t = MakeStrProp("ID", opt(6))
            PutElement(sw, "材質", t, s, 1, 0)

        End If

        ' Only PC and RALBEVAN have a method: ID 0 is driven (cpo < 11) and ID 1 is embedded.
        If cpo > 1 And cpo < 99 Then
            If cpo < 11 Then
                s = "打込み"
                z = 0
            Else
                s = "埋込み"
                z = 1
            End If
            t = MakeStrProp("ID", z)
            PutElement(sw, "杭の工法", t, s, 1, 0)
        End If


        ' The shared inputs are written for every type. α, γ and LB are written only for the types
        ' whose routine uses them.
        PutElement(sw, "杭長", "", datq(7).ToString("##0.00"), 1, 0)
        PutElement(sw, "n1", "", datq(11).ToString("####"), 1, 0)
        PutElement(sw, "n2", "", datq(12).ToString("##0.00"), 1, 0)
        PutElement(sw, "n3", "", datq(13).ToString("##0.00"), 1, 0)
        PutElement(sw, "N", "", datq(0).ToString("###0.0"), 1, 0)
        PutElement(sw, "Ns", "", datq(2).ToString("###0.0"), 1, 0)
        PutElement(sw, "qu", "", datq(4).ToString("###0.0"), 1, 0)
        PutElement(sw, "Ls", "", datq(3).ToString("###0.00"), 1, 0)
        PutElement(sw, "Lc", "", datq(5).ToString("###0.00"), 1, 0)
        If cpo < 2 Then
            PutElement(sw, "α", "", datq(1).ToString("###0.00"), 1, 0)
            PutElement(sw, "γ", "", datq(6).ToString("###0.0"), 1, 0)
        ElseIf cpo = 99 Then
            PutElement(sw, "LB", "", datq(8).ToString("###0.00"), 1, 0)
        End If

        ' Each Result block carries the per-pile inputs that ReadXml reads back (d, D, 隣地低減, 設計,
        ' t, 継手数) along with the computed values, which ReadXml skips.
        If cpo < 2 Then
            For z = 0 To opt(9) - 1
                PutTagOpen(sw, "Result", "", 1)
                PutElement(sw, "d", "", dati(z, 0), 2, 0)
                PutElement(sw, "D", "", dati(z, 1), 2, 0)
                PutElement(sw, "β", "", resf(z, 8).ToString("#0.00"), 2, 0)
                PutElement(sw, "R1", "", resf(z, 0).ToString("#####0"), 2, 0)
                PutElement(sw, "R2", "", resf(z, 1).ToString("#####0"), 2, 0)
                PutElement(sw, "W", "", resf(z, 2).ToString("#####0"), 2, 0)
                PutElement(sw, "Ra", "", resf(z, 3).ToString("#####0"), 2, 0)
                PutElement(sw, "L_d", "", resf(z, 4).ToString("###0.0"), 2, 0)
                PutElement(sw, "L_d低減", "", resf(z, 5).ToString("#####0"), 2, 0)
                PutElement(sw, "隣地低減", "", datf(z, 0).ToString("0.00"), 2, 0)
                PutElement(sw, "Ra1", "", resf(z, 6).ToString("#####0"), 2, 0)
                PutElement(sw, "Ra2", "", resf(z, 7).ToString("#####0"), 2, 0)
                PutElement(sw, "設計", "", dati(z, 3), 2, 0)
                PutTagClose(sw, "Result", 1)
            Next z

        Else
            For z = 0 To opt(9) - 1
                PutTagOpen(sw, "Result", "", 1)
                ' For steel, d and t come from datf with one decimal place. Other piles write the
                ' integer diameter.
                If cpo = 99 Then
                    PutElement(sw, "d", "", datf(z, 1).ToString("#####0.0"), 2, 0)
                    PutElement(sw, "t", "", datf(z, 2).ToString("#####0.0"), 2, 0)
                Else
                    PutElement(sw, "d", "", dati(z, 0), 2, 0)
                End If
                PutElement(sw, "R1", "", resf(z, 0).ToString("#####0"), 2, 0)
                PutElement(sw, "R2", "", resf(z, 1).ToString("#####0"), 2, 0)
                PutElement(sw, "Ra", "", resf(z, 3).ToString("#####0"), 2, 0)
                PutElement(sw, "L_d", "", resf(z, 4).ToString("#####0"), 2, 0)
                PutElement(sw, "L_d低減", "", resf(z, 5).ToString("##0.00"), 2, 0)

                PutElement(sw, "継手数", "", dati(z, 2), 2, 0)
                PutElement(sw, "溶接低減", "", resf(z, 8).ToString("#0.00"), 2, 0)

                PutElement(sw, "Ra1", "", resf(z, 6).ToString("#####0"), 2, 0)
                PutElement(sw, "Ra2", "", resf(z, 7).ToString("#####0"), 2, 0)
                PutElement(sw, "設計", "", dati(z, 3), 2, 0)
                PutTagClose(sw, "Result", 1)
            Next z
        End If

    End Sub

    '--------------------------------------------------------------------------.
    '   XMLファイルから入力データを読み込む
    '--------------------------------------------------------------------------'
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' Reads a file written by WriteXml back into opt, datq, dati and datf, and returns 1. It
        ' returns 0 on any exception, with whatever was read so far already stored. tagname
        ' remembers the latest element so that the next text node can be routed to its field.
        ' Fields the file omits keep their current values.
        Dim z As Integer, i As Integer = -1, tagname As String = ""
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    tagname = reader.Name

                    Select Case tagname
                        Case "杭の種類"
                            ' The type ID maps to opt(0): 0 is cast-in-place (refined later by the
                            ' class), 1 is PC as 3, 2 is RALBEVAN as 2, and any other ID is steel
                            ' as 4.
                            z = GetIntAttr(reader, "ID")
                            If z = 0 Then
                                opt(0) = 0
                            ElseIf z = 1 Then
                                opt(0) = 3
                            ElseIf z = 2 Then
                                opt(0) = 2
                            Else
                                opt(0) = 4
                            End If

                        Case "杭の種別"
                            z = GetIntAttr(reader, "ID")
                            ' This relies on 杭の種類 having come first. For cast-in-place, the letter
                            ' index becomes opt(0) itself, 0 or 1; for precast it becomes opt(2).
                            ' Steel has no class.
                            If opt(0) < 2 Then
                                opt(0) = z
                            ElseIf opt(0) < 4 Then
                                opt(2) = z
                            End If

                        Case "杭の工法"
                            z = GetIntAttr(reader, "ID")
                            ' The method is kept only for precast, in opt(1).
                            If opt(0) = 2 Or opt(0) = 3 Then
                                opt(1) = z
                            End If

                        Case "材質"
                            z = GetIntAttr(reader, "ID")
                            If opt(0) = 4 Then
                                opt(6) = z
                            End If
                        Case "Result"
                            ' i counts Result elements from 0 and selects the pile that later
                            ' fields fill. Past MAX_PILE it returns to -1, and fields that arrive
                            ' while i is -1 are skipped.
                            i = i + 1
                            If i > MAX_PILE Then i = -1
                    End Select

                ElseIf reader.NodeType = XmlNodeType.Text Then
                    Dim s As String = reader.Value
                    Select Case tagname
                        Case "杭長"
                            datq(7) = StrToFloat(s)
                        Case "n1"
                            datq(11) = StrToFloat(s)
                        Case "n2"
                            datq(12) = StrToFloat(s)
                        Case "n3"
                            datq(13) = StrToFloat(s)
                        Case "N"
                            datq(0) = StrToFloat(s)
                        Case "Ns"
                            datq(2) = StrToFloat(s)
                        Case "qu"
                            datq(4) = StrToFloat(s)
                        Case "Ls"
                            datq(3) = StrToFloat(s)
                        Case "Lc"
                            datq(5) = StrToFloat(s)
                        Case "α"
                            datq(1) = StrToFloat(s)
                        Case "γ"
                            datq(6) = StrToFloat(s)
                        Case "LB"
                            datq(8) = StrToFloat(s)
                        ' d goes into dati as the diameter for every group except steel, whose
                        ' outer diameter is stored as a double in datf(i, 1).
                        Case "d"
                            If i <> -1 Then
                                If opt(0) <> 4 Then
                                    dati(i, 0) = StrToInt(s)
                                Else
                                    datf(i, 1) = StrToFloat(s)
                                End If
                            End If
                        Case "D"
                            If i <> -1 Then
                                dati(i, 1) = StrToInt(s)
                            End If
                        Case "隣地低減"
                            If i <> -1 Then datf(i, 0) = StrToFloat(s)
                        Case "設計"
                            If i <> -1 Then
                                dati(i, 3) = StrToInt(s)
                            End If
                        Case "t"
                            ' The wall thickness is stored only for steel piles.
                            If Not (i = -1) And (opt(0) = 4) Then
                                datf(i, 2) = StrToFloat(s)
                            End If
                        Case "継手数"
                            If i <> -1 Then
                                dati(i, 2) = StrToInt(s)
                            End If
                    End Select
                End If
            End While
            ' The pile count is the last Result index plus 1. A file with no Result gives opt(9) =
            ' 0, which DoCalc reports as code 1.
            opt(9) = i + 1
            opt(8) = opt(0) \ 2   ' The pile group that ShowData lists, as OldFileToData sets it.
        Catch
            Return 0
        End Try
        Return 1
    End Function 'ReadXml
End Module
