''' <summary>
''' Checks a steel member for bending, axial force, end-bolt shear and deflection, and also prints,
''' saves and loads the design record. All state lives in the module's public arrays. datf1, datf2,
''' datf3, dati1–dati3 and opt hold the input, and resf, dati3(2), dati3(5) and datf3(4..7) receive
''' results. DoCalc validates the input, builds section properties and sums the three load slots
''' into M, Q and a deflection term, then calls CalcMemb, which fills resf with allowable stresses,
''' ratios and deflection. PrintData and WriteXml only read these arrays, so DoCalc must run first
''' for them to show current results; ReadXml with ReadCybebexData refills the input arrays from a
''' saved Record.
''' </summary>
Module modMain
    ''' <summary>
    ''' JOB_ID1 and JOB_ID2 go to SetUserInfo in Main. MAX_LOAD is the highest load slot index
    ''' ReadXml fills, so slots 0 to 2 match the three rows of datf2, dati2 and dat_name and the
    ''' load kinds in dati1(5+i).
    ''' </summary>
    Public Const JOB_NAME As String = "間柱の設計", JOB_ID1 As Integer = 2, JOB_ID2 As Integer = 2, MAX_LOAD As Integer = 2
    ''' <summary>
    ''' MAX_CYBEBEX_TYPE is both the upper bound of cybebex_list and the largest load ID that
    ''' ReadCybebexData accepts from a file.
    ''' </summary>
    Public Const MAX_CYBEBEX_TYPE As Integer = 20, MAX_CYBEBEX_NORMAL As Integer = 16
    ''' <summary>
    ''' Each A_ value is an upper array bound, so an array declared with it has one more element.
    ''' With A_RESF = 22, the offsets used below map A_RESF-14..A_RESF-5 to resf(8)..resf(17).
    ''' CalcMemb therefore writes slenderness to resf(8..10), and PrintData reads the same slots as
    ''' resf(A_RESF-14..-12).
    ''' </summary>
    Public Const A_DATF1 As Integer = 12, A_DATF2 As Integer = 4, A_DATF3 As Integer = 7, A_DATI1 As Integer = 9, A_DATI3 As Integer = 27, A_OPT As Integer = 4, A_RESF As Integer = 22
    ''' <summary>
    ''' stl_c, stl_f and stl_40 are parallel arrays indexed by opt(0).
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"} ' 鋼材
    ''' <summary>
    ''' Base strength per grade. CalcMemb takes ft as this value / 1.5, so SS400 gives 235 / 1.5 ≈
    ''' 156.7.
    ''' </summary>
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    ''' <summary>
    ''' Replaces stl_f in a ratio when the plate thickness sp(3) exceeds 40 for H and channel forms:
    ''' ft is scaled by stl_40/stl_f, so SM490 goes from 216.7 to 216.7 × 295/325 ≈ 196.7.
    ''' </summary>
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295}
    ''' <summary>
    ''' CalcMemb uses bolt_si(opt(2)+1) for high-strength bolts and bolt_si(0) otherwise, then
    ''' multiplies by the bolt area; F10T (opt(2) = 1) uses 150.
    ''' </summary>
    Public bolt_si() As Double = {70, 120, 150, 160, 800, 1000, 1100} ' ボルト強度
    ''' <summary>
    ''' blt_c and blt_r are parallel arrays indexed by opt(4). blt_r feeds both the bolt area and
    ''' the hole size deducted from the net section.
    ''' </summary>
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"} ' ボルト径
    Public blt_r() As Double = {12, 16, 20, 22, 24} ' ボルト径(mm)
    ''' <summary>
    ''' Indexed by opt(2), which is only read when opt(1) = 0.
    ''' </summary>
    Public htb_c() As String = {"F8T", "F10T", "F11T"} ' 高力ボルトの種類
    ''' <summary>
    ''' Known datf1 slots: 0 is length L in m, 1 and 2 are the buckling lengths lkx/lky, and 3 and 4
    ''' are directly entered M and Q. 5 is the axial force N, 6 is l1 and 7 is t for built-up
    ''' sections, and 8 is the clearance added to the bolt diameter for the hole.
    ''' </summary>
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' datf2(i, 0..4) are the five parameters of load slot i. They are copied behind L into a
    ''' six-entry array whenever a load is calculated, printed or written.
    ''' </summary>
    Public datf2(2, A_DATF2) As Double
    ''' <summary>
    ''' datf3(0..4) are the entered section dimensions. DoCalc overwrites datf3(4..7) with catalog
    ''' dimensions when a listed section is chosen.
    ''' </summary>
    Public datf3(A_DATF3) As Double
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' dati1(5+i) is the load kind of slot i (0 = no load) and is what DoCalc passes to the load
    ''' routines. ReadXml also stores the mapped cybebex_list value in dati1(i).
    ''' </summary>
    Public dati1(A_DATI1) As Integer
    ''' <summary>
    ''' dati2(i) = 1 doubles every result of slot i and prints it as a both-sided load.
    ''' </summary>
    Public dati2(2) As Integer
    ''' <summary>
    ''' dati3 mixes input and output. Slot 0 is the section form and 1 the catalog index (0 = pick
    ''' automatically). 2 is the bolt count, and 3 is compared with 0 to detect a changed form. 4 =
    ''' 0 means bolts are checked, and 5 is the governing case. 6 enables the moment-gradient
    ''' factor, 7 selects short-term and 8 the weak axis. 9 ignores lky, 10 selects direct input and
    ''' 11 searches for the maximum moment. 12 is the user-shape flag, 13..22 a user-shape copy, and
    ''' 23 is passed to SteelFb.
    ''' </summary>
    Public dati3(A_DATI3) As Integer
    ''' <summary>
    ''' opt slots: 0 steel grade, 1 bolt type (0 = high-strength), 2 high-strength grade, 3 friction
    ''' surfaces minus one, 4 bolt size.
    ''' </summary>
    Public opt(A_OPT) As Integer
    Public dat_name(2) As String
    Public title As String
    ''' <summary>
    ''' Starts at -1. DoCalc resets it to 0, or to 1..4 when input is rejected: 1 length, 2 grade
    ''' not allowed for the form, 3 no load in automatic mode, 4 bad section.
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' Column 0 gives the input count of load kind n. Columns 1.. give each input's index into
    ''' dis_inp1/dis_inp2, and the column number is also that value's position in Param.
    ''' </summary>
    Public load_def(21, 5) As Integer ' 荷重種別と入力荷重種類の関係(  0:荷重荷重の数  1以降:対応荷重番号)
    ''' <summary>
    ''' Input names, written as the Name attribute of each saved Val and matched against it on
    ''' reading; dis_inp2 gives the unit, and "m" selects two decimals on save.
    ''' </summary>
    Public dis_inp1(10) As String ' 入力の種類
    Public dis_inp2(10) As String ' 入力単位
    ''' <summary>
    ''' Maps a load ID read from a file to the value ReadXml stores in dati1(i).
    ''' </summary>
    Public cybebex_list(MAX_CYBEBEX_TYPE) As Integer ' 入力種類一覧
    ''' <summary>
    ''' Passed with shape_index to SetMembIndex when a saved section is read.
    ''' </summary>
    Public shape_list(MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(MAX_USER_SHAPE, 10) As Integer ' ユーザー断面
    ''' <summary>
    ''' Rows are the groups from ShapeGroup. DoCalc loops catalog indexes from column 0 to column 1
    ''' when sweeping or auto-selecting.
    ''' </summary>
    Public shape_index(6, 2) As Integer ' データインデックス (列:形状ID 0-6, 行:開始インデックス,終了インデックス,最大サイズ) 
    ''' <summary>
    ''' Maps form dati3(0) 0..14 to a catalog group. -1 marks forms 3, 7, 11, 12 and 13, whose
    ''' properties DoCalc computes from entered dimensions, so they are checked once without a
    ''' catalog search.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 3, 4, 5, -1, 3, 4, 5, -1, -1, -1, 6} ' 形状分類

    ''' <summary>
    ''' One entry of the full-catalog sweep: res1 gets the combined ratio resf(5)+resf(6) and res2
    ''' gets L/δ from resf(16).
    ''' </summary>
    Public Structure OneResult ' 計算結果
        Public name As String ' 部材名
        Public res1 As Double ' 検定比
        Public res2 As Double ' 最大変位
    End Structure
    ''' <summary>
    ''' DoCalc writes AllResult(0), (1), … without resizing, so the caller must size it to the
    ''' group's catalog count before calling DoCalc with nAllMemb &gt; 0.
    ''' </summary>
    Public AllResult() As OneResult

    ''' <summary>
    ''' If SetUserInfo rejects the job IDs, the program ends before any form is created.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit() : Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ' 再計算
    ' 戻り値 1:正常終了   0:データ不正
    Public Function DoCalc(Optional ByVal nAllMemb As Integer = 0) As Integer
        Dim i, j, nb As Integer
        Dim res1(4) As Double
        Dim res2(7) As Double
        Dim lmem(2) As Integer
        Dim rslt As Integer = 0
        Dim res3() As Double
        Dim cybebex_p() As Double
        Dim dx, dp, dmax, dsum, dsp, dsq As Double
        Dim dz() As Double
        Dim dtemp() As Double
        Dim ndiv, mdiv, ng, nload As Integer
        Dim vmax, vmin As Double
        Dim imax, imin As Integer

        ' The caller reads err_num to explain a 0 return.
        err_num = 0

        ' resf is cleared first because the load loop accumulates into resf(0), resf(14) and
        ' others with +=. Any early exit leaves it all zero.
        For i = 0 To A_RESF
            resf(i) = 0
        Next
        ' Lengths below 0.001 m are rejected with code 1.
        If datf1(0) < 0.001 Then
            err_num = 1
        ElseIf opt(0) > 5 And dati3(0) <> 12 Then
            err_num = 2
        ElseIf dati3(10) = 0 Then
            nb = 0
            For i = 0 To 2
                nb += dati1(5 + i)
            Next
            If nb = 0 Then
                err_num = 3
            End If
        End If
        If err_num > 0 Then GoTo L_ERR

        ' 組み合わせを変更した時、開始位置を初期化
        If dati3(0) <> dati3(3) Then dati3(1) = 0

        If (dati3(0) = 3 Or dati3(0) = 7 Or dati3(0) = 11 Or dati3(0) = 12 Or dati3(0) = 13) Then
            ' 　Ｈ、ボックス,丸型鋼管の場合の断面形状計算
            Select Case dati3(0)
                Case 3, 7, 11, 12
                    nb = 4
                Case 13 ' 丸型鋼管
                    nb = 2
            End Select

            ' Clears res1 and the first seven res2 values, so dimensions not read below reach the
            ' section routines as 0.
            For i = 0 To 4 : res1(i) = 0 : Next
            For i = 0 To 6 : res2(i) = 0 : Next
            For i = 0 To nb - 1
                res1(i) = datf3(i)
                ' Every required dimension must be at least 0.001. The loop still runs to the end
                ' after an error.
                If res1(i) < 0.001 Then
                    ' The fourth box dimension may be left zero; the box checks below treat 0 as
                    ' not given.
                    If dati3(0) = 12 And i = 3 Then GoTo L_NEXT1
                    err_num = 4
                End If
L_NEXT1:
            Next

            If dati3(0) = 3 Then
                Call MembBH(res1, res2, stl_f(opt(0)))
            ElseIf dati3(0) = 12 Then
                ' For a box, both outer sizes must exceed twice the thickness res1(2): 200 × 200 ×
                ' 12 passes since 200 ≥ 24.001. A non-zero res1(3) must exceed the thickness too.
                If res1(0) < 2 * res1(2) + 0.001 Or res1(1) < 2 * res1(2) + 0.001 Then
                    err_num = 4
                ElseIf res1(3) > 0.001 And res1(3) < res1(2) + 0.001 Then
                    err_num = 4
                Else
                    Call MembBox(res1, res2)
                End If
            ElseIf dati3(0) = 13 Then
                ' For a pipe, the diameter must exceed twice the wall thickness.
                If res1(0) < 2 * res1(1) + 0.001 Then
                    err_num = 4
                Else
                    Call MembPipe(res1, res2)
                End If
            Else
                ' Forms 7 and 11 reach this branch.
                Call MembCT(res1, res2, stl_f(opt(0)))
            End If

        ElseIf dati3(1) > 0 Then
            ' A catalog index was chosen. Form 14 takes its five dimensions from datf3; the other
            ' forms look the section up by group and index.
            If dati3(0) <> 14 Then
                ' JISの部材を選択
                Call GetShapeData(ShapeGroup(dati3(0)), dati3(1), res1, res2, user_shape_list, stl_f(opt(0)))
                ' A zero first dimension means the lookup found nothing.
                If res1(0) < 0.001 Then
                    err_num = 4
                Else
                    ' The catalog dimensions are copied into datf3(4..7), so code that prints or
                    ' saves datf3 shows the chosen section.
                    For i = 0 To 3
                        datf3(i + 4) = res1(i)
                    Next
                End If
            Else
                For i = 0 To 4
                    res1(i) = datf3(i)
                Next
                Call MembHp(res1, res2, stl_f(opt(0)))
            End If
        End If
        ' If neither branch ran (a catalog form with index 0), res1/res2 are filled later during
        ' automatic selection.
        If err_num > 0 Then GoTo L_ERR

        ' cybebex_p(0) is L and 1..5 are the slot's parameters. res3 receives the load routine's
        ' results, of which 3, 4 and 5 are used.
        ReDim cybebex_p(5)
        ReDim res3(5)
        dmax = 1000 * datf1(0)
        dsum = 0
        dsp = 0
        dsq = 0
        cybebex_p(0) = datf1(0)
        ' Sampling grid of one point per 0.01 m: for L = 3.00, ndiv = 299 and dz has 300 points.
        ' Index i later turns back into a position as 0.01 × i.
        ndiv = CInt(100 * datf1(0)) - 1
        dx = datf1(0) / ndiv
        ReDim dz(ndiv)
        ReDim dtemp(ndiv)

        For i = 0 To ndiv
            dz(i) = 0
        Next
        mdiv = 0
        ' The moment curve is sampled only in automatic mode, with dati3(11) = 1 and more than 10
        ' segments. Otherwise resf(0) is the sum of each load's res3(3).
        If ndiv > 10 And dati3(10) = 0 And dati3(11) = 1 Then mdiv = 1
        ' Direct input copies M and Q and skips the loads entirely, so resf(14) stays 0 and
        ' CalcMemb computes no deflection.
        If dati3(10) = 1 Then resf(0) = datf1(3) : resf(1) = datf1(4) : GoTo L_NEXT2 ' 直接入力時

        ' 以下、自動計算の場合の処理
        For i = 0 To 2 ' 3種類の荷重に対する計算
            nload = dati1(5 + i) ' 荷重の種類
            If nload > 0 Then ' 荷重あり
                ' L is set again on each pass because only entries 1..5 come from datf2.
                cybebex_p(0) = datf1(0)
                For j = 0 To 4 : cybebex_p(j + 1) = datf2(i, j) : Next
                Call CalcCybebex(nload, 0, 0, cybebex_p, res3)
                If dati2(i) = 1 Then ' 対称荷重または左対称の場合2倍
                    For j = 1 To 5 : res3(j) = 2 * res3(j) : Next
                End If
                resf(0) = resf(0) + res3(3) ' M
                If mdiv > 0 Then
                    ' dtemp is cleared so each load's curve is built on its own, doubled if
                    ' symmetric, then added into dz.
                    For j = 0 To ndiv : dtemp(j) = 0 : Next
                    Call CalcDivMoment(nload, cybebex_p, ndiv, dtemp)
                    If dati2(i) = 1 Then
                        For j = 0 To ndiv : dtemp(j) = 2 * dtemp(j) : Next
                    End If
                    For j = 0 To ndiv : dz(j) += dtemp(j) : Next
                End If
                dsp = dsp + res3(4) ' ｼﾞｮｲﾝﾄ面のQ 
                dsq = dsq + res3(5) ' 部材面のQ
                ' Each load's deflection term is doubled when symmetric, scaled by 10^6 and summed
                ' into resf(14) (A_RESF-8); CalcMemb divides it by the modulus and I.
                Call CalcDisp(nload, cybebex_p, dp)
                If dati2(i) = 1 Then dp = 2 * dp
                resf(A_RESF - 8) = resf(A_RESF - 8) + dp * 10 ^ 6
            End If
        Next
        ' The design Q is the larger of the two summed shears.
        If dsp > dsq Then resf(1) = dsp Else resf(1) = dsq
        ' The Else binds to the inner If. When the sums differ by more than 0.01, resf(18) keeps
        ' the smaller: dsp = 12.0 and dsq = 10.5 give resf(1) = 12.0 and resf(18) = 10.5, and
        ' PrintData then prints Q1 and Q2.
        If Math.Abs(dsp - dsq) > 0.01 Then If dsp < dsq Then resf(18) = dsp Else resf(18) = dsq

        ' Searches the sampled curve from index 1 for the largest positive and most negative
        ' values. Because of the ±0.001 start values, a side with nothing beyond them keeps index
        ' 0.
        If mdiv > 0 And Math.Abs(resf(0)) > 0.001 Then
            vmax = 0.001
            vmin = -vmax
            imax = 0 : imin = 0
            For i = 1 To ndiv
                If dz(i) > vmax Then vmax = dz(i) : imax = i
                If dz(i) < vmin Then vmin = dz(i) : imin = i ' 負側での最大値
            Next
            ' The larger magnitude wins, with ties going to the negative side, and its position in
            ' m goes to resf(17). A peak of 4.2 at i = 150 against a minimum of -1.0 gives resf(0)
            ' = 4.2 and resf(17) = 1.5.
            If vmax > -vmin Then
                resf(0) = vmax : resf(A_RESF - 5) = 0.01 * imax
            Else
                resf(0) = vmin : resf(A_RESF - 5) = 0.01 * imin
            End If
        End If
L_NEXT2:
        ' Ignoring lky clears the stored input itself, so it stays 0 after this run; CalcMemb then
        ' also uses fb = ft.
        If dati3(9) = 1 Then datf1(2) = 0

        ' Sweep mode checks every catalog section of the group against the same forces and stores
        ' each result in AllResult. It returns 1 without changing dati3(1) and skips the
        ' user-shape step.
        If nAllMemb > 0 Then
            ng = ShapeGroup(dati3(0))
            nb = 0
            For i = shape_index(ng, 0) To shape_index(ng, 1)
                ' GetShapeData refills res1 and res2 for each index. This matters because CalcMemb
                ' edits res2's elements in place.
                GetShapeData(ng, i, res1, res2, user_shape_list, stl_f(opt(0)))
                Call CalcMemb(res1, res2)
                AllResult(nb).res1 = resf(5) + resf(6)
                AllResult(nb).res2 = resf(A_RESF - 6)
                nb = nb + 1
            Next
            rslt = 1
            GoTo L_ERR
        End If
        ' A chosen index, or a form without a catalog, is checked once with the section already in
        ' res1/res2.
        If dati3(1) > 0 Or ShapeGroup(dati3(0)) = -1 Then
            Call CalcMemb(res1, res2)
        Else
            ' Automatic selection walks the group from its first index and stops at the first
            ' section whose combined ratio is below 1. If none passes, dati3(1) ends as the last
            ' index and resf holds that section's results.
            ng = ShapeGroup(dati3(0))
            For i = shape_index(ng, 0) To shape_index(ng, 1)
                GetShapeData(ng, i, res1, res2, user_shape_list, stl_f(opt(0)))
                nb = i
                If CalcMemb(res1, res2) > 0 Then Exit For
            Next
            dati3(1) = nb
        End If
        ' Catalog indexes above the standard list sizes belong to user-registered shapes. The
        ' user_shape_list row whose column 10 matches is copied into dati3(13..22).
        dati3(12) = 0 ' ユーザー登録
        Select Case ShapeGroup(dati3(0))
            Case 3
                If dati3(1) > NUM_W_LIST2 Then dati3(12) = 1
            Case 4
                If dati3(1) > NUM_C_LIST2 Then dati3(12) = 1
            Case 5
                If dati3(1) > NUM_L_LIST2 Then dati3(12) = 1
        End Select
        If dati3(12) > 0 Then
            For i = 0 To TotalUserShape - 1
                If user_shape_list(i, 10) = dati3(1) Then
                    For j = 0 To 9
                        dati3(13 + j) = user_shape_list(i, j)
                    Next
                    Exit For
                End If
            Next
        End If
        rslt = 1
L_ERR:
        DoCalc = rslt
    End Function

    ''' <summary>
    ''' Computes allowable stresses and check ratios for the section in sp (dimensions) and ai
    ''' (properties), using resf(0), resf(1) and datf1(5) from DoCalc. The arrays are passed ByVal,
    ''' but an array argument still shares its elements, so the in-place edits of ai below change
    ''' the caller's res2. Returns 1 when resf(5) + resf(6) &lt; 1; the bolt ratio resf(7) does not
    ''' count.
    ''' </summary>
    Private Function CalcMemb(ByVal sp() As Double, ByVal ai() As Double) As Integer
        Dim no As Integer, ECL0 As Double, idv As Integer
        Dim dft, dfb, dfc, dbeta, ddd, dbolt, dbn, ddgo As Double
        Dim dft1, dfb1, dfc1 As Double
        Dim NSHP0(2) As Double, nkt As Integer
        Dim dst, dscd, dscav, dscto, ddav As Double
        ' Maps the form to case number nkt: forms 0..11 keep their number, 12 → 13, 13 → 14 and 14
        ' → 0, so form 14 is handled like form 0 below.
        Dim shp_i() As Integer = New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 13, 14, 0}

        ' ECL0 is the modulus in the deflection formulas. dbeta starts at 1 and fb at 0, so a
        ' member without moment keeps fb = 0.
        no = 0 : ECL0 = 205000 : idv = 0 : dfb = 0 : dfc = 0 : dbeta = 1 : ddgo = 0
        nkt = shp_i(dati3(0))

        ' 許容応力度の計算
        dft = stl_f(opt(0)) / 1.5
        ' Forms 8..11 use SteelFc2, which also takes l1 and t and returns a third value for
        ' resf(10); the others use SteelFc1 with sp(3). resf(8..10) are what PrintData and
        ' WriteXml show as λx, λy and λ1.
        If nkt <= 7 Or nkt >= 12 Then
            dfc = SteelFc1(nkt, ai, sp(3), datf1(1), datf1(2), stl_f(opt(0)), stl_40(opt(0)), NSHP0)
            resf(8) = NSHP0(0) : resf(9) = NSHP0(1)
        Else
            dfc = SteelFc2(nkt, ai, datf1(1), datf1(2), datf1(6), datf1(7), stl_f(opt(0)), NSHP0)
            resf(8) = NSHP0(0) : resf(9) = NSHP0(1) : resf(10) = NSHP0(2)
        End If

        ' 曲げ応力度の計算
        If Math.Abs(resf(0)) > 0.001 Then
            ' 許容曲げ応力度
            If dati3(8) = 0 And nkt <> 6 And nkt <> 10 And dati3(9) <> 1 Then
                ' Takes d = L/2 − lky and the parabolic moment there, 4·M·d·(L − d)/L², as r =
                ' M(d)/M. Then β = 1.75 − 1.05r + 0.3r², limited to 1..2.3. L = 4 and lky = 1 give
                ' d = 1, r = 0.75 and β ≈ 1.131. lky ≥ L/2 gives d = 0, r = 0 and β = 1.75.
                If dati3(6) <> 0 Then
                    dst = Math.Abs(resf(0)) : dscd = datf1(0) / 2 - datf1(2)
                    If dscd < 0.001 Then dscd = 0
                    dscav = -4 * dst * dscd * dscd / (datf1(0) * datf1(0))
                    dscav = dscav + 4 * dst * dscd / datf1(0)
                    dscto = dscav / dst
                    dbeta = 1.75 - 1.05 * dscto + 0.3 * dscto * dscto
                    If dbeta < 1 Then dbeta = 1 Else If dbeta > 2.3 Then dbeta = 2.3
                    ddgo = dscto
                End If
                ' SteelFb is reached only for the strong axis, outside cases 6 and 10, and when
                ' lky is not ignored; r also goes in as ddgo.
                dfb = SteelFb(nkt, sp, ai, datf1(2), stl_f(opt(0)), stl_40(opt(0)), dbeta, ddgo, dati3(23))
            Else
                ' Weak axis, cases 6 and 10, or ignored lky: fb is taken as ft.
                dfb = dft
            End If
        End If
        ' Short-term loading raises all three allowables by 1.5, after the fb = ft fallback, so
        ' that value is raised once. The 40 mm reduction that follows comes after this factor and
        ' touches only ft.
        If dati3(7) > 0 Then dft = 1.5 * dft : dfc = 1.5 * dfc : dfb = 1.5 * dfb

        ' H型鋼、溝形鋼の場合、板厚が 40mm を越えると ft を低減
        If (dati3(0) = 3 Or dati3(0) = 7 Or dati3(0) = 11 Or dati3(0) = 14) AndAlso sp(3) > 40 Then dft = dft * stl_40(opt(0)) / stl_f(opt(0))

        ' ファイバー軸位置
        dst = 0.1 * datf1(7) / 2 + ai(5)
        ' Cases 8 and 9 double a single section about the strong axis by the parallel-axis rule I
        ' = 2(I + d²A). d is 0.1·t/2 plus ai(5), and Z = I / (0.1·sp(1) + 0.1·t/2). Area and the
        ' other properties simply double.
        If nkt = 8 Or nkt = 9 Then
            ai(2) = 2 * (ai(2) + dst * dst * ai(0))
            ai(4) = ai(2) / (0.1 * sp(1) + 0.1 * datf1(7) / 2)
            ai(0) = 2 * ai(0) : ai(1) = 2 * ai(1) : ai(3) = 2 * ai(3)

        ElseIf nkt = 10 Then
            ai(2) = 2 * (ai(2) + dst * dst * ai(0))
            ai(3) = 2 * ai(4) : ai(4) = ai(1) / (0.1 * sp(1) + 0.1 * datf1(7) / 2)
            ai(0) = 2 * ai(0) : ai(1) = 2 * ai(1)

        ElseIf nkt = 11 Then
            ' Case 11 combines about the other axis, using ai(1) and the width sp(0).
            ai(1) = 2 * (ai(1) + dst * dst * ai(0))
            ai(3) = ai(1) / (0.1 * sp(0) + 0.1 * datf1(7) / 2)
            ai(0) = 2 * ai(0) : ai(2) = 2 * ai(2) : ai(4) = 2 * ai(4)
        End If

        ' 曲げ検定比
        dft1 = 0.1 * dft : dfb1 = 0.1 * dfb : dfc1 = 0.1 * dfc
        ' Allowables ×0.1 and M ×100 keep ratios consistent for M in kN·m and Z in cm³. M = 20, Z
        ' = 500 and f = 156.7 give 2000 / 500 / 15.67 ≈ 0.255, the same as 40 N/mm² / 156.7.
        ddav = 100 * Math.Abs(resf(0))
        ' The bending ratio is computed only when fb was set. ai(3 + dati3(8)) selects ai(3) for
        ' the strong axis and ai(4) for the weak.
        If dfb > 0.001 Then
            If nkt <> 6 Then
                resf(5) = Math.Abs(ddav / ai(3 + dati3(8)) / dfb1)
            Else
                ' Case 6 splits M equally onto two axes by √2 and forms two section moduli from
                ' ai(2), ai(3) and the distances dscav and dscto. It sums both stresses and
                ' compares the total with ft; idv = 7 marks this case.
                dst = ddav / 1.4142 : dscav = 0.1 * sp(0) / 1.4142 : dscto = dscav - ai(5) * 1.4142
                dscd = Math.Abs(dst / (ai(2) / dscav))
                dscd = dscd + Math.Abs(dst / (ai(3) / dscto))
                resf(5) = dscd / dft1 : idv = 7
            End If
        End If

        ' 支圧面のボルト本数
        If dati3(4) = 0 Then
            ' Per-bolt strength is the unit value × πd²/4, doubled for two friction surfaces,
            ' ×0.001, and ×1.5 for short-term. F10T M20 with one surface gives 150 × π × 400 / 4 ≈
            ' 47 124, so dbolt ≈ 47.1.
            If opt(1) = 0 Then ddd = bolt_si(opt(2) + 1) Else ddd = bolt_si(0)
            dst = blt_r(opt(4)) : ddd = ddd * Math.PI * dst * dst / 4
            If opt(3) > 0 Then ddd = 2 * ddd
            dbolt = 0.001 * ddd : If dati3(7) = 1 Then dbolt = 1.5 * dbolt

            ' The bolts carry the resultant √(Q² + N²); a resultant below 0.001 is treated as 0.
            dst = 0 : dscav = resf(1) : dscto = datf1(5)
            dscav = dscav * dscav + dscto * dscto : If dscav > 0.001 Then dst = Math.Sqrt(dscav)

            ' A bolt count of 0 is filled in as trunc(R / dbolt) + 1: R = 100 and dbolt = 47.1
            ' give 3 bolts and a ratio of 100 / (47.1 × 3) ≈ 0.71. The count is stored in
            ' dati3(2), so later runs keep it unless it is reset to 0.
            If dati3(2) = 0 Then dati3(2) = CInt(Math.Truncate(dst / dbolt) + 1)
            resf(7) = Math.Abs(dst / (dbolt * dati3(2)))
        Else
            ' Without bolts the count is cleared; PrintData and WriteXml also skip the bolt text
            ' through dati3(4).
            dati3(2) = 0
        End If

        ' 引張応力度の計算
        dbn = datf1(5)
        ' Positive N is checked against fc with the gross area. Negative N is checked against ft
        ' and fb with the bolt holes removed.
        If dbn > 0.001 Then
            If nkt <> 6 Or resf(5) < 0.001 Then
                ' dst is the compression-side sum and dscav the bending-tension ratio less the
                ' axial term. idv records which governs: 5 means no bending, 1 the compression
                ' side, 2 the tension side.
                dst = dbn / ai(0) / dfc1 + resf(5)
                dscto = ddav / ai(3 + dati3(8)) / dft1
                dscav = dscto - dbn / ai(0) / dft1

                If resf(5) < 0.001 Then
                    idv = 5 : resf(4) = dfc : resf(6) = dst
                ElseIf dst > dscav Then
                    idv = 1 : resf(4) = dfc : resf(6) = dst - resf(5)
                Else
                    idv = 2 : resf(5) = dscto : resf(6) = dbn / ai(0) / dft1
                End If
            Else
                ' Case 6 with bending: the two-axis bending ratio against ft plus axial against
                ' fc, with idv = 8.
                dst = ddav / 1.4142 : dscav = 0.1 * sp(0) / 1.4142 : dscto = dscav - ai(5) * 1.4142
                dscd = Math.Abs(dst / (ai(2) / dscav))
                dscd = dscd + Math.Abs(dst / (ai(3) / dscto))
                resf(5) = dscd / dft1
                resf(6) = dbn / ai(0) / dfc1 : idv = 8
            End If

            ' 圧縮検定比
        ElseIf dbn < -0.001 Then
            ' Net area deducts the hole diameter (bolt + clearance) × 0.1 times the plate the
            ' bolts pass through, doubled for the built-up cases 8..11, and only when smaller than
            ' the area. M20 with clearance 2 and a 12 mm plate gives 2.2 × 1.2 = 2.64.
            If dati3(4) = 0 Then
                dst = 0.1 * (blt_r(opt(4)) + datf1(8)) ' ボルト孔径
                If nkt <= 4 Or nkt = 6 Or nkt = 8 Or nkt = 10 Then
                    dscav = 0.1 * sp(2) ' フランジ厚
                Else
                    dscav = 0.1 * sp(3) ' ウェブ厚
                End If
                dst = dst * dscav
                If nkt >= 8 And nkt <= 11 Then dst = 2 * dst
                If dst < ai(0) Then ai(0) = ai(0) - dst
            End If
            ' ウェブ断面積

            If nkt = 4 Then
                ' Cases 4, 5 and 6 also remove a part given by 0.01 × products of their
                ' dimensions.
                ai(0) = ai(0) - 0.01 * sp(1) * sp(3)
            ElseIf nkt = 5 Then
                ai(0) = ai(0) - 0.01 * sp(3) * (sp(1) + 2 * sp(2))
            ElseIf nkt = 6 Then
                ai(0) = ai(0) - 0.01 * sp(0) * sp(2) / 2
            End If

            ' Without bending the case is pure axial (idv 6). Otherwise the bending-tension side
            ' (idv 3) is compared with the bending-compression side (idv 4), where negative N
            ' reduces the term.
            If resf(5) < 0.001 Then
                idv = 6 : resf(6) = -dbn / ai(0) / dft1
            ElseIf nkt <> 6 Then
                dscto = ddav / ai(3 + dati3(8)) / dft1
                dscd = ddav / ai(3 + dati3(8)) / dfb1
                dst = dscto - dbn / ai(0) / dft1
                dscav = dscd + dbn / ai(0) / dfb1
                If dst > dscav Then
                    idv = 3 : resf(5) = dscto : resf(6) = -dbn / ai(0) / dft1
                Else
                    idv = 4 : resf(5) = dscd : resf(6) = -dbn / ai(0) / dfb1
                End If
            Else
                resf(6) = -dbn / ai(0) / dft1 : idv = 9
            End If
        End If

        ' Stored for output: resf(2..3) allowables, resf(11) I, resf(12) Z and resf(13) A. For
        ' case 6, resf(11) and resf(12) hold ai(2) and ai(3), which PrintData labels Iu and Iv.
        resf(2) = dft : resf(3) = dfb
        If nkt <> 6 Then
            resf(A_RESF - 11) = ai(1 + dati3(8))
            resf(A_RESF - 10) = ai(3 + dati3(8))
        Else
            resf(A_RESF - 11) = ai(2)
            resf(A_RESF - 10) = ai(3)
        End If
        resf(A_RESF - 9) = ai(0)
        ' dati3(5) selects the label from PrintArg and whether PrintData shows the two ratios
        ' separately.
        dati3(5) = idv

        ' 最大変位量
        If resf(A_RESF - 8) > 0.001 Then
            If nkt <> 6 Then
                resf(15) = 100 * resf(A_RESF - 8) / (ECL0 * resf(A_RESF - 11))
            Else
                dscto = resf(A_RESF - 8) / 1.4142
                dst = 100 * dscto / (ECL0 * ai(2))
                dscav = 100 * dscto / (ECL0 * ai(3))
                resf(15) = Math.Sqrt(dst * dst + dscav * dscav)
            End If
            resf(A_RESF - 6) = 1000 * datf1(0) / resf(15)
        End If

        If resf(5) + resf(6) < 1 Then no = 1
        Return no
    End Function

    ''' <summary>
    ''' Lays out the result page from the globals, so DoCalc must have run first. Text rows advance
    ''' through ypos with Inc, and the load diagrams are drawn last.
    ''' </summary>
    Public Sub PrintData(ByVal g As Graphics)
        Dim font1 As Font = New Font(pr_font_name, pr_font_size1)
        Dim font2 As Font = New Font(pr_font_name, pr_font_size2)
        Dim buf As String
        Dim nb As Integer
        Dim ypos As Single

        ' Scale and gap are reset because PrintLoad changes them.
        pr_scale_x = 1 : pr_scale_y = 1
        pr_gap = pr_gap_def
        PrintTitle(g, title, 0)

        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        buf = "部材長 L = " & datf1(0).ToString("##0.00") & "m"
        buf = buf & ", 荷重種別："
        If dati3(7) = 0 Then buf = buf & "長期" Else buf = buf & "短期"
        ' The axis is mentioned only when M or Q exceeds 0.001.
        If resf(0) > 0.001 Or resf(1) > 0.001 Then
            buf = buf & ", 荷重の作用方向："
            If dati3(8) = 0 Then buf = buf & "強軸回り" Else buf = buf & "弱軸回り"
        End If
        Print_1(g, font1, 1, 2, buf)

        ' Automatic mode prints a heading for the diagrams drawn at the end; direct input prints a
        ' note instead.
        If dati3(10) = 0 Then
            Print_1(g, font1, 2, 2, "荷重一覧 (単位：m, kN, kN/m2)")
        Else
            Print_1(g, font1, 5, 9, "応力は直接入力による")
        End If

        ' ｼﾞｮｲﾝﾄ面と部材面のQが異なる場合は値を示す
        buf = "M = " & resf(0).ToString("####0.0") & "kN･m"
        ' In automatic mode M is marked as the midspan value or the maximum, following dati3(11),
        ' which decides in DoCalc whether the curve is searched.
        If dati3(10) = 0 Then
            If dati3(11) = 0 Then buf = buf & "(中央部の値)" Else buf = buf & "(最大値)"
        End If
        ' resf(18) is non-zero only when DoCalc found two different shears.
        If Math.Abs(resf(18)) < 0.01 Then
            buf = buf + ", Q = " + resf(1).ToString("####0.0") + "kN"
        Else
            buf = buf + ", Q1 = " + resf(1).ToString("####0.0") + "kN"
            buf = buf + ", Q2 = " + resf(18).ToString("####0.0") + "kN"
        End If
        buf = buf & ", N = " & datf1(5).ToString("####0.0") & "kN"
        ypos = 10
        ' With pr_cybebex_form = 1 the diagrams get text lines underneath, so the rows start three
        ' lines lower.
        If pr_cybebex_form = 1 Then ypos = ypos + 3
        Print_2(g, font1, ypos, 2, "応力", 8, buf)

        ' Form numbers from 12 on are shifted by one for PrintSteelMemb. WriteXml does the same,
        ' and ReadXml's DTYPE_TO_FORM reverses it.
        If dati3(0) < 12 Then
            nb = dati3(0)
        Else
            nb = dati3(0) + 1
        End If

        buf = PrintSteelMemb(nb, datf3, opt(0), stl_c(opt(0)))
        ' The bolt line, e.g. "3-M20 (高力ボルト F10T 一面摩擦)", is printed only when bolts are checked.
        If dati3(4) = 0 Then
            buf = buf & ", 端部ボルト "
            buf = buf & dati3(2) & "-" & blt_c(opt(4))
            If opt(1) = 0 Then
                buf = buf & " (高力ボルト " & htb_c(opt(2))
            Else
                buf = buf & " (中ボルト"
            End If
            If opt(3) = 0 Then
                buf = buf & " 一面摩擦)"
            Else
                buf = buf & " 二面摩擦)"
            End If
        End If
        Print_2(g, font1, Inc(ypos), 2, "部材", 8, buf)

        buf = "A = " & PrintMembValue(0, resf(A_RESF - 9))
        ' Form 6 maps to case 6 in CalcMemb, where resf(11) and resf(12) hold the two moments of
        ' inertia.
        If dati3(0) <> 6 Then
            buf = buf & ", I = " & PrintMembValue(1, resf(A_RESF - 11))
            buf = buf & ", Z = " & PrintMembValue(2, resf(A_RESF - 10))
        Else
            buf = buf & ", Iu = " & PrintMembValue(1, resf(A_RESF - 11))
            buf = buf & ", Iv = " & PrintMembValue(1, resf(A_RESF - 10))
        End If
        If datf1(1) > 0.001 Then
            buf = buf & ", lkx = " & datf1(1).ToString("##0.00") & "m"
            buf = buf & ", lky = " & datf1(2).ToString("##0.00") & "m"
        End If
        Print_1(g, font1, Inc(ypos), 8, buf)

        buf = ""
        ' Slenderness ratios exist only for positive N (the fc branch), and the built-up value
        ' resf(10) comes only from SteelFc2.
        If datf1(5) > 0.001 Then
            buf = "細長比 強軸：" & resf(A_RESF - 14).ToString("###0.0")
            buf = buf & ", 弱軸：" & resf(A_RESF - 13).ToString("###0.0")
            If resf(A_RESF - 12) > 0.001 Then buf = buf & ", "
        End If
        If resf(A_RESF - 12) > 0.001 Then
            buf = buf & "素材：" & resf(A_RESF - 12).ToString("###0.0")
            buf = buf & " (l1 = " & datf1(6).ToString("####0") & "mm"
            If datf1(7) > 0.001 Then
                buf = buf & ", t = " & datf1(7).ToString("####0") & "mm"
            End If
            buf = buf & ")"
        End If
        Print_1(g, font1, Inc(ypos), 8, buf)

        buf = "許容応力度"
        If dati3(7) = 1 Then buf = buf & "(短期)"
        buf = "ft = " + FloatToStr(resf(2), 3) + "N/mm2"
        ' fb is shown only when bending was checked. The 旧規準値 note uses the same dati3(23) flag
        ' passed to SteelFb, for forms up to 3 and form 14 with lky set.
        If resf(3) > 0.001 Then
            buf = buf & ", fb = " & FloatToStr(resf(3), 3) & "N/mm2"
            If (dati3(0) <= 3 Or dati3(0) = 14) AndAlso (dati3(23) > 0 And datf1(2) > 0.01) Then
                buf = buf & " (旧規準値)"
            End If
        End If

        If resf(4) > 0.001 Then buf = buf & ", fc = " & FloatToStr(resf(4), 3) & "N/mm2"
        If dati3(7) = 1 Then buf = buf & "(短期)"
        Print_2(g, font1, Inc(ypos), 2, "許容応力度", 14, buf)

        ' Cases 0, 5, 6 and 7 print only the combined ratio; the others print bending + axial =
        ' total.
        buf = PrintArg(dati3(5))
        If dati3(5) = 0 Or dati3(5) = 5 Or dati3(5) = 6 Or dati3(5) = 7 Then
            buf = buf & Form_22(resf(5) + resf(6))
        Else
            buf = buf & Form_22(resf(5)) + " +"
            buf = buf & Form_22(resf(6)) + " ="
            buf = buf & Form_22(resf(5) + resf(6))
        End If
        If dati3(4) = 0 And resf(7) > 0.001 Then buf = buf + ", 端部ボルトの検定比" + Form_22(resf(7))
        Print_2(g, font1, Inc(ypos), 2, "曲げ検定比", 14, buf)

        ' δ is printed only within 0.00001..1000 mm, and L/δ above 9999 is written as 9999.
        If resf(A_RESF - 7) > 0.00001 And resf(A_RESF - 7) < 1000 Then
            buf = "δ = " & resf(A_RESF - 7).ToString("###0.0") & "mm = 1/"
            If resf(A_RESF - 6) > 9999 Then
                buf = buf & "9999"
            Else
                buf = buf & resf(A_RESF - 6).ToString("####")
            End If
            Print_2(g, font1, Inc(ypos), 2, "最大変位量", 14, buf)
        End If

        ' 荷重一覧
        If dati3(10) = 0 Then
            ' PrintLoad moves cur_x and zeroes pr_gap, so the cursor and gap are saved and
            ' restored around it. The diagrams start 4 characters right and 2 lines down.
            Dim gap_save As Integer = pr_gap
            pr_gap = 0
            Dim temp_x As Integer = CInt(cur_x)
            Dim temp_y As Integer = CInt(cur_y)
            cur_x = temp_x + 4 * chrx : cur_y = temp_y + 2 * line_h
            PrintLoad(g)
            cur_x = temp_x : cur_y = temp_y
            pr_gap = gap_save
        End If
        font1.Dispose()
        font2.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one diagram per occupied slot side by side, using the same [L, five parameters] layout
    ''' as the calculation. i counts only occupied slots, so if slot 0 is empty, slot 1 is labelled
    ''' 1番目.
    ''' </summary>
    Private Sub PrintLoad(ByVal g As Graphics)
        Dim pos As Single
        Dim gap As Integer
        Dim wx, jj As Integer
        Dim buf As String
        Dim i As Integer
        Dim fnt As Font
        Dim fmax() As Double = New Double(5) {}

        pos = 50 : gap = 160 : i = 0 : fnt = New Font(pr_font_name, pr_font_size2)
        ' Drawing units are scaled so that 160 of them span 23 character widths; gap = 160
        ' therefore separates diagrams by 23 characters.
        pr_gap = 0 : pr_scale_x = 23 * chrx / 160 : pr_scale_y = pr_scale_x
        fmax(0) = datf1(0) ' Ｌ

        For wx = 0 To 2
            If dati1(5 + wx) > 0 Then
                If i > 0 Then cur_x = cur_x + pr_scale_x * gap
                i = i + 1
                For jj = 0 To 4 : fmax(jj + 1) = datf2(wx, jj) : Next
                PrintLoadShape2(g, dati1(5 + wx), fmax, pos)
                buf = i & "番目の荷重"
                ' Symmetric loads (dati2 = 1, doubled in DoCalc) are labelled as both-sided.
                If dati2(wx) = 1 Then buf = buf & "（両側）"
                Print_0(g, fnt, 0, 20, buf)
                Print_0(g, fnt, 0, 20 + chry, dat_name(wx))
            End If
        Next
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one load diagram. The member is a vertical line of length l from (pr_x_def, pr_y_def),
    ''' load shapes are drawn to its left, and positions along the member are scaled by l / L, with
    ''' L taken from parf(0).
    ''' </summary>
    Public Sub PrintLoadShape2(ByRef g As Graphics, ByVal nLoad As Integer, ByVal parf As Double(), ByVal l As Single)
        Dim x1, x2 As Single
        Dim s1 As String
        Dim p1, cw, ch, p2 As Single
        Dim fnt As Font
        Dim ddP As Single
        Dim i, nn As Integer
        Dim dn As Single
        Dim pr_x_def As Single = 45
        Dim pr_y_def As Single = 60

        fnt = New Font(pr_font_name, pr_font_size2)
        cw = chrx * pr_font_size2 / pr_font_size1 ' 字プリント間隔
        ch = chry * pr_font_size2 / pr_font_size1
        ' ddP is the largest parameter of the kinds whose horizontal extent is drawn as a length;
        ' if it exceeds L, l is reduced so that extent fits. L = 3, ddP = 4.5 and l = 50 give l ≈
        ' 33.3. l is ByVal, so the caller's value is unchanged.
        Select Case nLoad
            Case 5, 13, 15
                ddP = parf(1)
            Case 6
                If parf(1) > parf(2) Then ddP = parf(1) Else ddP = parf(2)
            Case 7, 12
                If parf(3) > parf(4) Then ddP = parf(3) Else ddP = parf(4)
            Case 9, 14
                ddP = parf(2)
            Case 10
                ddP = parf(4)
            Case 16
                ddP = parf(3)
            Case Else
                ddP = 0
        End Select
        If ddP > parf(0) Then
            l = l * (parf(0) / ddP)
        End If

        Select Case nLoad
            Case 1  ' 中央集中荷重
                PrintArrow(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(1), "P"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l / 2, pr_x_def, pr_y_def + l, "L/2", cw, ch, 1)

            Case 2  ' ３等分点に２つの集中荷重
                x1 = l / 3
                PrintArrow(g, fnt, pr_x_def, pr_y_def + x1, CybebexVal(parf(1), "P"), cw, ch, 1)
                PrintArrow(g, fnt, pr_x_def, pr_y_def + x1 + x1, "", cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + x1, pr_x_def, pr_y_def + x1 + x1, "L/3", cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + x1 + x1, pr_x_def, pr_y_def + l, "", cw, ch, 1)

            Case 3  ' 等分点に２つ以上の集中荷重
                ' Equally spaced loads: nn defaults to 3, giving arrows at L/4, L/2 and 3L/4. Only
                ' the first arrow and the first spacing are labelled.
                nn = CInt(parf(2)) : If nn <= 0 Then nn = 3
                dn = parf(0) / (nn + 1)
                For i = 1 To nn
                    x1 = l * (i * dn / parf(0))
                    If i = 1 Then
                        PrintArrow(g, fnt, pr_x_def, pr_y_def + x1, CybebexVal(parf(1), "P"), cw, ch, 1)
                    Else
                        PrintArrow(g, fnt, pr_x_def, pr_y_def + x1, "", cw, ch, 1)
                    End If
                Next
                s1 = "L/" & (nn + 1)
                For i = 1 To nn
                    x1 = l * ((i - 1) * dn / parf(0))
                    x2 = l * (i * dn / parf(0))
                    If i = 1 Then
                        PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + x1, pr_x_def, pr_y_def + x2, s1, cw, ch, 1)
                    Else
                        PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + x1, pr_x_def, pr_y_def + x2, "", cw, ch, 1)
                    End If
                Next

            Case 4  ' 位置の異なる２つの集中荷重
                ' Positions are measured from the bottom end. The second load is drawn only when
                ' P2 is non-zero.
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                PrintArrow(g, fnt, pr_x_def, pr_y_def + l - x1, CybebexVal(parf(3), "P1"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                If Math.Abs(parf(4)) > 0.001 Then
                    PrintArrow(g, fnt, pr_x_def, pr_y_def + l - x1 - x2, CybebexVal(parf(4), "P2"), cw, ch, 1)
                    PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1 - x2, pr_x_def, pr_y_def + l - x1, CybebexVal(parf(2), "B"), cw, ch, 1)
                End If

            Case 5
                x1 = l * (parf(1) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(2), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def, pr_x_def, pr_y_def, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def, pr_x_def - x1, pr_y_def + l, 0, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)

            Case 6
                ' Trapezoid with depth A at the bottom and B at the top; each depth gets a
                ' dimension line only if it is positive.
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(3), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def, pr_x_def, pr_y_def, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def, pr_x_def - x1, pr_y_def + l, 0, 1)
                If parf(1) > 0.001 Then
                    PrintGuide(g, fnt, 1, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                End If
                If parf(2) > 0.001 Then
                    PrintGuide(g, fnt, 4, pr_x_def - x2, pr_y_def, pr_x_def, pr_y_def, CybebexVal(parf(2), "B"), cw, ch, 1)
                End If

            Case 7
                ' Partial block between A and A + B from the bottom, with depths C at its lower
                ' edge and D at its upper edge.
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                p1 = l * (parf(3) / parf(0))
                p2 = l * (parf(4) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l - x1 - x2 / 2, CybebexVal(parf(5), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def - p2, pr_y_def + l - x1 - x2, pr_x_def, pr_y_def + l - x1 - x2, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + l - x1, pr_x_def, pr_y_def + l - x1, 0, 1)
                PrintLine(g, pr_x_def - p2, pr_y_def + l - x1 - x2, pr_x_def - p1, pr_y_def + l - x1, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1 - x2, pr_x_def, pr_y_def + l - x1, CybebexVal(parf(2), "B"), cw, ch, 1)

                If parf(3) > 0.001 Then
                    PrintGuide(g, fnt, 1, pr_x_def - p1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(3), "C"), cw, ch, 1)
                End If
                If parf(4) > 0.001 Then
                    PrintGuide(g, fnt, 4, pr_x_def - p2, pr_y_def, pr_x_def, pr_y_def, CybebexVal(parf(4), "D"), cw, ch, 1)
                End If

            Case 8  ' 中央が三角形分布
                PrintW(g, fnt, pr_x_def, pr_y_def + 2 * l / 3, CybebexVal(parf(1), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - l / 2, pr_y_def + l / 2, 0, 1)
                PrintLine(g, pr_x_def - l / 2, pr_y_def + l / 2, pr_x_def, pr_y_def + l, 0, 1)
                PrintGuide(g, fnt, 1, pr_x_def - l / 2, pr_y_def + l, pr_x_def, pr_y_def + l, "L/2", cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l / 2, pr_x_def, pr_y_def + l, "L/2", cw, ch, 1)

            Case 9
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(3), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - x2, pr_y_def + l - x1, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + l - x1, pr_x_def, pr_y_def + l, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x2, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(2), "B"), cw, ch, 1)

            Case 10
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                p1 = l * (parf(3) / parf(0))
                p2 = l * (parf(4) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l - x1 - x2 / 2, CybebexVal(parf(5), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def + l - x1 - x2 - p1, pr_x_def - p2, pr_y_def + l - x1 - x2, 0, 1)
                PrintLine(g, pr_x_def - p2, pr_y_def + l - x1 - x2, pr_x_def, pr_y_def + l - x1, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1 - x2, pr_x_def, pr_y_def + l - x1, CybebexVal(parf(2), "B"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1 - x2 - p1, pr_x_def, pr_y_def + l - x1 - x2, CybebexVal(parf(3), "C"), cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - p2, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(4), "D"), cw, ch, 1)

            Case 11
                x1 = l * (parf(1) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(2), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - x1, pr_y_def + x1, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + l - x1, pr_x_def, pr_y_def + l, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + x1, pr_x_def - x1, pr_y_def + l - x1, 0, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)

            Case 12
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                p1 = l * (parf(3) / parf(0))
                p2 = l * (parf(4) / parf(0))
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(5), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - p2, pr_y_def + x2, 0, 1)
                PrintLine(g, pr_x_def - p2, pr_y_def + x2, pr_x_def - p1, pr_y_def + l - x1, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + l - x1, pr_x_def, pr_y_def + l, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + l - x1, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def, pr_x_def, pr_y_def + x2, CybebexVal(parf(2), "B"), cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - p1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(3), "C"), cw, ch, 1)
                PrintGuide(g, fnt, 4, pr_x_def - p2, pr_y_def, pr_x_def, pr_y_def, CybebexVal(parf(4), "D"), cw, ch, 1)

            Case 13
                x1 = l * (parf(1) / parf(0))
                ' Case 13 draws two triangles over the two halves with fixed peak depth l/4, plus
                ' lines out to depth A at both peaks.
                x2 = l / 4
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(2), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - x2, pr_y_def + x2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + x2, pr_x_def, pr_y_def + 2 * x2, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + 2 * x2, pr_x_def - x2, pr_y_def + 3 * x2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + 3 * x2, pr_x_def, pr_y_def + 4 * x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + x2, pr_x_def - x2, pr_y_def + x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + 3 * x2, pr_x_def - x2, pr_y_def + 3 * x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + x2, pr_x_def - x1, pr_y_def + 3 * x2, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + 2 * x2, pr_x_def, pr_y_def + 4 * x2, "L/2", cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)

            Case 14
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                p1 = l - x1
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(3), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - p1 / 2, pr_y_def + p1 / 2, 0, 1)
                PrintLine(g, pr_x_def - p1 / 2, pr_y_def + p1 / 2, pr_x_def, pr_y_def + p1, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + p1, pr_x_def - x1 / 2, pr_y_def + p1 + x1 / 2, 0, 1)
                PrintLine(g, pr_x_def - x1 / 2, pr_y_def + p1 + x1 / 2, pr_x_def, pr_y_def + p1 + x1, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + p1 / 2, pr_x_def - p1 / 2, pr_y_def + p1 / 2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + p1 + x1 / 2, pr_x_def - x1 / 2, pr_y_def + p1 + x1 / 2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + p1 / 2, pr_x_def - x2, pr_y_def + p1 + x1 / 2, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + p1, pr_x_def, pr_y_def + p1 + x1, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x2, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(2), "B"), cw, ch, 1)

            Case 15
                x1 = l * (parf(1) / parf(0))
                ' Case 15 follows the same pattern with three triangles, each a third of the
                ' length.
                x2 = l / 6
                PrintW(g, fnt, pr_x_def, pr_y_def + 2 * l / 3, CybebexVal(parf(2), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - x2, pr_y_def + x2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + x2, pr_x_def, pr_y_def + 2 * x2, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + 2 * x2, pr_x_def - x2, pr_y_def + 3 * x2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + 3 * x2, pr_x_def, pr_y_def + 4 * x2, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + 4 * x2, pr_x_def - x2, pr_y_def + 5 * x2, 0, 1)
                PrintLine(g, pr_x_def - x2, pr_y_def + 5 * x2, pr_x_def, pr_y_def + 6 * x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + x2, pr_x_def - x2, pr_y_def + x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + 3 * x2, pr_x_def - x2, pr_y_def + 3 * x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + 5 * x2, pr_x_def - x2, pr_y_def + 5 * x2, 0, 1)
                PrintLine(g, pr_x_def - x1, pr_y_def + x2, pr_x_def - x1, pr_y_def + 5 * x2, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + 4 * x2, pr_x_def, pr_y_def + 6 * x2, "L/3", cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - x1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(1), "A"), cw, ch, 1)

            Case 16
                x1 = l * (parf(1) / parf(0))
                x2 = l * (parf(2) / parf(0))
                p1 = l * (parf(3) / parf(0))
                ' Case 16 stacks three triangles of lengths L − A − B, B and A from the top,
                ' joined at depth C.
                p2 = l - x1 - x2
                PrintW(g, fnt, pr_x_def, pr_y_def + l / 2, CybebexVal(parf(4), "w"), cw, ch, 1)
                PrintLine(g, pr_x_def, pr_y_def, pr_x_def - p2 / 2, pr_y_def + p2 / 2, 0, 1)
                PrintLine(g, pr_x_def - p2 / 2, pr_y_def + p2 / 2, pr_x_def, pr_y_def + p2, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + p2, pr_x_def - x2 / 2, pr_y_def + p2 + x2 / 2, 0, 1)
                PrintLine(g, pr_x_def - x2 / 2, pr_y_def + p2 + x2 / 2, pr_x_def, pr_y_def + p2 + x2, 0, 1)
                PrintLine(g, pr_x_def, pr_y_def + p2 + x2, pr_x_def - x1 / 2, pr_y_def + p2 + x2 + x1 / 2, 0, 1)
                PrintLine(g, pr_x_def - x1 / 2, pr_y_def + p2 + x2 + x1 / 2, pr_x_def, pr_y_def + p2 + x2 + x1, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + p2 / 2, pr_x_def - p2 / 2, pr_y_def + p2 / 2, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + p2 + x2 / 2, pr_x_def - x2 / 2, pr_y_def + p2 + x2 / 2, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + p2 + x2 + x1 / 2, pr_x_def - x1 / 2, pr_y_def + p2 + x2 + x1 / 2, 0, 1)
                PrintLine(g, pr_x_def - p1, pr_y_def + p2 / 2, pr_x_def - p1, pr_y_def + p2 + x2 + x1 / 2, 0, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + p2 + x2, pr_x_def, pr_y_def + p2 + x2 + x1, CybebexVal(parf(1), "A"), cw, ch, 1)
                PrintGuide(g, fnt, 3, pr_x_def, pr_y_def + p2, pr_x_def, pr_y_def + p2 + x2, CybebexVal(parf(2), "B"), cw, ch, 1)
                PrintGuide(g, fnt, 1, pr_x_def - p1, pr_y_def + l, pr_x_def, pr_y_def + l, CybebexVal(parf(3), "C"), cw, ch, 1)
        End Select
        ' The member line is drawn after the loads.
        PrintLine(g, pr_x_def, pr_y_def, pr_x_def, pr_y_def + l, 0, 2)

        ' Text version of the parameters, up to three lines, placed l + 8 + 2·ch below the top.
        ' Positions get two decimals and load values one.
        If pr_cybebex_form = 1 Then
            Dim tmp_buf(2) As String
            For i = 0 To 2
                tmp_buf(i) = ""
                Select Case nLoad
                    Case 1, 2, 3    ' 一点集中、２点集中、等分点集中
                        tmp_buf(0) = "P " + parf(1).ToString("###0.0")
                    Case 4  '2点集中
                        tmp_buf(0) = "A " + parf(1).ToString("###0.00")
                        tmp_buf(1) = "P1 " + parf(3).ToString("###0.0")
                        If Math.Abs(parf(4)) > 0.001 Then
                            tmp_buf(0) = tmp_buf(0) + ", B " + parf(2).ToString("###0.00")
                            tmp_buf(1) = tmp_buf(1) + ", P2 " + parf(4).ToString("###0.0")
                        End If
                    Case 5, 11, 13, 15
                        tmp_buf(0) = "A " + parf(1).ToString("###0.00")
                        tmp_buf(0) = tmp_buf(0) + ", w " + parf(2).ToString("###0.0")
                    Case 6, 9, 14
                        tmp_buf(0) = "A " + parf(1).ToString("###0.00")
                        tmp_buf(0) = tmp_buf(0) + ", B " + parf(2).ToString("###0.00")
                        tmp_buf(1) = "w " + parf(3).ToString("###0.0")
                    Case 7, 10, 12
                        tmp_buf(0) = "A " + parf(1).ToString("###0.00")
                        tmp_buf(0) = tmp_buf(0) + ", B " + parf(2).ToString("###0.00")
                        tmp_buf(1) = "C " + parf(3).ToString("###0.00")
                        tmp_buf(1) = tmp_buf(1) + ", D " + parf(4).ToString("###0.00")
                        tmp_buf(2) = "w " + parf(5).ToString("###0.0")
                    Case 8  ' 中央三角分布
                        tmp_buf(0) = "w " + parf(1).ToString("###0.0")
                    Case 16
                        tmp_buf(0) = "A " + parf(1).ToString("###0.00")
                        tmp_buf(0) = tmp_buf(0) + ", B " + parf(2).ToString("###0.00")
                        tmp_buf(1) = "C " + parf(3).ToString("###0.00")
                        tmp_buf(1) = tmp_buf(1) + ", w " + parf(4).ToString("###0.0")
                End Select
            Next
            pr_y_def = pr_y_def + l + 8 + 2 * ch
            For i = 0 To 2
                Print_0(g, fnt, 4, pr_y_def, tmp_buf(i))
                pr_y_def = pr_y_def + ch + 4
            Next
        End If

        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the Record body in a fixed order. M and Q are the computed resf(0) and resf(1), which
    ''' ReadXml reads back into the direct-input slots datf1(3) and datf1(4).
    ''' </summary>
    Public Sub WriteXml(ByVal sw As IO.StreamWriter)
        Dim buf, buf2 As String
        Dim i, j, iCount, lf_item As Integer
        Dim fx() As Double = {0, 0, 0, 0, 0, 0}

        ' TAG_VAL_NAME ("Name") is also the element that carries the title.
        PutElement(sw, TAG_VAL_NAME, "", title, 1, 0)

        PutElement(sw, "L", "", datf1(0).ToString("##0.00"), 1, 0) ' スパン長
        buf2 = MakeStrProp("ID", CStr(dati3(7)))
        If dati3(7) = 0 Then buf = "長期" Else buf = "短期"
        PutElement(sw, "荷重種別", buf2, buf, 1, 0)
        buf2 = MakeStrProp("ID", CStr(dati3(8)))
        If dati3(8) = 0 Then buf = "強軸" Else buf = "弱軸"
        PutElement(sw, "荷重の作用方向", buf2, buf, 1, 0)
        If dati3(10) = 0 Then buf = "自動計算" Else buf = "直接入力"
        PutElement(sw, "応力の値", MakeStrProp("ID", CStr(dati3(10))), buf, 1, 0)

        PutElement(sw, "M", "", resf(0).ToString("#########.0"), 1, 0) ' 曲げモーメント
        PutElement(sw, "Q", "", resf(1).ToString("#########.0"), 1, 0) ' せん断力
        PutElement(sw, "N", "", datf1(5).ToString("#########.0"), 1, 0) ' 軸力

        ' Same shift as in PrintData.
        If dati3(0) < 12 Then lf_item = dati3(0) Else lf_item = dati3(0) + 1
        buf = PrintSteelMemb(lf_item, datf3, -1, "") ' 部材サイズ
        buf2 = MakeStrProp("ID", CStr(dati3(0)))
        PutElement(sw, "部材", buf2, buf, 1, 0)

        buf2 = MakeStrProp("ID", CStr(opt(0)))
        PutElement(sw, "鉄骨材料", buf2, stl_c(opt(0)), 1, 0)
        buf2 = MakeStrProp("ID", CStr(opt(1)))
        If opt(1) = 0 Then buf = htb_c(opt(2)) Else buf = "中ボルト"
        PutElement(sw, "ボルト材料", buf2, buf, 1, 0)
        If dati3(4) = 0 Then
            ' Friction surfaces are saved as opt(3) + 1, and the count and size as text such as
            ' "3-M20". ReadXml subtracts the 1 and parses the text with SetBarData1.
            buf2 = MakeStrProp("摩擦面", CStr(opt(3) + 1))
            buf2 = buf2 + MakeStrProp("穴径", CStr(datf1(8)))
            buf = dati3(2) & "-" + blt_c(opt(4))
            PutElement(sw, "端部ボルト", buf2, buf, 1, 0)
        End If
        PutElement(sw, "I", "", resf(A_RESF - 11).ToString("#########.0"), 1, 0)
        PutElement(sw, "Z", "", resf(A_RESF - 10).ToString("#########.0"), 1, 0)
        PutElement(sw, "A", "", resf(A_RESF - 9).ToString("#########.0"), 1, 0)
        PutElement(sw, "lkx", "", datf1(1).ToString("##0.00"), 1, 0)
        PutElement(sw, "lky", "", datf1(2).ToString("##0.00"), 1, 0)
        PutElement(sw, "λx", "", resf(A_RESF - 14).ToString("###0.0"), 1, 0)
        PutElement(sw, "λy", "", resf(A_RESF - 13).ToString("###0.0"), 1, 0)
        PutElement(sw, "λ1", "", resf(A_RESF - 12).ToString("###0.0"), 1, 0)
        PutElement(sw, "l1", "", datf1(6).ToString("###0.0"), 1, 0)
        PutElement(sw, "t", "", datf1(7).ToString("###0.0"), 1, 0)
        PutElement(sw, "ft", "", resf(2).ToString("#####0"), 1, 0)
        PutElement(sw, "fb", "", resf(3).ToString("#####0"), 1, 0)
        PutElement(sw, "fc", "", resf(4).ToString("#####0"), 1, 0)

        ' The governing case is saved both as its ID and as its printed label.
        buf = PrintArg(dati3(5)) ' 支配荷重種別
        buf2 = MakeStrProp("ID", CStr(dati3(5))) + MakeStrProp(TAG_VAL_NAME, buf)
        PutElement(sw, "検定比M", buf2, (resf(5) + resf(6)).ToString("##0.00"), 1, 0)
        PutElement(sw, "検定比Q", "", resf(7).ToString("##0.00"), 1, 0)

        PutElement(sw, "δ", "", resf(A_RESF - 7).ToString("###0.0"), 1, 0) ' 最大変位量
        PutElement(sw, "δ_L", "", resf(A_RESF - 6).ToString("#####0"), 1, 0)
        ' Loads are numbered 1, 2, 3 among the occupied slots only.
        iCount = 0
        fx(0) = datf1(0)

        For i = 0 To 2
            If dati1(5 + i) > 0 Then
                iCount = iCount + 1
                For j = 0 To 4 : fx(j + 1) = datf2(i, j) : Next
                WriteCybebexData(sw, dati1(5 + i), fx, dati2(i), dat_name(i), iCount, 1)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the input arrays from one Record. Element nodes set values taken from attributes,
    ''' and text nodes set values by the name of the last element seen. Returns 1 at the Record end
    ''' tag, and 0 if the stream ends first or anything throws.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim nBolt, nIndex, pt_index As Integer
        Dim j, iCount As Integer
        Dim tag_name, sval As String
        Dim fx() As Double = {0, 0, 0, 0, 0, 0}
        ' Inverse of the shift in WriteXml: saved numbers 13, 14 and 15 become forms 12, 13 and
        ' 14, and 12 maps to 0.
        Dim DTYPE_TO_FORM() As Integer = {0, 1, 2, 3, 4, 5, 6, _
            7, 8, 9, 10, 11, 0, 12, 13, 14}

        tag_name = ""
        Try
            iCount = 0
            While reader.Read()
                If reader.NodeType = Xml.XmlNodeType.Element Then
                    tag_name = reader.Name
                    Select Case tag_name
                        Case "荷重種別"
                            dati3(7) = GetIntAttr(reader, "ID")
                        Case "荷重の作用方向"
                            dati3(8) = GetIntAttr(reader, "ID")
                        Case "応力の値"
                            dati3(10) = GetIntAttr(reader, "ID")
                        Case "鉄骨材料"
                            opt(0) = GetIntAttr(reader, "ID")
                        Case "ボルト材料"
                            opt(1) = GetIntAttr(reader, "ID")
                        Case "端部ボルト"
                            ' Undoes the +1 written by WriteXml.
                            opt(3) = GetIntAttr(reader, "摩擦面") - 1
                            datf1(8) = GetFloatAttr(reader, "穴径")
                        Case TAG_LOAD
                            If iCount > MAX_LOAD Then Exit Select
                            ' ReadCybebexData reads through the end of the Load element. Loads fill
                            ' slots from 0 in file order whatever their Num.
                            ReadCybebexData(reader, dati1(iCount), dati1(5 + iCount), fx, dati2(iCount), dat_name(iCount))
                            ' fx(0) is not copied back; L comes from the L element.
                            For j = 0 To 4 : datf2(iCount, j) = fx(j + 1) : Next
                            iCount = iCount + 1
                    End Select

                ElseIf reader.NodeType = Xml.XmlNodeType.Text Then
                    sval = reader.Value
                    Select Case tag_name
                        Case TAG_VAL_NAME
                            title = sval
                        Case "L"
                            datf1(0) = StrToFloat(sval)
                        Case "M"
                            datf1(3) = StrToFloat(sval)
                        Case "Q"
                            datf1(4) = StrToFloat(sval)
                        Case "N"
                            datf1(5) = StrToFloat(sval)
                        Case "部材"
                            SetMembIndex(sval, shape_index, shape_list, pt_index, nIndex, datf3)
                            ' SetMembIndex also fills datf3 and returns the saved form number and
                            ' catalog index.
                            dati3(0) = DTYPE_TO_FORM(pt_index)
                            dati3(1) = nIndex
                        Case "ボルト材料"
                            opt(2) = GetListIndex(sval, htb_c, 2)
                        Case "端部ボルト"
                            ' Parses text such as "3-M20" into the bolt count dati3(2) and the
                            ' size index opt(4).
                            SetBarData1(sval, blt_c, 4, dati3(2), nBolt, opt(4))
                        Case "lkx"
                            datf1(1) = StrToFloat(sval)
                        Case "lky"
                            datf1(2) = StrToFloat(sval)
                        Case "l1"
                            datf1(6) = StrToFloat(sval)
                        Case "t"
                            datf1(7) = StrToFloat(sval)
                    End Select

                ElseIf reader.NodeType = Xml.XmlNodeType.EndElement AndAlso reader.Name = "Record" Then
                    ' Reading stops at the end of the Record, so the caller can continue with the
                    ' following content.
                    Return 1
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Element names of the load block, shared by WriteCybebexData and ReadCybebexData.
    ''' </summary>
    Private Const TAG_LOAD As String = "Load" ' 荷重のタグ
    Private Const TAG_LOAD_NAME As String = "LoadName" ' 荷重名のタグ
    Private Const TAG_PARAMETER As String = "Parameter"
    Private Const TAG_VAL As String = "Val" ' Parameter内の値のタグ
    ''' <summary>
    ''' Serves both as the Name attribute of each Val and as the Record's title element.
    ''' </summary>
    Private Const TAG_VAL_NAME As String = "Name" ' Parameter内の種類属性(内容を示す)

    ''' <summary>
    ''' Writes one Load element. Num is the running number, and LoadName carries the load ID and the
    ''' symmetric flag. Then follows one Parameter/Val per input of that load, in load_def order.
    ''' Param(0) is L and is not written, since the loop starts at 1.
    ''' </summary>
    Public Sub WriteCybebexData(ByVal sw As IO.StreamWriter, ByVal nLoadIndex As Integer, _
        ByVal Param As Double(), ByVal nBoth As Integer, ByVal strName As String, ByVal nID As Integer, _
        ByVal nIndent As Integer)
        Dim buf As String = MakeStrProp("Num", CStr(nID))
        PutTagOpen(sw, TAG_LOAD, buf, nIndent)
        buf = MakeStrProp("ID", CStr(nLoadIndex))
        buf = buf + MakeStrProp("Status", CStr(nBoth))
        PutElement(sw, TAG_LOAD_NAME, buf, strName, nIndent + 1, 0)
        For i As Integer = 1 To load_def(nLoadIndex, 0)
            Dim sval As String
            PutTagOpen(sw, TAG_PARAMETER, "", nIndent + 1)
            buf = MakeStrProp(TAG_VAL_NAME, dis_inp1(load_def(nLoadIndex, i)))
            ' Inputs named "n" are written as integers, inputs with unit "m" with two decimals,
            ' and all others with one.
            If dis_inp1(load_def(nLoadIndex, i)) = "n" Then
                sval = Param(i).ToString("####0")
            ElseIf dis_inp2(load_def(nLoadIndex, i)) = "m" Then
                sval = Param(i).ToString("####0.00")
            Else
                sval = Param(i).ToString("#####0.0")
            End If
            PutElement(sw, TAG_VAL, buf, sval, nIndent + 2, 0)
            PutTagClose(sw, TAG_PARAMETER, nIndent + 1)
        Next
        PutTagClose(sw, TAG_LOAD, nIndent)
    End Sub

    ''' <summary>
    ''' Reads from inside a Load element up to its end tag. Each Val's Name attribute is looked up
    ''' among this load's input names to find its Param slot, so the order in the file does not
    ''' matter. Unknown names and text outside a Val are ignored. LoadName must come before the
    ''' Vals, since Vals are skipped while nLoadIndex is 0.
    ''' </summary>
    Public Sub ReadCybebexData(ByRef reader As System.Xml.XmlTextReader, ByRef nLoad As Integer, ByRef nLoadIndex As Integer, _
        ByRef Param As Double(), ByRef nBoth As Integer, ByRef strName As String)
        Dim i, k As Integer
        Dim buf As String = ""
        Dim sname, tag_name As String
        ' Outputs are cleared so that a value missing from the file reads as 0.
        nLoad = 0 : nBoth = 0 : nLoadIndex = 0
        For k = 0 To 5
            Param(k) = 0
        Next
        tag_name = ""
        Do While reader.Read()
            If reader.NodeType = Xml.XmlNodeType.Element Then
                tag_name = reader.Name
                Select Case tag_name
                    Case TAG_LOAD_NAME
                        nLoadIndex = GetIntAttr(reader, "ID")
                        nBoth = GetIntAttr(reader, "Status")
                        ' An ID of 0 or above MAX_CYBEBEX_TYPE stops reading at once and leaves the
                        ' load empty.
                        If nLoadIndex = 0 Or nLoadIndex > MAX_CYBEBEX_TYPE Then nLoadIndex = 0 : Exit Sub
                        ' nLoad is the mapped load kind, while nLoadIndex stays the file ID, which
                        ' is what indexes load_def.
                        nLoad = cybebex_list(nLoadIndex)
                    Case TAG_VAL
                        If nLoadIndex > 0 Then
                            sname = GetStrAttr(reader, TAG_VAL_NAME)
                            i = 0
                            For k = 1 To load_def(nLoadIndex, 0) ' 各入力値について
                                If sname = dis_inp1(load_def(nLoadIndex, k)) Then
                                    i = k : Exit For
                                End If
                            Next
                        End If
                End Select
            ElseIf reader.NodeType = Xml.XmlNodeType.Text Then
                buf = reader.Value
                Select Case tag_name
                    Case TAG_LOAD_NAME
                        strName = buf
                    Case TAG_VAL
                        If nLoadIndex > 0 And i > 0 Then Param(i) = StrToFloat(buf)
                End Select
            ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                If reader.Name = TAG_LOAD Then
                    Exit Sub
                ElseIf reader.Name = TAG_VAL Then
                    ' Reset at each Val end so that text that follows is not stored.
                    i = 0
                End If
            End If
        Loop
    End Sub
End Module
