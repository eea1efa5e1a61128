' Sizes an earthquake-resisting wall framed by two columns. Input arrives either from the form or
' from ReadXml and is held in the shared arrays datf, dati and kei_mat. DoCalc checks that input,
' may overwrite the right column with the left one, and fills resf with the allowable shear, the
' opening reduction factors and the opening reinforcement checks, using GetQa for each column and
' SetKeiFt for the mixed-bar stresses. PrintData and WriteXml only format what is already in datf,
' dati and resf, so DoCalc must run before them. ReadXml loads a record written by WriteXml back
' into the same arrays.
Imports System.Xml

Module modMain

    Public Const JOB_NAME As String = "耐震壁の設計"
    ''' <summary>
    ''' Both IDs go to RCS8.SetUserInfo in Main, and the program stops if that call returns False.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 6

    ''' <summary>
    ''' These are upper bounds, not lengths: datf(A_DATF) holds indices 0 through 44, so each array
    ''' has one more slot than the constant.
    ''' </summary>
    Public Const A_DATF As Integer = 44
    Public Const A_DATI As Integer = 34
    Public Const A_RESF As Integer = 34
    Public Const A_KEI_MAT As Integer = 10
    Public Const MAX_BAR_LIST As Integer = 10

    ''' <summary>
    ''' Serves twice: as the smallest column depth DoCalc accepts, and as the depth GetQa subtracts
    ''' before taking 7/8 of the rest as the lever arm.
    ''' </summary>
    Private Const RC_DT As Double = 60.0 'コンクリート部分のかぶり厚 mm

    ''' <summary>
    ''' Indexed by material number, that is by a kei_mat value, and not by bar diameter.
    ''' </summary>
    Public bar_m_c() As String = _
    {"SD295", "SD345", "SD390", "SD490"}
    ' 鉄筋の仕様文字列()

    Public bar_si() As Integer = _
    {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ' 鉄筋の短期許容押し抜きせん断応力度 kgf/cm2

    Public bar_d_c() As String = _
    {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    ' 鉄筋の径の文字列()

    Public bar_at() As Double = _
    {71.0, 127.0, 199.0, 287.0, 387.0, 507.0, 642.0, 794.0, 957.0, 1140.0, 1340.0}
    ' 鉄筋の断面積 mm2

    Public kei() As String = _
    {"   D10", "D10D13", "   D13", "D13D16", _
     "   D16", "D16D19", "   D19", "   D22", _
     "   D25"}
    ''' <summary>
    ''' Rows are material numbers taken from kei_mat. This module only reads column 1, as a bar's
    ''' allowable tensile stress, and column 0 only through SetKeiFt.
    ''' </summary>
    Public bar_ft(3, 2) As Double ' 鉄筋の引張許容応力度 単位 kgf/cm2

    ''' <summary>
    ''' SetKeiFt fills rows 0 to 8, one for each kei pattern, and columns 0 and 1. No code here
    ''' writes row 9 or column 2.
    ''' </summary>
    Public kei_ft(9, 2) As Double ' 鉄筋径の混成の引張許容応力度 単位 kgf/cm2

    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", _
                                "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    ''' <summary>
    ''' Each entry is the strength of the grade at the same index in stl_c. DoCalc turns it into a
    ''' shear strength by dividing by √3.
    ''' </summary>
    Public stl_f() As Double = {235, 235, 325, 325, _
                                355, 440, 235, 325, 295}
    Public stl_40() As Double = {215, 215, 295, 295, _
                                 335, 440, 235, 325, 295}

    ''' <summary>
    ''' datf and dati carry the input and a few derived flags, and resf carries every result. They
    ''' are shared by all the methods in this module, so any call changes what the others see
    ''' afterwards.
    ''' </summary>
    Public datf(A_DATF) As Double
    Public dati(A_DATI) As Integer
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' Maps a bar-diameter index (matching bar_d_c) to a material number.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer
    Public title As String

    ''' <summary>
    ''' -1 means no check has run yet, 0 means the last DoCalc passed its checks, and a positive
    ''' value is the code of the first check that failed.
    ''' </summary>
    Public err_num As Integer = -1 '計算時のエラー番号

    <STAThread()> _
    Sub Main()
        ' The main form is never created when the user check fails.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles() 'XPスタイル
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 0 and leaves err_num positive when the input is rejected. Otherwise it fills resf
    ''' and returns 1. It also writes back into the input: it can copy the left column over the
    ''' right one, clear dati(29), and set dati(28).
    ''' </summary>
    Public Function DoCalc() As Integer

        ' Area per bar for each kei pattern, in the same order as kei. A mixed entry is the mean
        ' of its two bars, for example D10D13 gives (71 + 127) / 2 = 99 and D13D16 gives (127 +
        ' 199) / 2 = 163.
        Dim sri() As Double = _
            {71.0, 99.0, 127.0, 163.0, 199.0, 243.0, 287.0, 387.0, 507.0}

        Dim fa(1) As Double
        Dim bw, qh As Double

        '-----------------------------------------------------------

        DoCalc = 0

        'エラーチェック・初期化
        err_num = 0
        ' Results are cleared first, so a rejected input leaves zeros rather than the numbers from
        ' an earlier run.
        Dim i As Integer
        For i = 0 To A_RESF
            resf(i) = 0.0
        Next

        '幕板の有無 0の時は幕板なし
        Dim mki As Integer = 0

        ' The checks run in order and only the first failure is recorded. When dati(25) = 1 the
        ' right column is not checked, because it is about to be copied from the left.
        If datf(0) < 0.1 Then
            err_num = 1 '壁厚
        ElseIf datf(1) < 0.1 Then
            err_num = 2 'スパン長
        ElseIf datf(2) < 0.1 Then
            err_num = 3 '階高
        ElseIf datf(6) < 0.1 Or datf(7) < RC_DT Then
            err_num = 4 '左柱断面
        ElseIf dati(25) = 0 And (datf(8) < 0.1 Or datf(9) < RC_DT) Then
            err_num = 4 '右柱断面
        ElseIf datf(18) < 0.1 Then
            err_num = 6 'コンクリート強度
        ElseIf datf(7) + If(dati(25) = 1, datf(7), datf(9)) > 1000.0 * datf(1) Then
            err_num = 7 '柱断面
        ElseIf datf(6) < datf(37) Or (dati(25) = 0 And _
                            datf(8) < datf(38)) Then
            ' Each column's width must be at least the width given in datf(37) and datf(38).
            err_num = 8 '柱断面と壁の有効幅
        ElseIf datf(1) - datf(4) < 0.1 Or datf(2) - datf(5) < 0.1 Then
            err_num = 10 '開口寸法
        ElseIf datf(16) > 0.1 And datf(17) > 0.1 Then
            err_num = 11 '内蔵ブレースと内蔵鉄板の重複
        ElseIf dati(22) = 1 AndAlso _
                (datf(39) < 0.001 Or datf(40) < 0.001) Then
            err_num = 12 'Σh0 または Σh が 0.001 以下の場合
        End If

        ' Nothing below runs on bad input, so resf stays all zero.
        If err_num > 0 Then Exit Function

        '幕板の有無
        If datf(4) > 0.1 And datf(5) > 0.1 Then
            mki = mki + 1
        End If
        ' A wall without an opening cannot have opening reinforcement, so clearing this flag makes
        ' both the reinforcement check and its printout skip.
        If mki = 0 Then dati(29) = 0

        ' The copy happens after the checks, so a right column entered earlier is overwritten
        ' without ever being validated.
        If dati(25) = 1 Then '右側が左側と同じ
            datf(8) = datf(6)
            datf(9) = datf(7)
            datf(38) = datf(37)
            dati(12) = dati(9)
            dati(13) = dati(10)
            For i = 0 To 3
                datf(25 + i) = datf(21 + i)
            Next
        End If

        '------------------------------------
        ' 許容耐力を求める

        '許容圧縮応力度と許容むなしが強度の設定
        SetKeiFt()
        ' The short-term value fa(1) is 1.5 times the value returned, and it is what both columns
        ' and the wall concrete use.
        fa(0) = RCS8.ConcreteFs(datf(18), dati(20))
        fa(1) = 1.5 * fa(0)

        'IS、鉄筋短期許容応力度
        Dim si As Double = bar_si(8)
        ' Divides by √3, taking the steel's shear strength from its strength; for example 235 /
        ' 1.73205 ≈ 135.7.
        qh = stl_f(dati(23)) / 1.73205

        ' The full length bw runs to the column centres. With L = 6 m and both depths 600 it is
        ' 6000 + 300 + 300 = 6600 mm, and the clear length b2 is 6000 − 600 = 5400 mm.
        bw = 1000.0 * datf(1) + 0.5 * datf(7) + 0.5 * datf(9)
        Dim b2 As Double = 1000.0 * datf(1) - 0.5 * datf(7) - 0.5 * datf(9)

        ' 左柱
        resf(7) = GetQa(0, datf(6), datf(7), datf(21), datf(22), _
                        datf(23), datf(24), datf(37), dati(9), dati(10), _
                        fa(1), bar_ft(kei_mat(dati(9)), 1), qh)

        ' 右柱
        resf(8) = GetQa(0, datf(8), datf(9), datf(25), datf(26), _
                        datf(27), datf(28), datf(38), dati(12), dati(13), _
                        fa(1), bar_ft(kei_mat(dati(12)), 1), qh)

        ' 壁筋
        If dati(1) > 0 Then
            ' resf(4) is the wall bar ratio for two layers. For pattern 2 (D13), thickness 180 and
            ' pitch 200 it is 2 × 127 / (180 × 200) ≈ 0.00706, printed as 0.71%. It stays 0 when
            ' the pitch is 0.
            resf(4) = 2.0 * sri(dati(0)) / (datf(0) * dati(1))
        End If

        ' 内蔵ブレース、内蔵鉄板
        If datf(16) > 0.001 Then
            ' theta is the brace angle, taken from the storey height over the span, both in
            ' metres.
            Dim theta As Double = Math.Atan(datf(2) / datf(1))
            resf(5) = 3600.0 * datf(16) * Math.Cos(theta) * Math.Sin(theta) / (datf(0) * bw)
            resf(10) = 100 * datf(16) * stl_f(dati(24)) * _
                        Math.Cos(theta)
        ElseIf datf(17) > 0.001 Then
            resf(5) = 15.0 * datf(17) / datf(0)
            ' qh is recomputed here for the plate's grade, which can differ from the frame grade
            ' used for the columns.
            qh = stl_f(dati(24)) / 1.73205
            resf(10) = qh * datf(17) * b2
        End If
        ' コンクリートの許容せん断力
        resf(6) = 0.001 * datf(0) * bw * fa(1) * _
                    (1.0 + resf(5))
        ' 壁筋の許容せん断力
        qh = kei_ft(dati(0), 1)
        ' qh now holds the allowable stress of the wall bars instead of steel shear, so SetKeiFt
        ' must already have run. Any brace or plate share in resf(10) is added before the
        ' conversion to kN.
        resf(9) = resf(4) * qh * datf(0) * b2 + resf(10)

        ' kNに戻す
        resf(9) = resf(9) * 0.001
        resf(10) = resf(10) * 0.001

        ' 許容耐力
        resf(11) = resf(7) + resf(8) + resf(9)
        ' The larger of the concrete share and the steel-and-bar share becomes the allowable
        ' shear. A brace or plate then cuts that value by 20%.
        If resf(6) > resf(11) Then
            resf(12) = resf(6)
        Else
            resf(12) = resf(11)
        End If
        '
        If datf(16) > 0.001 Or datf(17) > 0.001 Then
            resf(12) = resf(12) * 0.8
        End If

        '-----------------------------------------------------------------
        ' 開口低減率

        For i = 0 To 3
            ' All factors start at 1.0, so a wall without an opening keeps its full allowable
            ' shear in resf(13).
            resf(i) = 1.0
        Next

        If mki > 0 Then
            ' r1 compares the opening length with the wall length in metres. With lop = 1.0 and bw
            ' = 6600 it is 1 − 1.1 / 6.6 ≈ 0.833.
            resf(0) = 1.0 - 1.1 * datf(4) / (bw / 1000.0)
            ' r2 uses the area ratio. With hop = 1.2 and H = 3.0 it is 1 − 1.1 × √(1.2 / 19.8) ≈
            ' 0.729, so resf(3) takes 0.729.
            resf(1) = 1.0 - 1.1 * Math.Sqrt(datf(4) * datf(5) / (bw * datf(2) / 1000.0))
            If resf(0) < resf(1) Then
                resf(3) = resf(0)
            Else
                resf(3) = resf(1)
            End If
            If dati(22) = 1 Then ' 考慮する
                ' r3 is kept between 0 and 1 and only applies when it is the smallest factor. The
                ' earlier check with code 12 keeps Σh0 and Σh away from zero here.
                resf(2) = 1.0 - datf(41) * datf(39) / datf(40)
                If resf(2) > 1.0 Then
                    resf(2) = 1.0
                ElseIf resf(2) < 0.0 Then
                    resf(2) = 0.0
                End If
                If resf(2) < resf(3) Then
                     resf(3) = resf(2)
                End If
            End If
        End If

        resf(13) = resf(3) * resf(12) ' 開口低減率を考慮した耐力 
        ' The design shear is QE times its increase factor. resf(15), the ratio of demand to
        ' capacity, is only written when the reduced capacity is above 0.1, so a zero capacity
        ' leaves it at 0.
        resf(14) = datf(10) * datf(11) '場所打ちコンクリート、外付け枠の場合
        If resf(13) > 0.1 Then
            resf(15) = resf(14) / resf(13)
        End If

        resf(16) = bw ' 全幅
        resf(17) = b2 ' 有効幅

        '-----------------------------------------------------------------
        ' 開口補強
        If dati(29) > 0 Then

            Dim keitaf As Double, keitas As Double, keitah As Double
            ' Steel area for each direction is the bar count times the area of one bar. Each force
            ' is that area times the allowable stress for the bar's material.
            keitaf = dati(30) * bar_at(dati(31))
            keitas = dati(2) * bar_at(dati(3))
            keitah = dati(4) * bar_at(dati(5))
            Dim yaf As Double, yas As Double, yah As Double
            yaf = keitaf * bar_ft(kei_mat(dati(31)), 1)
            yas = keitas * bar_ft(kei_mat(dati(3)), 1)
            yah = keitah * bar_ft(kei_mat(dati(5)), 1)
            ' 開口隅角部の付加斜張力に対する検討
            resf(18) = yaf + (yas + yah) / 1.4142 ' 耐力 
            resf(18) = resf(18) * 0.001
            ' resf(14) is in kN, and the lengths are converted so the result stays in kN: m × 1000
            ' / mm.
            resf(19) = resf(14) * 1000.0 * (datf(4) + datf(5)) / (2.8284 * bw) '付加斜張力
            ' 開口左右の付加曲げモーメントに対する検討
            resf(20) = (0.001 * bw - datf(4)) * (yaf / 1.4142 + yas) '耐力 
            resf(20) = resf(20) * 0.001
            resf(21) = resf(14) * datf(5) * 0.5 '附加曲げモーメント
            ' 開口上下の付加曲げモーメントに対する検討
            resf(22) = (datf(2) - datf(5)) * (yaf / 1.4142 + yah) ' 耐力 
            resf(22) = resf(22) * 0.001
            resf(23) = resf(14) * datf(4) * datf(2) / (2.0 * bw / 1000.0)
            '補強記号
            resf(24) = keitaf
            resf(25) = keitas
            resf(26) = keitah
        End If

        ' Gives the single-bar index of the larger bar in the wall pattern. Patterns 0 and 1 fall
        ' to Case Else and get 0. PrintData uses the value to pick the wall bar's material.
        Select Case dati(0)
            Case 2, 3 '横筋D13
                dati(28) = 1
            Case 4, 5 '横筋D16
                dati(28) = 2
            Case 6 '横筋19
                dati(28) = 3
            Case 7 '横筋D22
                dati(28) = 4
            Case 8 '横筋25
                dati(28) = 5
            Case Else
                dati(28) = 0
        End Select

        DoCalc = 1

    End Function

    ''' <summary>
    ''' memb 0 selects the column factor 1.5 and any other value uses 2.0; both calls in DoCalc pass
    ''' 0. The result is in kN, scaled from the N-scale product of millimetre dimensions and
    ''' stresses.
    ''' </summary>
    Public Function GetQa(ByVal memb As Integer, ByVal b As Double, _
        ByVal d As Double, ByVal sd As Double, ByVal sb As Double, _
        ByVal tw As Double, ByVal tf As Double, ByVal sb1 As Double, _
        ByVal nbar As Integer, ByVal pitch As Integer, _
        ByVal fs As Double, ByVal wft As Double, ByVal sfs As Double) As Double
        ' 鉄骨記なしの時は wQa と cWQa を求める

        Dim fc As Double

        GetQa = 0.0
        ' A pitch of 0 would divide by zero, so 100 is used instead.
        If pitch = 0 Then pitch = 100
        Dim te As Double = (d - RC_DT) * 7.0 / 8.0 ' 有効せい
        ' With b = 600 and D13 at pitch 100, wp = 2 × 127 / 60000 ≈ 0.00423.
        Dim wp As Double = 2.0 * bar_at(nbar) / (b * pitch) ' 筋量
        ' The column is treated as plain reinforced concrete only when some steel dimension is
        ' missing and there is no width in sb1. Otherwise the steel branch runs, even if its
        ' dimensions are zero.
        If (sd < 0.1 Or sb < 0.1 Or tw < 0.1 Or tf < 0.1) _
        And sb1 < 0.1 Then
            If wp > 0.012 Then wp = 0.012
            If memb = 0 Then ' 柱
                fc = 1.5 * fs '材の許容圧縮応力度
            Else
                fc = 2.0 * fs
            End If
            ' Only in this branch is wp capped at 0.012. With d = 600, fs = 1.0 and wft = 295: te
            ' = 472.5, fc term = 1.5 + 0.5 × 295 × 0.00223 ≈ 1.829, giving about 518.5 kN.
            GetQa = b * te * (fc + 0.5 * wft * (wp - 0.002))
        Else '構造規準 12.5.4
            ' せん断耐力
            GetQa = (sd - 2.0 * tf) * tw * sfs
            ' The steel web shear is stored in GetQa first. The concrete term added later uses the
            ' smaller of this fc and fc2.
            If memb = 0 Then ' 柱
                fc = 1.5 * fs + 0.5 * wp * wft
            Else
                fc = 2.0 * fs + 0.5 * wp * wft
            End If

            ' fc2 falls as sb1 takes up more of the width b, and it bounds the concrete stress in
            ' the steel branch.
            Dim fc2 As Double = 2.0 * (b - sb1) / b * fs + wp * wft
            If fc > fc2 Then fc = fc2
            ' 曲げ耐力
            GetQa = GetQa + b * te * fc
        End If
        GetQa = GetQa * 0.001 '単位をkNに戻す

        Return GetQa

    End Function

    ''' <summary>
    ''' Called from DoCalc before kei_ft is read. It must run again whenever kei_mat or bar_ft
    ''' changes.
    ''' </summary>
    Private Sub SetKeiFt()
        ' kei(9) のフラグから kei_ft() を作る

        Dim k1() As Integer = {0, 0, 1, 1, 2, 2, 3, 4, 5}
        Dim k2() As Integer = {0, 1, 1, 2, 2, 3, 3, 4, 5}

        For i As Integer = 0 To 8
            ' k1 and k2 are the two bar-diameter indices in each kei pattern, and a single-bar
            ' pattern repeats its index. For i = 3 (D13D16) they are 1 and 2.
            Dim nm1 As Integer = kei_mat(k1(i))
            Dim nm2 As Integer = kei_mat(k2(i))
            Dim nm0 As Integer
            ' The mixed pattern takes the bar_ft row of whichever material number is lower.
            If nm1 < nm2 Then
                nm0 = nm1
            Else
                nm0 = nm2
            End If
            For j As Integer = 0 To 1
                kei_ft(i, j) = bar_ft(nm0, j)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Only reads the shared arrays, so it prints whatever DoCalc last left in resf.
    ''' </summary>
    Public Sub PrintData(ByVal g As Drawing.Graphics)

        Dim stt(7) As Double
        Dim mem(5) As String

        Dim s_font As New Drawing.Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0

        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0.0F, RCS8.line_h, _
                      RCS8.pr_xw * RCS8.chrx, _
                      (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        Dim y2 As Single = 2.0
        Dim y3 As Single = 0.0
        mem(0) = "スパン長：" & datf(1).ToString("##0.00") & "m"
        mem(1) = ", 階高：" & datf(2).ToString("##0.00") & "m"
        ' Every Print call gets RCS8.Inc(y3) as its row argument, and y2 or y22 as the column.
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, mem(0) & mem(1))

        mem(0) = "壁厚：" & datf(0).ToString("###0") & "mm"
        mem(1) = kei(dati(0))
        mem(1) = ", 配筋 2-" & Trim(kei(dati(0))) _
                            & "@" & dati(1)
        mem(2) = " → wp = " & (100.0 * resf(4)).ToString("#0.00") & "%"
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, mem(0) & mem(1) & mem(2))

        Dim i, j As Integer
        ' i = 0 is the left column and i = 1 the right. Slots 0 and 1 hold sizes, 2 and 3 hoops,
        ' and 4 and 5 steel text, so the two rows below can be built after the loop.
        For i = 0 To 1
            mem(i) = datf(6 + 2 * i).ToString("#####0")
            mem(i) = mem(i) & " x " & _
                     datf(7 + 2 * i).ToString("#####0") & "mm"
            mem(i + 2) = bar_d_c(dati(9 + 3 * i)) & "@" & _
                         dati(10 + 3 * i)

            ' The steel section is shown only when all four of its dimensions are at least 0.1,
            ' the same test WriteXml uses.
            j = 1
            For k As Integer = 0 To 3
                stt(k) = datf(21 + 4 * i + k)
                If stt(k) < 0.1 Then j = 0
            Next

            If j > 0 Then
                mem(i + 4) = ", 鉄骨 " & _
                Trim(RCS8.PrintSteelMemb(15, stt, -1, ""))
            Else
                mem(i + 4) = ""
            End If

            ' b' is the column width minus the width in datf(37) or datf(38).
            If datf(37 + i) > 0.1 Then
                mem(i + 4) = mem(i + 4) & " → b'= " & _
                             (datf(6 + 2 * i) - datf(37 + i)).ToString("####0") & "mm"
            End If

        Next

        RCS8.Print_2(g, s_font, RCS8.Inc(y3), y2, "柱断面", y2 + 7.0, "左：" & mem(0) & ", HOOP " & mem(2) & mem(4))
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2 + 7.0, "右：" & mem(1) & ", HOOP " & mem(3) & mem(5))

        '-------------------------------------------------------------------
        '内容

        If datf(16) > 0.1 Then
            mem(0) = "内蔵ブレースの断面積：" & datf(16).ToString("#####0") & "cm2"
        ElseIf datf(17) > 0.1 Then
            mem(0) = "内蔵鉄板の厚さ：" & datf(17).ToString("####0") & "mm"
        Else
            mem(0) = "内蔵ブレース・内蔵鉄板：なし"
        End If
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, mem(0))

        If dati(20) = 0 Then
            mem(0) = "Fc"
        Else
            mem(0) = "Lc"
        End If
        ' An empty format of "#####" means a zero strength prints as nothing after the Fc or Lc
        ' prefix.
        mem(0) = "コンクリート：" & mem(0) & datf(18).ToString("#####")
        mem(1) = ", 鉄骨：" & stl_c(dati(23)) & "(柱･梁)"
        mem(2) = ""
        If datf(16) > 0.1 Or datf(17) > 0.1 Then
            mem(2) = " " & stl_c(dati(24)) & "(内蔵鉄骨)"
        End If

        ' The hoop material comes from the left hoop only. The wall bar material depends on
        ' dati(28), which is set at the end of DoCalc.
        mem(3) = ", 鉄筋：" & bar_m_c(kei_mat(dati(9))) & "(HOOP) "
        mem(3) = mem(3) & bar_m_c(kei_mat(dati(28))) & "(壁筋)"

        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, _
                     mem(0) & mem(1) & mem(2) & mem(3))

        Dim y22 As Single = y2 + 2.0
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, _
                     "開口低減率を考慮しない許容せん断力")
        mem(0) = "壁の全せい l = " & (0.001 * resf(16)).ToString("##0.00") & "m"
        mem(1) = ", 有効せい le = " & (0.001 * resf(17)).ToString("##0.00") & "m"
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                     mem(0) & mem(1))

        mem(0) = "内蔵鉄骨の効果 "
        If datf(16) < 0.1 And datf(17) < 0.1 Then
            mem(0) = mem(0) & "なし"
        Else
            mem(0) = mem(0) & "β = " & resf(5).ToString("##0.00")
            mem(0) = mem(0) & ", wsQa = " & resf(10).ToString("######0") & "kN"
        End If

        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, mem(0))

        ' wQa1 is the concrete share. wQa2 is the bars plus both columns, printed as its three
        ' parts, and the larger of the two becomes wQa.
        mem(0) = "wQa1 = " & resf(6).ToString("######0") & "kN"
        mem(1) = resf(9).ToString("######0")
        mem(2) = resf(7).ToString("######0")
        mem(3) = resf(8).ToString("######0")
        mem(4) = resf(11).ToString("######0")
        mem(1) = ", wQa2 = wQ + ΣcQ = " & mem(1) & " + " & mem(2) & " + " & mem(3) & _
                        " = " & mem(4) & "kN"
        mem(2) = " → wQa = " & resf(12).ToString("######0") & "kN"
        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                     mem(0) & mem(1) & mem(2))

        '-------------------------------------------------------------------
        ' 開口低減率
        If datf(4) > 0.01 And datf(5) > 0.01 Then
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, "開口低減率の計算")
            mem(0) = "lop = " & datf(4).ToString("##0.00") & "m"
            mem(0) = mem(0) & ", hop = " & datf(5).ToString("##0.00") & "m"
            mem(1) = " → r1 = " & resf(0).ToString("#0.00") & _
                     ", r2 = " & resf(1).ToString("#0.00")
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                         mem(0) & mem(1))
            If dati(22) = 0 Then
                RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                             "開口低減率 r3 の値：考慮しない")
            Else
                mem(0) = "開口低減率 r3 の計算  Σh0 = " & datf(39).ToString("##0.00") & "m"
                mem(0) = mem(0) & ", Σh = " & datf(40).ToString("##0.00") & "m"
                mem(0) = mem(0) & ", λ = " & datf(41).ToString("##0.00")
                mem(1) = " → r3 = " & resf(2).ToString("#0.00")
                RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                             mem(0) & mem(1))
            End If
            mem(0) = "→ 開口低減率 r = " & resf(3).ToString("#0.00")
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, mem(0))

        Else
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, _
                         "開口低減率の値：考慮しない ( r = 1.0 )")
        End If

        mem(0) = "開口低減率を考慮した許容せん断力  r・wQa = " & _
                  resf(13).ToString("######0") & "kN"

        mem(1) = datf(11).ToString("##0.00") & " x " & _
                 datf(10).ToString("######0")
        mem(1) = mem(1) & " = " & resf(14).ToString("######0") & "kN"

        ' The sign compares reduced capacity with demand: ">" when capacity is higher and "<"
        ' otherwise, including when they are equal.
        If resf(13) > resf(14) Then
            mem(1) = "  >  Qd = " & mem(1)
        Else
            mem(1) = "  <  Qd = " & mem(1)
        End If

        RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, _
                     mem(0) & mem(1))

        '-------------------------------------------------------------------
        ' 開口補強
        If dati(29) > 0 Then
            ' These counts and diameters are the same ones DoCalc multiplied into keitas, keitah
            ' and keitaf.
            mem(1) = dati(2) & "-" & bar_d_c(dati(3))
            mem(2) = dati(4) & "-" & bar_d_c(dati(5))
            mem(3) = dati(30) & "-" & bar_d_c(dati(31))
            mem(0) = "開口補強の検討 ( 開口補強筋 縦筋：" & _
                        mem(1) & ", 横筋：" & mem(2) & ", 斜め筋：" & _
                        mem(3) & " )"
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y2, mem(0))

            mem(0) = "開口隅角部の付加斜張力に対する検討  耐力 " & _
                      resf(18).ToString("######0") & "kN"
            If resf(18) < resf(19) Then
                mem(1) = " < "
            Else
                mem(1) = " > "
            End If
            mem(1) = mem(1) & resf(19).ToString("######0")
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                         mem(0) & mem(1))

            mem(0) = "開口左右の付加曲げモーメントに対する検討  耐力 " & _
                        resf(20).ToString("######0") & "kN･m"
            If resf(20) < resf(21) Then
                mem(1) = " < "
            Else
                mem(1) = " > "
            End If
            mem(1) = mem(1) & resf(21).ToString("######0")
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                         mem(0) & mem(1))

            mem(0) = "開口上下の付加曲げモーメントに対する検討  耐力 " & _
                        resf(22).ToString("######0") & "kN･m"
            If resf(22) < resf(23) Then
                mem(1) = " < "
            Else
                mem(1) = " > "
            End If
            mem(1) = mem(1) & resf(23).ToString("######0")
            RCS8.Print_1(g, s_font, RCS8.Inc(y3), y22, _
                         mem(0) & mem(1))

        End If

        ' The font is created per call and disposed here.
        s_font.Dispose()

    End Sub

    '-----------------------------------------------------------------------------

    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)

        Dim st(7) As Double
        ' bar marks each diameter index the record uses, so that only those diameters appear in
        ' the rebar material element at the end.
        Dim bar(MAX_BAR_LIST) As Integer
        Dim name As String, str As String, num As String

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)

        Dim i As Integer
        For i = 0 To MAX_BAR_LIST
            bar(i) = 0
        Next

        ' Writes back into the shared input, so a negative QE also stays positive for later
        ' calculations.
        datf(10) = Math.Abs(datf(10))

        XmlMod.PutElement(sw, "t", "", datf(0).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "L", "", datf(1).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "H", "", datf(2).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "Hd", "", datf(3).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "開口L", "", datf(4).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "開口H", "", datf(5).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "割増率", "", datf(11).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "QE", "", datf(10).ToString("#####0"), 1, 0)

        ' The "wp" ratio goes out as an attribute of the element. Its text is the pattern string,
        ' which ReadXml parses back into dati(0) and dati(1).
        str = XmlMod.MakeStrProp("wp", (100.0 * resf(4)).ToString("#0.00"))
        num = "2-" & kei(dati(0)) & "@" & dati(1)
        XmlMod.PutElement(sw, "壁筋", str, num, 1, 0)
        ' Marks a diameter if its name appears anywhere in the pattern string, so D13D16 marks
        ' both D13 and D16.
        For i = 0 To 5
            If InStr(num, bar_d_c(i)) > 0 Then
                bar(i) = 1
            End If
        Next

        '-----------------------------------------------------------------------
        ' 柱
        '
        Dim j As Integer
        For i = 0 To 1
            If i = 0 Then
                name = "左の柱"
            Else
                name = "右の柱"
            End If
            ' The element names and the 2 + 2 × i slot pattern match what ReadXml expects, which
            ' lets a written record load back into the same slots.
            XmlMod.PutTagOpen(sw, name, "", 1)
            XmlMod.PutElement(sw, "B", "", datf(6 + 2 * i).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "D", "", datf(7 + 2 * i).ToString("#####0"), 2, 0)
            num = bar_d_c(dati(9 + 3 * i)) & "@" & dati(10 + 3 * i)
            bar(dati(9 + 3 * i)) = 1
            XmlMod.PutElement(sw, "HOOP", "", num, 2, 0)

            j = 1
            For k As Integer = 0 To 3
                st(k) = datf(21 + 4 * i + k)
                If st(k) < 0.1 Then j = 0
            Next
            ' The steel section is written only when all four dimensions are present, so ReadXml
            ' leaves the steel slots unchanged for a column without one.
            If j > 0 Then
                num = RCS8.PrintSteelMemb(15, st, -1, "")
                XmlMod.PutElement(sw, "鉄骨", "", num, 2, 0)
            End If

            XmlMod.PutElement(sw, "b", "", datf(37 + i).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "bd", "", _
                (datf(6 + 2 * i) - datf(37 + i)).ToString("#####0"), 2, 0)

            ' These are DoCalc results, so the record holds zeros if DoCalc failed or never ran.
            XmlMod.PutElement(sw, "Qa", "", resf(7 + i).ToString("#####0"), 2, 0)

            XmlMod.PutTagClose(sw, name, 1)

        Next

        '-----------------------------------------------------------------------
        If datf(16) > 0.1 Then
            name = "内蔵ブレース"
            XmlMod.PutTagOpen(sw, name, "", 1)
            XmlMod.PutElement(sw, "A", "", datf(16).ToString("###0.00"), 2, 0)
            str = XmlMod.MakeStrProp("ID", dati(24))
            XmlMod.PutElement(sw, "材料", str, stl_c(dati(24)), 2, 0)
            XmlMod.PutTagClose(sw, name, 1)
        ElseIf datf(17) > 0.1 Then
            name = "内蔵鉄板"
            XmlMod.PutTagOpen(sw, name, "", 1)
            XmlMod.PutElement(sw, "t", "", datf(17).ToString("###0.0"), 2, 0)
            str = XmlMod.MakeStrProp("ID", dati(24))
            XmlMod.PutElement(sw, "材料", str, stl_c(dati(24)), 2, 0)
            XmlMod.PutTagClose(sw, name, 1)
        End If

        ' The opening bars are written only when DoCalc left the flag set, which requires an
        ' opening.
        If dati(29) > 0 Then
            For i = 0 To 1
                If i = 0 Then
                    name = "開口補強筋-縦"
                Else
                    name = "開口補強筋-横"
                End If
                XmlMod.PutTagOpen(sw, name, "", 1)
                num = dati(2 + 2 * i) & "-" & bar_d_c(dati(3 + 2 * i))
                bar(dati(3 + 2 * i)) = 1
                XmlMod.PutElement(sw, "鉄筋", "", num, 2, 0)
                XmlMod.PutTagClose(sw, name, 1)
            Next
            XmlMod.PutTagOpen(sw, "開口補強筋-斜め", "", 1)
            bar(dati(31)) = 1
            XmlMod.PutElement(sw, "鉄筋", "", dati(30) & "-" & bar_d_c(dati(31)), 2, 0)
            XmlMod.PutTagClose(sw, "開口補強筋-斜め", 1)
        End If

        If dati(20) = 0 Then
            num = "Fc"
        Else
            num = "Lc"
        End If
        num = num & datf(18).ToString("#####")
        str = XmlMod.MakeStrProp("ID", dati(20))
        XmlMod.PutElement(sw, "コンクリート材料", str, num, 1, 0)

        str = XmlMod.MakeStrProp("ID", dati(23))
        XmlMod.PutElement(sw, "鉄骨材料", str, stl_c(dati(23)), 1, 0)

        If datf(4) > 0.1 And datf(5) > 0.1 Then
            str = XmlMod.MakeStrProp("r1", resf(0).ToString("##0.00"))
            str = str & XmlMod.MakeStrProp("r2", resf(1).ToString("##0.00"))
            If dati(22) = 1 Then
                str = str & XmlMod.MakeStrProp("r3", resf(2).ToString("##0.00"))
                XmlMod.PutElement(sw, "Σh0", "", datf(39).ToString("##0.00"), 1, 0)
                XmlMod.PutElement(sw, "Σh", "", datf(40).ToString("##0.00"), 1, 0)
                XmlMod.PutElement(sw, "λ", "", datf(41).ToString("##0.00"), 1, 0)
            End If
            XmlMod.PutElement(sw, "r", str, resf(3).ToString("##0.00"), 1, 0)
        End If

        ' Emits one attribute per marked diameter, naming its material through kei_mat.
        str = ""
        For i = 0 To MAX_BAR_LIST
            If bar(i) > 0 Then
                str = str & XmlMod.MakeStrProp(bar_d_c(i), bar_m_c(kei_mat(i)))
            End If
        Next
        XmlMod.PutElement(sw, "鉄筋材料", str, "", 1, 0)

    End Sub

    '-----------------------------------------------------------------------

    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer

        Dim buf As String = ""
        Dim i, inum, ityp, mem, mk, jssm As Integer
        Dim st(7) As Double

        ' The three flags record which container element is open: mem for a column, mk for a beam,
        ' and jssm for an embedded member or a set of opening bars. An element such as B or t is
        ' read according to them.
        mem = -1
        mk = -1
        jssm = -1

        Dim str As String = ""

        ' Arrays are not cleared first, so any value absent from the record keeps what it held
        ' before. dati(22) and dati(29) are only ever set to 1 here.
        Try

            Do While reader.Read() = True
                If reader.NodeType = XmlNodeType.Element Then
                    str = reader.Name
                    ' str keeps the name of the last element opened, and the next text node is
                    ' stored according to it.
                    Select Case str
                        Case "左の柱"
                            mem = 0
                        Case "右の柱"
                            mem = 1
                        Case "上の梁"
                            mk = 0
                        Case "下の梁"
                            mk = 1
                        Case "内蔵ブレース"
                            jssm = 0
                        Case "内蔵鉄板"
                            jssm = 1
                        Case "開口補強筋-縦"
                            jssm = 2
                            dati(29) = 1
                        Case "開口補強筋-横"
                            jssm = 3
                            dati(29) = 1
                        Case "開口補強筋-斜め"
                            jssm = 4
                            dati(29) = 1
                        Case "材料"
                            ' The steel grade ID in "材料" is only taken inside an embedded member
                            ' or opening-bar element. Anywhere else it is ignored.
                            If jssm <> -1 Then
                                dati(24) = XmlMod.GetIntAttr(reader, "ID")
                            End If
                        Case "鉄骨材料"
                            dati(23) = XmlMod.GetIntAttr(reader, "ID")
                        Case "種別"
                            dati(21) = XmlMod.GetIntAttr(reader, "ID")
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    buf = reader.Value
                    Select Case str
                        Case "Name"
                            title = buf
                        Case "t"
                            ' "t" at the top level is the wall thickness and inside the steel
                            ' plate element is the plate thickness. Inside other containers it is
                            ' ignored.
                            If jssm = -1 Then
                                datf(0) = RCS8.StrToFloat(buf)
                            ElseIf jssm = 1 Then
                                datf(17) = RCS8.StrToFloat(buf)
                            End If
                        Case "L"
                            datf(1) = RCS8.StrToFloat(buf)
                        Case "H"
                            datf(2) = RCS8.StrToFloat(buf)
                        Case "Hd"
                            datf(3) = RCS8.StrToFloat(buf)
                        Case "開口L"
                            datf(4) = RCS8.StrToFloat(buf)
                        Case "開口H"
                            datf(5) = RCS8.StrToFloat(buf)
                        Case "割増率"
                            datf(11) = RCS8.StrToFloat(buf)
                        Case "Σh0"
                            datf(39) = RCS8.StrToFloat(buf)
                            ' Reading Σh0 switches on the r3 reduction, because WriteXml writes it
                            ' only when that reduction was used.
                            dati(22) = 1
                        Case "Σh"
                            datf(40) = RCS8.StrToFloat(buf)
                        Case "λ"
                            datf(41) = RCS8.StrToFloat(buf)
                        Case "QE"
                            datf(10) = RCS8.StrToFloat(buf)
                        Case "壁筋"
                            XmlMod.SetBarData2(buf, kei, 8, _
                                               ityp, dati(0), dati(1))
                        Case "B"
                            ' The same B and D names fill column slots 6 to 9 inside a column
                            ' element and beam slots 12 to 15 inside a beam element. Outside both
                            ' they are ignored.
                            If mem <> -1 Then
                                datf(6 + 2 * mem) = RCS8.StrToFloat(buf)
                            ElseIf mk <> -1 Then
                                datf(12 + 2 * mk) = RCS8.StrToFloat(buf)
                            End If
                        Case "D"
                            If mem <> -1 Then
                                datf(7 + 2 * mem) = RCS8.StrToFloat(buf)
                            ElseIf mk <> -1 Then
                                datf(13 + 2 * mk) = RCS8.StrToFloat(buf)
                            End If
                        Case "HOOP"
                            If mem <> -1 Then
                                XmlMod.SetBarData2(buf, bar_d_c, 10, _
                                        ityp, dati(9 + 3 * mem), dati(10 + 3 * mem))
                            End If
                        Case "ST"
                            If mk <> -1 Then
                                XmlMod.SetBarData2(buf, bar_d_c, 10, _
                                        ityp, dati(15 + 3 * mk), dati(16 + 3 * mk))
                            End If
                        Case "鉄骨"
                            If mem <> -1 Then
                                XmlMod.SetMembShape(buf, ityp, st)
                                For i = 0 To 3
                                    datf(21 + 4 * mem + i) = st(i)
                                Next
                            ElseIf mk <> -1 Then
                                XmlMod.SetMembShape(buf, ityp, st)
                                For i = 0 To 3
                                    datf(29 + 4 * mk + i) = st(i)
                                Next
                            End If
                        Case "b"
                            If mem <> -1 Then
                                datf(37 + mem) = RCS8.StrToFloat(buf)
                            End If
                        Case "A"
                            If jssm = 0 Then
                                datf(16) = RCS8.StrToFloat(buf)
                            End If
                        Case "コンクリート材料"
                            XmlMod.SetConcreteData(buf, dati(20), datf(18))
                        Case "鉄筋"
                            If jssm = 2 Then
                                XmlMod.SetBarData1(buf, bar_d_c, 10, _
                                        dati(2), inum, dati(3))
                            ElseIf jssm = 3 Then
                                XmlMod.SetBarData1(buf, bar_d_c, 10, _
                                        dati(4), inum, dati(5))
                            ElseIf jssm = 4 Then
                                XmlMod.SetBarData1(buf, bar_d_c, 10, _
                                        dati(30), inum, dati(31))
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    str = reader.Name
                    Select Case str
                        Case "左の柱", "右の柱", "上の梁", "下の梁", _
                             "内蔵ブレース", "内蔵鉄板", _
                             "開口補強筋-縦", "開口補強筋-横", "開口補強筋-斜め"
                            ' Closing any container clears all three flags, so later elements are
                            ' read in the top-level context.
                            mem = -1
                            mk = -1
                            jssm = -1
                        Case "Record"
                            ' Only the end of a Record counts as success. Reaching the end of the
                            ' stream first returns 0 from the line after the loop.
                            Return 1
                    End Select

                End If
            Loop

        Catch
            ' Any exception while reading or converting gives 0, and the values already stored
            ' stay in the arrays.
            Return 0
        End Try

        Return 0

    End Function

End Module
