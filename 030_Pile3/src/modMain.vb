' Computes per-pile seismic shear, bending moments, head displacement and shear stress for a pile
' group, then prints the results or exchanges them as XML. All data lives in shared module arrays:
' datq, datf, dati and opt hold inputs, and res1 and res2 hold results. DoCalc reads the inputs
' and writes res1, res2, datq(13) and err_num. For short piles it calls PileTan to interpolate
' coefficient tables; for piles with a protruding length it calls PileTos for closed-form results.
' PrintData and WriteXml only format what the last DoCalc left, so they need a successful DoCalc
' first, while ReadXml refills the inputs and the pile count opt(7) for a later DoCalc. Main exits
' unless RCS8.SetUserInfo succeeds, and otherwise runs MainForm.
Option Strict Off
Option Explicit On

Module modMain

    Public Const JOB_NAME As String = "杭の地震時応力"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 7

    ''' <summary>
    ''' Upper bounds of the shared arrays; VB arrays run from 0 to the bound, so A_DATQ = 15 gives
    ''' 16 pile rows (0 to 15) and A_RES2 = 15 gives 16 result columns, of which DoCalc fills 0 to
    ''' 13.
    ''' </summary>
    Public Const A_DATQ As Integer = 15
    Public Const A_DATI As Integer = 5
    Public Const A_DATF As Integer = 7
    Public Const A_OPT As Integer = 9
    Public Const A_RES1 As Integer = 3
    Public Const A_RES2 As Integer = 15

    ''' <summary>
    ''' ReadXml stops storing pile rows once its Result1 count passes this; it equals A_DATQ so rows
    ''' 0 to 15 fit datf and dati.
    ''' </summary>
    Public Const MAX_PILE As Integer = 15

    ''' <summary>
    ''' Going by the printed labels: datq holds 0 to 2 loads in kN, 3 seismic coefficient, 4
    ''' embedment length, 5 building height, 6 overall pile length, 7 E0, 8 average N, 9 Young's
    ''' modulus, 10 direct α, 11 protruding length, 12 the kh coefficient α and 13 the E used by
    ''' DoCalc. opt holds 0 α method, 1 shear input mode, 2 pile type, 3 head condition, 4 tip
    ''' condition, 5 kh method, 6 E source and 7 pile count.
    ''' </summary>
    Public datq(A_DATQ) As Double, opt(A_OPT) As Integer
    ''' <summary>
    ''' Per-pile rows: datf columns 0 length, 1 direct kh, 2 direct shear, 3 steel diameter, 4 steel
    ''' thickness; dati columns 0 diameter in mm, 1 wall thickness in mm, 2 pile count n.
    ''' </summary>
    Public datf(A_DATQ, A_DATF) As Double, dati(A_DATQ, A_DATI) As Integer
    Public res1(A_RES1) As Double, res2(A_RES2, A_RES2) As Double
    ''' <summary>
    ''' Stays -1 until DoCalc runs; DoCalc sets 0, then 1 to 8 for the check that stopped it.
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' Indexed by the pile type opt(2) and used as E in place of datq(9) when opt(6) is nonzero.
    ''' </summary>
    Public e_def(2) As Double

    '===============================
    '主プログラム（スタート）
    '===============================
    <STAThread()> _
    Public Sub Main()
        ' The form is shown only when SetUserInfo returns True for this job's two ids.
        If Not RCS8.SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Return
        End If

        Application.EnableVisualStyles()
        Application.Run(New MainForm())
    End Sub

    ''' <summary>
    ''' Returns 1 on success and 0 on failure, with err_num naming the failed check: 1 no piles, 2 E
    ''' below 0.1, 3 kh coefficient over 80, 4 invalid hollow section, 5 kh too small, 6 βL below
    ''' 0.5, 7 total stiffness below 0.1, 8 short pile with protrusion. Results are built in
    ''' internal units and converted only at the end, so an early exit leaves res2 partly filled and
    ''' unconverted.
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim r As Double, i As Integer, n As Integer, j As Integer = 0
        Dim bw As Double
        Dim pks(103) As Integer, pfs(103) As Integer, qks(103) As Integer
        Dim qfs(103) As Integer, qkh(103) As Integer, qfh(103) As Integer, ps(103) As Integer
        Dim qhi As Double, dkh As Double
        Dim cton, cmm, cml, csita, ct, qts, qas, qal, qad As Double
        Dim qds, qdl, qdd As Double
        Dim ack As Double

        ' j stays 0 until the last step, so every GoTo to EXT_Renamed returns 0.
        err_num = 0
        If opt(7) = 0 Then
            err_num = 1
            GoTo EXT_Renamed
        End If

        '   PKS 曲げ補正係数
        pks(0) = 41 : pks(1) = 71 : pks(2) = 111 : pks(3) = 162 : pks(4) = 225
        ' Each table holds four 26-entry curves at indices k*26 to k*26+25, sampled at βL = 0.5,
        ' 0.6 up to 3.0. PileTan reads block 0 as the displacement factor, block 1 as the
        ' head-moment factor, block 2 as the maximum-moment factor and block 3 as the lm factor,
        ' all in thousandths; runs of zeros mark curves with no value.
        pks(5) = 297 : pks(6) = 376 : pks(7) = 459 : pks(8) = 543 : pks(9) = 623
        pks(10) = 697 : pks(11) = 762 : pks(12) = 818 : pks(13) = 864 : pks(14) = 901
        pks(15) = 929 : pks(16) = 951 : pks(17) = 966 : pks(18) = 977 : pks(19) = 985
        pks(20) = 990 : pks(21) = 993 : pks(22) = 995 : pks(23) = 996 : pks(24) = 996
        pks(25) = 996 : pks(26) = 497 : pks(27) = 593 : pks(28) = 686 : pks(29) = 772
        pks(30) = 852 : pks(31) = 921 : pks(32) = 979 : pks(33) = 1025 : pks(34) = 1058
        pks(35) = 1078 : pks(36) = 1088 : pks(37) = 1090 : pks(38) = 1085 : pks(39) = 1077
        pks(40) = 1066 : pks(41) = 1054 : pks(42) = 1042 : pks(43) = 1032 : pks(44) = 1023
        pks(45) = 1015 : pks(46) = 1009 : pks(47) = 1005 : pks(48) = 1001 : pks(49) = 999
        pks(50) = 997 : pks(51) = 997 : pks(52) = 496 : pks(53) = 589 : pks(54) = 676
        pks(55) = 755 : pks(56) = 821 : pks(57) = 872 : pks(58) = 904 : pks(59) = 916
        pks(60) = 908 : pks(61) = 880 : pks(62) = 836 : pks(63) = 779 : pks(64) = 713
        pks(65) = 642 : pks(66) = 569 : pks(67) = 497 : pks(68) = 428 : pks(69) = 362
        pks(70) = 302 : pks(71) = 254 : pks(72) = 235 : pks(73) = 226 : pks(74) = 221
        pks(75) = 218 : pks(76) = 217 : pks(77) = 217

        pks(78) = 500 : pks(79) = 600 : pks(80) = 700 : pks(81) = 800 : pks(82) = 900
        pks(83) = 1000 : pks(84) = 1100 : pks(85) = 1200 : pks(86) = 1300 : pks(87) = 1400
        pks(88) = 1500 : pks(89) = 1600 : pks(90) = 1700 : pks(91) = 1800 : pks(92) = 1900
        pks(93) = 2000 : pks(94) = 2100 : pks(95) = 2200 : pks(96) = 2300 : pks(97) = 1918
        pks(98) = 1728 : pks(99) = 1653 : pks(100) = 1613 : pks(101) = 1591
        pks(102) = 1579 : pks(103) = 1573

        '   PFS 曲げ補正係数
        pfs(0) = 160 : pfs(1) = 266 : pfs(2) = 396 : pfs(3) = 540 : pfs(4) = 683
        pfs(5) = 812 : pfs(6) = 917 : pfs(7) = 994 : pfs(8) = 1045 : pfs(9) = 1075
        pfs(10) = 1088 : pfs(11) = 1090 : pfs(12) = 1085 : pfs(13) = 1075 : pfs(14) = 1064
        pfs(15) = 1052 : pfs(16) = 1041 : pfs(17) = 1031 : pfs(18) = 1022 : pfs(19) = 1015
        pfs(20) = 1009 : pfs(21) = 1004 : pfs(22) = 1001 : pfs(23) = 999 : pfs(24) = 997
        pfs(25) = 997 : pfs(26) = 968 : pfs(27) = 1124 : pfs(28) = 1245 : pfs(29) = 1324
        pfs(30) = 1360 : pfs(31) = 1356 : pfs(32) = 1323 : pfs(33) = 1274 : pfs(34) = 1220
        pfs(35) = 1166 : pfs(36) = 1119 : pfs(37) = 1080 : pfs(38) = 1048 : pfs(39) = 1025
        pfs(40) = 1007 : pfs(41) = 995 : pfs(42) = 988 : pfs(43) = 984 : pfs(44) = 982
        pfs(45) = 982 : pfs(46) = 983 : pfs(47) = 985 : pfs(48) = 987 : pfs(49) = 990
        pfs(50) = 992 : pfs(51) = 994

        pfs(52) = 0 : pfs(53) = 0 : pfs(54) = 0 : pfs(55) = 0 : pfs(56) = 0
        pfs(57) = 0 : pfs(58) = 0 : pfs(59) = 0 : pfs(60) = 0 : pfs(61) = 0 : pfs(62) = 0

        pfs(63) = 3 : pfs(64) = 26 : pfs(65) = 54 : pfs(66) = 81 : pfs(67) = 107
        pfs(68) = 130 : pfs(69) = 149 : pfs(70) = 166 : pfs(71) = 180 : pfs(72) = 191
        pfs(73) = 200 : pfs(74) = 206 : pfs(75) = 211 : pfs(76) = 214 : pfs(77) = 216

        pfs(78) = 500 : pfs(79) = 600 : pfs(80) = 700 : pfs(81) = 800 : pfs(82) = 900
        pfs(83) = 1000 : pfs(84) = 1100 : pfs(85) = 1200 : pfs(86) = 1300 : pfs(87) = 1400
        pfs(88) = 1500 : pfs(89) = 1422 : pfs(90) = 1328 : pfs(91) = 1306 : pfs(92) = 1308
        pfs(93) = 1322 : pfs(94) = 1344 : pfs(95) = 1369 : pfs(96) = 1396 : pfs(97) = 1424
        pfs(98) = 1452 : pfs(99) = 1478 : pfs(100) = 1501 : pfs(101) = 1523
        pfs(102) = 1541 : pfs(103) = 1555

        '   QKS 曲げ補正係数
        qks(0) = 2025 : qks(1) = 1709 : qks(2) = 1495 : qks(3) = 1348 : qks(4) = 1246
        qks(5) = 1179 : qks(6) = 1136 : qks(7) = 1110 : qks(8) = 1097 : qks(9) = 1092
        qks(10) = 1090 : qks(11) = 1090 : qks(12) = 1090 : qks(13) = 1088 : qks(14) = 1085
        qks(15) = 1080 : qks(16) = 1074 : qks(17) = 1067 : qks(18) = 1059 : qks(19) = 1052
        qks(20) = 1044 : qks(21) = 1037 : qks(22) = 1031 : qks(23) = 1025 : qks(24) = 1020
        qks(25) = 1016 : qks(26) = 497 : qks(27) = 593 : qks(28) = 686 : qks(29) = 772
        qks(30) = 852 : qks(31) = 921 : qks(32) = 979 : qks(33) = 1025 : qks(34) = 1058
        qks(35) = 1078 : qks(36) = 1088 : qks(37) = 1090 : qks(38) = 1085 : qks(39) = 1077
        qks(40) = 1066 : qks(41) = 1054 : qks(42) = 1042 : qks(43) = 1032 : qks(44) = 1023
        qks(45) = 1015 : qks(46) = 1009 : qks(47) = 1005 : qks(48) = 1001 : qks(49) = 999
        qks(50) = 997 : qks(51) = 997

        qks(52) = 0 : qks(53) = 0 : qks(54) = 0 : qks(55) = 0 : qks(56) = 0 : qks(57) = 0
        qks(58) = 0 : qks(59) = 0 : qks(60) = 0 : qks(61) = 0 : qks(62) = 0 : qks(63) = 0

        qks(64) = 2 : qks(65) = 8 : qks(66) = 18 : qks(67) = 32 : qks(68) = 47
        qks(69) = 65 : qks(70) = 82 : qks(71) = 99 : qks(72) = 114 : qks(73) = 129
        qks(74) = 142 : qks(75) = 154 : qks(76) = 165 : qks(77) = 173

        qks(78) = 500 : qks(79) = 600 : qks(80) = 700 : qks(81) = 800 : qks(82) = 900
        qks(83) = 1000 : qks(84) = 1100 : qks(85) = 1200 : qks(86) = 1300 : qks(87) = 1400
        qks(88) = 1500 : qks(89) = 1543 : qks(90) = 1468 : qks(91) = 1418 : qks(92) = 1386
        qks(93) = 1367 : qks(94) = 1359 : qks(95) = 1358 : qks(96) = 1364 : qks(97) = 1373
        qks(98) = 1386 : qks(99) = 1401 : qks(100) = 1418 : qks(101) = 1435
        qks(102) = 1452 : qks(103) = 1469

        '   QFS 曲げ補正係数
        qfs(0) = 163 : qfs(1) = 277 : qfs(2) = 425 : qfs(3) = 605 : qfs(4) = 807
        qfs(5) = 1017 : qfs(6) = 1220 : qfs(7) = 1405 : qfs(8) = 1562 : qfs(9) = 1688
        qfs(10) = 1783 : qfs(11) = 1852 : qfs(12) = 1899 : qfs(13) = 1929 : qfs(14) = 1947
        qfs(15) = 1958 : qfs(16) = 1963 : qfs(17) = 1964 : qfs(18) = 1965 : qfs(19) = 1965
        qfs(20) = 1965 : qfs(21) = 1966 : qfs(22) = 1967 : qfs(23) = 1969 : qfs(24) = 1971
        qfs(25) = 1974

        qfs(26) = 0 : qfs(27) = 0 : qfs(28) = 0 : qfs(29) = 0 : qfs(30) = 0 : qfs(31) = 0
        qfs(32) = 0 : qfs(33) = 0 : qfs(34) = 0 : qfs(35) = 0 : qfs(36) = 0 : qfs(37) = 0
        qfs(38) = 0 : qfs(39) = 0 : qfs(40) = 0 : qfs(41) = 0 : qfs(42) = 0 : qfs(43) = 0
        qfs(44) = 0 : qfs(45) = 0 : qfs(46) = 0 : qfs(47) = 0 : qfs(48) = 0 : qfs(49) = 0
        qfs(50) = 0 : qfs(51) = 0

        qfs(52) = 978 : qfs(53) = 1145 : qfs(54) = 1286 : qfs(55) = 1388 : qfs(56) = 1443
        qfs(57) = 1447 : qfs(58) = 1400 : qfs(59) = 1311 : qfs(60) = 1190 : qfs(61) = 1050
        qfs(62) = 902 : qfs(63) = 770 : qfs(64) = 717 : qfs(65) = 689 : qfs(66) = 673
        qfs(67) = 664 : qfs(68) = 659 : qfs(69) = 656 : qfs(70) = 655 : qfs(71) = 655
        qfs(72) = 655 : qfs(73) = 656 : qfs(74) = 656 : qfs(75) = 656 : qfs(76) = 655
        qfs(77) = 655

        qfs(78) = 500 : qfs(79) = 600 : qfs(80) = 700 : qfs(81) = 800 : qfs(82) = 900
        qfs(83) = 1000 : qfs(84) = 1100 : qfs(85) = 1200 : qfs(86) = 1300 : qfs(87) = 1400
        qfs(88) = 1500 : qfs(89) = 1153 : qfs(90) = 951 : qfs(91) = 875 : qfs(92) = 836
        qfs(93) = 814 : qfs(94) = 803 : qfs(95) = 797 : qfs(96) = 795 : qfs(97) = 794
        qfs(98) = 795 : qfs(99) = 796 : qfs(100) = 797 : qfs(101) = 798
        qfs(102) = 799 : qfs(103) = 799

        '   QKH 水平移動量補正係数（等分布荷重）
        qkh(0) = 6010 : qkh(1) = 5016 : qkh(2) = 4312 : qkh(3) = 3789 : qkh(4) = 3388
        qkh(5) = 3075 : qkh(6) = 2827 : qkh(7) = 2628 : qkh(8) = 2468 : qkh(9) = 2341
        qkh(10) = 2239 : qkh(11) = 2159 : qkh(12) = 2098 : qkh(13) = 2051 : qkh(14) = 2018
        qkh(15) = 1994 : qkh(16) = 1979 : qkh(17) = 1970 : qkh(18) = 1966 : qkh(19) = 1965
        qkh(20) = 1967 : qkh(21) = 1971 : qkh(22) = 1975 : qkh(23) = 1979 : qkh(24) = 1984
        qkh(25) = 1988

        qkh(26) = 0 : qkh(27) = 0 : qkh(28) = 0 : qkh(29) = 0 : qkh(30) = 0 : qkh(31) = 0
        qkh(32) = 0 : qkh(33) = 0 : qkh(34) = 0 : qkh(35) = 0 : qkh(36) = 0 : qkh(37) = 0
        qkh(38) = 0 : qkh(39) = 0 : qkh(40) = 0 : qkh(41) = 0 : qkh(42) = 0 : qkh(43) = 0
        qkh(44) = 0 : qkh(45) = 0 : qkh(46) = 0 : qkh(47) = 0 : qkh(48) = 0 : qkh(49) = 0
        qkh(50) = 0 : qkh(51) = 0

        qkh(52) = 192 : qkh(53) = 230 : qkh(54) = 268 : qkh(55) = 306 : qkh(56) = 343
        qkh(57) = 379 : qkh(58) = 414 : qkh(59) = 448 : qkh(60) = 480 : qkh(61) = 510
        qkh(62) = 538 : qkh(63) = 563 : qkh(64) = 585 : qkh(65) = 604 : qkh(66) = 620
        qkh(67) = 632 : qkh(68) = 642 : qkh(69) = 649 : qkh(70) = 653 : qkh(71) = 656
        qkh(72) = 657 : qkh(73) = 657 : qkh(74) = 656 : qkh(75) = 655 : qkh(76) = 653
        qkh(77) = 652

        qkh(78) = 211 : qkh(79) = 253 : qkh(80) = 295 : qkh(81) = 337 : qkh(82) = 378
        qkh(83) = 419 : qkh(84) = 460 : qkh(85) = 499 : qkh(86) = 537 : qkh(87) = 574
        qkh(88) = 610 : qkh(89) = 643 : qkh(90) = 673 : qkh(91) = 701 : qkh(92) = 726
        qkh(93) = 747 : qkh(94) = 765 : qkh(95) = 779 : qkh(96) = 789 : qkh(97) = 796
        qkh(98) = 801 : qkh(99) = 803 : qkh(100) = 803 : qkh(101) = 802
        qkh(102) = 800 : qkh(103) = 798

        '   QFH 水平移動量補正係数（中央集中荷重）
        qfh(0) = 8005 : qfh(1) = 6675 : qfh(2) = 5727 : qfh(3) = 5019 : qfh(4) = 4472
        qfh(5) = 4038 : qfh(6) = 3687 : qfh(7) = 3398 : qfh(8) = 3159 : qfh(9) = 2959
        qfh(10) = 2791 : qfh(11) = 2649 : qfh(12) = 2530 : qfh(13) = 2430 : qfh(14) = 2345
        qfh(15) = 2275 : qfh(16) = 2217 : qfh(17) = 2169 : qfh(18) = 2130 : qfh(19) = 2099
        qfh(20) = 2074 : qfh(21) = 2054 : qfh(22) = 2039 : qfh(23) = 2028 : qfh(24) = 2019
        qfh(25) = 2013

        qfh(26) = 0 : qfh(27) = 0 : qfh(28) = 0 : qfh(29) = 0 : qfh(30) = 0 : qfh(31) = 0
        qfh(32) = 0 : qfh(33) = 0 : qfh(34) = 0 : qfh(35) = 0 : qfh(36) = 0 : qfh(37) = 0
        qfh(38) = 0 : qfh(39) = 0 : qfh(40) = 0 : qfh(41) = 0 : qfh(42) = 0 : qfh(43) = 0
        qfh(44) = 0 : qfh(45) = 0 : qfh(46) = 0 : qfh(47) = 0 : qfh(48) = 0 : qfh(49) = 0
        qfh(50) = 0 : qfh(51) = 0

        qfh(52) = 148 : qfh(53) = 178 : qfh(54) = 207 : qfh(55) = 236 : qfh(56) = 266
        qfh(57) = 294 : qfh(58) = 323 : qfh(59) = 351 : qfh(60) = 378 : qfh(61) = 405
        qfh(62) = 431 : qfh(63) = 456 : qfh(64) = 479 : qfh(65) = 501 : qfh(66) = 522
        qfh(67) = 541 : qfh(68) = 558 : qfh(69) = 573 : qfh(70) = 587 : qfh(71) = 599
        qfh(72) = 609 : qfh(73) = 617 : qfh(74) = 624 : qfh(75) = 629 : qfh(76) = 634
        qfh(77) = 637

        qfh(78) = 167 : qfh(79) = 200 : qfh(80) = 233 : qfh(81) = 266 : qfh(82) = 299
        qfh(83) = 332 : qfh(84) = 365 : qfh(85) = 397 : qfh(86) = 429 : qfh(87) = 460
        qfh(88) = 490 : qfh(89) = 520 : qfh(90) = 549 : qfh(91) = 576 : qfh(92) = 602
        qfh(93) = 627 : qfh(94) = 650 : qfh(95) = 672 : qfh(96) = 691 : qfh(97) = 708
        qfh(98) = 723 : qfh(99) = 737 : qfh(100) = 748 : qfh(101) = 757
        qfh(102) = 765 : qfh(103) = 770

        '   設計条件等の補正
        If opt(3) = 0 Then
            ' opt(3) selects the head condition (0 fixed, otherwise pinned) and opt(4) the tip
            ' condition (0 fixed, 1 pinned, otherwise free), giving six tables; ps is the only
            ' table PileTan receives.
            If opt(4) = 0 Then
                For i = 0 To 103
                    ps(i) = pks(i)
                Next i
            ElseIf opt(4) = 1 Then
                For i = 0 To 103
                    ps(i) = pfs(i)
                Next i
            Else
                For i = 0 To 103
                    ps(i) = qks(i)
                Next i
            End If
        Else
            If opt(4) = 0 Then
                For i = 0 To 103
                    ps(i) = qfs(i)
                Next i
            ElseIf opt(4) = 1 Then
                For i = 0 To 103
                    ps(i) = qkh(i)
                Next i
            Else
                For i = 0 To 103
                    ps(i) = qfh(i)
                Next i
            End If
        End If

        Dim qdk(A_DATQ) As Double, qda1(A_DATQ, 2) As Double
        Dim qt(A_DATQ) As Double, h1(A_DATQ, A_DATF) As Double

        ' Working copies, so the unit scaling below leaves datq and datf in input units for
        ' PrintData and WriteXml.
        For i = 0 To A_DATQ
            qt(i) = datq(i)
        Next i
        For i = 0 To A_DATQ
            For n = 0 To A_DATF
                h1(i, n) = datf(i, n)
            Next n
            ' Direct shear is carried in tenths of kN; the final ×10 on res2(i,5) restores kN.
            ' When opt(5) is 2, entered kh is divided by 10000 here and multiplied back at the
            ' end.
            h1(i, 2) = h1(i, 2) * 0.1   '  Q
            '杭の種類が３（鋼管杭の時）
            If opt(5) = 2 Then h1(i, 1) = h1(i, 1) / 10000 '  KH
        Next i

        ' The three loads are also carried in tenths of kN.
        For i = 0 To 2
            qt(i) = 0.1 * qt(i)
        Next i
        ' Entered E0 is divided by 100 so that bw × 100 at res1(2) gives it back in kN/m2.
        If opt(5) = 0 Then
            qt(7) = 0.01 * qt(7)
        End If

        ' α stays 0, meaning no reduction, when opt(0) is 0 or the conditions below are not met.
        res1(1) = 0
        '   根入れ長低減率
        If opt(6) = 0 Then
            ' opt(6) = 0 uses the entered modulus datq(9), printed in units of 10000 N/mm2;
            ' otherwise the default for the pile type is used.
            qhi = qt(9)
        Else
            qhi = e_def(opt(2))
        End If
        If qhi < 0.1 Then err_num = 2 : GoTo EXT_Renamed

        ' Keeps the E actually used so WriteXml can write it even when it came from e_def.
        datq(13) = qhi

        ' With opt(0) = 1, α = 1 − 0.2·√H / D^0.25, using the building height H and the embedment
        ' D, capped at 0.7. For example, H = 16 and D = 16 give 1 − 0.2·4/2 = 0.6. With opt(0) = 2
        ' the entered α is used, clamped to at most 1.
        If opt(0) = 1 Then
            If qt(4) > 1.999 And qt(5) > 0.1 Then
                res1(1) = 1.0# - 0.2 * System.Math.Sqrt(qt(5)) / System.Math.Pow(qt(4), 0.25)
                If res1(1) > 0.7001 Then res1(1) = 0.7
            End If
        ElseIf opt(0) = 2 Then
            If qt(10) > 0.001 Then
                If qt(10) < 1 Then
                    res1(1) = qt(10)
                Else
                    res1(1) = 1
                End If
            End If
        End If

        '   設計外力
        res1(0) = (qt(0) + qt(3) * (qt(1) + qt(2))) * (1.0# - res1(1))

        ' res1(0) = (H + k(W1 + W2))(1 − α) in tenths of kN. For example, 1000, 2000 and 1000 kN
        ' with k = 0.2 and α = 0.6 give (100 + 0.2·300)·0.4 = 64, printed as 640 kN after the
        ' final ×10. Every row up to A_DATQ is cleared so results from an earlier run with more
        ' piles do not remain.
        For i = 0 To A_DATQ
            For n = 0 To A_RES2
                res2(i, n) = 0
            Next n
            For n = 0 To 2
                qda1(i, n) = 0
            Next n
            qdk(i) = 0
        Next i

        ' The kh coefficient limit applies only when kh is calculated rather than entered.
        If opt(5) < 2 Then
            If qt(12) > 80.001 Then err_num = 3 : GoTo EXT_Renamed
        End If

        ' Diameters are converted to cm: concrete types take integer mm from dati, and steel takes
        ' datf(i,3).
        For i = 0 To opt(7) - 1
            '   杭 径
            If opt(2) < 2 Then
                res2(i, 0) = 0.1 * dati(i, 0)     '  DHI
            Else
                res2(i, 0) = 0.1 * datf(i, 3) '  DHF
            End If
            res2(i, 4) = dati(i, 2)  '  NHI
        Next i

        '   ΣＮ／σ
        If opt(5) = 0 Then
            ' bw is E0/100, taken from the entered E0 or from 7 × average N; N = 10 gives bw = 70
            ' and res1(2) = 7000 kN/m2. With opt(5) = 2, bw stays 0 and is not used for kh.
            bw = qt(7)
        ElseIf opt(5) = 1 Then
            bw = 7.0# * qt(8)
        End If
        res1(2) = 100.0# * bw

        ' ack accumulates n × stiffness over all piles and becomes the denominator when the design
        ' force is shared.
        ack = 0!
        For i = 0 To opt(7) - 1
            If opt(2) = 0 Then
                ' Solid section: I = πD⁴/64 in cm⁴. For example, D = 100 cm gives about 4.91e6.
                qda1(i, 0) = System.Math.Pow(res2(i, 0), 4.0#) * System.Math.PI / 64.0#
            Else
                '   杭種が２及び３の時
                r = res2(i, 0) / 2.0#
                ' r is the outer radius and cton the inner radius in cm, found by subtracting the
                ' mm wall thickness/10. For steel the outer radius is then cut by 0.2 cm after
                ' cton is fixed, so D = 60 cm and t = 12 mm give r = 29.8 and cton = 28.8.
                If opt(2) = 1 Then
                    cton = r - dati(i, 1) / 10.0#
                Else
                    cton = r - datf(i, 4) / 10.0#
                    r = r - 0.2
                End If
                ' Rejects a zero or negative radius or a wall thinner than 0.001 cm.
                If r < 0.001 Or cton < 0.001 Or (r - cton) < 0.001 Then
                    err_num = 4 : GoTo EXT_Renamed
                End If
                ' Hollow section: I = π(r⁴ − cton⁴)/4.
                qda1(i, 0) = (System.Math.PI * (r * r * r * r - cton * cton * cton * cton) / 4.0#)
            End If

            '   QHI, QKH(I)
            ct = h1(i, 0)
            ' A pile length below 0.1 falls back to the overall length qt(6).
            If ct < 0.1 Then ct = qt(6)  ' DQFYT
            ' Entered kh is used as is. Otherwise kh = 0.01·α·bw·D^−0.75 with D in cm: α = 80, bw
            ' = 70 and D = 100 give 56·0.0316 ≈ 1.771, shown as 17709 kN/m3 after the final
            ' ×10000.
            If opt(5) = 2 Then
                dkh = h1(i, 1)  ' QKHF
            Else
                dkh = 0.01 * datq(12) * bw * (res2(i, 0) ^ -0.75#)
                res2(i, 1) = dkh
            End If
            If dkh < 0.00001 Then err_num = 5 : GoTo EXT_Renamed

            '   β
            res2(i, 2) = (dkh * res2(i, 0) / (4.0# * qhi * 10 ^ 5 * qda1(i, 0))) ^ 0.25
            ' β = (kh·D / (4·E·10^5·I))^(1/4) per cm, and βL = β × length in m × 100. The 0.5
            ' lower limit matches where the PileTan curves start.
            res2(i, 3) = res2(i, 2) * ct * 100.0#
            If res2(i, 3) < 0.5 Then err_num = 6 : GoTo EXT_Renamed

            ' opt(1) = 0 shares the design force in proportion to each pile's lateral stiffness;
            ' otherwise each pile's shear comes from input.
            If opt(1) = 0 Then
                '   負担せん断力
                '   I 値
                qda1(i, 2) = qda1(i, 0) * res2(i, 2) ^ 3
                ' qda1(i,2) is Iβ³ and qda1(i,1) is n·Iβ³, later kept as res2(i,13) for printing.
                qda1(i, 1) = res2(i, 4) * qda1(i, 2)

                '   外力に寄る計算（短杭の場合）
                If qt(11) < 0.1 Then
                    ' Without a protruding length, stiffness is 4·E·10^5·Iβ³/qds. qds is 1 for a
                    ' fixed head and 2 for a pinned head when βL > 3, and comes from the
                    ' displacement curve otherwise.
                    If res2(i, 3) > 3 Then
                        '    無限房上長い杭扱い
                        qds = opt(3) + 1.0#
                    Else
                        ' Only qds is used from this call; the other outputs are fetched again in
                        ' the second loop.
                        Call PileTan(res2(i, 3), ps, qds, csita, cmm, qts)
                    End If
                    '   負担せん断力
                    qdk(i) = 4 * qhi * 10 ^ 5 * qda1(i, 2) / qds
                Else
                    ' With a protruding length, PileTos gives the head displacement qdd under a
                    ' load of 100, and 100/qdd serves as the stiffness. qt(11) is shared by all
                    ' piles, so every pile in a run uses the same stiffness definition.
                    Call PileTos(opt(3), 100.0#, res2(i, 2), 100 * qt(11), qhi, qda1(i, 0), qas, qal, qad, qdd)
                    '   水平移動量から寄る計算（中長杭の場合）
                    qdk(i) = 100.0# / qdd
                End If
                ack = ack + res2(i, 4) * qdk(i)
            End If
        Next i

        ' Guards the division by ack when the shear is shared.
        If opt(1) = 0 And ack < 0.1 Then
            err_num = 7 : GoTo EXT_Renamed
        End If

        For i = 0 To opt(7) - 1
            If opt(1) = 0 Then
                ' Q_i = H·k_i / Σ n_j·k_j, so Σ n_i·Q_i = H. For example, two rows with stiffness
                ' ratio 1:3 and two piles each give ack = 8 units, so Q = H/8 and 3H/8.
                res2(i, 5) = res1(0) * qdk(i) / ack
            Else
                ' Direct shear, already in tenths of kN.
                res2(i, 5) = h1(i, 2)
            End If

            qdl = res2(i, 5)

            ' τ depends on pile type; after the final ×0.1, a solid D = 100 cm pile with Q = 100
            ' kN gives 2000·10/7854·0.1 ≈ 0.255.
            If opt(2) = 0 Then
                res2(i, 6) = 2000.0# * qdl / (System.Math.PI * res2(i, 0) * res2(i, 0) / 4.0#)
            ElseIf opt(2) = 1 Then
                ' Hollow concrete: cml = 2(r³ − cton³)/3 is the first moment of the half section,
                ' and 0.2·t, with t in mm, is the two walls in cm, giving τ = 1500·Q·S/(b·I).
                r = res2(i, 0) / 2.0#
                cton = r - dati(i, 1) / 10.0#
                cml = 2.0# * (r * r * r - cton * cton * cton) / 3.0#
                res2(i, 6) = 1500.0# * qdl * cml / (0.2 * dati(i, 1) * qda1(i, 0))
            Else
                ' Steel: r is the diameter less 0.1 cm and cton the inner diameter from the
                ' entered diameter and thickness in mm; cml is the ring area.
                r = res2(i, 0) - 0.1
                cton = (h1(i, 3) - 2.0# * h1(i, 4)) / 10.0#
                cml = System.Math.PI * (r * r - cton * cton) / 4.0#
                res2(i, 6) = 2000.0# * qdl / cml
            End If

            ' Without protrusion, long piles take fixed coefficients for the head condition, where
            ' a pinned head has zero head moment, and short piles take interpolated ones.
            If qt(11) < 0.1 Then
                If res2(i, 3) > 3 Then
                    If opt(3) = 0 Then
                        qds = 1
                        csita = 1
                        cmm = 0.207879
                        qts = System.Math.PI / 2.0#
                    Else
                        qds = 2
                        csita = 0
                        cmm = 0.644793
                        qts = System.Math.PI / 4.0#
                    End If
                Else
                    Call PileTan(res2(i, 3), ps, qds, csita, cmm, qts)
                End If
                ' cml now holds β, giving M0 = 0.01·csita·Q/(2β), Mmax = 0.01·cmm·Q/(2β), lm =
                ' 0.01·qts/β and y0 = 1000·qds·Q/(4E·10^5·Iβ³).
                cml = res2(i, 2)
                res2(i, 7) = 0.01 * csita * qdl / (2.0# * cml)
                res2(i, 8) = 0.01 * cmm * qdl / (2.0# * cml)
                res2(i, 9) = 0.01 * qts / cml
                res2(i, 10) = 1000.0# * qds * qdl / (4.0# * qhi * 10 ^ 5 * qda1(i, 0) * cml ^ 3)
            Else
                ' PileTos writes M0, Mmax, lm and y0 straight into res2(i,7) to res2(i,10) through
                ' its ByRef parameters; a short pile with protrusion stops with error 8.
                If res2(i, 3) > 3 Then
                    Call PileTos(opt(3), qdl, res2(i, 2), 100 * qt(11), qhi, qda1(i, 0), res2(i, 7), res2(i, 8), res2(i, 9), res2(i, 10))
                Else
                    err_num = 8 : GoTo EXT_Renamed
                End If
            End If
            res2(i, 11) = 1.5 * qdl
            res2(i, 12) = qda1(i, 0)
            res2(i, 13) = qda1(i, 1)
        Next i

        For i = 0 To opt(7) - 1
            res2(i, 1) = res2(i, 1) * 10000
            res2(i, 5) = res2(i, 5) * 10
            res2(i, 6) = res2(i, 6) * 0.1
            res2(i, 7) = res2(i, 7) * 10
            res2(i, 8) = res2(i, 8) * 10
            res2(i, 10) = res2(i, 10) * 10
            res2(i, 11) = res2(i, 11) * 10
        Next i
        res1(0) = res1(0) * 10
        ' The only place j becomes 1, reached only after every check has passed.
        j = 1

EXT_Renamed:
        DoCalc = j

    End Function


    ''' <summary>
    ''' Linearly interpolates the four curves of csh at βL = bl in steps of 0.1 and returns ry0,
    ''' rm0, rmm and rlm from blocks 0 to 3, scaled by 0.001. For example, bl = 1.23 gives m = 7 and
    ''' fraction 0.3, so block 0 of pks gives (459 + 84·0.3)·0.001 ≈ 0.484. When bl ≤ 0.5, all four
    ''' outputs are 0.
    ''' </summary>
    Private Sub PileTan( _
        ByVal bl As Double, ByVal csh() As Integer, _
        ByRef ry0 As Double, ByRef rm0 As Double, ByRef rmm As Double, ByRef rlm As Double)

        Dim rs1 As Single, rs2 As Single
        Dim k As Integer, m As Integer, dim1(3) As Single

        For k = 0 To 3
            dim1(k) = 0!
        Next k

        If bl > 0.5 Then
            For k = 0 To 3
                ' m is the index of the sample at or below bl; 0 stands for βL 0.5. It is the same
                ' on every pass.
                m = Math.Truncate(bl * 10.0#) - 5
                rs1 = 0 : rs2 = 0
                ' A curve with zeros on both sides yields 0; a single zero or negative neighbour
                ' is treated as 0 in the interpolation.
                If csh(k * 26 + m) = 0 And csh(k * 26 + m + 1) = 0 Then
                    dim1(k) = 0!
                    GoTo NEXT_Renamed
                End If
                If csh(k * 26 + m) > 0 Then rs1 = csh(k * 26 + m)
                If csh(k * 26 + m + 1) > 0 Then rs2 = csh(k * 26 + m + 1)
                ' 10·bl − (m + 5) is the fraction between the two samples, from 0 up to just under
                ' 1.
                dim1(k) = rs1 + (rs2 - rs1) * (10.0# * bl - (m + 5))
                dim1(k) = 0.001 * dim1(k)
NEXT_Renamed:
            Next k
        Else
            For k = 0 To 3
                dim1(k) = 0!
            Next k
        End If

        ry0 = dim1(0)
        rm0 = dim1(1)
        rmm = dim1(2)
        rlm = dim1(3)

    End Sub

    ''' <summary>
    ''' Closed-form results for a pile with protruding length h in cm, with r = βh. When c = 0
    ''' (opt(3) = 0) the head moment m0 is nonzero; any other c sets m0 to 0. DoCalc calls it only
    ''' when qt(11) ≥ 0.1, so h is at least 10.
    ''' </summary>
    Private Sub PileTos( _
        ByVal c As Integer, ByVal q As Double, _
        ByVal beta As Double, ByVal h As Double, ByVal e0 As Double, ByVal i0 As Double, _
        ByRef m0 As Double, ByRef mm As Double, ByRef lm As Double, ByRef y0 As Double)

        Dim r As Double = beta * h
        Dim rt1 As Double, rt2 As Double
        If c = 0 Then
            '       等分布荷重
            rt1 = System.Math.Atan(1.0# / r)
            ' For c = 0 and r = 1: rt1 = π/4, m0 = 0.01·q/β, and y0 carries the factor (2³ +
            ' 2)/12.
            rt2 = 1.0# + r
            m0 = 0.01 * q * (1.0# + r) / (2.0# * beta)
            mm = 0.01 * q * h * System.Math.Sqrt(1.0# + r * r) * System.Math.Exp(-rt1) / (2.0# * r)
            lm = 0.01 * rt1 / beta
            y0 = q * h * h * h * (rt2 * rt2 * rt2 + 2.0#) / (12.0# * e0 * 10 ^ 2 * i0 * r * r * r)
        Else
            '       中央集中荷重
            rt1 = 1.0# + 2.0# * r
            ' For r = 1: rt1 = 3 and rt2 = atan(1/3) ≈ 0.322, which sets both Mmax and the lm
            ' depth.
            rt2 = System.Math.Atan(1.0# / rt1)
            Dim rt3 As Double = 1.0# + r
            m0 = 0
            mm = 0.01 * q * h * System.Math.Sqrt(rt1 * rt1 + 1.0#) * System.Math.Exp(-rt2) / (2.0# * r)
            lm = 0.01 * rt2 / beta
            y0 = q * h * h * h * (rt3 * rt3 * rt3 + 0.5#) / (3 * e0 * 10 ^ 2 * i0 * r * r * r)
        End If

    End Sub

    ''' <summary>
    ''' Draws one report page on g. Positions are in rows of line_h and columns of chrx. It shows
    ''' the inputs, then a per-pile stiffness table and a per-pile bending and shear table, read
    ''' from res1 and res2 after a successful DoCalc.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics)

        Dim s(9) As String, ifnt1 As Integer
        Dim ifnt As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim ifnt2 As New Font(RCS8.pr_font_name, 0.7 * RCS8.pr_font_size1)
        Dim i As Integer, j As Integer
        Dim rw1() As Integer, rw2() As Integer
        Dim r1 As Double
        Dim ry As Single, r3 As Single, r2 As Single
        Dim ysp As Integer = RCS8.pr_page_count

        RCS8.pr_scale_x = 1.0!
        RCS8.pr_scale_y = 1.0!

        ' line_h is set from chry here, and every row position below depends on it.
        Call RCS8.PrintPageNum(g, ysp)
        Call RCS8.PrintCaption(g)
        RCS8.line_h = RCS8.chry

        '   仮定値の出力
        Call RCS8.Print_1(g, ifnt, 2, 2, "設計外力の計算")

        For i = 0 To 5
            If i < 3 Then
                s(i) = datq(i).ToString("######0") & "kN"
            Else
                s(i) = datq(i).ToString("##0.00")
                If i > 3 Then
                    s(i) = s(i) & "m"
                End If
            End If
        Next i

        ' Loads are printed from datq, which holds the entered kN, not the scaled working copies.
        s(0) = "直上階の水平力 " & datq(0).ToString("######0") & "kN, " & _
            "最下階床の重量 " & datq(1).ToString("######0") & "kN"
        s(0) = _
            s(0) & ", 基礎の重量 " & datq(2).ToString("######0") & "kN, " & _
            "設計震度 " & datq(3).ToString("#0.00")
        Call RCS8.Print_1(g, ifnt, 4, 4, s(0))
        s(0) = "根入れ低減率の値  "
        ' For opt(0) = 1 the computed α in res1(1) is shown; for direct input the entered datq(10)
        ' is shown.
        If opt(0) = 0 Then
            s(1) = "考慮しない"
        ElseIf opt(0) = 1 Then
            s(1) = "根入れ長 " & datq(4).ToString("#0.00") & "m"
            s(1) = s(1) & ", 建物の高さ " & datq(5).ToString("#0.00") & "m"
            s(1) = s(1) & " → α = " & res1(1).ToString("#0.000")
        Else
            s(1) = "直接入力による α = " & datq(10).ToString("#0.000")
        End If
        Call RCS8.Print_1(g, ifnt, 5.5#, 4.0#, s(0) & s(1))

        '設計外力 res1
        s(0) = "→ 設計外力 " & res1(0).ToString("######0") & "kN"
        ' res1(0) was already multiplied by 10 in DoCalc, so this is in kN.
        Call RCS8.Print_1(g, ifnt, 7, 4, s(0))
        ' The E printed is datq(9) as entered.
        If opt(2) = 0 Then
            s(0) = "場所打ち杭"
        ElseIf opt(2) = 1 Then
            s(0) = "既製コンクリート杭"
        Else
            s(0) = "鋼管杭"
        End If
        s(1) = " ( ヤング係数 E = " & datq(9).ToString("##0.00") & " x 10000N/mm2" & " )"
        Call RCS8.Print_1(g, ifnt, 9, 2, "杭の種類：" & s(0) & s(1))

        '   負担せん断力
        Call RCS8.Print_1(g, ifnt, 11, 2, "杭の負担せん断力")
        ' When shear is direct, no kh basis line is printed.
        If opt(1) = 1 Then
            '  直接入力による場合
            Call RCS8.Print_1(g, ifnt, 12.5, 4, "負担せん断力は直接入力による")
        Else
            '  ｋｈの計算
            s(0) = "水平地盤反力係数khの計算  "
            If opt(5) = 2 Then
                s(1) = "直接入力による"
            Else
                ' res1(2) is the E0 in kN/m2 from DoCalc.
                s(1) = "E0 = " & res1(2).ToString("#####0") & "kN/m2"
                If opt(5) = 0 Then
                    s(1) = s(1) & " ( 直接入力値 )"
                Else
                    s(1) = s(1) & " ( 平均N値 " & datq(8).ToString("##0") & " から計算 )"
                End If
                s(1) = s(1) & ", α = " & datq(12).ToString("##0")
            End If
            Call RCS8.Print_1(g, ifnt, 12.5, 4.0#, s(0) & s(1))
        End If

        '   杭データ 用紙設定
        Call RCS8.Print_1(g, ifnt, 15, 5, "杭径")
        ' Only hollow types get a thickness header, matching s(1) below.
        If opt(2) = 1 Then
            '   既成杭
            Call RCS8.Print_1(g, ifnt, 15, 12, "肉厚")
        ElseIf opt(2) = 2 Then
            '   鋼管杭
            Call RCS8.Print_1(g, ifnt, 15, 12, "板厚")
        End If
        Call RCS8.Print_4(g, ifnt, 15, 18.5, "杭長", 27, "I", 34, "kh", 42, "β")
        Call RCS8.Print_4(g, ifnt, 15, 49, "βL", 57, "n", 62, "nIβ", 71, "Q")

        '   杭長の判断

        r1 = 0
        For i = 0 To opt(7) - 1
            If res2(i, 12) > r1 Then
                r1 = res2(i, 12)
            End If
        Next i

        j = 0
        If r1 < 100000.0# Then j = 1

        ' The strings are cleared each row so columns that do not apply print blank.
        For i = 0 To opt(7) - 1
            For ifnt1 = 0 To 9
                s(ifnt1) = ""
            Next ifnt1

            '   杭径 杭種による処理
            If opt(2) = 0 Then
                ' Concrete types print integer mm from dati; steel prints diameter and thickness
                ' from datf.
                s(0) = RCS8.Form_50(dati(i, 0), 0)
            ElseIf opt(2) = 1 Then
                s(0) = RCS8.Form_60(dati(i, 0), 0)
                s(1) = RCS8.Form_50(dati(i, 1), 0)
            Else
                s(0) = RCS8.Form_41(datf(i, 3))    '  DIF
                s(1) = RCS8.Form_31(datf(i, 4))   '  TTF
            End If

            '   杭長
            If datf(i, 0) < 0.001 Then
                ' Uses the same fallback to the overall length as DoCalc.
                s(2) = RCS8.Form_32(datq(6))   ' データの全体の杭長
            Else
                s(2) = RCS8.Form_32(datf(i, 0))    '  HLF
            End If

            '   I
            If j = 0 Then
                s(3) = RCS8.Form_23(res2(i, 12) * 0.0000001) ' IF
            Else
                s(3) = RCS8.Form_23(res2(i, 12) * 0.00001) ' IF
            End If
            '    KH
            If opt(5) <> 2 Then
                ' Calculated kh is already multiplied by 10000; entered kh is printed from datf.
                s(4) = RCS8.Form_60(res2(i, 1), 0)
            Else
                s(4) = RCS8.Form_60(datf(i, 1), 0)  '  QKHF(I)
            End If

            'β
            s(5) = RCS8.Form_23(100.0# * res2(i, 2))
            '   ΒＬ
            s(6) = RCS8.Form_23(res2(i, 3))    '  BLF
            '   Ｎ
            s(7) = RCS8.Form_30(dati(i, 2))  '  NHI(I)
            '    Ｑ    負担せん断力
            If opt(1) = 0 Then
                ' β prints ×100, per m, because DoCalc's β is per cm. The nIβ³ column is filled
                ' only when shear was computed, and s(9) is the shear per pile in kN.
                s(8) = RCS8.Form_23(res2(i, 13))
            End If
            '    ｑ  水平移動量
            s(9) = RCS8.Form_60(res2(i, 5), 0)

            '   印刷
            Call RCS8.Print_4(g, ifnt, 17 + i, 4, s(0), 11, s(1), 17, s(2), 25, s(3))
            ' Rows start at 17, under the header on row 15, inside the box drawn from 14.5 to
            ' opt(7) + 17.5.
            Call RCS8.Print_4(g, ifnt, 17 + i, 32, s(4), 40, s(5), 48, s(6), 56, s(7))
            Call RCS8.Print_2(g, ifnt, 17 + i, 61, s(8), 68, s(9))

        Next i

        '   表の枠　と　縦線
        Call RCS8.PrintBox(g, 4 * RCS8.chrx, 14.5 * RCS8.line_h, 76 * RCS8.chrx, (opt(7) + 17.5) * RCS8.line_h, 1)
        ' Rule under the header row.
        Call RCS8.PrintLine(g, 4 * RCS8.chrx, 16.5 * RCS8.line_h, 76 * RCS8.chrx, 16.5 * RCS8.line_h, 0, 1)

        ' Column separator positions in characters.
        ReDim rw1(8)
        rw1(0) = 11 : rw1(1) = 17 : rw1(2) = 24 : rw1(3) = 32 : rw1(4) = 39
        rw1(5) = 47 : rw1(6) = 55 : rw1(7) = 60 : rw1(8) = 68

        For i = 0 To 8
            ' A cast-in-place pile has no thickness column, so the first separator is skipped.
            If i = 0 And opt(2) = 0 Then
            Else
                Call RCS8.PrintLine(g, rw1(i) * RCS8.chrx, 14.5 * RCS8.line_h, rw1(i) * RCS8.chrx, (opt(7) + 17.5) * RCS8.line_h, 0, 1)
            End If
        Next i

        '   データの単位
        ry = opt(7) + 18
        If opt(2) = 0 Then
            s(0) = "杭径：mm, "
        ElseIf opt(2) = 1 Then
            s(0) = "杭径･肉厚：mm, "
        Else
            s(0) = "杭径･板厚：mm, "
        End If
        If j = 0 Then
            s(1) = "杭長：m, I：1.0e7cm4, kh：kN/m3, " & "β：1/m, n：杭本数, Q：kN/本"
        Else
            s(1) = "杭長：m, I：1.0e5cm4, kh：kN/m3, " & "β：1/m, n：杭本数, Q：kN/本"
        End If
        s(0) = "単位  " & s(0) & s(1)
        Call RCS8.Print_1(g, ifnt, ry, 4, s(0))
        ' A smaller "3" placed just above the line near the nIβ header serves as its exponent.
        Call RCS8.Print_1(g, ifnt2, 14.8, 66, "3")

        '   杭の境界条件
        ry = ry + 2.0#
        ' Second section: boundary conditions and the bending and shear table.
        Call RCS8.Print_1(g, ifnt, ry, 2, JOB_NAME)
        s(0) = "杭の境界条件  杭頭："
        If opt(3) = 0 Then
            s(0) = s(0) & "固定"
        Else
            s(0) = s(0) & "ピン"
        End If
        s(0) = s(0) & ", (短杭の場合) 杭先端："
        ' The tip condition only affects short piles through the table choice in DoCalc.
        If opt(4) = 0 Then
            s(0) = s(0) & "固定"
        ElseIf opt(4) = 1 Then
            s(0) = s(0) & "ピン"
        Else
            s(0) = s(0) & "自由"
        End If
        ' Protrusion is shown only above 0.1, the same threshold DoCalc uses.
        If datq(11) > 0.1 Then
            s(0) = s(0) & ". 突出長 " & datq(11).ToString("###.00") & "m"
        End If
        Call RCS8.Print_1(g, ifnt, ry + 1.5, 4, s(0))

        '  项目标题
        ry = ry + 4.0#
        Call RCS8.Print_4(g, ifnt, ry, 5, "杭径", 13, "M0", 19, "Mmax", 27, "lm")
        Call RCS8.Print_3(g, ifnt, ry, 34, "y0", 41, "Qd", 48, "τ")
        ry = ry + 2.0#

        ' Values are already in output units from DoCalc's final step.
        For i = 0 To opt(7) - 1
            If opt(2) < 2 Then
                s(0) = RCS8.Form_50(dati(i, 0), 0)
            Else
                s(0) = RCS8.Form_41(datf(i, 3))    '  DIF
            End If
            s(1) = RCS8.Form_60(res2(i, 7), 0)
            s(2) = RCS8.Form_60(res2(i, 8), 0)
            s(3) = RCS8.Form_32(res2(i, 9))
            s(4) = RCS8.Form_41(res2(i, 10))
            s(5) = RCS8.Form_60(res2(i, 11), 0)
            s(6) = RCS8.Form_31(res2(i, 6))

            Call RCS8.Print_4(g, ifnt, ry + i, 4, s(0), 11, s(1), 18, s(2), 25, s(3))
            Call RCS8.Print_3(g, ifnt, ry + i, 32, s(4), 39, s(5), 46, s(6))
        Next

        ' 表の枠　と　縦線　（曲げ作用他）
        r3 = ry - 2.5
        ' The box spans from 2.5 rows above the first data row (the header) to half a row below
        ' the last pile.
        r2 = opt(7) + 0.5 + ry
        Call RCS8.PrintBox(g, 4 * RCS8.chrx, r3 * RCS8.line_h, 53 * RCS8.chrx, r2 * RCS8.line_h, 1)
        Call RCS8.PrintLine(g, 4 * RCS8.chrx, (r3 + 2) * RCS8.line_h, 53 * RCS8.chrx, (r3 + 2) * RCS8.line_h, 0, 1)

        ReDim rw2(5)
        rw2(0) = 11 : rw2(1) = 18 : rw2(2) = 25 : rw2(3) = 32 : rw2(4) = 39 : rw2(5) = 46
        For i = 0 To 5
            Call RCS8.PrintLine(g, rw2(i) * RCS8.chrx, r3 * RCS8.line_h, rw2(i) * RCS8.chrx, r2 * RCS8.line_h, 0, 1)
        Next i

        ' データの単位
        s(0) = "単位  杭径：mm, M0･Mmax：kN･m, lm：m, y0：mm, Qd：kN, τ：N/mm2"
        Call RCS8.Print_1(g, ifnt, r2 + 0.5, 4, s(0))

        ' Both fonts were created in this method.
        ifnt.Dispose()
        ifnt2.Dispose()
    End Sub

    '===============================
    '   XMLデータファイルに出力
    '===============================
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)

        ' Writes the inputs and the last results as XML elements through XmlMod. Pile type and E0
        ' come before the Result1 elements because ReadXml uses their attributes to decide where
        ' per-pile d, t and kh go.
        Dim s1 As String, s2 As String, r1 As Double
        Dim i As Integer

        '直上階の水平力
        XmlMod.PutElement(sw, "直上階の水平力", "", datq(0).ToString("#####0"), 1, 0)
        '最下階床の重量
        XmlMod.PutElement(sw, "最下階床の重量", "", datq(1).ToString("#####0"), 1, 0)

        '基礎の重量
        XmlMod.PutElement(sw, "基礎の重量", "", datq(2).ToString("#####0"), 1, 0)
        '設計震度
        XmlMod.PutElement(sw, "設計震度", "", datq(3).ToString("###0.00"), 1, 0)
        '根入れ長
        XmlMod.PutElement(sw, "根入れ長", "", datq(4).ToString("###0.00"), 1, 0)
        '建物の高さ
        XmlMod.PutElement(sw, "建物の高さ", "", datq(5).ToString("###0.00"), 1, 0)
        '設計外力 (result)
        s1 = XmlMod.MakeStrProp("Method", CStr(opt(0)))    ' Method
        ' The Method attribute lets ReadXml restore opt(0); the design force value itself is not
        ' read back.
        XmlMod.PutElement(sw, "設計外力", s1, res1(0).ToString("#####0"), 1, 0)

        XmlMod.PutElement(sw, "α", "", res1(1).ToString("##0.000"), 1, 0)

        '杭の種類
        s1 = XmlMod.MakeStrProp("ID", CStr(opt(2)))
        If opt(2) = 0 Then
            s2 = "場所打ち杭"
        ElseIf opt(2) = 1 Then
            s2 = "既製コンクリート杭"
        Else
            s2 = "鋼管杭"
        End If
        XmlMod.PutElement(sw, "杭の種類", s1, s2, 1, 0)
        ' E
        s2 = (100.0# * datq(13)).ToString("###0") & "00"
        ' Writes the E DoCalc used from datq(13), times 10000 via the "00" suffix, so 2.05 gives
        ' "20500". ReadXml multiplies by 0.0001 into datq(9).
        XmlMod.PutElement(sw, "E", "", s2, 1, 0)

        'E0
        s1 = XmlMod.MakeStrProp("Method", CStr(opt(5)))    ' Method
        ' E0 is the entered value or 700 × N, which equals res1(2). The average N goes into an
        ' attribute so ReadXml can restore datq(8); with entered kh the element is empty.
        If opt(5) < 2 Then
            If opt(5) = 0 Then
                s2 = datq(7).ToString("#####0")
            Else
                s2 = (700.0# * datq(8)).ToString("#####0")
            End If
            If opt(5) = 1 Then
                s1 = s1 & XmlMod.MakeStrProp("平均N値", datq(8).ToString("####.0"))
            End If
        Else
            s2 = ""
        End If
        XmlMod.PutElement(sw, "E0", s1, s2, 1, 0)

        ' One Result1 per pile; ReadXml counts these to rebuild the rows and opt(7).
        For i = 0 To opt(7) - 1
            XmlMod.PutTagOpen(sw, "Result1", "", 1)
            '　杭径
            If opt(2) <> 2 Then
                ' Concrete diameter is an integer in mm; steel writes diameter and thickness to
                ' one decimal.
                XmlMod.PutElement(sw, "d", "", CStr(dati(i, 0)), 2, 0)
            Else
                XmlMod.PutElement(sw, "d", "", datf(i, 3).ToString("####0.0"), 2, 0)
                XmlMod.PutElement(sw, "t", "", datf(i, 4).ToString("####0.0"), 2, 0)
            End If
            '杭長
            If datf(i, 0) < 0.1 Then   'DHTF
                ' When the pile's own length is below 0.1 the overall length is written, so
                ' reading back stores it as that pile's length.
                s2 = datq(6).ToString("##0.00")
            Else
                s2 = (datf(i, 0)).ToString("##0.00")    'DHTF
            End If
            XmlMod.PutElement(sw, "L", "", s2, 2, 0)
            'I
            s2 = (res2(i, 12) * 0.0000001).ToString("###0.00")
            XmlMod.PutElement(sw, "I", "", s2, 2, 0)
            'kh
            If opt(5) <> 2 Then
                ' Only kh from entered data, when opt(5) = 2, is read back by ReadXml.
                r1 = res2(i, 1)      ' QKH(I)
            Else
                r1 = datf(i, 1)    ' QKHF(I)
            End If
            XmlMod.PutElement(sw, "kh", "", r1.ToString("#####0"), 2, 0)
            'β
            XmlMod.PutElement(sw, "β", "", (100.0# * res2(i, 2)).ToString("#0.000"), 2, 0)
            'βL
            XmlMod.PutElement(sw, "βL", "", res2(i, 3).ToString("#0.000"), 2, 0)
            'n
            XmlMod.PutElement(sw, "n", "", CStr(dati(i, 2)), 2, 0)
            'nIβ3
            XmlMod.PutElement(sw, "nIβ3", "", res2(i, 13).ToString("###0.000"), 2, 0)
            'Q
            If opt(1) = 0 Then
                s2 = res2(i, 5).ToString("#####0")    ' QF(I)
            Else
                s2 = res2(i, 5).ToString("#####0")    ' QF(I)
            End If
            XmlMod.PutElement(sw, "Q", "", s2, 2, 0)
            XmlMod.PutTagClose(sw, "Result1", 1)
        Next i

        '　曲げせん断作用等
        For i = 0 To opt(7) - 1
            ' Result2 holds computed values only; ReadXml does not read them.
            XmlMod.PutTagOpen(sw, "Result2", "", 1)
            'M0
            XmlMod.PutElement(sw, "M0", "", res2(i, 7).ToString("#####0"), 2, 0)
            'Mmax
            XmlMod.PutElement(sw, "Mmax", "", res2(i, 8).ToString("#####0"), 2, 0)
            'lm
            XmlMod.PutElement(sw, "lm", "", res2(i, 9).ToString("##0.00"), 2, 0)
            'y0
            XmlMod.PutElement(sw, "y0", "", res2(i, 10).ToString("###0.0"), 2, 0)
            'Qd
            XmlMod.PutElement(sw, "Qd", "", res2(i, 11).ToString("#####0"), 2, 0)
            'τ
            XmlMod.PutElement(sw, "τ", "", res2(i, 6).ToString("##0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "Result2", 1)
        Next i

        '杭頭
        s1 = XmlMod.MakeStrProp("ID", CStr(opt(3)))
        If opt(3) = 0 Then
            s2 = "固定"
        Else
            s2 = "ピン"
        End If
        XmlMod.PutElement(sw, "杭頭", s1, s2, 1, 0)

        '突出長
        If datq(11) > 0.1 Then
            ' The tip condition attribute is written only when there is a protrusion.
            s1 = XmlMod.MakeStrProp("杭先端", CStr(opt(4)))
        Else
            s1 = ""
        End If
        XmlMod.PutElement(sw, "突出長", s1, datq(11).ToString("##0.00"), 1, 0)

    End Sub

    ''' <summary>
    ''' Returns 1 after reading to the end, or 0 if the reader throws, in which case globals are
    ''' partly updated and opt(7) is left unchanged. cmd1 keeps the last start-element name so each
    ''' text node is routed by it.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer

        Dim idtl As Integer
        Dim st1 As String, cmd1 As String = ""

        idtl = -1

        Try
            Do While reader.Read
                If reader.NodeType = Xml.XmlNodeType.Element Then
                    '  開始タグ
                    cmd1 = reader.Name
                    Select Case cmd1
                        Case "設計外力"
                            ' Option flags come from attributes on start elements, so they are set
                            ' before their element's text is read.
                            opt(0) = XmlMod.GetIntAttr(reader, "Method")
                        Case "杭の種類"
                            opt(2) = XmlMod.GetIntAttr(reader, "ID")
                        Case "E0"
                            opt(5) = XmlMod.GetIntAttr(reader, "Method")
                            If opt(5) = 1 Then
                                datq(8) = XmlMod.GetFloatAttr(reader, "平均N値")
                            End If
                        Case "杭頭"
                            opt(3) = XmlMod.GetIntAttr(reader, "ID")
                        Case "突出長"
                            opt(4) = XmlMod.GetIntAttr(reader, "杭先端")
                        ' idtl counts Result1 elements; once past MAX_PILE it becomes -1, and that
                        ' pile's values are skipped.
                        Case "Result1"
                            idtl += 1                       ' 部材数 :
                            If idtl > MAX_PILE Then idtl = -1
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.Text Then
                    '　値
                    st1 = reader.Value
                    Select Case cmd1
                        Case "直上階の水平力"
                            datq(0) = RCS8.StrToFloat(st1)
                        Case "最下階床の重量"
                            datq(1) = RCS8.StrToFloat(st1)
                        Case "基礎の重量"
                            datq(2) = RCS8.StrToFloat(st1)
                        Case "設計震度"
                            datq(3) = RCS8.StrToFloat(st1)
                        Case "根入れ長"
                            datq(4) = RCS8.StrToFloat(st1)
                        Case "建物の高さ"
                            datq(5) = RCS8.StrToFloat(st1)
                        Case "E"
                            ' Reverses the ×10000 applied in WriteXml.
                            datq(9) = 0.0001 * RCS8.StrToFloat(st1)
                        Case "E0"
                            ' E0 text is stored only for entered E0; with N-based E0 the attribute
                            ' already set datq(8).
                            If opt(5) = 0 Then datq(7) = RCS8.StrToFloat(st1)
                        Case "突出長"
                            datq(11) = RCS8.StrToFloat(st1)
                        Case "d"
                            ' Per-pile values need a current Result1; d is routed by opt(2), which
                            ' must be read before the first pile.
                            If idtl <> -1 Then
                                If opt(2) <> 2 Then
                                    dati(idtl, 0) = RCS8.StrToInt(st1)
                                Else
                                    datf(idtl, 3) = RCS8.StrToFloat(st1)
                                End If
                            End If
                        Case "t"
                            If idtl <> -1 And opt(2) = 2 Then datf(idtl, 4) = RCS8.StrToFloat(st1)
                        Case "L"
                            If idtl <> -1 Then datf(idtl, 0) = RCS8.StrToFloat(st1)
                        Case "kh"
                            ' kh is kept only when opt(5) says it is entered.
                            If idtl <> -1 And opt(5) = 2 Then datf(idtl, 1) = RCS8.StrToFloat(st1)
                        Case "n"
                            If idtl <> -1 Then dati(idtl, 2) = RCS8.StrToInt(st1)
                    End Select

                End If
            Loop
            ' The pile count is one more than the last row index, or 0 when no Result1 was read.
            opt(7) = idtl + 1

        Catch
            ReadXml = 0
            Return ReadXml
        End Try

        ReadXml = 1
        Return ReadXml

    End Function

End Module
