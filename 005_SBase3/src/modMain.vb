' Holds the shared input and result arrays for checking an embedded steel column base, and runs
' the job. Main opens frmMain only after RCS8.SetUserInfo succeeds. ReadXml fills datf1, datf2,
' dati1 and dati2 from a saved record, and DoCalc turns those inputs into resf and an error code
' in err_num. PrintData and WriteXml report whatever resf holds without changing the arrays, so
' DoCalc must run first for their figures to match the inputs. The member code in dati2(0) is
' remapped to internal shape codes in DoCalc, PrintData and WriteXml, and ReadXml maps it back
' through its mtag table.
Option Explicit On

Imports System.IO
Imports System.Xml

Module modMain
    ' *********************************************************
    '   共通データ定義
    ' *********************************************************
    Public Const JOB_NAME As String = "埋込み柱脚の設計"
    ''' <summary>
    ''' Both IDs go to RCS8.SetUserInfo in Main, and a False result there ends the program before
    ''' any form opens.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 15
    ''' <summary>
    ''' These constants are upper bounds, not counts: the arrays declared with them run from 0 to
    ''' the bound, so datf1 has 20 slots, dati1 12, datf2 8, dati2 6 and resf 21.
    ''' </summary>
    Public Const A_DATF1 As Integer = 19
    Public Const A_DATF2 As Integer = 7
    Public Const A_DATI1 As Integer = 11
    Public Const A_DATI2 As Integer = 5
    Public Const A_RESF As Integer = 20

    ' *********************************************************
    '   定数データ定義
    ' *********************************************************
    ' 鉄骨鋼材
    Public stl_c() As String = New String() {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", _
        "BCP235", "BCP325", "BCR295"}
    ''' <summary>
    ''' stl_f and stl_40 run parallel to stl_c and are indexed by dati1(6). DoCalc takes stl_f
    ''' normally and stl_40 when the governing thickness exceeds 40, then scales by 0.1, so SN490
    ''' (index 3) gives 32.5, or 29.5 above 40.
    ''' </summary>
    Public stl_f() As Double = New Double() {235.0, 235.0, 325.0, 325.0, 355.0, 440.0, _
        235.0, 325.0, 295.0}
    Public stl_40() As Double = New Double() {215.0, 215.0, 295.0, 295.0, 335.0, 440.0, _
        235.0, 325.0, 295.0}
    ''' <summary>
    ''' Indexed by dati1(8); ReadXml sets dati1(8) by looking the material name up in this list.
    ''' </summary>
    Public bar_m_c() As String = New String() {"SD295", "SD345", "SD390", "SD490"}

    ' 鉄筋
    Public bar_si() As Integer = New Integer() {195, 295, 215, 345, 215, 390, _
        195, 195, 295, 215, 490}
    ''' <summary>
    ''' bar_d_c and bar_at are parallel and both indexed by dati1(7): the name is printed and
    ''' written for the hoop, and the area (e.g. D13 at 127) feeds the side-column cap on fB in
    ''' DoCalc.
    ''' </summary>
    Public bar_d_c() As String = New String() {"D10", "D13", "D16", "D19", "D22", "D25", _
        "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = New Double() {71.0, 127.0, 199.0, 287.0, 387.0, 507.0, _
        642.0, 794.0, 957.0, 1140.0, 1340.0}

    ' *********************************************************
    '   計算用変数定義
    ' *********************************************************
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' Indices 0 to 4 of datf2 are read as entered dimensions. After a list lookup, DoCalc copies
    ''' looked-up dimensions into indices 4 to 7, so index 4 is shared by both uses.
    ''' </summary>
    Public datf2(A_DATF2) As Double
    Public dati1(A_DATI1) As Integer
    Public dati2(A_DATI2) As Integer
    ''' <summary>
    ''' Zeroed at each DoCalc call. A slot not assigned on the path taken stays 0, such as resf(11)
    ''' when bh exceeds the judgment value, or the axial part of resf(8) when N is 0.1 or less.
    ''' </summary>
    Public resf(A_RESF) As Double

    Public title As String

    ' *********************************************************
    '   印刷用変数定義
    ' *********************************************************
    Public err_num As Integer = -1

    '   共通形質用変数定義
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    ''' <summary>
    ''' These shape tables are handed to RCS8.GetShapeData and XmlMod.SetMembIndex along with a
    ''' member code and list number.
    ''' </summary>
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Maps dati2(0) to the group passed to RCS8.GetShapeData. DoCalc only makes that call for
    ''' codes 0 to 2: codes 3 to 5 use entered dimensions and code 6 goes to RCS8.MembHp, so the -1
    ''' entries are never passed.
    ''' </summary>
    Public ShapeGroup() As Integer = New Integer() {0, 1, 2, -1, -1, -1, 6}

    ' *********************************************************
    '   処理関数
    '       1.Main      : メイン処理
    ' *********************************************************
    <STAThread()> _
    Sub Main()


        ' On a False result the application exits without creating frmMain.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If


        Application.EnableVisualStyles()

        '   フォームオープン
        Dim frm As frmMain = New frmMain()

        ' Run blocks on the message loop until frmMain closes, so Main returns only at program
        ' end.
        Application.Run(frm)

    End Sub

    ' *********************************************************
    '   関数名  : DoCalc
    '
    '   処理内容: 設計計算
    '   変数    ：
    '   戻り値  : 1    正常終了
    '             0    エラー発生
    ' *********************************************************
    Function DoCalc() As Integer
        ' These intermediates are Single, so the bolt area, bearing strength, sMo and the rest are
        ' rounded to single precision before they reach the Double resf slots.
        Dim mt, pi2 As Single
        Dim ddt() As Double
        Dim a0 As Single
        Dim pi As Single
        Dim fl As Double
        Dim i, j As Integer
        Dim dhy() As Double
        Dim sd(2) As Double
        Dim bas, tB, tD, sMo, argai As Single

        ReDim dhy(7)
        ReDim ddt(7)

        ' *** 初期化 ***
        DoCalc = 0
        ' err_num goes from its initial -1 to 0 here, and to a code from 1 to 11 on the first
        ' failed check. The function returns 0 for every error, so callers must read err_num for
        ' the reason.
        err_num = 0
        For i = 0 To A_RESF
            resf(i) = 0.0
        Next

        ' *** エラー対策 ***
        If datf1(0) < 0.1 Or datf1(1) < 0.1 Then
            ' The checks form an ElseIf chain, so only the first failure is reported: column width
            ' or depth (1), Fc (2), plate B or D (3), bolt counts (4), bolt diameter (5), bolt F
            ' (6), hoop pitch (7), clear height (8), bh (9).
            err_num = 1
        ElseIf datf1(15) < 0.1 Then
            err_num = 2
        ElseIf datf1(7) < 0.1 Or datf1(8) < 0.1 Then
            err_num = 3
        ElseIf dati1(0) = 0 Or dati1(1) = 0 Then
            err_num = 4
        ElseIf dati1(2) = 0 Then
            err_num = 5
        ElseIf dati1(3) = 0 Then
            err_num = 6
        ElseIf dati1(4) = 0 Then
            err_num = 7
        ElseIf datf1(6) < 0.1 Then
            err_num = 8
        ElseIf datf1(10) < 0.1 Then
            err_num = 9
        End If
        If err_num > 0 Then Exit Function

        ' 部材コードの読み替え
        If dati2(0) < 4 Then
            ' Codes below 4 stay as they are, 4 becomes 13, 5 becomes 14, and 6 or any other value
            ' becomes 0. Code 6 therefore enters the list branch below and is split off there by
            ' testing dati2(0) itself.
            i = dati2(0)
        ElseIf dati2(0) = 4 Then
            i = 13
        ElseIf dati2(0) = 5 Then
            i = 14
        Else
            i = 0
        End If

        ' *** 断面データ計算 ***
        If i <= 2 Then
            ' A list number of 0 is rejected for every code reaching this branch, including code
            ' 6, whose dimensions come from datf2.
            If dati2(3) = 0 Then
                err_num = 10
                Exit Function
            End If
            If dati2(0) <> 6 Then
                ' 部材リストより
                RCS8.GetShapeData(ShapeGroup(dati2(0)), dati2(3), dhy, ddt, user_shape_list, 0.0)
                ' The first four looked-up dimensions land in datf2(4..7), which PrintData and
                ' WriteXml later pass to RCS8.PrintSteelMemb.
                For j = 0 To 3
                    datf2(4 + j) = dhy(j)
                Next
            Else
                For j = 0 To 4
                    dhy(j) = datf2(j)
                Next
                ' Code 6 builds its section properties from the five entered dimensions instead of
                ' a list lookup.
                RCS8.MembHp(dhy, ddt, 0.0)
            End If
        Else
            ' For code 3 each of the first four dimensions must be at least 0.1; for 13 and 14
            ' only the first two. A failure gives error 11 after the loop, so all five values are
            ' still copied.
            For j = 0 To 4
                dhy(j) = datf2(j)
                ' データによるエラーチェック
                If i = 3 And j < 4 And dhy(j) < 0.1 Then
                    err_num = 11
                ElseIf j < 2 And dhy(j) < 0.1 Then
                    err_num = 11
                End If
            Next j
            If err_num > 0 Then Exit Function

            Select Case i
                Case 3
                    ' The fifth dimension is forced to 0 before RCS8.MembBH. The be formula below
                    ' also reads dhy(4), so that term drops out of be for code 3 as well.
                    dhy(4) = 0.0
                    RCS8.MembBH(dhy, ddt, 0.0)
                Case 13
                    ' With dhy(2) = 9, a dhy(0) of 18.1 passes and 18 fails. dhy(3) is optional,
                    ' but when it is above 0.1 it must exceed dhy(2) by at least 0.1.
                    If dhy(0) < 2.0 * dhy(2) + 0.1 Then
                        err_num = 11
                        Exit Function
                    End If
                    If dhy(3) > 0.1 And dhy(3) < dhy(2) + 0.1 Then
                        err_num = 11
                        Exit Function
                    End If
                    RCS8.MembBox(dhy, ddt)
                Case 14
                    ' With dhy(1) = 6 the smallest accepted dhy(0) is 12.1.
                    If dhy(0) < 2.0 * dhy(1) + 0.1 Then
                        err_num = 11
                        Exit Function
                    End If
                    RCS8.MembPipe(dhy, ddt)
            End Select
        End If

        ' *** データセット  ***
        sd(0) = datf1(2) + datf1(3)
        ' sd(0) is the summed axial force, sd(1) the moment and sd(2) the shear. sd(1) and sd(2)
        ' feed the design moment; sd(0) feeds the shear capacity and, through resf(10), GetMa.
        sd(1) = datf1(4)
        sd(2) = datf1(5)
        fl = stl_f(dati1(6))
        ' The thickness compared with 40 is dhy(3) for codes 3 and 6, dhy(2) for 13 and dhy(1) for
        ' 14. Codes 0 to 2 always use stl_f.
        If (i = 3 Or dati2(0) = 6) And dhy(3) > 40 Then    ' BOX、リップ溝形鋼
            fl = stl_40(dati1(6))
        ElseIf i = 13 And dhy(2) > 40 Then  ' ボックス
            fl = stl_40(dati1(6))
        ElseIf i = 14 And dhy(1) > 40 Then ' 鋼管
            fl = stl_40(dati1(6))
        End If
        ' fl multiplies ddt(0) into resf(0), and ddt(3) with a further 0.01 into sMo in resf(1).
        fl = 0.1 * fl

        ' ********** 計算  ***********

        resf(0) = ddt(0) * fl

        ' ********** 柱の降伏曲げ sMo  ***********
        resf(1) = 0.01 * ddt(3) * fl

        ' ********** アンカーボルトの引張耐力  ***********
        pi2 = 0.75 * dati1(3)
        ' Uses the total bolt count dati1(1). Example: 4 bolts of 24 give a0 ≈ 1809.6; with F =
        ' 235, pi2 = 176.25, resf(2) ≈ 318.9, and at spacing 300 resf(4) ≈ 23.9.
        a0 = dati1(1) * Math.PI * dati1(2) * dati1(2) / 4.0
        resf(2) = 0.001 * a0 * pi2
        resf(4) = 0.000001 * a0 * pi2 * datf1(9) / 4.0

        ' ********** ベースプレート下面の圧縮耐力  ***********
        pi = datf1(15) * 2.0 / 3.0
        ' pi, two thirds of Fc, is reused as the base of fB and passed to GetMa as fc. With Fc 24
        ' and a 500 x 500 plate, pi = 16 and resf(3) = 4000.
        mt = datf1(7) * datf1(8)
        resf(3) = 0.001 * mt * pi

        ' ********** 有効幅 be  ***********
        If dati2(0) <> 4 And dati2(0) <> 5 Then
            ' be depends on the original code, not on i, so code 6 takes this first formula with
            ' its own dhy(2) to dhy(4).
            resf(5) = dhy(2) + 2.0 * (dhy(3) + dhy(4))
        ElseIf dati2(0) = 4 Then
            resf(5) = 3.6 * dhy(2)
        ElseIf dati2(0) = 5 Then
            resf(5) = 0.4 * dhy(0)
        End If

        ' ********** 支圧強度 fB  ***********
        a0 = bar_at(dati1(7))
        ' a0 and argai are reused here for the hoop bar area and hoop strength. The bolt values
        ' already sit in resf(2) and resf(4), so this block must stay after them. bar_si is read
        ' at the odd index 2·dati1(8)+1 for the first three grades, e.g. dati1(8) = 1 reads
        ' bar_si(3) = 345, and at bar_si(10) for the fourth grade.
        If dati1(8) = 3 Then
            argai = bar_si(10)
        Else
            argai = bar_si(2 * dati1(8) + 1)
        End If
        ' Width 800 and be 200 give sqrt(4) = 2 and, with pi = 16, fB = 32. A be of 0 makes the
        ' quotient infinite, and the cap then yields 12.
        bas = Math.Sqrt(datf1(0) / resf(5))
        If bas > 12.0 Then bas = 12.0
        resf(6) = bas * pi

        If dati1(5) = 1 Then    ' 側柱の場合
            ' Only when dati1(5) = 1 is fB capped by the hoops. D13 (127), strength 345, pitch 100
            ' and be 200 give 4.38, which then replaces 32.
            bas = 2.0 * a0 * argai / dati1(4) / resf(5)
            If resf(6) > bas Then
                resf(6) = bas
            End If
        End If

        ' ********** 設計曲げ  ***********
        bas = datf1(10)
        ' tB is 1000 times the shear and tD = be·fB, so tB/tD is the length compared with bh.
        tB = 1000.0 * sd(2)
        tD = resf(5) * resf(6)
        ' This limit is the value stored in resf(12) and printed in the embedment check; tB =
        ' 200000 with tD = 876 gives about 228.
        If bas > tB / tD Then
            ' Above the limit, the scaled sMo is added to the moment, a negative total is clipped
            ' to 0, and resf(11) keeps its 0.
            sMo = tB * bas / 2.0 - tD / 4.0 * (bas * bas - tB * tB / (tD * tD))

            resf(9) = sd(1) + 0.000001 * sMo
            If resf(9) < 0.0 Then resf(9) = 0.0
        Else
            ' At or below the limit, the absolute value of the sum is kept, and only here does
            ' resf(11) receive the design shear that the reports compare with resf(8).
            sMo = tB * bas - tD * bas * bas / 4.0

            resf(9) = Math.Abs(sd(1) + 0.000001 * sMo)
            resf(11) = sd(2)
        End If
        ' resf(10) carries the summed axial force into GetMa as nd.
        resf(10) = sd(0)
        resf(12) = tB / tD

        ' *** 許容曲げ ***
        resf(7) = GetMa(datf1(7), datf1(8), pi, resf(2), resf(4), resf(3), resf(10))

        '   許容せん断力
        If sd(0) > 0.1 Then resf(8) = 0.4 * sd(0)
        ' With N = 500 and resf(2) = 318.9, the shear capacity is 200 + 79.7 = 279.7.
        resf(8) = resf(8) + 0.25 * resf(2)

        '   柱の降伏曲げに対して必要な埋込み長さ
        bas = 10000.0 * resf(1)
        ' Reuses bas, argai and tD, with tD recomputed from the final be and fB. The clear height
        ' datf1(6) is at least 0.1 after the checks above.
        argai = 200000.0 * resf(1) / (1000.0 * datf1(6))
        tD = resf(5) * resf(6)
        ' Takes the positive root, then multiplies it by 10.
        resf(13) = argai / tD + Math.Sqrt(2.0 * argai * argai / tD / tD + 4.0 * bas / tD)
        resf(13) = resf(13) * 10.0

        ' 1 is returned only after every check passed and all results were set.
        DoCalc = 1
    End Function

    ' *********************************************************
    '	関数名	：GetMa
    '
    '	処理内容：許容曲げモーメントの計算
    '
    '	Parameter	：b     (  I) 幅
    '				  d     (  I) せい
    '				  fc    (  I) 許容圧縮応力度
    '				  ant   (  I) 引張耐力
    '				  am0   (  I) 曲げ耐力
    '				  bnc   (  I) 圧縮耐力
    '				  nd    (  I) 軸力
    '	戻り値	：許容曲げモーメント
    ' *********************************************************
    Private Function GetMa(ByVal b As Double, ByVal d As Double, ByVal fc As Double, _
        ByVal ant As Double, ByVal am0 As Double, ByVal bnc As Double, _
        ByVal nd As Double) As Double

        ' nd falls into one of five ranges bounded by −ant, −ant/2, bnc and bnc + ant/2. cm starts
        ' at 0, so nd at or below −ant returns 0.
        Dim cm, pc As Single
        Dim pd1, cm0 As Single

        cm = 0
        ' At or above bnc + ant/2 the moment is 0; between bnc and that bound it falls linearly
        ' from am0 to 0.
        If nd > ant / 2.0 + bnc Then
            cm = 0
        ElseIf nd > bnc Then
            cm = am0 * (ant / 2.0 + bnc - nd) / (ant / 2.0)
        ElseIf nd > -ant / 2.0 Then
            ' In this range pc = (nd + ant/2)/bnc. Both formulas give b·d²·fc/12 at pc = 0.5, and
            ' the concrete part is scaled by 1e-6 before am0 is added.
            pd1 = CSng(nd + ant / 2.0)
            pc = CSng(pd1 / bnc)
            ' With b = d = 500, fc = 16, ant = 318.9, bnc = 4000, nd = 500 and am0 = 23.9: pc ≈
            ' 0.165, cm0 ≈ 1.286e8, result ≈ 152.5.
            If pc < 0.5 Then
                cm0 = CSng(pc * (3.0 / 4.0 - pc) * 2 * b * d * d * fc / 3.0)
            Else
                cm0 = CSng((1.0 - pc) * b * d * d * fc / 6.0)
            End If
            cm = 0.000001 * cm0 + am0
        ElseIf nd > -ant Then
            ' Between −ant and −ant/2 the moment rises linearly from 0 to am0.
            cm = am0 * (nd + ant) / (ant / 2)
        End If

        ' The result is built in Single and widened to Double on return.
        Return cm
    End Function

    ' *********************************************************
    '   関数名  : PrintData
    '
    '   処理内容:  印字処理
    '   変数    ：g       (  I) 描画先
    ' *********************************************************
    Sub PrintData(g As System.Drawing.Graphics)
        Dim p(4) As Double
        Dim rad(6) As Double
        Dim s(3) As String
        Dim i As Integer
        Dim f As New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        Dim xp As Single

        ' *** １．基本データ ***
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        '   タイトルを印字
        RCS8.PrintTitle(g, title, 0)

        RCS8.PrintBox(g, 0.0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        '   鉄骨柱
        xp = 0.0
        ' Maps 4 to 13, 5 to 14 and 6 to 15 for RCS8.PrintSteelMemb, unlike DoCalc, where 6
        ' becomes 0. A code outside 0 to 6 leaves i at its default 0.
        Select Case dati2(0)
            Case 0, 1, 2, 3 ' H,Tee，溝形鋼，山形鋼
                i = dati2(0)
            Case 4  ' 冷間ロール成形角形鋼
                i = 13
            Case 5  ' 一般構造用角型鋼
                i = 14
            Case 6  ' 角形鋼板
                i = 15
        End Select
        s(0) = RCS8.PrintSteelMemb(i, datf2, -1, "")
        s(1) = ", 内のり高さ " + datf1(6).ToString("##0.00") + "m"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, "鉄骨柱：" + s(0) + s(1))

        '   ベースプレート
        s(0) = "ベースプレート：幅 " + datf1(7).ToString("####0") _
            + " x せい " + datf1(8).ToString("####0") + "mm"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, s(0))

        s(0) = "アンカーボルト：" & dati1(1) & "-" _
            & dati1(2) & "φ"
        s(1) = ", アンカーボルトの間隔 " + datf1(9).ToString("####0") + "mm"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, s(0) + s(1))

        ' *** コンクリート柱 ***
        s(0) = "幅 " + datf1(0).ToString("###0") + " x せい " _
            + datf1(1).ToString("###0") + "mm"

        ' 0 prints as a middle column and any other value as a side column, but the hoop text
        ' appears only for exactly 1.
        If dati1(5) = 0 Then
            s(1) = " ( 中柱 )"
        Else
            s(1) = " ( 側柱 )"
        End If

        If dati1(5) = 1 Then
            s(2) = ", HOOP " + bar_d_c(dati1(7)) + "@" + CStr(dati1(4))
        Else
            s(2) = ""
        End If
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, "コンクリート柱：" + s(0) + s(1) + s(2))

        '   設計応力
        s(0) = "N = " + RCS8.FloatToStr(datf1(2) + datf1(3), 0) + "kN"
        s(1) = ", M = " + RCS8.FloatToStr(datf1(4), 0) + "kN･m"
        s(2) = ", Q = " + RCS8.FloatToStr(datf1(5), 0) + "kN"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, "設計応力：" + s(0) + s(1) + s(2))

        ' *** 材料データ  ***
        If dati2(0) = 4 And (dati1(6) = 0 Or dati1(6) = 2) Then
            ' 冷間ロール成形角形鋼
            If dati1(6) = 0 Then
                ' Codes 4 and 5 with steel index 0 or 2 print their own grade names instead of
                ' stl_c; WriteXml applies the same rule.
                s(0) = "STKR400"
            Else
                s(0) = "STKR490"
            End If
        ElseIf dati2(0) = 5 And (dati1(6) = 0 Or dati1(6) = 2) Then
            ' 一般構造用角形鋼
            If dati1(6) = 0 Then
                s(0) = "STK400"
            Else
                s(0) = "STK490"
            End If
        Else
            s(0) = stl_c(dati1(6))
        End If

        s(0) = "鋼材 " + s(0)
        s(1) = ", コンクリート Fc" + datf1(15).ToString("###0")
        s(2) = ", アンカーボルトF値 " + CStr(dati1(3)) + "N/mm2"

        If dati1(5) = 1 Then
            s(3) = ", HOOP " + bar_m_c(dati1(8))
        Else
            s(3) = ""
        End If
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, "使用材料：" + s(0) + s(1) + s(2) + s(3))

        '   #### 埋込み長さの判定 #####
        s(0) = "bh = " + datf1(10).ToString("######0") + "mm"
        ' The sign is '>' only when the left value is strictly greater, so equal values print '<'.
        If datf1(10) > resf(12) Then
            s(0) = s(0) + " > "
        Else
            s(0) = s(0) + " < "
        End If
        s(1) = "sQd/( be･fB ) = " + resf(12).ToString("######0")
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "埋込み長さの判定 ", 23, _
            s(0) + s(1))

        s(0) = "( sMo = " + resf(1).ToString("#####0") + "kN･m"
        s(1) = ", be = " + resf(5).ToString("######0") + "mm"
        s(2) = ", fB = " + resf(6).ToString("#####0.0") + "N/mm2 )"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 20, s(0) + s(1) + s(2))

        '   #### ベースプレート下面の曲げ耐力 ####
        s(0) = resf(7).ToString("#####0") + "kN･m"
        s(1) = "設計曲げ MS = " + resf(9).ToString("#####0")

        If resf(7) > resf(9) Then
            s(0) = s(0) + " > "
        Else
            s(0) = s(0) + " < "
        End If
        RCS8.Print_1(g, f, RCS8.Inc(xp), 5, "ベースプレート下面の曲げ耐力  " + s(0) + s(1))

        '   #### ベースプレート下面のせん断耐力 ####
        s(0) = resf(8).ToString("#####0") + "kN"
        ' resf(11) is 0 whenever DoCalc took the bh > tB/tD branch, so this line then shows a
        ' design shear of 0.
        s(1) = "設計せん断力 QS = " + resf(11).ToString("#####0")

        If resf(8) > resf(11) Then
            s(0) = s(0) + " > "
        Else
            s(0) = s(0) + " < "
        End If

        RCS8.Print_1(g, f, RCS8.Inc(xp), 5, "ベースプレート下面のせん断耐力  " + s(0) + s(1))

        ' #### 参考値 ####
        s(0) = "参考値  柱の両端降伏時に設計曲げを0にするために必要な埋込み長さ "
        s(0) = s(0) + resf(13).ToString("####0") + "mm"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 5, s(0))
        ' Only the font is disposed; g is left for the caller.
        f.Dispose()
    End Sub


    ' *********************************************************
    '   関数名  : WriteXml
    '
    '   処理内容:  XMLファイルに書き込む
    '   変数    ：sw      (  I) 出力先
    ' *********************************************************
    Sub WriteXml(sw As System.IO.StreamWriter)
        Dim p(4) As Single
        Dim r(6) As Single
        Dim ar As String
        Dim ir As Integer
        Dim Tmp As String
        Dim i As Integer

        ' Element names match the cases in ReadXml. Member, plate, bolt and concrete values sit
        ' inside their group tags, and forces and results follow after the groups.
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)

        ' *** ＜鉄骨柱＞ ***
        XmlMod.PutTagOpen(sw, "鉄骨柱", "", 1)
        Select Case dati2(0)
            Case 0, 1, 2, 3 ' H,Tee，溝形鋼，山形鋼
                i = dati2(0)
            Case 4  ' 冷間ロール成形角形鋼
                i = 13
            Case 5  ' 一般構造用角型鋼
                i = 14
            Case 6  ' 角形鋼板
                i = 15
        End Select
        Tmp = RCS8.PrintSteelMemb(i, datf2, -1, "")

        ' The ID keeps the raw dati2(0) code, while the text comes from the remapped i.
        ar = XmlMod.MakeStrProp("ID", CStr(dati2(0)))
        XmlMod.PutElement(sw, "部材", ar, Tmp, 2, 0)


        If dati2(0) = 4 And (dati1(6) = 0 Or dati1(6) = 2) Then
            ' 冷間ロール成形角形鋼
            If dati1(6) = 0 Then
                Tmp = "STKR400"
            Else
                Tmp = "STKR490"
            End If
        ElseIf dati2(0) = 5 And (dati1(6) = 0 Or dati1(6) = 2) Then
            ' 一般構造用角形鋼
            If dati1(6) = 0 Then
                Tmp = "STK400"
            Else
                Tmp = "STK490"
            End If
        Else
            Tmp = stl_c(dati1(6))
        End If

        ' ReadXml restores dati1(6) from this ID, not from the grade name, so the STKR and STK
        ' names are for display.
        ar = XmlMod.MakeStrProp("ID", CStr(dati1(6)))
        XmlMod.PutElement(sw, "鉄骨材料", ar, Tmp, 2, 0)
        XmlMod.PutElement(sw, "Hd", "", datf1(6).ToString("###0.00"), 2, 0)
        XmlMod.PutTagClose(sw, "鉄骨柱", 1)

        ' *** ベースプレート ***
        XmlMod.PutTagOpen(sw, "ベースプレート", "", 1)
        XmlMod.PutElement(sw, "B", "", datf1(7).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "D", "", datf1(8).ToString("#####0"), 2, 0)
        XmlMod.PutTagClose(sw, "ベースプレート", 1)

        ' *** アンカーボルト ***
        XmlMod.PutTagOpen(sw, "アンカーボルト", "", 1)
        XmlMod.PutElement(sw, "間隔", "", datf1(9).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "引張側の本数", "", CStr(dati1(0)), 2, 0)
        XmlMod.PutElement(sw, "全本数", "", CStr(dati1(1)), 2, 0)
        XmlMod.PutElement(sw, "径", "", CStr(dati1(2)), 2, 0)
        XmlMod.PutElement(sw, "F", "", CStr(dati1(3)), 2, 0)
        XmlMod.PutTagClose(sw, "アンカーボルト", 1)

        ' *** コンクリート柱 ***
        XmlMod.PutTagOpen(sw, "コンクリート柱", "", 1)
        XmlMod.PutElement(sw, "B", "", datf1(0).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "D", "", datf1(1).ToString("#####0"), 2, 0)
        XmlMod.PutElement(sw, "コンクリート材料", "", "Fc" + datf1(15).ToString("#####0"), 2, 0)

        ' Hoop size and material are written only when dati1(5) = 1.
        If dati1(5) = 1 Then
            Tmp = bar_d_c(dati1(7)) & "@" & dati1(4)
            XmlMod.PutElement(sw, "HOOP", "", Tmp, 2, 0)

            ar = XmlMod.MakeStrProp("ID", CStr(dati1(8)))
            XmlMod.PutElement(sw, "HOOP筋材料", ar, bar_m_c(dati1(8)), 2, 0)
        End If

        If dati1(5) = 0 Then
            Tmp = "中柱"
        Else
            Tmp = "側柱"
        End If
        ar = XmlMod.MakeStrProp("ID", CStr(dati1(5)))
        XmlMod.PutElement(sw, "種別", ar, Tmp, 2, 0)
        XmlMod.PutTagClose(sw, "コンクリート柱", 1)

        ' *** 設計応力 ***
        XmlMod.PutElement(sw, "NL", "", datf1(2).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "NE", "", datf1(3).ToString("#####0"), 1, 0)
        ' NS and every result element from sM0 on have no case in ReadXml, so they are not loaded
        ' back.
        XmlMod.PutElement(sw, "NS", "", (datf1(2) + datf1(3)).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "MS", "", datf1(4).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "QS", "", datf1(5).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "bh", "", datf1(10).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "sM0", "", resf(1).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "be", "", resf(5).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "fB", "", resf(6).ToString("#####0.0"), 1, 0)
        XmlMod.PutElement(sw, "必要埋込み長さ", "", resf(13).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "判定値", "", resf(12).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "許容M", "", resf(7).ToString("#####0"), 1, 0)

        ' Status is 1 only when the allowable value strictly exceeds the design value, the same
        ' test PrintData uses for its sign.
        If resf(7) > resf(9) Then
            ir = 1
        Else
            ir = 0
        End If
        ar = XmlMod.MakeStrProp("Status", CStr(ir))
        XmlMod.PutElement(sw, "設計M", ar, resf(9).ToString("#####0"), 1, 0)

        XmlMod.PutElement(sw, "許容Q", "", resf(8).ToString("#####0"), 1, 0)

        If resf(8) > resf(11) Then
            ir = 1
        Else
            ir = 0
        End If
        ar = XmlMod.MakeStrProp("Status", CStr(ir))
        XmlMod.PutElement(sw, "設計Q", ar, resf(11).ToString("#####0"), 1, 0)
    End Sub

    ' *********************************************************
    '   関数名  : ReadXml
    '
    '   処理内容: XMLファイルを読む
    '   変数    ：reader
    '   戻り値  :  1   正常終了
    '              0   エラー
    ' *********************************************************
    Function ReadXml(reader As System.Xml.XmlTextReader) As Integer
        Dim Fc, k, n As Integer
        Dim sElement As String
        Dim sVal As String

        '   データタグから部材タグへの変換（角形鋼管、ボックス形鋼）
        Dim mtag() As Integer = New Integer() {0, 1, 2, 3, 0, 0, 0, 0, 0, 0, 0, 0, 0, 4, 5, 6}
        ' ms tracks the open group: 1 steel column, 2 base plate, 3 anchor bolts, 4 concrete
        ' column, 0 outside. It decides whether the shared names B and D go to the plate or the
        ' column.
        Dim ms As Integer = 0

        sElement = ""
        Try
            Do While reader.Read()
                ' sElement keeps the last start-tag name, so each text node is assigned to the
                ' element it follows.
                If reader.NodeType() = XmlNodeType.Element Then
                    ' *** 要素の時 ***

                    sElement = reader.Name
                    Select Case sElement
                        Case "鉄骨柱"
                            ms = 1
                        Case "ベースプレート"
                            ms = 2
                        Case "アンカーボルト"
                            ms = 3
                        Case "コンクリート柱"
                            ms = 4
                        Case "鉄骨材料"
                            ' The grade index is taken from the ID attribute in whichever group
                            ' the element appears.
                            dati1(6) = XmlMod.GetIntAttr(reader, "ID")
                        Case "種別"
                            If ms = 4 Then dati1(5) = XmlMod.GetIntAttr(reader, "ID")
                    End Select
                ElseIf reader.NodeType() = XmlNodeType.Text Then
                    ' *** テキストだった場合 ***

                    ' 各パラメータに書き込む
                    sVal = reader.Value
                    Select Case sElement
                        Case "Name"
                            title = sVal
                        Case "部材"
                            If ms = 1 Then
                                Call XmlMod.SetMembIndex(sVal, shape_index, shape_list, n, k, datf2)
                                ' mtag turns shape code n back into a dati2(0) code: 13 gives 4,
                                ' 14 gives 5, 15 gives 6, and any n from 4 to 12 gives 0. An n
                                ' outside 0 to 15 throws and ends in the Catch.
                                dati2(0) = mtag(n)
                                dati2(3) = k
                            End If
                        Case "Hd"
                            If ms = 1 Then datf1(6) = RCS8.StrToFloat(sVal)
                        Case "B"
                            If ms = 2 Then
                                datf1(7) = RCS8.StrToFloat(sVal)
                            ElseIf ms = 4 Then
                                datf1(0) = RCS8.StrToFloat(sVal)
                            End If
                        Case "D"
                            If ms = 2 Then
                                datf1(8) = RCS8.StrToFloat(sVal)
                            ElseIf ms = 4 Then
                                datf1(1) = RCS8.StrToFloat(sVal)
                            End If
                        Case "間隔"
                            If ms = 3 Then datf1(9) = RCS8.StrToFloat(sVal)
                        Case "引張側の本数"
                            If ms = 3 Then dati1(0) = RCS8.StrToInt(sVal)
                        Case "全本数"
                            If ms = 3 Then dati1(1) = RCS8.StrToInt(sVal)
                        Case "径"
                            If ms = 3 Then dati1(2) = RCS8.StrToInt(sVal)
                        Case "F"
                            If ms = 3 Then dati1(3) = RCS8.StrToInt(sVal)
                        Case "コンクリート材料"
                            If ms = 4 Then
                                ' Fc is the same local later passed to SetBarData2 for HOOP, so
                                ' whatever this call leaves in it reaches that call; WriteXml
                                ' writes コンクリート材料 first.
                                Call XmlMod.SetConcreteData(sVal, Fc, datf1(15))
                            End If
                        Case "HOOP"
                            If ms = 4 Then Call XmlMod.SetBarData2(sVal, bar_d_c, 10, Fc, dati1(7), dati1(4))
                        Case "HOOP筋材料"
                            If ms = 4 Then dati1(8) = RCS8.GetListIndex(sVal, bar_m_c, 2)
                        Case "NL"
                            ' Forces and bh are taken whatever group is open.
                            datf1(2) = RCS8.StrToFloat(sVal)
                        Case "NE"
                            datf1(3) = RCS8.StrToFloat(sVal)
                        Case "MS"
                            datf1(4) = RCS8.StrToFloat(sVal)
                        Case "QS"
                            datf1(5) = RCS8.StrToFloat(sVal)
                        Case "bh"
                            datf1(10) = RCS8.StrToFloat(sVal)
                    End Select
                ElseIf reader.NodeType() = XmlNodeType.EndElement Then
                    ' *** 終了タグの場合 ***

                    Select Case reader.Name
                        ' Closing a group resets ms, so B or D text outside any group is ignored.
                        Case "鉄骨柱", "ベースプレート", "アンカーボルト", "コンクリート柱"
                            ms = 0
                        Case "Record"
                            ' Only the end of a Record element reports success, and reading stops
                            ' there.
                            Return 1
                    End Select
                End If
            Loop
        Catch
            ' XMLデータでない
            Return 0
        End Try

        ' Input that ends without a closing Record returns 0, as does any exception caught above.
        ' Values read before that point stay in the module arrays.
        Return 0
    End Function
End Module
