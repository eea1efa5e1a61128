' Holds the input, result and bar-material tables for the design of a beam with walls above and
' below it, and runs the check against them. Main checks the user and opens frmMain. ReadXml or
' the form fills datf, dati, kei_mat and bar_ft. DoCalc then validates the input and fills resf.
' PrintData and WriteXml read resf back. All of these routines share the public arrays. DoCalc
' sets dati(20) to 1 only on success, and WriteXml writes the result section only when that flag
' is set. DoCalc expects kei_mat and bar_ft to hold material data before it is called.
Option Strict Off
Option Explicit On
Imports System.Xml

Module modMain
    '
    '   モジュール変数
    '
    Public Const JOB_NAME As String = "壁付き梁の設計"
    ''' <summary>
    ''' Both IDs are passed to SetUserInfo at start-up; if it returns False the program exits before
    ''' any form opens.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 1 '科目ID
    Public Const JOB_ID2 As Integer = 23 '問題ID

    '
    '   配列定数
    Public Const A_DATF As Integer = 19   '入力用実数データ配列
    Public Const A_DATI As Integer = 27   '入力用整数データ配列
    Public Const A_RESF As Integer = 59   '計算結果用配列
    ''' <summary>
    ''' kei_mat runs 0 to 10, one slot per entry of bar_d_c, and WriteXml's material loop uses the
    ''' same bound.
    ''' </summary>
    Public Const A_KEI_MAT As Integer = 10   '鉄筋材料定数の最大

    ''' <summary>
    ''' hi_bar holds the user-defined stirrup. Index 0 replaces the table width in CalcDt, index 1
    ''' times 100 gives the stirrup area, index 3 gives its strength, and indexes 4 and 5 are
    ''' percent bounds on pw.
    ''' </summary>
    Public Const A_HI_BAR As Integer = 7    '仮定部材用

    '   対象とする主筋の種類数
    Public Const MAX_BAR_LIST As Integer = 10

    '
    '   定数データ
    '
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' Bar sizes 0 to 10. The same index selects bar_at, kei_mat and the bd1/bd2 tables in CalcDt.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    ''' <summary>
    ''' Area of one bar, parallel to bar_d_c; for example D22 (index 4) gives 387.
    ''' </summary>
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340} ' (mm2)
    ''' <summary>
    ''' Wall vertical bar kinds, indexed by dati(10). Entries are padded with leading spaces, which
    ''' PrintData and WriteXml remove with Trim.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "   D22", "   D25"} '壁縦筋

    '
    '   計算変数
    Public bar_ft(3, 2) As Double
    ''' <summary>
    ''' Filled by SetKeiFt for the nine wall bar kinds (rows 0 to 8), with the same column meaning
    ''' as bar_ft.
    ''' </summary>
    Public kei_ft(9, 2) As Double
    ''' <summary>
    ''' Slots used: 0 B, 1 D, 2 upper wall length, 3 lower wall length, 4 wall thickness, 6 ML, 7
    ''' QL, 8 ME, 9 QE, 10 shear factor, 11 concrete strength, 12 cover passed to CalcDt.
    ''' </summary>
    Public datf(A_DATF) As Double     '入力用実データ
    ''' <summary>
    ''' Slots used: 0/1 top bar counts in two layers, 2/3 bottom bar counts, 4 main bar size, 5/6/7
    ''' stirrup count/size/spacing, 10/11 wall bar kind/spacing, 13 wall layers (0 = double),
    ''' 14/15/16 wall bending bar counts and size, 18 concrete kind, 20 result-valid flag, 21
    ''' custom-stirrup flag, 22 wall bar size for the material label.
    ''' </summary>
    Public dati(A_DATI) As Integer    '入力用整数データ
    Public resf(A_RESF) As Double     '計算結果
    ''' <summary>
    ''' Indexed by bar size. Each value is a row in bar_ft and an index into bar_m_c.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer  '鉄筋材料番号
    ''' <summary>
    ''' An empty name with dati(6) above MAX_BAR_LIST makes DoCalc report error 8.
    ''' </summary>
    Public hi_bar_name As String
    Public hi_bar(A_HI_BAR) As Double
    '
    '   印刷用変数
    Public title As String
    '
    '   エラーメセージ
    Public err_num As Integer = -1
    '
    '   メインエントリーポイント
    '
    <STAThread()> _
    Public Sub Main()
        ' If SetUserInfo refuses, the program ends before the form is created.
        If Not SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.Exit()
            Exit Sub
        End If

        System.Windows.Forms.Application.EnableVisualStyles()
        ' Run blocks until the main form closes.
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

    '*****************************************
    '
    '       計算を行う
    '
    '   戻り値　1:正常終了
    '           0:エラー
    '
    '*****************************************
    Public Function DoCalc() As Integer
        ' Wall bar area for each kei entry. The mixed kinds use the mean of their two sizes, for
        ' example 99 = (71 + 127) / 2 for D10/D13, and 243 = (199 + 287) / 2.
        Dim at() As Double = {71D, 99D, 127D, 163D, 199D, 243D, 287D, 387D, 507D}

        ' Scratch values, reused first for section area and moment, then for CalcDt outputs, wall
        ' layer factor and pw bounds.
        Dim ma1, ma2, ma3 As Double
        Dim ll As Double

        Dim i As Integer
        ' Each flag is set from whether the wall length is at least 0.1 mm.
        Dim b_up, b_dw As Boolean ' True: 上(下)の壁あり
        Dim p_ts As Double
        Dim p_ws As Double
        Dim we As Double

        Dim mdl As Double
        Dim fs(1), f(1) As Double
        Dim ftj(1, 1) As Double
        Dim ftj_i As Integer

        ' 初期設定
        err_num = 0
        ' All results are cleared first, so a run that stops on an error prints zeros rather than
        ' values left from an earlier run.
        For i = 0 To A_RESF
            resf(i) = 0.0#
        Next
        ' The result-valid flag is cleared here and set again only at the end of a full run, so
        ' WriteXml omits results after any error.
        dati(20) = 0
        dati(21) = 0

        ' 入力チェック

        If datF(4) < 0.1 Then
            ' A zero wall thickness stops at once and would later divide by zero. The function
            ' value stays at its default of 0, as it does on every error path.
            err_num = 1
            Exit Function
        End If

        ' The ElseIf chain records only the first failing check. Error 7 means neither wall has a
        ' length.
        If datF(4) < 100 Then
            err_num = 2
        ElseIf datF(0) < 0.1 Then
            err_num = 3
        ElseIf datF(1) < 0.1 Then
            err_num = 4
        ElseIf datF(11) < 0.1 Then
            err_num = 5
        ElseIf datF(10) < 0.99 Then
            err_num = 6
        ElseIf datF(2) < 0.1 And datF(3) < 0.1 Then
            err_num = 7
        End If
        ' A custom stirrup always sets the dati(21) flag. Error 8 overwrites any code set above.
        If dati(6) > MAX_BAR_LIST Then
            dati(21) = 1
            If hi_bar_name = "" Then
                err_num = 8
            End If
        End If
        '
        '   計算
        '
        If err_num <= 0 Then
            '   中心から全断面の図心までの距離 = resf(1) と断面の全せい(L)の計算
            resf(0) = datf(1) + datf(2) + datf(3)
            ' ma1 is the total section area, B·D plus t times both wall lengths. ma2 is the first
            ' moment of the walls about the beam centre, positive toward the lower wall. Example:
            ' B=400, D=800, t=200, upper wall 1000, no lower wall gives ma1=520000 and
            ' ma2=-360000000.
            ma1 = datf(0) * datf(1) + datf(4) * (datf(2) + datf(3))
            ma2 = datf(4) * datf(3) * (datf(3) + datf(1))
            ma2 = ma2 - datf(4) * datf(2) * (datf(2) + datf(1))
            ' e is the centroid offset from the beam centre, positive toward the upper wall. The
            ' example gives 180000000/520000 ≈ 346.
            resf(1) = (-0.5R * ma2) / ma1
            ' resf(2) is the distance from the bottom edge to the centroid and resf(3) from the
            ' top edge. The example gives 0+400+346=746 and 1800-746=1054.
            resf(2) = datf(3) + 0.5R * datf(1) + resf(1)
            resf(3) = resf(0) - resf(2)

            ' 梁の上端筋の位置
            CalcDt(dati(0), dati(1), dati(4), dati(6), datF(12), ma1, ma2, ma3)
            ' A bar distance deeper than the beam itself is reported as error 9. The jump skips
            ' the rest, so dati(20) stays 0.
            If ma1 > datf(1) Or ma2 > datf(1) Then
                err_num = 9
                GoTo rewrite_f
            End If
            resf(4) = ma2 : resf(5) = ma1
            ' 梁の下端筋の位置
            CalcDt(dati(2), dati(3), dati(4), dati(6), datF(12), ma1, ma2, ma3)
            If ma1 > datf(1) Or ma2 > datf(1) Then
                err_num = 9
                GoTo rewrite_f
            End If
            resf(6) = ma2 : resf(7) = ma1
            ' 壁縦筋の径
            Select Case dati(10)
                Case 1, 2 : i = 1 ' D13
                Case 3, 4 : i = 2 ' D16
                Case 5, 6 : i = 3 ' D19
                Case 7 : i = 4 ' D22
                Case 8 : i = 5 ' D25
                Case Else : i = 0 ' D10
            End Select
            ' 壁の曲げ補強筋の位置
            CalcDt(dati(14), dati(15), dati(16), i, datF(12), ma1, ma2, ma3)
            resf(8) = ma2 : resf(9) = ma1

            If datf(2) < 0.1 Then
                b_up = False
            Else
                b_up = True
            End If
            If datf(3) < 0.1 Then
                b_dw = False
            Else
                b_dw = True
            End If
            ' 有効せい de, dt
            If b_up Then
                resf(10) = resf(0) - resf(8)
                resf(11) = resf(0) - resf(9)
            Else
                resf(10) = resf(0) - resf(4)
                resf(11) = resf(0) - resf(5)
            End If
            If b_dw Then
                resf(12) = resf(0) - resf(8)
                resf(13) = resf(0) - resf(9)
            Else
                resf(12) = resf(0) - resf(6)
                resf(13) = resf(0) - resf(7)
            End If

            ' 中立軸の位置 xn
            resf(14) = (resf(0) - resf(3)) * 2.0# / 3.0#
            resf(15) = (resf(0) - resf(2)) * 2.0# / 3.0#

            '   fs/fc
            fs(0) = datf(11) / 3.0R
            fs(1) = 2.0 * fs(0)

            ' コンクリートの圧縮強度によるヤング係数比
            If datf(11) < 27.1 Then
                mdl = 15.0R
            ElseIf datf(11) < 36.1 Then
                mdl = 13.0R
            ElseIf datf(11) < 48.1 Then
                mdl = 11.0R
            Else
                mdl = 9.0R
            End If
            '   鉄筋の許容引張応力度を求める
            SetKeiFt()
            '   主筋と曲げ補強筋の許容引張応力度
            For i = 0 To 1
                ftj(0, i) = bar_ft(kei_mat(dati(4)), i)
                ftj(1, i) = bar_ft(kei_mat(dati(16)), i)
            Next
            ' The tension steel area is the bar area times the total count in both layers; for
            ' example 4/2-D22 gives 387·6 = 2322.
            If b_up Then
                ma2 = bar_at(dati(16)) * (dati(14) + dati(15))
                ftj_i = 1
            Else
                ma2 = bar_at(dati(4)) * (dati(0) + dati(1))
                ftj_i = 0
            End If
            ' The long-term top-tension capacity goes to resf(16..18). WriteXml reads the four
            ' cases back in steps of 5 starting at resf(16).
            CalcMa(fs(0), ftj(ftj_i, 0), mdl, ma2, resf(14), resf(10), resf(11), _
                resf(16), resf(17), resf(18))
            ' A positive ML is treated as top tension. The ratio demand/capacity is stored only
            ' when such a moment exists, and PrintData compares it with 1.
            If datF(6) > 0.1 Then
                resf(19) = datF(6)
                resf(20) = resf(19) / resf(18)
            End If

            CalcMa(fs(1), ftj(ftj_i, 1), mdl, ma2, resf(14), resf(10), resf(11), _
               resf(26), resf(27), resf(28))
            ' The short-term top-tension demand adds ME to ML.
            If datF(6) + datF(8) > 0.1 Then
                resf(29) = datF(6) + datF(8)
                resf(30) = resf(29) / resf(28)
            End If

            If b_dw Then
                ma2 = bar_at(dati(16)) * (dati(14) + dati(15))
                ftj_i = 1
            Else
                ma2 = bar_at(dati(4)) * (dati(2) + dati(3))
                ftj_i = 0
            End If
            CalcMa(fs(0), ftj(ftj_i, 0), mdl, ma2, resf(15), resf(12), resf(13), _
                resf(21), resf(22), resf(23))
            ' A negative ML is bottom tension, so its magnitude becomes the demand.
            If datF(6) < -0.1 Then
                resf(24) = -datF(6)
                resf(25) = resf(24) / resf(23)
            End If

            CalcMa(fs(1), ftj(ftj_i, 1), mdl, ma2, resf(15), resf(12), resf(13), _
                resf(31), resf(32), resf(33))
            ' The short-term bottom demand is ME minus ML, so ME acts in both directions.
            If datF(8) - datF(6) > 0.1 Then
                resf(34) = datF(8) - datF(6)
                resf(35) = resf(34) / resf(33)
            End If
            '
            '   壁なしの梁のせん断 resf(36):QAL resf(37):QL 
            f(0) = RCS8.ConcreteFs(datF(11), dati(18))
            f(1) = 1.5R * f(0)
            ' QAL is t times L times f(0), with 0.001 converting N to kN. Example: 200·1800·0.7 =
            ' 252000 N gives 252 kN.
            resf(36) = datF(4) * (datF(1) + datF(2) + datF(3)) * f(0)
            resf(36) = 0.001R * resf(36)
            resf(37) = datF(7)
            resf(38) = resf(37) / resf(36)

            '   壁縦筋の鉄筋比 ps
            If dati(13) = 0 Then
                ma1 = 2.0#
            Else
                ma1 = 1.0#
            End If
            ' ps = layers·area/(t·spacing); double D13@200 in a 200 wall gives 2·127/40000 =
            ' 0.635%. resf(39) keeps the raw value and resf(40) is capped at 1.2%.
            resf(39) = ma1 * at(dati(10)) / (datF(4) * dati(11))
            resf(40) = resf(39)
            If resf(40) > 0.012 Then
                resf(40) = 0.012
            End If

            ' せん断検討用 計算
            resf(43) = datF(4) * (datF(1) + datF(2) + datF(3)) * f(1)
            resf(43) = 0.001R * resf(43)
            ' 長期でも壁筋の材料を使う
            p_ts = kei_ft(dati(10), 1) ' 標準の1.5R倍
            ' Qw uses only the two wall lengths, with 0.9 applied to them, and not the beam depth.
            resf(45) = resf(40) * datF(4) * 0.9R * (datF(2) + datF(3)) * p_ts
            resf(45) = 0.001R * resf(45)
            ' ll is the pw floor subtracted in the stirrup term, ma1 the pw cap, ma2 the stirrup
            ' set area and p_ts its short-term strength. A custom stirrup gives its bounds in
            ' percent, hence the 0.01.
            If dati(6) > MAX_BAR_LIST Then
                ll = 0.01R * hi_bar(4)
                ma1 = 0.01R * hi_bar(5)
                ma2 = 100.0R * dati(5) * hi_bar(1)
                p_ts = hi_bar(3)
            Else
                ll = 0.002R
                ma1 = 0.012R
                ma2 = dati(5) * bar_at(dati(6))
                p_ts = bar_ft(kei_mat(dati(6)), 1) ' 標準の1.5R倍
            End If
            ' pw = stirrup area/(B·spacing). For example, 2-D10@200 with B=400 gives 0.0018, which
            ' is raised to the 0.002 floor. The raw value stays in resf(41) and the clamped value
            ' goes to resf(42).
            resf(41) = ma2 / (datF(0) * dati(7))
            p_ws = resf(41)
            If p_ws > ma1 Then
                p_ws = ma1
            ElseIf p_ws < ll Then
                p_ws = ll
            End If
            we = 0.8R * datF(0) * datF(1)
            ' Qg = 0.001·0.8BD·(f(1) + 0.5·ft·(pw−ll)), so a pw at the floor leaves the concrete
            ' term alone.
            resf(46) = 0.001R * we * (f(1) + 0.5R * p_ts * (p_ws - ll))
            resf(42) = p_ws
            ' Q2 = Qw + Qg, and the short-term capacity resf(47) is the larger of Q1 and Q2.
            resf(44) = resf(45) + resf(46)
            If resf(43) > resf(44) Then
                resf(47) = resf(43)
            Else
                resf(47) = resf(44)
            End If
            ' The short-term shear demand is QL plus the factor times QE.
            resf(48) = datF(7) + datF(10) * datF(9)
            resf(49) = resf(48) / resf(47)

            ' dati(22) 壁縦筋の種類から鉄筋番号への読み替え
            Select Case dati(10)
                Case 2
                    dati(22) = 1
                Case 3
                    dati(22) = 1
                Case 4, 5 : dati(22) = 2
                Case 6 : dati(22) = 3
                Case 7 : dati(22) = 4
                Case 8 : dati(22) = 5
                Case Else : dati(22) = 0
            End Select
            ' The flag and the return value of 1 are reached only when no error path jumped out.
            dati(20) = 1
            DoCalc = 1
        End If
' Error 9 lands here with the function value still 0.
rewrite_f:
        Exit Function
    End Function
    '
    ' 曲げモーメントの計算 ft:鉄筋の許容引張応力度 at:鉄筋の断面積
    ' n:ヤング係数比で15、13、11、9をとる.
    ' maはkN･mに換算して返す
    '
    Private Sub CalcMa(ByVal fc As Double, ByVal ft As Double, ByVal n As Double, _
        ByVal at As Double, ByVal xn As Double, ByVal de As Double, ByVal dt As Double, _
        ByRef sc As Double, ByRef st As Double, ByRef ma As Double)
        ' c is the concrete stress when the steel reaches ft, from linear strain over de. It is
        ' capped at fc, and the steel stress st is then recomputed from sc over dt. Example:
        ' xn=400, de=1000, ft=195, n=15 gives c≈8.67, capped to 8; with dt=950, st = 15·8·550/400
        ' = 165.
        Dim c As Double = xn / (de - xn) * ft / n

        If c > fc Then
            sc = fc
        Else
            sc = c
        End If

        st = n * sc * (dt - xn) / xn

        ' The lever arm is dt − xn/3. Continuing the example with at=2322: 2322·165·816.7 ≈
        ' 312.9e6 N·mm, which becomes 312.9 kN·m after the 1e-6 factor.
        ma = at * st * (dt - xn / 3.0#)
        ma = 0.000001R * ma
    End Sub
    Private Sub SetKeiFt()
        ' For each of the nine wall kinds, bar1 and bar2 give its two bar sizes (the same size
        ' twice for single kinds). The smaller kei_mat index of the two picks the bar_ft row, so
        ' D10/D13 uses Min(kei_mat(0), kei_mat(1)).
        Dim bar1() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim bar2() As Integer = {0, 1, 1, 2, 2, 3, 3, 4, 5}
        Dim i, j As Integer
        Dim l, m, n As Integer
        For i = 0 To 8
            l = kei_mat(bar1(i))
            m = kei_mat(bar2(i))
            n = Math.Min(l, m)

            For j = 0 To 1
                kei_ft(i, j) = bar_ft(n, j)
            Next
        Next
    End Sub
    '
    '   配筋による有効せい
    '
    Private Sub CalcDt(ByVal n1 As Integer, ByVal n2 As Integer, _
        ByVal bar1 As Integer, ByVal bar2 As Integer, ByVal d0 As Double, _
        ByRef dt As Double, ByRef d1 As Double, ByRef d2 As Double)

        Dim db As Double
        ' Both tables are indexed like bar_d_c. bd2 equals the number in each bar name, and bd1 is
        ' the larger width used for spacing.
        Dim bd1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim bd2() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        ' A custom stirrup supplies its own width from hi_bar(0).
        If bar2 > MAX_BAR_LIST Then
            db = hi_bar(0)
        Else
            db = bd1(bar2)
        End If

        ' First-layer centre = cover + wrapping bar + half main bar; cover 40, D10 stirrup and D22
        ' main give 40+11+12.5 = 63.5.
        d1 = d0 + db + 0.5 * bd1(bar1)
        ' The clear gap is 1.5 times the nominal size but not below 31.25, so D22 gives 33 and the
        ' second layer sits at 63.5+33+25 = 121.5.
        d2 = 1.5 * bd2(bar1)
        If d2 < 31.25 Then d2 = 31.25R
        d2 = d1 + d2 + bd1(bar1)
        ' The group centroid is count-weighted, so 4/2 gives (4·63.5 + 2·121.5)/6 ≈ 82.8. With no
        ' second layer it is just the first layer.
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If

    End Sub
    '
    '   印刷の実行
    '
    Public Sub PrintData(ByVal g As Graphics)
        Dim ss(5) As String
        Dim s2 As Single
        Dim font1 As New Font(pr_font_name, pr_font_size1)
        ' The scale is reset before any drawing, and the frame spans the page below the title
        ' line.
        pr_scale_x = 1.0R : pr_scale_y = 1.0R
        PrintTitle(g, title, 0)
        PrintBox(g, 0.0R, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        '   入力データ部
        Dim description As String
        s2 = 2.0!
        ss(0) = "梁断面 B x D = " & FloatToStr(datf(0), 0) & " x " & _
            FloatToStr(datf(1), 0) & "mm"
        ' With Option Strict Off the integer count converts to text implicitly.
        description = dati(0)
        If dati(1) > 0 Then
            description &= "/" & dati(1)
        End If
        description &= "-" & bar_d_c(dati(4))
        ss(1) = ", 上端筋 " & description
        description = dati(2)
        If dati(3) > 0 Then
            description &= "/" & dati(3)
        End If
        description &= "-" & bar_d_c(dati(4))
        ss(2) = ", 下端筋 " & description
        description = dati(5) & "-"
        ' A stirrup index above the table prints the custom bar name instead.
        If dati(6) <= MAX_BAR_LIST Then
            description &= bar_d_c(dati(6))
        Else
            description &= hi_bar_name
        End If
        description &= "@" & dati(7)
        ss(3) = ", ST. " & description
        Print_1(g, font1, 1.0R, s2, ss(0) & ss(1) & ss(2) & ss(3))
        ss(0) = "上の壁の長さ " & datf(2).ToString("####0") & "mm"
        ss(1) = ", 下の壁の長さ " & datf(3).ToString("####0") & "mm"
        ss(2) = ", 壁厚 " & datf(4).ToString("####0") & "mm"
        Print_1(g, font1, 2.0R, s2, ss(0) & ss(1) & ss(2))

        If dati(13) = 0 Then
            description = "2-"
        Else
            description = "1-"
        End If
        ' Trim strips the padding stored in kei.
        description &= Trim(kei(dati(10))) & "@" & dati(11)
        ss(0) = "壁の配筋 縦筋 " & description

        description = dati(14) & "-" & bar_d_c(dati(16))
        ss(1) = ", 曲げ補強筋 " & description & "(1段目)"
        If dati(15) > 0 Then
            description = dati(15) & "-" & bar_d_c(dati(16))
            ss(1) = ss(1) & " + " & description & "(2段目)"
        End If
        Print_1(g, font1, 3.0R, s2, ss(0) & ss(1))

        If dati(18) = 0 Then
            description = "Fc"
        Else
            description = "Lc"
        End If
        ss(0) = "コンクリート " & description & datF(11).ToString("####")
        ss(1) = ", 鉄筋 " & bar_m_c(kei_mat(dati(4))) & "(梁主筋)"
        If dati(6) <= MAX_BAR_LIST Then
            description = bar_m_c(kei_mat(dati(6)))
        Else
            description = "高強度"
        End If
        ss(2) = " " & description & "(ST)"
        ' dati(22) is set by DoCalc, so this label reflects the last successful run.
        ss(3) = " " & bar_m_c(kei_mat(dati(22))) & "(壁筋)"
        ss(4) = " " & bar_m_c(kei_mat(dati(16))) & "(曲げ補強筋)"
        Print_1(g, font1, 4.0R, s2, ss(0) & ss(1) & ss(2) & ss(3) & ss(4))

        ss(0) = "設計応力 ML = " & FloatToStr(datF(6), 2) & "kN･m"
        ss(0) = ss(0) & ", QL = " & FloatToStr(datF(7), 2) & "kN"
        ss(0) = ss(0) & ", ME = " & FloatToStr(datF(8), 2) & "kN･m"
        ss(0) = ss(0) & ", QE = " & FloatToStr(datF(9), 2) & "kN"
        Print_1(g, font1, 5.0R, s2, ss(0))

        ss(0) = "断面の全せい L = " & resf(0).ToString("#####") & "mm"
        ss(1) = ", 梁断面の中心から全断面の図心まで e = " & _
            resf(1).ToString("#####") & "mm"
        Print_1(g, font1, 7.0R, s2, ss(0) & ss(1))

        ss(0) = "上端引張時の耐力："
        If datF(2) > 0.1 Then
            ss(0) = ss(0) & "壁の曲げ補強筋による"
        Else
            ss(0) = ss(0) & "梁の上端筋による"
        End If
        ss(1) = " de =" & Form_50(resf(10), 0) & "mm"
        ss(2) = ", dt =" & Form_50(resf(11), 0) & "mm"
        ss(3) = ", xn =" & Form_50(resf(14), 0) & "mm"
        Print_2(g, font1, 8.0R, s2, ss(0), s2 + 40.0R, ss(1) & ss(2) & ss(3))
        ss(0) = "下端引張時の耐力："
        If datF(3) > 0.1 Then
            ss(0) = ss(0) & "壁の曲げ補強筋による"
        Else
            ss(0) = ss(0) & "梁の下端筋による"
        End If
        ss(1) = " de =" & Form_50(resf(12), 0) & "mm"
        ss(2) = ", dt =" & Form_50(resf(13), 0) & "mm"
        ss(3) = ", xn =" & Form_50(resf(15), 0) & "mm"
        Print_2(g, font1, 9.0R, s2, ss(0), s2 + 40.0R, ss(1) & ss(2) & ss(3))

        Dim i As Integer
        For i = 0 To 3 : ss(i) = "" : Next
        ' The long-term row reports only the direction that ML puts in tension: top when ML is
        ' positive, bottom when it is negative.
        If resf(19) < 0.1 And resf(24) < 0.1 Then
            ss(0) = "-"
        ElseIf resf(19) > 0.1 Then
            ss(0) = "σc =" & Form_40(resf(16), 0) & "N/mm2"
            ss(1) = ", σt =" & Form_40(resf(17), 0) & "N/mm2"
            ss(2) = ", MA =" & Form_50(resf(18), 0) & "kN･m"
            description = Form_50(resf(19), 0)
            ' A ratio below 1 means the capacity exceeds the demand, so it prints as "MA > M".
            If resf(20) < 1.0R Then
                ss(3) = " >" & description
            Else
                ss(3) = " <" & description
            End If
            Print_2(g, font1, 10.0R, s2, "・上引張時の長期曲げ：", s2 + 24.0R, ss(0) & ss(1) & ss(2) & ss(3))
        Else
            ss(0) = "σc =" & Form_40(resf(21), 0) & "N/mm2"
            ss(1) = ", σt =" & Form_40(resf(22), 0) & "N/mm2"
            ss(2) = ", MA =" & Form_50(resf(23), 0) & "kN･m"
            description = Form_50(resf(24), 0)
            If resf(25) < 1.0R Then
                ss(3) = " >" & description
            Else
                ss(3) = " <" & description
            End If
            Print_2(g, font1, 10.0R, s2, "・下引張時の長期曲げ：", s2 + 24.0R, ss(0) & ss(1) & ss(2) & ss(3))
        End If

        For i = 0 To 3 : ss(i) = "" : Next
        ss(0) = "σc =" & Form_40(resf(26), 0) & "N/mm2"
        ss(1) = ", σt =" & Form_40(resf(27), 0) & "N/mm2"
        ss(2) = ", MA =" & Form_50(resf(28), 0) & "kN･m"
        ' The comparison is appended only when a short-term demand exists.
        If resf(29) > 0.1 Then
            description = Form_50(resf(29), 0)
            If resf(30) < 1.0R Then
                ss(3) = " >" & description
            Else
                ss(3) = " <" & description
            End If
        End If
        Print_2(g, font1, 11.0R, s2, "・上引張時の短期曲げ：", s2 + 24.0R, ss(0) & ss(1) & ss(2) & ss(3))

        For i = 0 To 3 : ss(i) = "" : Next
        ss(0) = "σc =" & Form_40(resf(31), 0) & "N/mm2"
        ss(1) = ", σt =" & Form_40(resf(32), 0) & "N/mm2"
        ss(2) = ", MA =" & Form_50(resf(33), 0) & "kN･m"
        If resf(34) > 0.1 Then
            description = Form_50(resf(34), 0)
            If resf(35) < 1.0R Then
                ss(3) = " >" & description
            Else
                ss(3) = " <" & description
            End If
        End If
        Print_2(g, font1, 12.0R, s2, "・下引張時の短期曲げ：", s2 + 24.0R, ss(0) & ss(1) & ss(2) & ss(3))

        ss(0) = "QA =" & Form_50(resf(36), 0) & "kN"
        ss(1) = ""
        If resf(37) > 0.1 Then
            description = resf(37).ToString("####0")
            If resf(38) < 1.0R Then
                ss(1) = " > " & description
            Else
                ss(1) = " < " & description
            End If
        End If
        Print_2(g, font1, 13.0R, s2, "・長期せん断力：", s2 + 18.0R, ss(0) & ss(1))

        ' The short-term QA is the governing larger of Q1 and Q2 from DoCalc.
        ss(0) = "QA =" & Form_50(resf(47), 0) & "kN"
        ss(1) = ""
        If resf(48) > 0.1 Then
            description = FloatToStr(datF(7), 2) & " + " & _
                datF(10).ToString("#0.00") & " x " & FloatToStr(datF(9), 2)
            description = description & " = " & resf(48).ToString("#####0")
            If resf(49) < 1.0R Then
                ss(1) = " > " & description
            Else
                ss(1) = " < " & description
            End If
        End If
        Print_2(g, font1, 14.0R, s2, "・短期せん断力：", s2 + 18.0R, ss(0) & ss(1))


        ss(0) = "( Q1 = " & resf(43).ToString("#####0") & "kN"
        ss(0) = ss(0) & ", Q2 = " & resf(44).ToString("#####0") & "kN"
        ss(0) = ss(0) & ", Qw = " & resf(45).ToString("#####0") & "kN"
        ss(0) = ss(0) & ", Qg = " & resf(46).ToString("#####0") & "kN"
        ss(0) = ss(0) & ", ps = " & (100.0R * resf(40)).ToString("#0.00") & "%"
        ss(0) = ss(0) & ", pw = " & (100.0R * resf(42)).ToString("#0.00") & "% )"
        Print_1(g, font1, 15.0#, s2 + 2.0#, ss(0))

        ' The font is created per call and disposed here.
        font1.Dispose()
    End Sub
    '*****************************************
    '
    '       計算仮定の書き込み
    '
    '*****************************************
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        ' mm marks which bar sizes appear, so only their materials are written to the material
        ' element.
        Dim mm(MAX_BAR_LIST) As Integer
        Dim prop, name() As String, s As String
        Dim name1() As String = _
            {"長期上引張時", "長期下引張時", "短期上引張時", "短期下引張時"}
        Dim i As Integer
        name = name1
        For i = 0 To MAX_BAR_LIST : mm(i) = 0 : Next

        PutElement(sw, "Name", "", title, 1, 0)
        PutElement(sw, "B", "", datf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "D", "", datf(1).ToString("#####0"), 1, 0)
        ' Absent walls are not written, and ReadXml leaves those slots untouched when the tag is
        ' missing.
        If datF(2) > 0.1 Then
            PutElement(sw, "上の壁長", "", datf(2).ToString("#####0"), 1, 0)
        End If
        If datF(3) > 0.1 Then
            PutElement(sw, "下の壁長", "", datf(3).ToString("#####0"), 1, 0)
        End If
        PutElement(sw, "t", "", datf(4).ToString("#####0"), 1, 0)

        s = dati(0)
        If dati(1) > 0 Then
            s = s & "/" & dati(1)
        End If
        s = s & "-" & bar_d_c(dati(4))
        PutElement(sw, "上端主筋", "", s, 1, 0)
        s = Format(dati(2), "##")
        If dati(3) > 0 Then
            s = s & "/" & Format(dati(3), "##")
        End If
        s = s & "-" & bar_d_c(dati(4))
        PutElement(sw, "下端主筋", "", s, 1, 0)
        s = dati(5) & "-" & If(dati(6) <= MAX_BAR_LIST, bar_d_c(dati(6)), hi_bar_name) & "@" & dati(7)
        PutElement(sw, "ST", "", s, 1, 0)
        ' A custom stirrup has no table size to mark.
        mm(dati(4)) = 1 : If dati(6) <= MAX_BAR_LIST Then mm(dati(6)) = 1

        prop = MakeStrProp("ps", (100.0R * resf(39)).ToString("#0.00"))
        s = If(dati(13) = 0, "2-", "1-") & Trim(kei(dati(10))) & "@" & dati(11)
        PutElement(sw, "壁縦筋", prop, s, 1, 0)
        ' Scans the wall bar text for the sizes D10 to D25, so a mixed kind such as D10D13 marks
        ' both sizes.
        For i = 0 To 5
            If InStr(s, bar_d_c(i)) > 0 Then
                mm(i) = 1
            End If

        Next

        s = dati(14) & "-" & bar_d_c(dati(16))
        PutElement(sw, "一段目の曲げ補強筋", "", s, 1, 0)
        If dati(15) > 0 Then
            s = dati(15) & "-" & bar_d_c(dati(16))
            PutElement(sw, "二段目の曲げ補強筋", "", s, 1, 0)
        End If
        mm(dati(16)) = 1
        PutElement(sw, "ML", "", datf(6).ToString("#####0"), 1, 0)
        PutElement(sw, "QL", "", datf(7).ToString("#####0"), 1, 0)
        PutElement(sw, "ME", "", datf(8).ToString("#####0"), 1, 0)
        PutElement(sw, "QE", "", datf(9).ToString("#####0"), 1, 0)
        PutElement(sw, "割増率", "", datf(10).ToString("##0.00"), 1, 0)

        prop = MakeStrProp("ID", dati(18))
        If dati(18) = 0 Then
            s = "Fc"
        Else
            s = "Lc"
        End If
        s = s & datf(11).ToString("#####0")
        PutElement(sw, "コンクリート材料", prop, s, 1, 0)

        prop = ""
        ' A_KEI_MAT equals MAX_BAR_LIST, so this covers exactly the sizes mm can mark.
        For i = 0 To A_KEI_MAT
            If mm(i) > 0 Then
                prop = prop & MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next i
        PutElement(sw, "鉄筋材料", prop, "", 1, 0)

        ' Inputs are always written, but results only after a successful DoCalc.
        If dati(20) = 0 Then Exit Sub

        PutElement(sw, "L", "", resf(0).ToString("#####0"), 1, 0)
        PutElement(sw, "e", "", resf(1).ToString("#####0"), 1, 0)
        prop = "上引張時"
        PutTagOpen(sw, prop, "", 1)
        PutElement(sw, "de", "", resf(10).ToString("#####0"), 2, 0)
        PutElement(sw, "dt", "", resf(11).ToString("#####0"), 2, 0)
        PutElement(sw, "xn", "", resf(14).ToString("#####0"), 2, 0)
        PutTagClose(sw, prop, 1)
        prop = "下引張時"
        PutTagOpen(sw, prop, "", 1)
        PutElement(sw, "de", "", resf(12).ToString("#####0"), 2, 0)
        PutElement(sw, "dt", "", resf(13).ToString("#####0"), 2, 0)
        PutElement(sw, "xn", "", resf(15).ToString("#####0"), 2, 0)
        PutTagClose(sw, prop, 1)
        ' Case i uses resf(16+5i..18+5i): 16 long top, 21 long bottom, 26 short top, 31 short
        ' bottom, matching the order of name1.
        For i = 0 To 3
            PutTagOpen(sw, name(i), "", 1)
            PutElement(sw, "σc", "", resf(16 + 5 * i).ToString("#####0"), 2, 0)
            PutElement(sw, "σt", "", resf(17 + 5 * i).ToString("#####0"), 2, 0)
            PutElement(sw, "MA", "", resf(18 + 5 * i).ToString("#####0"), 2, 0)
            PutTagClose(sw, name(i), 1)
        Next i

        PutElement(sw, "QAL", "", resf(36).ToString("#####0"), 1, 0)
        PutElement(sw, "QAS", "", resf(47).ToString("#####0"), 1, 0)
        PutElement(sw, "Q1", "", resf(43).ToString("#####0"), 1, 0)
        PutElement(sw, "Q2", "", resf(44).ToString("#####0"), 1, 0)
        PutElement(sw, "Qw", "", resf(45).ToString("#####0"), 1, 0)
        PutElement(sw, "Qg", "", resf(46).ToString("#####0"), 1, 0)


    End Sub

    '*****************************************
    '
    '       読み込み
    '
    '  戻り値　1:成功   0:失敗
    '
    '*****************************************
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        Dim item As String
        Dim s As String
        Dim n As Integer

        ' The result stays 0 unless the closing Record tag is reached, so a stream that ends early
        ' also returns 0.
        ReadXml = 0
        item = ""

        Try

            ' item remembers the last opened element, and each text node is applied to that name.
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    item = reader.Name  ' タグ名の取得

                ElseIf reader.NodeType = XmlNodeType.Text Then

                    s = reader.Value    ' データの取得

                    Select Case item
                        Case "Name" : title = s

                        Case "B" : datf(0) = StrToFloat(s)
                        Case "D" : datf(1) = StrToFloat(s)
                        Case "上の壁長" : datf(2) = StrToFloat(s)
                        Case "下の壁長" : datf(3) = StrToFloat(s)
                        Case "t" : datf(4) = StrToFloat(s)

                        Case "ML" : datf(6) = StrToFloat(s)
                        Case "QL" : datf(7) = StrToFloat(s)
                        Case "ME" : datf(8) = StrToFloat(s)
                        Case "QE" : datf(9) = StrToFloat(s)

                        Case "割増率" : datf(10) = StrToFloat(s)
                        ' Both tag names are accepted. A middle value of 1 from SetBarData2 sets
                        ' dati(13) to 1, which means single layer.
                        Case "壁縦筋", "壁筋" : SetBarData2(s, kei, 9, n, dati(10), dati(11)) : dati(13) = If(n = 1, 1, 0)

                        ' These follow the argument order of the 上端主筋 case, so the layer count
                        ' lands in dati(14) or dati(15) and the second slot goes to the throwaway
                        ' n.
                        Case "一段目の曲げ補強筋" : SetBarData1(s, bar_d_c, 11, dati(14), n, dati(16))
                        Case "二段目の曲げ補強筋" : SetBarData1(s, bar_d_c, 11, dati(15), n, dati(16))
                        '
                        Case "上端主筋" : SetBarData1(s, bar_d_c, 11, dati(0), dati(1), dati(4))
                        Case "下端主筋" : SetBarData1(s, bar_d_c, 11, dati(2), dati(3), dati(4))
                        Case "ST" : SetBarData2(s, bar_d_c, 11, dati(5), dati(6), dati(7))
                        '
                        Case "コンクリート材料" : SetConcreteData(s, dati(18), datf(11))
                    End Select

                ElseIf reader.NodeType = XmlNodeType.EndElement Then

                    ' Reading stops at the end of the first Record element, and later content is
                    ' not read.
                    If reader.Name = "Record" Then  ' </Record>になったらリターンする
                        ReadXml = 1
                        Exit Function
                    End If

                End If
            End While

        Catch
            ' Any exception during reading reports failure, with whatever values were already
            ' stored left in the arrays.
            ReadXml = 0                            ' エラーのときはここに飛んでくる
        End Try
    End Function

End Module
