' Holds the inputs, intermediate values and results of one shear-wall design (耐震壁の設計) in shared
' public arrays, and provides the routines that compute, print, write and read them. ReadXml fills
' title, datf and dati from a record. DoCalc checks those inputs, sets err_num, writes resf and
' the flags dati(50) to dati(52). PrintData and WriteXml then render resf, so they show current
' results only after DoCalc has run on the current input. kei_mat, bar_ft and hi_bar are read here
' but never written, so they must already hold values before DoCalc runs.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Module modMain
    '
    '   標準設計で定義されている定数
    '   ========================================
    Public Const JOB_NAME As String = "耐震壁の設計"    ' Job name
    ''' <summary>
    ''' Main passes both IDs together to RCS8.SetUserInfo, and a False result ends the application
    ''' before any form is shown.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 1                 ' Job ID
    Public Const JOB_ID2 As Integer = 8

    ''' <summary>
    ''' VB array bounds are inclusive, so datf(A_DATF) has 30 slots (indices 0 to 29). The same
    ''' counting applies to every A_ limit below.
    ''' </summary>
    Public Const A_DATF As Integer = 29                 ' datf() の最大数
    ''' <summary>
    ''' dati has 58 slots. The code reads and writes user entries up to dati(48), and DoCalc writes
    ''' its own flags into dati(50), dati(51) and dati(52).
    ''' </summary>
    Public Const A_DATI As Integer = 57                 ' dati() の最大数
    ''' <summary>
    ''' resf has 70 slots. DoCalc clears every slot and then fills indices 0 to 64.
    ''' </summary>
    Public Const A_RESF As Integer = 69                 ' resf() の最大数
    ''' <summary>
    ''' kei_mat has 11 slots, one per entry of bar_d_c. WriteXml walks 0 to A_KEI_MAT over its mode
    ''' flags with the same index.
    ''' </summary>
    Public Const A_KEI_MAT As Integer = 10              ' kei_mat() の最大数
    ''' <summary>
    ''' DoCalc reads only hi_bar(1), (3), (4) and (5), and only when a hoop index in dati(9) or
    ''' dati(12) is above 10.
    ''' </summary>
    Public Const A_HI_BAR As Integer = 7                ' hi_bar() の最大数

    '   ローカルデータについて
    '   =================================================================
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}   ' 材料名 (L) (kei_mat)
    Public Const MAX_BAR_LIST As Integer = 10
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}

    ''' <summary>
    ''' The same index selects a bar size here, in bar_at and in kei_mat. Every dati entry holding a
    ''' bar index (3, 5, 7, 9, 12, 38, 40, 42, 44) points into these 11 entries.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}  ' 使用する鉄筋径 (L) (dn)
    ''' <summary>
    ''' This array runs parallel to bar_d_c. Multiplying by a bar count gives the total area, e.g. 4
    ''' bars at index 1 give 4 x 127 = 508.
    ''' </summary>
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}            ' 断面積 (L) (at)
    ''' <summary>
    ''' Nine wall-bar rows indexed by dati(0) (horizontal) and dati(19) (vertical). The leading
    ''' spaces are removed with Trim before printing or writing. d_angle in DoCalc has one value per
    ''' row, in the same order.
    ''' </summary>
    Public kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", _
                      "   D19", "   D22", "   D25"}                                         ' (main_variable)
    ''' <summary>
    ''' The first index is a material index as stored in kei_mat. DoCalc reads only column 1, while
    ''' SetKeiFt copies columns 0 and 1.
    ''' </summary>
    Public bar_ft(3, 2) As Double                                       ' 鋼材の短期許容応力度
    ''' <summary>
    ''' One row per kei entry, filled by SetKeiFt. It must be refilled whenever kei_mat or bar_ft
    ''' changes, which DoCalc does on every run.
    ''' </summary>
    Public kei_ft(9, 2) As Double                                       '        〃

    ''' <summary>
    ''' Lengths are mixed: datf(0) and datf(6) to datf(9) are printed in mm, while datf(1), (2),
    ''' (4), (5), (13) to (19) and (24) are printed in m. This is why the formulas multiply by 1000
    ''' or 0.001.
    ''' </summary>
    Public datf(A_DATF) As Double                           ' データ格納 (datf(A_DATF))
    ''' <summary>
    ''' Slots 0 to 48 hold user choices, counts and indices. DoCalc sets 50 once the inputs pass the
    ''' checks, 51 when a high-strength hoop is selected, and 52 to the wall-bar material slot used
    ''' by PrintData.
    ''' </summary>
    Public dati(A_DATI) As Integer                          ' データ格納 (dati(A_DATI))
    Public resf(A_RESF) As Double                           ' データ格納 (resf(A_RESF))
    ''' <summary>
    ''' Maps a bar size index to the material index used for bar_ft rows and bar_m_c names.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer                    'MEMBER BAR PARAMETERIZATION  (configure_variable)
    ''' <summary>
    ''' If a high-strength hoop is selected while this is empty, DoCalc reports err_num 13. The name
    ''' is printed and written in place of a bar size.
    ''' </summary>
    Public hi_bar_name As String ' 補強筋名称
    ''' <summary>
    ''' DoCalc reads entry 1 (times 100 and the hoop count) for hoop area and entry 3 for its
    ''' stress. Entries 4 and 5, times 0.01, become the lower and upper limits of the hoop ratio.
    ''' </summary>
    Public hi_bar(A_HI_BAR) As Double                                   ' 補強筋の径ともろもろのデータ A_HI_BAR
    Public title As String                                              ' データーのタイトル文字列 (L)
    '
    '   ローカル変数
    '   =================================================================
    Public err_num As Integer = -1

    ''' <summary>
    ''' The main form starts only after the user-information check succeeds.
    ''' </summary>
    Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then  ' ﾕｰｻﾞ情報収得
            Application.Exit()
        Else
            Application.EnableVisualStyles()
            Application.Run(New frmMain)
        End If
    End Sub

    '   計算
    '   ========================================
    Public Function DoCalc() As Integer
        ' Returns 1 whenever the inputs pass validation, whichever opening branch follows, and 0
        ' when err_num is set. Callers need err_num to learn why the result is 0.
        Dim area_v As Single, area_h As Single, area_d As Single
        Dim d_angle() As Double
        ' Slot 0 holds the value from RCS8.ConcreteFs and slot 1 holds 1.5 times it. Only slot 1
        ' enters the strength formulas.
        Dim ft_void() As Double = New Double(1) {}
        Dim i, j, e As Integer
        Dim ps, pe, pa, sum, sum2, ft_bar As Double
        Dim sub_l, sub_sig, fy_v, fy_h, fy_d As Double

        ' One entry per kei row, indexed by dati(0) or dati(19). It is used for bar area per pitch
        ' in the ratios and in the opening strips.
        d_angle = New Double() {71, 99, 127, 163, 199, 243, 287, 387, 507}   ' 45度方向

        e = 0 ' アルゴリズムエラー
        err_num = 0 ' 入力データエラー

        dati(51) = 0

        ' Clearing every result lets branches that are skipped (no opening, no columns, no wing
        ' walls) leave zeros. The corner sums at resf(54) to resf(57) rely on this.
        For i = 0 To A_RESF
            resf(i) = 0 : Next i
        ' dati(50) = 0 marks the results as incomplete, so WriteXml stops before the result
        ' elements until validation passes.
        dati(50) = 0 : dati(51) = 0     ' 全部計算出来ていないよう

        '   ===============================================================
        '   入力データのチェック
        '   ===============================================================
        If datf(0) < 0.1 Then
            ' The ElseIf chain stops at the first failing test. For example, a thickness of 50
            ' gives err_num 2 no matter what the other fields hold.
            err_num = 1
        ElseIf datf(0) < 100 Then
            err_num = 2
        ElseIf datf(1) < 0.1 Then
            err_num = 3
        ElseIf datf(2) < 0.1 Then
            err_num = 4
        ElseIf datf(12) < 0.1 Then
            err_num = 5
        ElseIf datf(7) + datf(9) > (1000 * datf(1)) Then
            ' Column depths are in mm and the span is in m. For example, a 6.0 m span allows
            ' depths totalling up to 6000 mm, so 600 + 600 passes.
            err_num = 6
        ElseIf (datf(10) < 0.1) Or datf(11) < 0.99 Then
            ' Both values multiply into Qd at resf(26), so each must be positive and the factor
            ' must be at least 0.99.
            err_num = 7
        End If

        ' The opening, reinforcement and hoop checks run only when the basic checks above found
        ' nothing.
        If err_num <= 0 Then
            If dati(21) > 0 Then
                ' The opening must have positive size and fit within the span datf(1) and the
                ' storey height datf(2).
                If (datf(4) < 0.1) Or (datf(5) < 0.1) Or (datf(4) > datf(1)) Or (datf(5) > datf(2)) Then
                    err_num = 8
                ElseIf dati(17) > 0 Then
                    If (datf(15) < 0.1) Or (datf(16) < 0.1) Then
                        ' Σho must be positive and no greater than Σh, so the ratio resf(23) stays
                        ' within 0 to 1.
                        err_num = 9
                    ElseIf datf(15) > datf(16) Then
                        err_num = 9
                    End If
                    ' This test is not part of the ElseIf chain above, so it still runs after
                    ' err_num 9 is set and can replace it with 10 or 11.
                    If dati(23) = 1 Then
                        ' A directly entered λ must lie between 0.1 and 1.1.
                        If datf(17) < 0.1 Or datf(17) > 1.1 Then
                            err_num = 10
                        End If
                    Else
                        ' When λ is not entered directly it is derived from datf(24) at resf(24),
                        ' so that length must be positive.
                        If datf(24) < 0.1 Then
                            err_num = 11
                        End If
                    End If
                End If
            Else
                ' Without an opening, only the value 1 of the reinforcement flag is cleared, so
                ' the reinforcement checks and the opening calculation are skipped.
                If dati(24) = 1 Then dati(24) = 0
            End If
            If dati(24) > 0 Then
                ' The reinforced region lo and ho must also fit within the span and the height.
                If (datf(18) < 0.1) Or (datf(19) < 0.1) Or (datf(18) > datf(1)) Or (datf(19) > datf(2)) Then
                    err_num = 12
                End If
            End If
            ' A hoop index above 10 means the high-strength bar described by hi_bar_name and
            ' hi_bar is used instead of a bar_d_c size.
            If dati(9) > 10 Or dati(12) > 10 Then
                dati(51) = 1
                If hi_bar_name = "" Then err_num = 13 ' 高強度鉄筋を選択して頂き、入力して下さい。
            End If
            If err_num <= 0 Then
                ' 開口縦方向の有効幅に対する開口がない場合それを考慮してあげる。
                dati(50) = 1
                ' A wing wall shorter than half the adjacent column depth counts as absent. For
                ' example, 0.2 m gives 200 < 0.5 x 600 = 300, so it becomes 0. This overwrites the
                ' input, so printing and XML then show 0.
                If (1000 * datf(13) < 0.5 * datf(7)) Then datf(13) = 0
                If (1000 * datf(14) < 0.5 * datf(9)) Then datf(14) = 0

                ' When the vertical bars are declared the same as the horizontal ones, the
                ' horizontal row and pitch are copied in before any ratio is computed.
                If dati(18) = 1 Then    ' 縦方向の筋を横方向と同じとした場合
                    dati(19) = dati(0)
                    dati(20) = dati(1)
                End If
                ' This must run before kei_ft is read on the next lines, because kei_ft is rebuilt
                ' from the current kei_mat and bar_ft.
                SetKeiFt()
                Dim ft_h, ft_p As Double
                ' ft_h is taken from the horizontal bar row. ft_p starts equal to it and is
                ' switched to the vertical row only when the vertical bars differ.
                ft_h = kei_ft(dati(0), 1) : ft_p = ft_h

                ft_void(0) = RCS8.ConcreteFs(datf(12), dati(15)) : ft_void(1) = 1.5 * ft_void(0)

                ' 壁の全長を求める
                sum = 1000 * datf(1) : If datf(13) > 0.1 Then sum = sum + datf(13) Else sum = sum + 0.5 * datf(7)
                If datf(14) > 0.1 Then sum = sum + datf(14) Else sum = sum + 0.5 * datf(9)
                ' Without wing walls, the length is the span in mm plus half of each column depth.
                ' For example, 6.0 m with 600 mm columns gives 6000 + 300 + 300 = 6600.
                resf(0) = sum

                ' 壁体による終局強度
                resf(1) = 0.001 * datf(0) * resf(0) * ft_void(1)

                ' コンクリートの負担するせん断耐力
                resf(2) = ft_void(1)
                ' i = 0 is the left column (width datf(6), depth datf(7), hoop data dati(8..10)).
                ' i = 1 is the right column, with the indices shifted by 2 in datf and 3 in dati.
                For i = 0 To 1
                    ' A column with no hoop count or no pitch contributes nothing, and its
                    ' resf(3+i) and resf(5+i) stay 0.
                    If (dati(8 + 3 * i) > 0) And (dati(10 + 3 * i) > 0) Then    'datf(6/7)
                        If dati(9 + 3 * i) > 10 Then    ' 高強度鉄筋
                            ' A high-strength hoop takes its area, stress and ratio limits from
                            ' hi_bar instead of the fixed limits.
                            sub_l = 0.01 * hi_bar(4) : sub_sig = 0.01 * hi_bar(5)
                            pa = 100.0 * dati(8 + 3 * i) * hi_bar(1) : ft_bar = hi_bar(3)
                        Else
                            ' Ordinary hoops use fixed ratio limits of 0.002 and 0.012, and take
                            ' their stress from bar_ft through the bar's material index.
                            sub_l = 0.002 : sub_sig = 0.012
                            pa = dati(8 + 3 * i) * bar_at(dati(9 + 3 * i))
                            ft_bar = bar_ft(kei_mat(dati(9 + 3 * i)), 1)
                        End If
                        ' The hoop ratio is total hoop area over column width times pitch. For
                        ' example, 2 bars of 127 at 100 in a 600 column give 254 / 60000 =
                        ' 0.00423.
                        pe = pa / (datf(6 + 2 * i) * dati(10 + 3 * i))
                        ' The ratio is clamped to the limits, so at the lower limit the hoop term
                        ' in resf(3+i) is zero and only the concrete term remains.
                        If pe > sub_sig Then
                            pe = sub_sig
                        ElseIf pe < sub_l Then
                            pe = sub_l
                        End If
                        sum = datf(6 + 2 * i) * datf(7 + 2 * i) * 0.8
                        ' 0.8 x B x D times the stress sum, scaled by 0.001, gives the column's
                        ' share. For example, 600 x 600 x 0.8 = 288000 before scaling.
                        resf(3 + i) = 0.001 * sum * (1.5 * ft_void(1) + 0.5 * ft_bar * (pe - sub_l))
                        resf(5 + i) = pe
                    End If
                Next i
                ' 横筋の鉄筋比
                If dati(1) > 0 Then
                    ' dati(48) = 0 means two layers of wall bars (printed as "2-"), which doubles
                    ' the area per pitch.
                    If dati(48) = 0 Then sum = 2 Else sum = 1
                    ' Ratio = layers x area / (thickness x pitch). For example, 2 x 127 / (180 x
                    ' 200) = 0.00706.
                    resf(7) = (sum * d_angle(dati(0))) / (datf(0) * dati(1))
                    ' The vertical ratio defaults to the horizontal one and is replaced only when
                    ' the vertical bars differ.
                    resf(27) = resf(7)      ' ( 27 )
                    If dati(18) = 0 Then    ' 縦方向の筋を横方向と異なる場合
                        pa = (sum * d_angle(dati(19))) / (datf(0) * dati(20))
                        ' When the bars differ, the horizontal ratio used afterwards is capped at
                        ' twice the vertical ratio.
                        If (resf(7) > 2 * pa) Then resf(7) = 2 * pa
                        ft_p = kei_ft(dati(19), 1)
                        resf(27) = pa      ' ( 27 )
                    End If
                    ' resf(8), the ratio used for the wall share, starts from the horizontal ratio
                    ' and is then limited twice below.
                    resf(8) = resf(7)       '  (ry = rx)
                    ' Each column's hoop ratio is converted by column width over wall thickness,
                    ' and the smaller value caps the wall ratio. For example, 0.00423 x 600 / 180
                    ' = 0.0141.
                    ps = (resf(5) * datf(6)) / datf(0)
                    pa = (resf(6) * datf(8)) / datf(0)
                    If pa < ps Then ps = pa
                    If (resf(8) > ps) Then resf(8) = ps
                    ' The last cap of 0.012 applies after the column limit. A zero hoop ratio on
                    ' either column therefore forces resf(8) to 0.
                    If resf(8) > 0.012 Then resf(8) = 0.012
                End If
                ' せん断方向の壁及び柱の有効幅
                resf(9) = 1000 * datf(1) - 0.5 * (datf(7) + datf(9))
                ' The wing-wall widths are written only when a wing wall exists, and otherwise
                ' stay at the cleared value of 0.
                If datf(13) > 0.1 Then resf(10) = 900 * datf(13) - 0.5 * datf(7)
                If datf(14) > 0.1 Then resf(11) = 900 * datf(14) - 0.5 * datf(9)
                ' 付加斜張力計算用データ
                pa = resf(8) * datf(0) * ft_h
                ' pa is the wall shear per mm of width (ratio x thickness x stress). Each width
                ' times 0.001 gives that part's share.
                resf(12) = 0.001 * pa * resf(9)
                resf(13) = 0.001 * pa * resf(10)
                resf(14) = 0.001 * pa * resf(11)
                ' 破壊寄与度による終局強度Q2
                resf(15) = resf(3) + resf(4)
                resf(16) = resf(12) + resf(13) + resf(14)
                ' Q2 is the column shares plus the wall shares. resf(17) holds the total, and
                ' PrintData and WriteXml also show both parts.
                resf(17) = resf(15) + resf(16)
                ' 終局強度Qaを求める
                If dati(16) = 0 Then
                    ' With method 0, the larger of Q1 and Q2 is taken, so a wall with weak columns
                    ' can still use Q1.
                    If (resf(1) > resf(17)) Then resf(18) = resf(1) Else resf(18) = resf(17)
                ElseIf dati(16) = 1 Then
                    resf(18) = resf(1)
                Else
                    resf(18) = resf(17)
                End If

                ' All reduction factors start at 1, so without an opening resf(25) equals QA
                ' unchanged.
                resf(19) = 1 : resf(20) = 1 : resf(21) = 1 : resf(22) = 1
                resf(25) = resf(18)
                ' Qd is the design force datf(10) times the increase factor datf(11).
                resf(26) = datf(10) * datf(11)      ' Qd
                '   ===============================================================
                '   開口低減率を求める。
                '   ===============================================================
                If (dati(21) = 0) Then
                    ' Without an opening, nothing further is computed, and the opening results
                    ' stay at zero.
                    e = 1
                Else
                    sum = 1000 * datf(4)
                    sum2 = 1000 * datf(5)
                    pa = 1000 * datf(2)
                    ' This is the opening area over the wall area, in mm. For example, 1000 x 2000
                    ' / (3000 x 6600) = 0.101.
                    pe = (sum * sum2) / (pa * resf(0))

                    ' r1 = 1 - 1.1 lop / l. For example, 1 - 1.1 x 1000 / 6600 = 0.833.
                    resf(19) = 1 - 1.1 * sum / resf(0)
                    ' r2 = 1 - 1.1 x sqrt(0.101) = 1 - 1.1 x 0.318 = 0.650.
                    resf(20) = 1 - 1.1 * Math.Sqrt(pe)

                    If (dati(17) > 0) Then
                        resf(23) = datf(15) / datf(16)      ' (ho / h)
                        resf(24) = 1
                        ' When dati(22) is 1, λ stays at 1. Otherwise it is either the entered
                        ' value or derived from datf(24).
                        If dati(22) = 0 Then
                            If (dati(23) = 1) Then ' 直接入力
                                resf(24) = datf(17)
                            Else
                                ' λ = 0.5 (1 + lo / l) with lo in mm. For example, 0.5 x (1 + 1000
                                ' / 6600) = 0.576.
                                resf(24) = 0.5 * (1 + (1000 * datf(24) / resf(0)))
                            End If
                        End If
                        ' r3 = 1 - λ ho/h. It stays 1 when dati(17) is 0, so it then has no effect
                        ' on the minimum below.
                        resf(21) = (1 - (resf(24) * resf(23))) ' ( r3 & lambda )
                    End If

                    ' The governing factor r is the smallest of r1, r2 and r3, and it scales QA
                    ' into resf(25).
                    resf(22) = resf(19)
                    If resf(20) < resf(22) Then resf(22) = resf(20)
                    If resf(21) < resf(22) Then resf(22) = resf(21)
                    resf(25) = resf(22) * resf(25) ' ( r.(Qa) & Qd )
                    '   ===============================================================
                    '   開口により低減した付加斜張力を求める。
                    '   ===============================================================
                    If dati(24) = 0 Then
                        ' Without the reinforcement check, the strength results are complete and
                        ' the corner and bending results stay zero.
                        e = 1
                    Else
                        ' The corner diagonal-tension demand grows with lo + ho in mm and with Qd,
                        ' and is divided by the wall length resf(0).
                        resf(28) = (1000 * (datf(18) + datf(19)) * resf(26)) / (2.8284 * resf(0))
                        ' Each area is the bar count times the single-bar area for that bar's
                        ' index.
                        area_v = dati(2) * bar_at(dati(3))
                        area_h = dati(4) * bar_at(dati(5))
                        area_d = dati(6) * bar_at(dati(7))
                        ' The force is 0.001 x area x the bar_ft column 1 stress of the bar's
                        ' material. The diagonal bars' force is used in all four corners.
                        fy_v = 0.001 * area_v * bar_ft(kei_mat(dati(3)), 1)
                        fy_h = 0.001 * area_h * bar_ft(kei_mat(dati(5)), 1)
                        fy_d = 0.001 * area_d * bar_ft(kei_mat(dati(7)), 1)    ' 斜め補強筋の付加斜張力
                        resf(29) = fy_d
                        ' 開口部左側
                        If dati(25) > 0 Then
                            ' For side k (left 0, right 1, top 2, bottom 3), flags dati(25+3k) to
                            ' dati(27+3k) switch on three parts: opening bars, wall-bar strip and
                            ' column/beam bars. datf(20+k) is the strip width.
                            resf(30) = area_v
                            resf(31) = fy_v
                        End If
                        If (dati(26) > 0) And (datf(20) > 0.1) Then
                            ' The number of bar rows in the strip is the strip width over the
                            ' vertical pitch, rounded down. For example, 400 / 200 gives 2.
                            j = Int(datf(20) / dati(20))              ' 全体の段数
                            ' The strip area counts two bars per row (2 x j) times the vertical
                            ' row's d_angle, and its force uses ft_p.
                            resf(32) = (2 * j) * d_angle(dati(19))
                            resf(33) = 0.001 * ft_p * resf(32)
                        End If
                        If dati(27) > 0 Then
                            ' The column bars on this side are dati(37) bars of size dati(38).
                            resf(34) = dati(37) * bar_at(dati(38))
                            resf(35) = 0.001 * bar_ft(kei_mat(dati(38)), 1) * resf(34)
                        End If
                        ' 開口部右側
                        If dati(28) > 0 Then
                            ' The right side reuses the same vertical opening bars as the left
                            ' side.
                            resf(36) = area_v
                            resf(37) = fy_v
                        End If
                        If (dati(29) > 0) And (datf(21) > 0.1) Then
                            ' Same strip rule as the left side, using the right strip width
                            ' datf(21).
                            j = Int(datf(21) / dati(20))
                            resf(38) = (2 * j) * d_angle(dati(19))
                            resf(39) = 0.001 * ft_p * resf(38)
                        End If
                        If dati(30) > 0 Then
                            resf(40) = dati(39) * bar_at(dati(40))
                            resf(41) = 0.001 * bar_ft(kei_mat(dati(40)), 1) * resf(40)
                        End If
                        ' 開口部上側
                        If dati(31) > 0 Then
                            ' The top and bottom sides use the horizontal opening bars.
                            resf(42) = area_h
                            resf(43) = fy_h
                        End If
                        If (dati(32) > 0) And (datf(22) > 0.1) Then
                            ' The top and bottom strips count rows by the horizontal pitch
                            ' dati(1), and use d_angle of the horizontal row and ft_h.
                            j = Int(datf(22) / dati(1))
                            resf(44) = (2 * j) * d_angle(dati(0))
                            resf(45) = 0.001 * ft_h * resf(44)
                        End If
                        If dati(33) > 0 Then
                            ' The beam bars on the top side are dati(41) bars of size dati(42).
                            resf(46) = dati(41) * bar_at(dati(42))
                            resf(47) = 0.001 * bar_ft(kei_mat(dati(42)), 1) * resf(46)
                        End If
                        ' 開口部下側
                        If dati(34) > 0 Then
                            ' The bottom side reuses the horizontal opening bars from the top.
                            resf(48) = area_h
                            resf(49) = fy_h
                        End If
                        If (dati(35) > 0) And (datf(23) > 0.1) Then
                            ' Same row count as the top, using the bottom strip width datf(23).
                            j = Int(datf(23) / dati(1))                         ' 全体の段数
                            resf(50) = (2 * j) * d_angle(dati(0))
                            resf(51) = 0.001 * ft_h * resf(50)
                        End If
                        If dati(36) > 0 Then
                            ' The beam bars on the bottom side are dati(43) bars of size dati(44).
                            resf(52) = dati(43) * bar_at(dati(44))
                            resf(53) = 0.001 * bar_ft(kei_mat(dati(44)), 1) * resf(52)
                        End If

                        ' Each corner adds one vertical side to one horizontal side: 54 left+top,
                        ' 55 left+bottom, 56 right+top, 57 right+bottom. PrintData and WriteXml
                        ' label them in this order.
                        resf(54) = resf(31) + resf(33) + resf(35) + resf(43) + resf(45) + resf(47)
                        resf(54) = fy_d + 0.707 * resf(54)
                        resf(55) = resf(31) + resf(33) + resf(35) + resf(49) + resf(51) + resf(53)
                        resf(55) = fy_d + 0.707 * resf(55)
                        resf(56) = resf(37) + resf(39) + resf(41) + resf(43) + resf(45) + resf(47)
                        resf(56) = fy_d + 0.707 * resf(56)
                        resf(57) = resf(37) + resf(39) + resf(41) + resf(49) + resf(51) + resf(53)
                        resf(57) = fy_d + 0.707 * resf(57)
                        ' The opening bar areas are kept so the three bar totals stay available
                        ' with the other results.
                        resf(58) = area_v ' 開口補強縦筋
                        resf(59) = area_h ' 開口補強横筋
                        resf(60) = area_d ' 開口補強斜め筋
                        ' 開口による付加曲げ
                        resf(61) = resf(26) * datf(19) / 2      ' ( Qd * ho / 2 )
                        ' The lever length is the wall length in m minus the opening length. For
                        ' example, 6.6 - 1.0 = 5.6.
                        sub_l = 0.001 * resf(0) - datf(4)
                        pa = sub_l * (0.707 * fy_d + fy_v)
                        ' The wall-bar part uses the vertical ratio resf(27) and ft_p, and is
                        ' divided by 4 times (dati(45) + 1).
                        pe = datf(0) * sub_l * sub_l * resf(27) * ft_p / (4.0 * (dati(45) + 1))

                        resf(62) = pa + pe

                        ' The vertical-direction moment is Qd x lo x H / (2 l), with l converted
                        ' to m.
                        resf(63) = resf(26) * datf(18) * datf(2) / (2 * 0.001 * resf(0))
                        sub_l = datf(2) - datf(5)
                        pa = sub_l * (0.707 * fy_d + fy_h)
                        ' The divisor for the horizontal wall-bar part is dati(46), plus one when
                        ' dati(22) is 1.
                        j = dati(46) : If dati(22) = 1 Then j = j + 1
                        pe = datf(0) * sub_l * sub_l * resf(7) * ft_h / (4.0 * j)
                        resf(64) = pa + pe

                        ' The smaller of the horizontal and vertical kei rows picks the wall-bar
                        ' material slot. That slot equals the first of the two sizes SetKeiFt uses
                        ' for that row (for example, rows 4 and 5 give 2).
                        j = dati(0) : If j > dati(19) Then j = dati(19)
                        Select Case j
                            Case 2 : dati(52) = 1
                            Case 3 : dati(52) = 1
                            Case 4 : dati(52) = 2
                            Case 5 : dati(52) = 2
                            Case 6 : dati(52) = 3
                            Case 7 : dati(52) = 4
                            Case 8 : dati(52) = 5
                            ' dati(52) is written only on this full path. On shorter paths it
                            ' keeps its earlier value.
                            Case Else : dati(52) = 0
                        End Select
                        e = 1
                    End If
                End If
            End If
        End If
        ' e is still 0 here only when err_num was set, because every branch that passes validation
        ' ends with e = 1.
        Return e
    End Function

    ''' <summary>
    ''' For each of the nine kei rows, this takes the material index of each of the row's two bar
    ''' sizes through kei_mat and copies both bar_ft columns of the smaller index. For example, row
    ''' 1 compares kei_mat(0) with kei_mat(1).
    ''' </summary>
    Private Sub SetKeiFt()
        Dim i, j, a1, a2, s1 As Integer
        ' The first bar-size index of each kei row, into kei_mat. Single-size rows repeat the same
        ' index in a2d.
        Dim a1d() As Integer = New Integer() {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim a2d() As Integer = New Integer() {0, 1, 1, 2, 2, 3, 3, 4, 5}

        For i = 0 To 8
            a1 = kei_mat(a1d(i)) : a2 = kei_mat(a2d(i))
            ' Ties and single sizes simply use that one material index.
            If a1 < a2 Then s1 = a1 Else s1 = a2
            For j = 0 To 1
                kei_ft(i, j) = bar_ft(s1, j)
            Next j
        Next i

    End Sub

    '   印刷の処理
    '   ========================================
    Public Sub PrintData(ByVal g As Graphics)
        ' Builds one page from the current inputs and results. The left column always shows the
        ' strength check, and a right-hand column at y = 64 is added only for the opening
        ' reinforcement check.
        Dim a(5) As String
        ' The font is disposed on both exits, the early return for no reinforcement check and the
        ' end of the sub.
        Dim pr_font1 As Font = New Font(RCS8.pr_font_name, RCS8.pr_font_size1)

        ' Both scales are reset before drawing, so the title, box and lines on this page use
        ' unscaled positions.
        RCS8.pr_scale_x = 1 : RCS8.pr_scale_y = 1

        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        Dim y As Single = 2

        Dim s_d, s_mat As String
        Dim i, j As Integer
        Dim mtemp As Double

        ' The first three parts are joined into one row. Wing-wall lengths print as stored,
        ' including the 0 written by DoCalc for short wing walls.
        a(0) = "スパン長 " + datf(1).ToString("##0.00") + "m"
        a(1) = ", 階高 " + datf(2).ToString("##0.00") + "m"
        a(2) = ", そで壁長(左) " + datf(13).ToString("##0.00")
        a(2) = a(2) + " (右) " + datf(14).ToString("##0.00") + "m"
        RCS8.Print_1(g, pr_font1, 1, y, a(0) + a(1) + a(2))

        a(0) = "壁厚 " + RCS8.FloatToStr(datf(0), 0) + "mm"
        ' The same layer prefix is used for both bar directions, following dati(48) as in DoCalc.
        If dati(48) = 0 Then s_mat = "2-" Else s_mat = "1-"
        a(1) = ", 横筋 " + s_mat + Trim(kei(dati(0))) + "@" + dati(1).ToString("###")
        a(1) = a(1) + ", 縦筋 " + s_mat + Trim(kei(dati(19))) + "@" + dati(20).ToString("###")
        RCS8.Print_1(g, pr_font1, 2, y, a(0) + a(1))

        ' a(0) and a(1) receive the left and right column sizes, and a(2) and a(3) their hoop
        ' text, using the same index stride as DoCalc.
        For i = 0 To 1
            a(i) = datf(6 + 2 * i).ToString("####0")
            a(i) = a(i) + " x " + datf(7 + 2 * i).ToString("####0") + "mm"
            ' A high-strength hoop prints hi_bar_name, because its index above 10 has no entry in
            ' bar_d_c.
            If dati(9 + 3 * i) > 10 Then s_d = hi_bar_name Else s_d = bar_d_c(dati(9 + 3 * i))
            a(i + 2) = Format(dati(8 + 3 * i), "##") + "-" + s_d + "@" + dati(10 + 3 * i).ToString("###")

        Next i

        RCS8.Print_2(g, pr_font1, 3, y, "柱断面", y + 7, "左 B x D = " + a(0) + ", HOOP " + a(2))
        RCS8.Print_1(g, pr_font1, 4, y + 7, "右 B x D = " + a(1) + ", HOOP " + a(3))

        If dati(15) = 0 Then s_d = "Fc" Else s_d = "Lc"
        s_d = s_d + datf(12).ToString("####")
        a(0) = "使用コンクリート " + s_d

        ' The material label follows the smaller hoop index of the two columns. It reads 高強度 only
        ' when both exceed 10.
        j = dati(9) : If j > dati(12) Then j = dati(12)
        If j > 10 Then s_d = "高強度" Else s_d = bar_m_c(kei_mat(j))
        a(1) = ", 使用鉄筋 " + s_d + "(HOOP)"

        ' dati(52) comes from DoCalc's full opening path, so on other paths it keeps its earlier
        ' value.
        a(2) = " " + bar_m_c(kei_mat(dati(52))) + "(壁筋)"
        RCS8.Print_1(g, pr_font1, 5, y, a(0) + a(1) + a(2))

        If dati(21) = 0 Then
            RCS8.Print_1(g, pr_font1, 6, y, "開口なし")
        Else
            a(0) = "開口部の投影長さ lop = " + Format(datf(4), "##0.00") + "m"
            a(1) = ", 投影高さ hop = " + Format(datf(5), "##0.00") + "m"
            RCS8.Print_1(g, pr_font1, 6, y, a(0) + a(1))
        End If

        a(0) = "壁の長さ l = " + (resf(0)).ToString("#####") + "mm"
        ' The effective length is the panel width plus both wing-wall widths. The wing widths are
        ' 0 when there are no wing walls.
        a(1) = ", 壁板の有効長さ le = " + (resf(9) + resf(10) + resf(11)).ToString("#####") + "mm"
        RCS8.Print_1(g, pr_font1, 8, y, a(0) + a(1))

        ' The ratios are stored as fractions and printed as percentages. For example, 0.00706
        ' prints as 0.706%.
        a(0) = "壁の鉄筋比 (横筋) " + (100 * resf(7)).ToString("##0.000") + "%"
        a(1) = " (縦筋) " + (100 * resf(27)).ToString("##0.000") + "%"
        a(2) = " → ps = " + (100 * resf(8)).ToString("##0.000") + "%"
        RCS8.Print_1(g, pr_font1, 9, y, a(0) + a(1) + a(2))

        a(0) = "Q1 = " + (resf(1)).ToString("#####0") + "kN"
        RCS8.Print_1(g, pr_font1, 10, y, a(0))

        a(0) = "Q2 = ΣQw + ΣQc = " + (resf(16)).ToString("#####0")
        a(0) = a(0) + " + " + (resf(15)).ToString("#####0") + " = "
        a(0) = a(0) + (resf(18)).ToString("#####0") + "kN"
        RCS8.Print_1(g, pr_font1, 11, y, a(0))
        a(0) = "QA = " + (resf(18)).ToString("#####0") + "kN"
        ' The note names the same method choice DoCalc used to pick resf(18).
        If dati(16) = 0 Then
            a(1) = " ( Q1とQ2の大きい方の値を採用 )"
        ElseIf dati(16) = 1 Then
            a(1) = " ( Q1の値を採用 )"
        Else
            a(1) = " ( Q2の値を採用 )"
        End If
        RCS8.Print_1(g, pr_font1, 12, y, a(0) + a(1))

        a(0) = "開口低減率 r1 = " + (resf(19)).ToString("#0.00")
        a(0) = a(0) + ", r2 = " + (resf(20)).ToString("#0.00")
        a(0) = a(0) + ", r3 = " + (resf(21)).ToString("#0.00")
        a(0) = a(0) + " → r = " + (resf(22)).ToString("#0.00")
        RCS8.Print_1(g, pr_font1, 13, y, a(0))

        ' j13 starts at 13 and is passed to RCS8.Inc before each extra line, so where the final
        ' r·QA line lands depends on how many r3 notes came first.
        Dim j13 As Single = 13
        If dati(21) > 0 Then
            If dati(17) = 0 Then
                RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, "( r3の値は考慮しない )")
            Else
                If dati(22) = 1 Then
                    RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, "( r3の適用：ピロティの直上階・中間階の単層壁とする")
                    a(0) = "  Σho = " + (datf(15)).ToString("#0.00") + "m"
                    a(0) = a(0) + ", Σh = " + (datf(16)).ToString("#0.00") + "m )"
                    RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, a(0))
                Else
                    RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, "( r3の適用：ピロティの直上階・中間階の単層壁ではない")
                    If dati(23) = 1 Then
                        a(0) = "  Σho = " + (datf(15)).ToString("#0.00") + "m"
                        a(0) = a(0) + ", Σh = " + (datf(16)).ToString("#0.00") + "m"
                        a(0) = a(0) + ", λ = " + (resf(24)).ToString("#0.00") + "：直接入力 )"
                    Else
                        a(0) = "  Σho = " + (datf(15)).ToString("#0.00") + "m"
                        a(0) = a(0) + ", Σh = " + (datf(16)).ToString("#0.00") + "m"
                        a(0) = a(0) + ", lo = " + (datf(24)).ToString("#0.00") + "m"
                        a(0) = a(0) + ", λ = " + (resf(24)).ToString("#0.00") + " )"
                    End If
                    RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, a(0))
                End If
            End If
        End If
        a(0) = "→ r･QA = " + (resf(25)).ToString("#####0") + "kN"
        ' The sign compares the reduced strength r·QA with the design force Qd.
        If resf(25) > resf(26) Then a(0) = a(0) + " > Qd = " Else a(0) = a(0) + " < Qd = "
        a(1) = Format(datf(11), "#0.00") + " x " + RCS8.FloatToStr(datf(10), 0)
        a(1) = a(1) + " = " + resf(26).ToString("######0")
        RCS8.Print_1(g, pr_font1, RCS8.Inc(j13), y, a(0) + a(1))

        ' The right-hand column is drawn only when both the opening and its reinforcement check
        ' are on, the only case in which DoCalc fills resf(28) to resf(64).
        If (dati(21) = 0) Or (dati(24) = 0) Then pr_font1.Dispose() : Exit Sub
        y = 64
        ' The grid lines frame the table of effective bars: one header row, four side rows and
        ' four column dividers starting at y.
        RCS8.PrintLine(g, (y - 1) * RCS8.chrx, RCS8.line_h, (y - 1) * RCS8.chrx, 17 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, (y - 1) * RCS8.chrx, 2 * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, 2 * RCS8.line_h, 0, 1)
        For i = 0 To 4
            RCS8.PrintLine(g, (y - 1) * RCS8.chrx, (4 + i) * RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (4 + i) * RCS8.line_h, 0, 1)
        Next i
        RCS8.PrintLine(g, (y + 6) * RCS8.chrx, 2 * RCS8.line_h, (y + 6) * RCS8.chrx, 8 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, (y + 14) * RCS8.chrx, 2 * RCS8.line_h, (y + 14) * RCS8.chrx, 8 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, (y + 22) * RCS8.chrx, 2 * RCS8.line_h, (y + 22) * RCS8.chrx, 8 * RCS8.line_h, 0, 1)

        RCS8.Print_1(g, pr_font1, 1, y, "開口周囲の有効な鉄筋")
        RCS8.Print_1(g, pr_font1, 2, y, "      開口    壁筋の  柱梁の")
        RCS8.Print_1(g, pr_font1, 3, y, "      補強筋  範囲    主筋")
        RCS8.Print_1(g, pr_font1, 4, y, "左側")
        RCS8.Print_1(g, pr_font1, 5, y, "右側")
        RCS8.Print_1(g, pr_font1, 6, y, "上側")
        RCS8.Print_1(g, pr_font1, 7, y, "下側")
        ' Each pass resets one slot to "  -" and refills the slots whose flags are set. After
        ' three passes, each of a(0) to a(2) holds either the bar text or the dash.
        For i = 0 To 2
            a(i) = "  -"
            ' The left and right sides list the vertical opening bars, while the top and bottom
            ' sides list the horizontal ones, matching the areas DoCalc used.
            If dati(25) > 0 Then a(0) = dati(2) & "-" & bar_d_c(dati(3))
            If (dati(26) > 0) And (datf(20) > 0.1) Then a(1) = datf(20).ToString("####") + "mm"
            If dati(27) > 0 Then a(2) = dati(37) & "-" & bar_d_c(dati(38))
        Next i
        RCS8.Print_3(g, pr_font1, 4, y + 7, a(0), y + 15, a(1), y + 23, a(2))
        For i = 0 To 2
            a(i) = "  -"
            If dati(28) > 0 Then a(0) = dati(2) & "-" & bar_d_c(dati(3))
            If (dati(29) > 0) And (datf(21) > 0.1) Then a(1) = datf(21).ToString("####") + "mm"
            If dati(30) > 0 Then a(2) = dati(39) & "-" & bar_d_c(dati(40))
        Next i
        RCS8.Print_3(g, pr_font1, 5, y + 7, a(0), y + 15, a(1), y + 23, a(2))
        For i = 0 To 2
            a(i) = "  -"
            If dati(31) > 0 Then a(0) = dati(4) & "-" & bar_d_c(dati(5))
            If (dati(32) > 0) And (datf(22) > 0.1) Then a(1) = datf(22).ToString("####") + "mm"
            If dati(33) > 0 Then a(2) = dati(41) & "-" & bar_d_c(dati(42))
        Next i
        RCS8.Print_3(g, pr_font1, 6, y + 7, a(0), y + 15, a(1), y + 23, a(2))
        For i = 0 To 2
            a(i) = "  -"
            If dati(34) > 0 Then a(0) = dati(4) & "-" & bar_d_c(dati(5))
            If (dati(35) > 0) And (datf(23) > 0.1) Then a(1) = datf(23).ToString("####") + "mm"
            If dati(36) > 0 Then a(2) = dati(43) & "-" & bar_d_c(dati(44))
        Next i
        RCS8.Print_3(g, pr_font1, 7, y + 7, a(0), y + 15, a(1), y + 23, a(2))

        a(0) = dati(6) & "-" & bar_d_c(dati(7))
        RCS8.Print_1(g, pr_font1, 8, y, "斜め補強筋 " + a(0))
        RCS8.Print_1(g, pr_font1, 9, y, "・隅角部の付加斜張力")
        a(0) = resf(28).ToString("#####0") + "kN"

        ' This finds the smallest of the four corner resistances. j = i - 54 records the corner (0
        ' to 3) with the same ordering as resf(54) to resf(57).
        mtemp = resf(54) : j = 0
        For i = 55 To 57
            If mtemp > resf(i) Then mtemp = resf(i) : j = i - 54
        Next i
        ' The demand resf(28) is printed first, so " < " means the smallest resistance exceeds it.
        If mtemp > resf(28) Then a(1) = " < " Else a(1) = " > "
        a(1) = a(1) + "抵抗力 " + mtemp.ToString("#####0")
        If j = 0 Then
            a(2) = "(左上)"
        ElseIf j = 1 Then
            a(2) = "(左下)"
        ElseIf j = 2 Then
            a(2) = "(右上)"
        Else
            a(2) = "(右下)"
        End If

        RCS8.Print_1(g, pr_font1, 10, y + 2, a(0) + a(1) + a(2))
        For i = 0 To 3
            ' All four corner resistances are listed after the governing one, split over two rows.
            a(i) = RCS8.Form_50(resf(54 + i), 0)
        Next i
        a(0) = "( 左上" + a(0) + ", 左下" + a(1)
        RCS8.Print_1(g, pr_font1, 11, y + 2, a(0))
        a(2) = "右上" + a(2) + ", 右下" + a(3) + " )"
        RCS8.Print_1(g, pr_font1, 12, y + 4, a(2))

        RCS8.Print_1(g, pr_font1, 13, y, "・左右の付加曲げモーメント")
        a(0) = resf(61).ToString("#####0") + "kN･m"
        ' The lateral bending demand resf(61) is compared with its resistance resf(62), computed
        ' from the lever length l - lop.
        If resf(61) > resf(62) Then a(1) = " > " Else a(1) = " < "
        a(1) = a(1) + "抵抗力 " + resf(62).ToString("#####0")
        RCS8.Print_1(g, pr_font1, 14, y + 2, a(0) + a(1))

        RCS8.Print_1(g, pr_font1, 15, y, "・上下の付加曲げモーメント")
        a(0) = resf(63).ToString("#####0") + "kN･m"
        ' The vertical bending demand resf(63) is compared with its resistance resf(64).
        If resf(63) > resf(64) Then a(1) = " > " Else a(1) = " < "
        a(1) = a(1) + "抵抗力 " + resf(64).ToString("#####0")
        RCS8.Print_1(g, pr_font1, 16, y + 2, a(0) + a(1))

        pr_font1.Dispose()
    End Sub

    '   出力 xml データの作成
    '   ========================================
    Public Sub WriteXml(ByVal sw As StreamWriter)
        ' mode marks which of the 11 bar sizes appear in the output, so the closing 鉄筋材料 element
        ' lists a material only for sizes actually used.
        Dim mode(10) As Integer
        Dim s1, s2 As String
        Dim i, j As Integer
        Dim s_open() As String = New String() {"開口左側", "開口右側", "開口上側", "開口下側"}

        ' The flags are cleared on every call, so materials from an earlier write do not carry
        ' over.
        For i = 0 To 10 : mode(i) = 0 : Next i

        ' Input elements are written first and results only afterwards. This lets the record be
        ' read back by ReadXml using the same tag names.
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "t", "", datf(0).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "L", "", datf(1).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "H", "", datf(2).ToString("##0.00"), 1, 0)
        If datf(13) > 0.1 Then
            XmlMod.PutElement(sw, "左そで壁長", "", datf(13).ToString("##0.00"), 1, 0)
        End If
        If datf(14) > 0.1 Then
            XmlMod.PutElement(sw, "右そで壁長", "", datf(14).ToString("##0.00"), 1, 0)
        End If

        XmlMod.PutElement(sw, "QE", "", datf(10).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "割増率", "", datf(11).ToString("##0.00"), 1, 0)
        ' 横筋
        s1 = XmlMod.MakeStrProp("ps", (100 * resf(7)).ToString("#0.00"))
        If dati(48) = 0 Then
            s2 = "2-"
        Else
            s2 = "1-"
        End If
        s2 = s2 + Trim(kei(dati(0))) + "@" + Format(dati(1), "###")
        XmlMod.PutElement(sw, "壁横筋", s1, s2, 1, 0)
        ' Only the first six sizes are searched, because the kei rows combine only those sizes.
        ' The text found in the written bar string marks each used size.
        For j = 0 To 5
            If InStr(s2, bar_d_c(j)) > 0 Then mode(j) = 1
        Next j

        ' 縦筋
        If dati(18) = 0 Then
            ' The vertical bars are written only when they differ from the horizontal ones. A
            ' record without 壁縦筋 therefore leaves dati(19) and dati(20) as they were when read
            ' back.
            s1 = XmlMod.MakeStrProp("ps", Format(100 * resf(27), "#0.00"))
            If dati(48) = 0 Then s2 = "2-" Else s2 = "1-"
            s2 = s2 & Trim(kei(dati(19))) & "@" & dati(20)
            XmlMod.PutElement(sw, "壁縦筋", s1, s2, 1, 0)
            For j = 0 To 5
                If InStr(s2, bar_d_c(j)) > 0 Then mode(j) = 1
            Next j
        End If

        For i = 0 To 1
            If i = 0 Then s1 = "左の柱" Else s1 = "右の柱"
            XmlMod.PutTagOpen(sw, s1, "", 1)
            XmlMod.PutElement(sw, "B", "", datf(6 + 2 * i).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "D", "", datf(7 + 2 * i).ToString("#####0"), 2, 0)
            ' Because of the single-line If, the mode flag is set only in the Else part. A
            ' high-strength hoop is therefore never marked and has no material attribute.
            If dati(9 + 3 * i) > 10 Then s2 = hi_bar_name Else s2 = bar_d_c(dati(9 + 3 * i)) : mode(dati(9 + 3 * i)) = 1
            s2 = dati(8 + 3 * i) & "-" & s2 & "@" & dati(10 + 3 * i)
            XmlMod.PutElement(sw, "HOOP", "", s2, 2, 0)
            XmlMod.PutTagClose(sw, s1, 1)
        Next i

        ' The opening elements appear only when the opening flag is set. ReadXml sets the same
        ' flag again when lop or hop is present.
        If dati(21) > 0 Then    ' 開口あり
            XmlMod.PutElement(sw, "lop", "", datf(4).ToString("##0.00"), 1, 0)
            XmlMod.PutElement(sw, "hop", "", datf(5).ToString("##0.00"), 1, 0)

            If dati(17) > 0 Then
                XmlMod.PutElement(sw, "Σho", "", datf(15).ToString("##0.00"), 1, 0)
                XmlMod.PutElement(sw, "Σh", "", datf(16).ToString("##0.00"), 1, 0)
                If dati(23) = 1 Then
                    XmlMod.PutElement(sw, "λ", "", datf(17).ToString("##0.00"), 1, 0)
                Else
                    XmlMod.PutElement(sw, "λ算定用のlo", "", datf(24).ToString("##0.00"), 1, 0)
                End If
            End If
            If dati(24) > 0 Then
                XmlMod.PutElement(sw, "lo", "", datf(18).ToString("##0.00"), 1, 0)
                XmlMod.PutElement(sw, "ho", "", datf(19).ToString("##0.00"), 1, 0)

                ' i selects dati(2)/dati(3), then dati(4)/dati(5), then dati(6)/dati(7) for
                ' vertical, horizontal and diagonal opening bars.
                For i = 0 To 2
                    s2 = dati(2 + 2 * i) & "-" & bar_d_c(dati(3 + 2 * i))
                    mode(dati(3 + 2 * i)) = 1
                    If i = 0 Then s1 = "開口補強縦筋" Else If i = 1 Then s1 = "開口補強横筋" Else s1 = "開口補強斜め筋"
                    XmlMod.PutElement(sw, s1, "", s2, 1, 0)
                Next i

                ' Each side element is always opened and closed, even when empty, so ReadXml can
                ' track j through the matching end tags.
                For i = 0 To 3
                    XmlMod.PutTagOpen(sw, s_open(i), "", 1)
                    If (dati(26 + 3 * i) And (datf(20 + i) > 0.1)) Then
                        XmlMod.PutElement(sw, "壁の有効幅", "", datf(20 + i).ToString("#####0"), 2, 0)
                    End If
                    ' The column or beam bars are written only when both the flag and the bar
                    ' count are positive, with 柱 for the left and right sides and 梁 for the top
                    ' and bottom.
                    If (dati(27 + 3 * i) > 0) And (dati(37 + 2 * i) > 0) Then
                        If i < 2 Then s1 = "有効な柱筋" Else s1 = "有効な梁筋"
                        s2 = dati(37 + 2 * i) & "-" & bar_d_c(dati(38 + 2 * i))
                        mode(dati(38 + 2 * i)) = 1
                        XmlMod.PutElement(sw, s1, "", s2, 2, 0)
                    End If
                    XmlMod.PutTagClose(sw, s_open(i), 1)
                Next i
            End If
        End If

        ' The concrete ID attribute holds dati(15), the same value that selects the Fc or Lc
        ' prefix.
        s1 = XmlMod.MakeStrProp("ID", dati(15))
        If dati(15) = 0 Then s2 = "Fc" Else s2 = "Lc"
        s2 = s2 + datf(12).ToString("#####0")
        XmlMod.PutElement(sw, "コンクリート材料", s1, s2, 1, 0)
        s1 = ""
        ' One attribute is added for each marked size, naming the material that kei_mat assigns to
        ' it.
        For i = 0 To A_KEI_MAT
            If mode(i) > 0 Then
                s1 = s1 + XmlMod.MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next i
        XmlMod.PutElement(sw, "鉄筋材料", s1, "", 1, 0)

        ' dati(50) is set by DoCalc only after validation passes, so records from failed or
        ' never-run calculations carry only inputs.
        If dati(50) = 0 Then Exit Sub ' 計算されていない
        XmlMod.PutElement(sw, "l", "", resf(0).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "le", "", (resf(9) + resf(10) + resf(11)).ToString("#####0"), 1, 0)

        s1 = XmlMod.MakeStrProp("r1", resf(19).ToString("#0.00"))
        s1 = s1 + XmlMod.MakeStrProp("r2", resf(20).ToString("#0.00"))
        s1 = s1 + XmlMod.MakeStrProp("r3", resf(21).ToString("#0.00"))
        XmlMod.PutElement(sw, "開口低減率", s1, resf(22).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "Q1", "", resf(1).ToString("#####0"), 1, 0)
        s1 = XmlMod.MakeStrProp("Qw", resf(16).ToString("#####0"))
        s1 = s1 + XmlMod.MakeStrProp("Qc", resf(15).ToString("#####0"))
        XmlMod.PutElement(sw, "Q2", s1, resf(17).ToString("#####0"), 1, 0)
        ' The method attribute is what ReadXml reads back into dati(16) from the Qa element.
        s1 = XmlMod.MakeStrProp("Method", dati(16))
        XmlMod.PutElement(sw, "Qa", s1, resf(18).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "rQa", "", resf(25).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "Qd", "", resf(26).ToString("#####0"), 1, 0)

        ' The corner and bending results are written under the same condition as PrintData's
        ' right-hand column.
        If (dati(21) = 0) Or (dati(24) = 0) Then Exit Sub
        s1 = XmlMod.MakeStrProp("左上", resf(54).ToString("#####0"))
        s1 = s1 + XmlMod.MakeStrProp("左下", resf(55).ToString("#####0"))
        s1 = s1 + XmlMod.MakeStrProp("右上", resf(56).ToString("#####0"))
        s1 = s1 + XmlMod.MakeStrProp("右下", resf(57).ToString("#####0"))
        XmlMod.PutElement(sw, "付加斜張力", s1, resf(28).ToString("#####0"), 1, 0)

        s1 = XmlMod.MakeStrProp("抵抗力", resf(62).ToString("#####0"))
        XmlMod.PutElement(sw, "左右の付加曲げ", s1, resf(61).ToString("#####0"), 1, 0)
        s1 = XmlMod.MakeStrProp("抵抗力", resf(64).ToString("#####0"))
        XmlMod.PutElement(sw, "上下の付加曲げ", s1, resf(63).ToString("#####0"), 1, 0)

    End Sub

    '   データ読み込み
    '   ========================================
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' Reads elements until the end of a Record. Each text value is assigned according to the
        ' last element opened, while mode and j track whether the reader is inside a column or an
        ' opening-side element. Fields absent from the record keep their previous values, and
        ' flags set here are never cleared.
        Dim j, mode, ret, i_tmp As Integer
        Dim s_node, s_val As String
        Dim s1(3) As String
        ' -1 means outside any column or side element, so B, D, HOOP, 壁の有効幅 and bar elements found
        ' there are ignored.
        mode = -1 : j = -1

        ' These names must match s_open in WriteXml, because they are compared against element
        ' names here.
        s1(0) = "開口左側" : s1(1) = "開口右側"
        s1(2) = "開口上側" : s1(3) = "開口下側"
        ' 各要素の読み込み
        s_node = ""

        Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    s_node = reader.Name
                    Select Case s_node
                        Case "左の柱" : mode = 0
                        Case "右の柱" : mode = 1
                        ' The method is an attribute, so it is read when the element starts rather
                        ' than from its text.
                        Case "Qa" : dati(16) = XmlMod.GetIntAttr(reader, "Method")
                        Case s1(0) : j = 0
                        Case s1(1) : j = 1
                        Case s1(2) : j = 2
                        Case s1(3) : j = 3
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    ' Element 内の Text ノードなのでタグと値を取得する
                    s_val = reader.Value

                    Select Case s_node
                        Case "Name" : title = s_val
                        Case "t" : datf(0) = RCS8.StrToFloat(s_val)
                        Case "L" : datf(1) = RCS8.StrToFloat(s_val)
                        Case "H" : datf(2) = RCS8.StrToFloat(s_val)

                        Case "左そで壁長" : datf(13) = RCS8.StrToFloat(s_val)
                        Case "右そで壁長" : datf(14) = RCS8.StrToFloat(s_val)
                        ' Either tag name is accepted, and finding one switches the opening flag
                        ' on.
                        Case "開口L", "lop" : datf(4) = RCS8.StrToFloat(s_val) : dati(21) = 1
                        Case "開口H", "hop" : datf(5) = RCS8.StrToFloat(s_val) : dati(21) = 1

                        Case "QE" : datf(10) = RCS8.StrToFloat(s_val)
                        Case "割増率" : datf(11) = RCS8.StrToFloat(s_val)

                        Case "壁筋", "壁横筋"
                            ' Passes kei with its nine rows, so the horizontal wall-bar text is
                            ' resolved against the kei rows into row and pitch.
                            XmlMod.SetBarData2(s_val, kei, 9, i_tmp, dati(0), dati(1))
                        Case "壁縦筋"
                            XmlMod.SetBarData2(s_val, kei, 9, i_tmp, dati(19), dati(20))

                        Case "B"
                            ' mode 0 or 1 selects datf(6)/datf(7) or datf(8)/datf(9), the same
                            ' stride DoCalc uses.
                            If mode <> -1 Then datf(6 + 2 * mode) = RCS8.StrToFloat(s_val)
                        Case "D"
                            If mode <> -1 Then datf(7 + 2 * mode) = RCS8.StrToFloat(s_val)
                        Case "HOOP"
                            ' The hoop text is resolved against the 11 bar_d_c sizes into count,
                            ' size index and pitch for the current column.
                            If mode <> -1 Then _
                            XmlMod.SetBarData2(s_val, bar_d_c, 11, dati(8 + 3 * mode), dati(9 + 3 * mode), dati(10 + 3 * mode))
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(s_val, dati(15), datf(12))

                        ' Either Σ value switches on the r3 calculation through dati(17).
                        Case "Σho" : datf(15) = RCS8.StrToFloat(s_val) : dati(17) = 1
                        Case "Σh" : datf(16) = RCS8.StrToFloat(s_val) : dati(17) = 1
                        ' A λ element selects direct input through dati(23). Otherwise dati(23)
                        ' keeps its previous value.
                        Case "λ" : datf(17) = RCS8.StrToFloat(s_val) : dati(23) = 1
                        Case "λ算定用のlo" : datf(24) = RCS8.StrToFloat(s_val)
                        ' Finding lo or ho switches on the reinforcement check through dati(24).
                        Case "lo" : datf(18) = RCS8.StrToFloat(s_val) : dati(24) = 1
                        Case "ho" : datf(19) = RCS8.StrToFloat(s_val) : dati(24) = 1

                        Case "開口補強縦筋"
                            ' The opening bars are resolved into count and size index, and the
                            ' value written to i_tmp is not used.
                            XmlMod.SetBarData1(s_val, bar_d_c, 11, dati(2), i_tmp, dati(3))
                        Case "開口補強横筋"
                            XmlMod.SetBarData1(s_val, bar_d_c, 11, dati(4), i_tmp, dati(5))
                        Case "開口補強斜め筋"
                            XmlMod.SetBarData1(s_val, bar_d_c, 11, dati(6), i_tmp, dati(7))

                        Case "壁の有効幅"
                            ' The strip width sets its side flag dati(26+3j), matching the layout
                            ' DoCalc reads.
                            If j <> -1 Then datf(20 + j) = RCS8.StrToFloat(s_val) : dati(26 + 3 * j) = 1
                        Case "有効な柱筋", "有効な梁筋"
                            If j <> -1 Then
                                ' The bar count and size go to dati(37+2j) and dati(38+2j), and
                                ' the side flag dati(27+3j) is set.
                                XmlMod.SetBarData1(s_val, bar_d_c, 11, dati(37 + 2 * j), i_tmp, dati(38 + 2 * j))
                                dati(27 + 3 * j) = 1
                            End If

                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ' Element の終了(</element>)
                    If reader.Name = "左の柱" Or reader.Name = "右の柱" Then
                        ' Closing a column element returns to the outside state, so later B or D
                        ' values are ignored.
                        mode = -1
                    ElseIf reader.Name = s1(0) Or reader.Name = s1(1) Or _
                    reader.Name = s1(2) Or reader.Name = s1(3) Then
                        j = -1
                    ElseIf reader.Name = "Record" Then
                        ' The end of a Record is the only path that returns 1. Reaching the end of
                        ' the stream without it returns 0.
                        ret = 1
                        Return ret
                    End If
                End If
            Loop
        Catch
            ' Any exception returns 0, and the values already assigned before the failure stay in
            ' the arrays.
            Return 0
        End Try
        Return 0
    End Function

End Module
