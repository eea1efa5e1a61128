' Holds the input and result arrays for a steel beam check, starts the program and then
' calculates, prints and saves one beam. Input lives in the shared arrays datf1, datf2, datf3,
' dati1, dati2, dati3 and opt, filled by the form or by ReadXml. DoCalc validates them and sets
' err_num, adds up the load stresses, then calls CalcMemb (which uses CalcWeight and CalcGosei)
' and, for lateral stiffeners, CalcHogo; every result lands in resf. PrintData and WriteXml only
' read resf and the inputs, so DoCalc must run before either one. The load-slot helpers read and
' write each of the three load slots through load_def, dis_inp1 and dis_inp2.
Option Strict Off
Option Explicit On

Imports System.Xml

Module modMain
    Public Const JOB_NAME As String = "小梁の設計"
    '識別ID
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 1

    ''' <summary>
    ''' One entry per shape tried when DoCalc runs in all-members mode: res1 receives
    ''' resf(7)+resf(8) and res2 receives resf(13) for that shape.
    ''' </summary>
    Public Structure OneResult
        Public name As String        '部材の名前
        Public res1 As Double        '1：常時の断面算定比
        Public res2 As Double        '2：風時の断面算定比
    End Structure
    ''' <summary>
    ''' Never resized in this module; before calling DoCalc with nAllMemb &gt; 0 it must hold at
    ''' least as many entries as the shape_index range of the member's group, because DoCalc writes
    ''' entries from 0 upward.
    ''' </summary>
    Public AllResult() As OneResult

    ''' <summary>
    ''' Upper bound of the load slots, so dati2, datf2 rows and dat_name each have three entries (0
    ''' to 2), matching the load type numbers in dati1(5) to dati1(7).
    ''' </summary>
    Public Const MAX_LOAD As Integer = 2
    ''' <summary>
    ''' Bounds load_def and cybebex_list; DoCalc accepts load types 1 to MAX_CYBEBEX_NORMAL only for
    ''' simple and two-span beams, and higher types only for cantilevers.
    ''' </summary>
    Public Const MAX_CYBEBEX_TYPE As Integer = 20
    Public Const MAX_CYBEBEX_NORMAL As Integer = 16
    ''' <summary>
    ''' These A_ constants are upper bounds, not sizes: resf(A_RESF) is a real 40th slot, and DoCalc
    ''' keeps the second end shear there.
    ''' </summary>
    Public Const A_DATF1 As Integer = 20
    Public Const A_DATF2 As Integer = 4
    Public Const A_DATF3 As Integer = 15
    Public Const A_DATI1 As Integer = 9
    Public Const A_DATI3 As Integer = 38
    Public Const A_OPT As Integer = 4
    Public Const A_RESF As Integer = 39

    ''' <summary>
    ''' stl_c, stl_f and stl_40 are parallel tables indexed by opt(0), and by dati3(17) for the
    ''' stiffener. stl_f is the base strength and stl_40 replaces it for the over-40 case in
    ''' CalcMemb. DoCalc refuses opt(0) above 5 (the last three entries) unless the member type is
    ''' 9.
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295}
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295}
    ''' <summary>
    ''' Index 0 is used for ordinary bolts (opt(1) &lt;&gt; 0) and index opt(2)+1 for the htb_c
    ''' grade. Each value is multiplied by the bolt area π·d²/4 to give a per-bolt capacity in N.
    ''' </summary>
    Public bolt_si() As Double = {70, 120, 150, 160, 800, 1000, 1100}
    ''' <summary>
    ''' blt_c and blt_r are parallel and indexed by opt(4). blt_r is the diameter used for the bolt
    ''' area and the hole deduction, and opt(4) also sets the default bolt pitch 50+10·opt(4).
    ''' </summary>
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    Public blt_r() As Double = {12, 16, 20, 22, 24}
    ''' <summary>
    ''' Indexed by opt(2), which ReadXml sets from the text of the bolt material element; bolt_si is
    ''' then read one position further on.
    ''' </summary>
    Public htb_c() As String = {"F8T", "F10T", "F11T"}

    ''' <summary>
    ''' Indices used in this module: 0 span, 1 lb, 2 axis inclination in degrees, 3/4 directly
    ''' entered M/Q, 5 axial force N, 6–8 slab width and thicknesses, 9 fireproofing load, 11/12
    ''' left/right forced moments, 13 hole clearance, 14 concrete strength, 15 stiffener spacing, 16
    ''' bolt pitch, 17 entered added moment, 18 gusset thickness.
    ''' </summary>
    Public datf1(A_DATF1) As Double                     '一般の計算に使用する実型データ
    ''' <summary>
    ''' Row = load slot 0–2, columns = the five parameters of that load, copied into positions 1–5
    ''' of the dw array passed to the RCS8 load routines.
    ''' </summary>
    Public datf2(MAX_LOAD, A_DATF2) As Double           '荷重の計算式に使用する実型データ
    ''' <summary>
    ''' Slots 0–4 hold dimensions typed in for the member, 4–7 receive the dimensions of a listed
    ''' member, and 8–15 hold the stiffener dimensions; 12–15 are overwritten by CalcHogo when the
    ''' stiffener comes from a list.
    ''' </summary>
    Public datf3(A_DATF3) As Double                     '部材の計算式に使用する実型データ
    ''' <summary>
    ''' 0–3 are load and self-weight moment and shear, 4–6 allowable stresses, 7–9 check ratios,
    ''' 10–13 deflection terms, 14–18 section values and self weight, 19–38 stiffener results (36
    ''' also holds the peak moment position), and 39 the second end shear.
    ''' </summary>
    Public resf(A_RESF) As Double                       '計算結果（実型）
    ''' <summary>
    ''' Only dati1(5) to dati1(7) are read by the calculation, as the load type number of each slot
    ''' (0 = empty); dati1(0) to dati1(2) receive the value ReadCybebexData derives from
    ''' cybebex_list.
    ''' </summary>
    Public dati1(A_DATI1) As Integer                    '一般の整型データ
    ''' <summary>
    ''' A value of 1 means the load of that slot acts on both sides, so DoCalc doubles its forces,
    ''' moment diagram and deflection.
    ''' </summary>
    Public dati2(MAX_LOAD) As Integer                   '荷重のタイプ関連の整型データ
    ''' <summary>
    ''' Main indices: 0 member type, 1 list number, 2 end-bolt count, 3 ignore self weight, 4
    ''' fireproofing mode, 5 previous member type, 6 check case, 8 short term, 9 support (0 simple,
    ''' 1 two-span, 2 cantilever), 10 direct stresses, 11 use the peak moment, 14–20 stiffener
    ''' options, 21 zero lb, 22 composite, 23 stud count, 24–34 user-shape copy, 35–38 further
    ''' option flags.
    ''' </summary>
    Public dati3(A_DATI3) As Integer                    '一般の整型データ
    ''' <summary>
    ''' 0 steel grade, 1 bolt kind (0 = high strength), 2 high-strength grade, 3 friction faces (0 =
    ''' one, otherwise two), 4 bolt size.
    ''' </summary>
    Public opt(A_OPT) As Integer                        '計算オプション
    ''' <summary>
    ''' Load names, printed under each load drawing and saved with each Load element.
    ''' </summary>
    Public dat_name(MAX_LOAD) As String
    Public title As String                      '文字列データで唯一のもの
    ''' <summary>
    ''' Starts at -1 before any calculation. DoCalc resets it to 0 and then sets 1–4 or 11–16 for
    ''' input errors (which stop the run) or 21–25 for stiffener errors (which do not).
    ''' </summary>
    Public err_num As Integer = -1
    ''' <summary>
    ''' Row = load type. Column 0 holds the parameter count and columns 1 onward hold indices into
    ''' dis_inp1/dis_inp2, so parameter i of a load is named dis_inp1(load_def(type, i)).
    ''' </summary>
    Public load_def(MAX_CYBEBEX_TYPE + 1, 5) As Integer     '荷重の定義
    ''' <summary>
    ''' dis_inp1 gives the parameter names matched on reading and writing; a name "n" is written
    ''' without decimals. A dis_inp2 entry "m" gives two decimals, and anything else gives one.
    ''' </summary>
    Public dis_inp1(10) As String
    Public dis_inp2(10) As String
    ''' <summary>
    ''' Looked up by load type in ReadCybebexData; the result goes into dati1(0) to dati1(2).
    ''' </summary>
    Public cybebex_list(MAX_CYBEBEX_TYPE) As Integer

    ''' <summary>
    ''' The two tables are inverse permutations: IndexToData(6) = 12 and DataToIndex(12) = 6, and
    ''' IndexToData(9) = 13 while DataToIndex(13) = 9.
    ''' </summary>
    Public IndexToData() As Integer = {0, 1, 2, 3, 4, 5, 12, 6, 7, 13, 8, 9, 10, 11}
    Public DataToIndex() As Integer = {0, 1, 2, 3, 4, 5, 7, 8, 10, 11, 12, 13, 6, 9}

    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    ''' <summary>
    ''' Column 10 holds the list number that DoCalc matches against dati3(1); on a match DoCalc
    ''' copies columns 0–9 into dati3(25) to dati3(34).
    ''' </summary>
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    ''' <summary>
    ''' Per shape group, columns 0 and 1 give the first and last list numbers that DoCalc iterates
    ''' when it tries every shape of the group.
    ''' </summary>
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Maps member type dati3(0) to the shape group used for list lookups; types 3, 8, 9 and 10 map
    ''' to -1 because their dimensions are typed in rather than picked from a list.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 3, 4, 3, 4, -1, -1, -1, 6, 5, 5}
    ''' <summary>
    ''' Maps member type to the code ns that steers CalcMemb, CalcWeight and the RCS8
    ''' allowable-stress routines; for example type 12 gives ns = 6, which takes the 45° diagonal
    ''' checks.
    ''' </summary>
    Dim ShapeCalc() As Integer = {0, 1, 2, 3, 4, 5, 8, 9, 12, 14, 15, 0, 6, 10}
    ''' <summary>
    ''' Passed to PrintSteelMemb to label the member. It differs from ShapeCalc only for types 9, 10
    ''' and 11 (13, 14, 15 instead of 14, 15, 0).
    ''' </summary>
    Dim ShapePrint() As Integer = {0, 1, 2, 3, 4, 5, 8, 9, 12, 13, 14, 15, 6, 10}

    ''' <summary>
    ''' Element and attribute names shared by WriteCybebexData, ReadCybebexData and the Record
    ''' writer/reader; "Name" serves both as the title element and as the parameter-name attribute.
    ''' </summary>
    Private Const TAG_LOAD As String = "Load"
    Private Const TAG_LOAD_NAME As String = "LoadName"
    Private Const TAG_PARAMETER As String = "Parameter"
    Private Const TAG_VAL As String = "Val"
    Private Const TAG_VAL_NAME As String = "Name"

    Public Sub Main()
        'ユーザー情報を確認する
        If Not RCS8.SetUserInfo(JOB_ID1, JOB_ID2) Then
            ' Application.Exit runs before any message loop has started, so Exit Sub is what
            ' actually ends Main here.
            Application.Exit()
            Exit Sub
        End If

        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 when a member check was completed and 0 when an input error (err_num &gt; 0)
    ''' stopped the run before any check. Stiffener errors 21–25 are set after the check, so err_num
    ''' can be positive while the result is 1. With nAllMemb &gt; 0 every shape of the member's
    ''' group is checked into AllResult; otherwise the current member is checked, or the first list
    ''' shape that passes is chosen.
    ''' </summary>
    Public Function DoCalc(Optional ByVal nAllMemb As Integer = 0) As Integer
        Dim ai(7) As Double
        Dim n1 As Double, n2 As Double, mw As Double, i1 As Integer, j1 As Integer

        '計算【メイン】
        Dim dc As Double
        Dim dDisp As Double
        Dim wc As Double
        Dim dw() As Double
        Dim wind_f() As Double
        Dim dist_m() As Double
        Dim div_m() As Double
        Dim sp(4) As Double
        Dim nIndex As Integer
        Dim nDiv As Integer
        Dim wl As Double
        Dim ii1 As Integer
        Dim i As Integer, l As Integer, m As Integer
        Dim h1 As Double, w1 As Double, w2 As Double

        Dim nFlag As Integer

        Dim sgm As Double

        nFlag = 0
        DoCalc = 0
        err_num = 0
        '結果の配列をクリア
        For i = 0 To A_RESF
            resf(i) = 0
        Next i
        ' The stud count is cleared here because CalcGosei only writes it when the stud check is
        ' switched on.
        dati3(23) = 0

        'エラーチェック（簡易）
        If datf1(0) < 0.001 Then
            err_num = 1 '部材長さが入力されているか？
        ElseIf opt(0) > 5 And Not dati3(0) = 9 Then '角形鋼管以外は大臣認定の材料は使用できません。
            err_num = 2
        ElseIf dati3(10) = 0 Then
            ' Load types up to MAX_CYBEBEX_NORMAL are for simple and two-span beams only, and higher
            ' types are for cantilevers only.
            For i = 0 To 2
                If dati1(5 + i) <> 0 Then
                    If dati3(9) < 2 Then
                        If dati1(5 + i) > MAX_CYBEBEX_NORMAL Then
                            err_num = 3
                        End If
                    Else
                        If dati1(5 + i) <= MAX_CYBEBEX_NORMAL Then
                            err_num = 3
                        End If
                    End If
                End If
            Next i
        End If
        '合成梁か？
        If dati3(22) > 0 Then
            If datf1(6) < 0.001 Or datf1(7) < 0.001 Then
                err_num = 11 '有効幅と床スラブの厚さがチェックされているか？
            ElseIf datf1(14) < 0.001 Then
                err_num = 12
            ElseIf dati3(35) > 0 And dati3(12) = 0 Then
                err_num = 13
            ElseIf dati3(0) > 3 And Not dati3(0) = 11 Then
                err_num = 14 '合成梁に使用できない部材
            ElseIf dati3(9) = 2 Then
                err_num = 15
            ElseIf Not dati3(0) = 3 And dati3(1) = 0 Then
                err_num = 16
            End If
        End If
        ' Stops before the section is built, so resf stays all zero after an input error.
        If err_num > 0 Then Exit Function

        '部材断面の計算
        If dati3(0) <> dati3(5) Then dati3(1) = 0 '部材の種類を変更した場合、部材名を初期化する。

        ' Types 3, 8, 9 and 10 take their dimensions straight from datf3. j1 is the number needed:
        ' 4 for types 3 and 9, 2 for types 8 and 10.
        If dati3(0) = 3 Or (dati3(0) >= 8 And dati3(0) <= 10) Then '寸法を直接入力する部材
            Select Case dati3(0)
                Case 3, 9
                    j1 = 4
                Case 8, 10
                    j1 = 2
            End Select
            ' sp and ai are cleared first, so unused dimensions and section values are zero and
            ' not left over from an earlier run.
            For i1 = 0 To 4
                sp(i1) = 0
            Next i1
            For i1 = 0 To 7
                ai(i1) = 0
            Next i1

            ' Any required dimension below 0.001 gives error 4, except the fourth one for type 9.
            For i1 = 0 To j1 - 1
                sp(i1) = datf3(i1)
                If sp(i1) < 0.001 Then
                    If dati3(0) = 9 And i1 = 3 Then
                        '角形鋼管の4番目の寸法は任意
                    Else
                        err_num = 4
                    End If
                End If
            Next i1

            If dati3(0) = 3 Then
                Call RCS8.MembBH(sp, ai, stl_f(opt(0)))
            ElseIf dati3(0) = 8 Then
                ' Rectangle from two dimensions converted by 0.1. For sp = (100, 10): n1 = 10, n2
                ' = 1, area 10, ai(1) = 1·10³/12 = 83.3, ai(3) = 1·10²/6 = 16.7. ai(5) ends as
                ' n2/√12 (0.289 here), because the division of n1 by 6 cancels inside the square
                ' root.
                n1 = 0.1 * sp(0)
                n2 = 0.1 * sp(1)
                ai(0) = n2 * n1         '断面積
                ' ai(6) is the area CalcMemb passes to CalcWeight for the self weight, so each
                ' typed-in shape sets it.
                ai(6) = n2 * n1
                ai(1) = n2 * n1 * n1 * n1 / 12      'Iu
                ai(2) = n1 * n2 * n2 * n2 / 12      'Iv
                ai(3) = n2 * n1 * n1 / 6       'Zu
                ai(4) = n1 * n2 * n2 / 6       'Zv
                n1 = n1 / 6
                ai(5) = n1 * n2 * n2 * n2 / 12     'Iw
                ai(5) = Math.Sqrt(ai(5) / (n1 * n2))    'iw
            ElseIf dati3(0) = 9 Then '角形鋼管
                ' The two outer dimensions must exceed twice sp(2), and a given fourth dimension
                ' must exceed sp(2), or error 4 is raised without building the section.
                If sp(0) < 2 * sp(2) + 0.001 Or sp(1) < 2 * sp(2) + 0.001 Then
                    err_num = 4
                ElseIf sp(3) > 0.001 And sp(3) < sp(2) + 0.001 Then
                    err_num = 4
                Else
                    Call RCS8.MembBox(sp, ai)
                    ai(6) = ai(0)
                End If
            Else
                ' Type 10: sp(0) must exceed twice sp(1) before RCS8.MembPipe is called.
                If sp(0) < 2 * sp(1) + 0.001 Then
                    err_num = 4
                Else
                    Call RCS8.MembPipe(sp, ai)
                    ai(6) = ai(0)
                End If
            End If
        ElseIf dati3(1) > 0 Then 'それ以外はリスト番号へ
            If Not dati3(0) = 11 Then
                ' A list shape whose first dimension comes back below 0.001 is treated as not
                ' found (error 4); otherwise its four dimensions are copied to datf3(4..7) for
                ' printing and saving.
                Call RCS8.GetShapeData(ShapeGroup(dati3(0)), dati3(1), sp, ai, user_shape_list, stl_f(opt(0)))
                If sp(0) < 0.001 Then
                    err_num = 4
                Else
                    For i1 = 0 To 3
                        datf3(4 + i1) = sp(i1)
                    Next i1
                End If
            Else
                ' Type 11 builds its section from the five typed dimensions, yet the check below
                ' still demands a list number for it.
                For i1 = 0 To 4
                    sp(i1) = datf3(i1)
                Next i1
                Call RCS8.MembHp(sp, ai, stl_f(opt(0)))
            End If
        End If
        If dati3(0) = 11 And dati3(1) = 0 Then
            err_num = 4 'H形鋼の時はリスト番号が必要です。
        End If

        If err_num > 0 Then Exit Function

        ReDim dw(5)
        ReDim wind_f(5)
        ' dc is the span in mm for the deflection corrections. nDiv gives 100 divisions per metre
        ' minus one: a 6 m span gives nDiv = 599, so dist_m and div_m have 600 points.
        dc = 1000 * datf1(0)
        wc = 0
        mw = 0
        wl = 0
        n1 = 0
        dw(0) = datf1(0)
        nDiv = CInt(100 * datf1(0)) - 1     '分割数
        sgm = datf1(0) / nDiv    'ピッチ
        ReDim dist_m(nDiv)
        ReDim div_m(nDiv)
        For i1 = 0 To nDiv
            dist_m(i1) = 0
        Next i1
        ii1 = 0
        ' The peak-moment search runs only for a simple beam with computed stresses, when the user
        ' asked for the maximum (dati3(11) = 1) and the span gives more than 10 divisions.
        If nDiv > 10 And dati3(9) = 0 And dati3(10) = 0 And dati3(11) = 1 Then
            ii1 = 1          '最大値を求める
        End If

        ' With direct input, M and Q come from datf1(3) and datf1(4) and the load loop is skipped,
        ' so the load deflection term resf(10) stays 0.
        If dati3(10) = 1 Then '直接入力の場合
            resf(0) = datf1(3)
            resf(1) = datf1(4)
            GoTo JumpHere
        End If

        ' Each of the three slots with a type above 0 is evaluated: dw(0) holds the span and
        ' dw(1..5) the slot's parameters. The slot's moment, shears and deflection are added to
        ' the running totals.
        For i1 = 0 To 2
            i = dati1(5 + i1)
            If i > 0 Then
                dw(0) = datf1(0)
                For l = 1 To 5
                    dw(l) = datf2(i1, l - 1)
                Next l
                Call RCS8.CalcCybebex(i, 0, 0, dw, wind_f)

                '両側
                If dati2(i1) = 1 Then
                    For l = 1 To 5
                        wind_f(l) = 2 * wind_f(l)
                    Next l
                End If

                ' The moment taken depends on support: wind_f(3) for a simple beam, 3/4 of
                ' wind_f(1)+wind_f(2) for a two-span beam, and wind_f(1) for a cantilever.
                If dati3(9) = 0 Then '単純梁
                    resf(0) = resf(0) + wind_f(3)
                ElseIf dati3(9) = 1 Then '二連梁
                    ' For a two-span beam, the moment taken is 3/4 of the sum of the two CalcCybebex
                    ' end values. mw keeps it for the deflection correction.
                    wc = (wind_f(1) + wind_f(2)) * 3 / 4
                    resf(0) = resf(0) + wc
                    mw = mw + wc
                Else '片持梁
                    resf(0) = resf(0) + wind_f(1)
                End If
                ' The moment diagram of every load is added point by point into dist_m, after
                ' being cleared and doubled for two-sided loads, so the peak search sees the
                ' combined diagram.
                If ii1 > 0 Then
                    '最大値を求める
                    For l = 0 To nDiv
                        div_m(l) = 0
                    Next l
                    Call RCS8.CalcDivMoment(i, dw, nDiv, div_m)
                    If dati2(i1) = 1 Then
                        For l = 0 To nDiv
                            div_m(l) = 2 * div_m(l)
                        Next l
                    End If
                    For l = 0 To nDiv
                        dist_m(l) = dist_m(l) + div_m(l)
                    Next l
                End If
                ' wl and n1 sum wind_f(4) and wind_f(5) across loads and are used below as the two
                ' end shears.
                wl = wl + wind_f(4)
                n1 = n1 + wind_f(5)
                Call RCS8.CalcDisp(i, dw, dDisp)
                If dati2(i1) = 1 Then
                    dDisp = 2 * dDisp
                End If
                ' The deflection is kept as a numerator scaled by 1000000; CalcMemb divides the
                ' sum of this and the self-weight term by E·I.
                resf(10) = resf(10) + 1000000 * dDisp 'たわみ
            End If
        Next i1

        If dati3(9) = 1 Then
            ' Subtracts mw·dc²/16, mw being the summed two-span moments, from the accumulated
            ' deflection numerator.
            resf(10) = resf(10) - mw * dc * dc / 16
        End If

        ' A simple beam keeps the larger end shear in resf(1) and, when the two differ by more
        ' than 0.01, the smaller one in resf(A_RESF). For wl = 30 and n1 = 20, resf(1) = 30 and
        ' resf(39) = 20; equal shears leave resf(39) at 0 and only one Q is printed.
        If dati3(9) = 0 Then
            If wl > n1 Then
                resf(1) = wl
            Else
                resf(1) = n1
            End If
            If Math.Abs(wl - n1) > 0.01 Then
                If wl < n1 Then
                    resf(A_RESF) = wl
                Else
                    resf(A_RESF) = n1
                End If
            End If
        ElseIf dati3(9) = 1 Then
            resf(1) = n1
        Else
            resf(1) = wl
        End If
        ' h1 and w1 start at ±0.001, so only points beyond that count. The side with the larger
        ' magnitude replaces resf(0) with its signed value, and its position goes to resf(36) at
        ' 0.01 m per division (point 300 gives 3.00 m). Point 0 is not examined.
        If ii1 > 0 And (Math.Abs(resf(0)) > 0.001) Then '最大値
            h1 = 0.001
            w1 = -h1
            nIndex = 0
            m = 0
            For l = 1 To nDiv
                If dist_m(l) > h1 Then
                    h1 = dist_m(l)
                    nIndex = l
                End If
                If dist_m(l) < w1 Then
                    w1 = dist_m(l)
                    m = l
                End If
            Next l
            If h1 > -w1 Then
                resf(0) = h1
                resf(36) = 0.01 * nIndex
            Else
                resf(0) = w1
                resf(36) = 0.01 * m
            End If
        End If

JumpHere:
        ' Forced end moments apply only to simple beams. resf(0) becomes |M − (ML+MR)/2|, and the
        ' larger end magnitude wins if it exceeds that; resf(2) is still 0 here. Example: M = 10
        ' with both ends 40 gives |10 − 40| = 30, which is replaced by 40.
        h1 = Math.Abs(datf1(11))
        w1 = Math.Abs(datf1(12))

        If dati3(9) = 0 And h1 + w1 > 0.001 Then '強制曲げ
            If h1 > w1 Then
                w2 = h1
            Else
                w2 = w1
            End If
            resf(0) = Math.Abs(resf(0) - (datf1(11) + datf1(12)) / 2)
            If w2 > Math.Abs(resf(0) + resf(2)) Then
                resf(0) = w2
                resf(2) = 0
            End If
            '中央に生じているモーメントによるたわみの増加を考慮する
            resf(10) = resf(10) - (datf1(11) + datf1(12)) * dc * dc / 16
        End If

        ' Zeroes the stored lb itself, so the lateral-buckling input is lost for printing and
        ' saving as well as for the check.
        If dati3(21) = 1 Then
            datf1(1) = 0
        End If

        '断面検定
        If nAllMemb > 0 Then
            ' All-members mode: every list number from shape_index(group, 0) to shape_index(group,
            ' 1) is loaded and checked, and its ratios are stored in AllResult in order from index
            ' 0.
            nIndex = ShapeGroup(dati3(0))
            j1 = 0
            For i1 = shape_index(nIndex, 0) To shape_index(nIndex, 1)
                RCS8.GetShapeData(nIndex, i1, sp, ai, user_shape_list, stl_f(opt(0)))
                Call CalcMemb(sp, ai, ii1)
                AllResult(j1).res1 = resf(7) + resf(8)
                AllResult(j1).res2 = resf(13)
                j1 = j1 + 1
            Next i1
            nFlag = 1
        Else
            ' Single-member mode covers a chosen list number or a typed-in shape. The stiffener
            ' check runs after CalcMemb so CalcHogo can use its resf and section values, and an
            ' error clears dati3(14) so the stiffener block is not printed.
            If dati3(1) > 0 Or ShapeGroup(dati3(0)) = -1 Then
                Call CalcMemb(sp, ai, ii1)
                If dati3(14) > 0 Then
                    If dati3(9) <> 0 Then
                        err_num = 21 '横補剛材は、片持梁には使用できません。
                    ElseIf datf1(15) < 0.1 Then
                        err_num = 22 '横補剛材の間隔を入力して下さい。
                    ElseIf Not dati3(15) = 3 And dati3(16) = 0 Then
                        err_num = 23 '補剛材の部材を入力して下さい。
                    ElseIf dati3(15) = 3 Then
                        '補剛材の寸法が入力されているか
                        For i1 = 0 To 3
                            If datf3(8 + i1) < 0.1 Then
                                err_num = 23 '補剛材の部材を入力して下さい。
                            End If
                        Next i1
                    ElseIf dati3(9) = 2 Then
                        err_num = 24 '片持梁に横補剛材は使用できません。
                    ElseIf Not ShapeGroup(dati3(0)) = -1 And dati3(1) = 0 Then
                        err_num = 25 '部材番号が入力されているか
                    End If
                    If err_num = 0 Then Call CalcHogo(sp, ai)
                    If err_num > 0 Then dati3(14) = 0
                End If
            Else
                ' Automatic selection tries shapes in list order and stops at the first one whose
                ' CalcMemb returns 1. If none passes, j1 ends on the last list number and resf
                ' holds that shape's results.
                nIndex = ShapeGroup(dati3(0))
                For i1 = shape_index(nIndex, 0) To shape_index(nIndex, 1)
                    RCS8.GetShapeData(nIndex, i1, sp, ai, user_shape_list, stl_f(opt(0)))
                    j1 = i1
                    If CalcMemb(sp, ai, ii1) > 0 Then Exit For
                Next i1
                dati3(1) = j1 '検定比が1未満となった部材
            End If

            ' dati3(24) flags list numbers beyond the built-in lists of groups 3, 4 and 5. For
            ' such a number, the matching user_shape_list row (column 10 = list number) is copied
            ' into dati3(25..34).
            dati3(24) = 0
            Select Case ShapeGroup(dati3(0))
                Case 3
                    If dati3(1) > RCS8.NUM_W_LIST2 Then dati3(24) = 1
                Case 4
                    If dati3(1) > RCS8.NUM_C_LIST2 Then dati3(24) = 1
                Case 5
                    If dati3(1) > RCS8.NUM_L_LIST2 Then dati3(24) = 1
            End Select
            If dati3(24) > 0 Then
                For j1 = 0 To RCS8.TotalUserShape - 1
                    If user_shape_list(j1, 10) = dati3(1) Then
                        For i1 = 0 To 9
                            dati3(25 + i1) = user_shape_list(j1, i1)
                        Next i1
                        Exit For
                    End If
                Next j1
            End If

            nFlag = 1
        End If
        DoCalc = nFlag
    End Function

    ''' <summary>
    ''' Arrays passed ByVal still share their elements, so the changes made here to ai (doubling for
    ''' ns 8–10, hole deduction) reach the caller, and CalcHogo later sees the changed ai. Fills
    ''' resf(2) to resf(18) and sets the check case dati3(6). Returns 1 only when both the bending
    ''' ratio resf(7) and the axial ratio resf(8) are below 1.
    ''' </summary>
    Private Function CalcMemb(ByVal sp() As Double, ByVal ai() As Double, ByVal nFlag As Integer) As Integer
        Dim i1 As Integer, j1 As Integer
        Dim bolt1 As Double, e1 As Double
        Dim h1 As Double, m1 As Double, w1 As Double, r1 As Double, n1 As Double, ns As Integer
        Dim w2 As Double, x1 As Double, y1 As Double
        Dim Ms As Double, Mfb As Double, fc As Double, mo As Double, na As Double
        Dim ss(1) As Double
        Dim rs As Double

        CalcMemb = 0
        e1 = 205000 'ヤング係数
        i1 = 0
        j1 = 0
        Dim wr As Double = 0
        Dim cb As Double = 1.0
        Dim wb As Double = 1.0
        Dim wt As Double = 0
        Dim cb2 As Double = 0
        ' ns comes from ShapeCalc and decides every section-specific branch below and in
        ' CalcWeight.
        ns = ShapeCalc(dati3(0))

        h1 = Math.Abs(datf1(2))
        ' For ns = 6 the angle is shifted by 45°, so an input of 0° gives wb = wt = cos 45° ≈
        ' 0.707.
        If ns = 6 Then
            h1 = h1 + 45
        End If
        If h1 > 0.001 Then
            h1 = h1 * Math.PI / 180
            wb = Math.Cos(h1)
            wt = Math.Sin(h1)
        End If

        ' The self-weight load wr is 0.001 × CalcWeight. When the peak-moment search ran (nFlag =
        ' 1), its moment is taken at x = resf(36): wr·L²·(ξ−ξ²)/2 with ξ = x/L. For L = 6 and x =
        ' 3 this gives 4.5·wr, equal to wr·L²/8.
        If dati3(3) = 0 Then
            '自重の応力
            wr = 0.001 * CalcWeight(ns, sp, ai(6))
            w1 = datf1(0)
            If nFlag = 1 Then
                w2 = resf(36) / w1
                resf(2) = wr * w1 * w1 * (w2 - w2 * w2) / 2
                resf(3) = wr * w1 / 2
            ElseIf dati3(9) < 2 Then
                resf(2) = wr * w1 * w1 / 8
                resf(3) = wr * w1 / 2
            Else '片持梁
                resf(2) = wr * w1 * w1 / 2
                resf(3) = wr * w1
            End If
            ' With the span in mm, the self-weight deflection numerator is 5wL⁴/384, 0.005wL⁴ or
            ' wL⁴/8 for the three supports, then scaled by 0.000001 before it is added to
            ' resf(10).
            w1 = 1000 * w1
            If dati3(9) = 0 Then
                resf(11) = 5 * wr * w1 * w1 * w1 * w1 / 384 'たわみ
            ElseIf dati3(9) = 1 Then '二連梁
                resf(11) = 0.005 * wr * w1 * w1 * w1 * w1
            Else
                resf(11) = wr * w1 * w1 * w1 * w1 / 8
            End If
            resf(11) = resf(11) * 0.000001
        End If

        '許容応力度計算
        If dati3(22) > 0 And dati3(9) < 2 And (dati3(0) <= 3 Or dati3(0) = 11) And datf1(6) > 0.001 And datf1(7) > 0.001 Then
            Call CalcGosei(0.1 * sp(0), ai)
            Mfb = stl_f(opt(0)) / 1.5 '曲げ引張り
        Else
            If dati3(9) = 2 And datf1(1) > 0.1 Then '片持梁の場合
                ' Cantilever: h1 = (L − lb)/L, and cb = 1.75 − 1.05·h1 + 0.3·h1² is clamped to
                ' 1.0–2.3. lb = L gives cb = 1.75, and lb = L/2 gives 1.3.
                h1 = (datf1(0) - datf1(1)) / datf1(0)
                If h1 < 0.001 Then h1 = 0
                cb = 1.75 - 1.05 * h1 + 0.3 * h1 * h1
                If cb < 1.0 Then
                    cb = 1.0
                ElseIf cb > 2.3 Then
                    cb = 2.3
                End If
                cb2 = h1
            ElseIf dati3(9) = 0 And datf1(1) > 0.001 And Not (dati3(7) = 0) Then
                '単純梁の場合
                h1 = Math.Abs(resf(0) + resf(2))
                If h1 > 0.001 Then
                    y1 = datf1(0) / 2 - datf1(1)
                    If y1 < 0.001 Then y1 = 0
                    w2 = -4 * h1 * y1 * y1 / (datf1(0) * datf1(0))
                    w2 = w2 + 4 * h1 * y1 / datf1(0)
                    x1 = w2 / h1
                    cb = 1.75 - 1.05 * x1 + 0.3 * x1 * x1
                    If cb < 1.0 Then
                        cb = 1.0
                    ElseIf cb > 2.3 Then
                        cb = 2.3
                    End If
                    cb2 = x1
                End If
            End If
            Mfb = RCS8.SteelFb(ns, sp, ai, datf1(1), stl_f(opt(0)), stl_40(opt(0)), cb, cb2, dati3(38))
        End If

        ' The long-term limits are F/1.5 for Ms and the computed fb for Mfb. Short term uses F and
        ' 1.5·fb.
        Ms = stl_f(opt(0)) / 1.5
        If dati3(8) > 0 Then '短期
            Ms = stl_f(opt(0))
            Mfb = 1.5 * Mfb
        End If
        ' For types 3 and 11 with a fourth dimension over 40, Ms is scaled by stl_40/stl_f, for
        ' example 295/325 for index 2.
        If (dati3(0) = 3 Or dati3(0) = 11) And sp(3) > 40 Then
            Ms = Ms * stl_40(opt(0)) / stl_f(opt(0))
        End If
        ' ns 8–10 are doubled sections. Area, ai(1) and the other ai values are doubled, and the
        ' second moment about the other axis becomes 2·(ai(2) + ai(5)²·ai(0)) with its modulus
        ' taken over 0.1·sp(1). CalcWeight doubles the weight for the same ns.
        If ns = 8 Or ns = 9 Then
            ai(2) = 2 * (ai(2) + ai(5) * ai(5) * ai(0))
            ai(4) = ai(2) / (0.1 * sp(1))
            ai(0) = 2 * ai(0)
            ai(1) = 2 * ai(1)
            ai(3) = 2 * ai(3)
        ElseIf ns = 10 Then
            ai(2) = 2 * (ai(2) + ai(5) * ai(5) * ai(0))
            ai(3) = 2 * ai(4)
            ai(4) = ai(1) / (0.1 * sp(1))
            ai(0) = 2 * ai(0)
            ai(1) = 2 * ai(1)
        End If
        ' n1 and m1 convert N/mm² to kN/cm² and mo converts kN·m to kN·cm. The ratio is wb·M/Z/fb
        ' + wt·M/Zy/ft: M = 50, Z = 1000 and fb = 156 give 5000/1000/15.6 ≈ 0.32 when the axis is
        ' not tilted.
        n1 = 0.1 * Ms
        m1 = 0.1 * Mfb
        mo = 100 * Math.Abs(resf(0) + resf(2))
        If ns <> 6 Then
            resf(7) = Math.Abs(wb * mo / ai(3) / m1 + wt * mo / ai(4) / n1)
        Else
            ' For ns = 6 the distances w2 and x1 turn the second moments into moduli about the
            ' diagonal. Both components are checked against ft only, and the case id 7 marks this
            ' form for printing.
            w2 = 0.1 * sp(0) / 1.4142
            x1 = w2 - ai(5) * 1.4142
            h1 = Math.Abs(wt * mo / (ai(2) / w2))
            h1 = h1 + Math.Abs(wb * mo / (ai(3) / x1))
            resf(7) = h1 / n1
            i1 = 7
        End If

        ' Deflection exists only when stresses come from loads. With a tilted axis it combines the
        ' cos component about ai(1) and the sin component about ai(2) as √(a²+b²). The final ×100
        ' matches the units of resf(10)+resf(11).
        If dati3(10) = 0 Then
            x1 = resf(10) + resf(11)
            If ns <> 6 Then
                resf(12) = Math.Abs(x1 / (e1 * ai(1)))
                If Math.Abs(datf1(2)) > 0.001 Then
                    h1 = wb * resf(12)
                    w2 = wt * x1 / (e1 * ai(2))
                    resf(12) = Math.Sqrt(h1 * h1 + w2 * w2)
                End If
            Else
                h1 = wt * x1 / (e1 * ai(2))
                w2 = wb * x1 / (e1 * ai(3))
                resf(12) = Math.Sqrt(h1 * h1 + w2 * w2)
            End If
            resf(12) = resf(12) * 100
        End If

        '端部ボルト
        If dati3(9) < 2 Then
            If opt(1) = 0 Then
                bolt1 = bolt_si(opt(2) + 1)
            Else
                bolt1 = bolt_si(0)
            End If
            h1 = blt_r(opt(4))
            bolt1 = bolt1 * Math.PI * h1 * h1 / 4
            If opt(3) > 0 Then '二面摩擦接合
                bolt1 = bolt1 * 2
            End If
            rs = 0.001 * bolt1
            If dati3(8) = 1 Then rs = 1.5 * rs '短期許容せん断耐力
            h1 = 0
            ' The bolt force is the resultant of the total shear Q and the axial force N. With no
            ' bolt count set, the count is Fix(force/capacity)+1: 100 kN over 47.1 kN gives 3. A
            ' count once set is kept by later calls, including the later shapes of the selection
            ' loop.
            w2 = resf(1) + resf(3)
            x1 = datf1(5)
            w2 = w2 * w2 + x1 * x1
            If w2 > 0.001 Then h1 = Math.Sqrt(w2)
            If dati3(2) = 0 Then
                dati3(2) = Fix(h1 / rs) + 1
            End If
            resf(9) = Math.Abs(h1 / (rs * dati3(2)))
        Else
            dati3(2) = 0
        End If

        '軸力に対する検討
        na = datf1(5)
        If na > 0.001 Then
            fc = RCS8.SteelFc1(ns, ai, sp(3), datf1(0), datf1(1), stl_f(opt(0)), stl_40(opt(0)), ss)
            If dati3(8) = 1 Then fc = 1.5 * fc
            r1 = 0.1 * fc
            If Not (ns = 6) Or resf(7) < 0.001 Then
                h1 = na / ai(0) / r1 + resf(7)
                x1 = wb * mo / ai(3) / n1 + wt * mo / ai(4) / n1
                w2 = x1 - na / ai(0) / n1
                If resf(7) < 0.001 Then
                    i1 = 5
                    resf(6) = fc
                    resf(8) = h1
                ElseIf h1 > w2 Then
                    i1 = 1
                    resf(6) = fc
                    resf(8) = h1 - resf(7)
                Else
                    i1 = 2
                    resf(7) = x1
                    resf(8) = na / ai(0) / n1
                End If
            Else
                i1 = 8
                w2 = 0.1 * sp(0) / 1.4142
                x1 = w2 - ai(5) * 1.4142
                h1 = Math.Abs(wt * mo / (ai(2) / w2))
                h1 = h1 + Math.Abs(wb * mo / (ai(3) / x1))
                resf(6) = fc
                resf(7) = h1 / n1
                resf(8) = na / ai(0) / r1
            End If
        ElseIf na < -0.001 Then '引き抜き力が発生する場合
            ' The hole area is 0.1·(diameter + clearance) times 0.1 of the member's plate
            ' dimension, doubled for ns 8–11. It is deducted only when it is smaller than the
            ' area, and the reduced ai(0) stays in the caller's array.
            h1 = 0.1 * (blt_r(opt(4)) + datf1(13))
            If ns <= 4 Or ns = 6 Or ns = 8 Or ns = 10 Then
                w2 = 0.1 * sp(2) 'tf
            Else
                w2 = 0.1 * sp(3) 't
            End If
            h1 = h1 * w2  'ボルト穴による欠損断面積
            If ns >= 8 And ns <= 11 Then
                h1 = 2 * h1
            End If
            If h1 < ai(0) Then
                ai(0) = ai(0) - h1
            End If
            If resf(7) < 0.001 Then 'モーメントが生じていない場合
                i1 = 6
                resf(8) = -na / ai(0) / n1
            ElseIf ns <> 6 Then
                x1 = wb * mo / ai(3) / n1 + wt * mo / ai(4) / n1
                y1 = wb * mo / ai(3) / m1 + wt * mo / ai(4) / m1
                h1 = x1 - na / ai(0) / n1
                w2 = y1 + na / ai(0) / m1
                If h1 > w2 Then
                    i1 = 3
                    resf(7) = x1
                    resf(8) = -na / ai(0) / n1
                Else
                    i1 = 4
                    resf(7) = y1
                    resf(8) = -na / ai(0) / m1
                End If
            Else
                i1 = 9
                resf(8) = -na / ai(0) / n1
            End If
        End If
        resf(4) = Ms
        resf(5) = Mfb

        ' resf(13) is span over deflection: a 6 m span deflecting 20 mm gives 300.
        If dati3(10) = 0 And resf(12) > 0.001 Then
            resf(13) = 1000 * datf1(0) / resf(12)
        End If

        '断面２次モーメントと断面係数
        If ns <> 6 Then
            resf(14) = ai(1)
            resf(15) = ai(3)
        Else
            resf(14) = ai(2)
            resf(15) = ai(3)
        End If
        '断面積
        resf(16) = ai(0)

        ' The radius of gyration is stored only for types up to 3; PrintData and WriteXml print
        ' lb/i only when it is above 0.001.
        If dati3(0) <= 3 And j1 = 0 Then resf(17) = ai(5)

        resf(18) = wr '自重を保存
        ' The check case is kept in dati3(6). PrintData prints cases 0, 5, 6 and 7 as one ratio
        ' and the others as a sum.
        dati3(6) = i1
        If resf(7) < 1 And resf(8) < 1 Then CalcMemb = 1
    End Function

    ''' <summary>
    ''' Weight is 7.7 × area, doubled for ns 8–10. Fireproofing adds 0.001·perimeter·(1000·datf1(9))
    ''' unless dati3(4) = 0, ns = 12 or the covering load is zero. The caller multiplies the whole
    ''' result by 0.001.
    ''' </summary>
    Private Function CalcWeight(ByVal ns As Integer, ByVal sp() As Double, ByVal ar As Double) As Double
        Dim a1 As Double, wr As Double
        Dim mp As Double

        wr = 7.7 * ar
        If ns = 8 Or ns = 9 Or ns = 10 Then
            wr = 2 * wr
        End If
        mp = 1000 * datf1(9)
        If Not dati3(4) = 0 Then '耐火被覆は無視しない場合
            If mp > 0.001 And Not ns = 12 Then
                ' Mode 1, or ns ≥ 14, uses the full perimeter formulas. For ns = 0 with sp = (300,
                ' 150, 6.5) the perimeter is 600+150+287 = 1037, so a covering of 0.5 adds
                ' 0.001·1037·500 = 518.5. An ns missing from the list leaves a1 at 0 and adds
                ' nothing.
                If dati3(4) = 1 Or ns >= 14 Then
                    If ns <= 4 Or ns = 8 Then 'HT
                        a1 = 2 * sp(0) + sp(1) + 2 * (sp(1) - sp(2))
                    ElseIf ns = 5 Or ns = 9 Then
                        a1 = 2 * sp(0) + 2 * sp(1) + 4 * sp(2)
                    ElseIf ns = 6 Or ns = 10 Then
                        a1 = 3 * sp(0)
                    ElseIf ns = 14 Then
                        a1 = 4 * sp(0)
                    ElseIf ns = 15 Then
                        a1 = Math.PI * sp(0)
                    End If
                Else
                    ' Other modes use the simpler sums 2·sp(0)+sp(1) (ns ≤ 6) or 2·sp(0)+2·sp(1).
                    If ns <= 6 Then
                        a1 = 2 * sp(0) + sp(1)
                    Else
                        a1 = 2 * sp(0) + 2 * sp(1)
                    End If
                End If
                wr = wr + 0.001 * a1 * mp
            End If
        End If
        CalcWeight = wr
    End Function

    ''' <summary>
    ''' Builds the composite section with modular ratio 15. d is the steel depth in cm, and l2 = d/2
    ''' + slab + t' is the lever arm from the steel centroid to the slab top. The result overwrites
    ''' ai(1) with the composite second moment and ai(3) with its modulus to the bottom of the
    ''' steel. nu, es and the stud values are Single, so they carry less precision than the Double
    ''' inputs.
    ''' </summary>
    Private Sub CalcGosei(ByVal d As Double, ByRef ai() As Double)
        Dim bd As Double
        Dim h As Double
        Dim t2 As Double
        Dim t3 As Double
        Dim es As Single
        Dim nu As Single
        Dim pp As Double
        Dim pq As Double
        Dim qd As Double
        Dim l2 As Double
        Dim sp1 As Single, sq1 As Single, h1 As Single, n1 As Single, f1 As Single
        Dim ds As Integer

        bd = 0.1 * datf1(6)
        h = 0.1 * datf1(7)
        t2 = 0.1 * datf1(8)
        t3 = 15
        l2 = d + h + t2 - d / 2
        pp = ai(0) / (bd * l2)
        pq = h / l2
        '中立軸
        If pp < pq * pq / (2 * t3 * (1 - pq)) Then
            nu = t3 * pp * l2 * (Math.Sqrt(1 + 2 / t3 / pp) - 1)
            sp1 = l2 - nu
            es = bd * nu * nu * nu / 3 / t3 + ai(1) + ai(0) * sp1 * sp1
        Else
            nu = l2 * (pq * pq + 2 * t3 * pp) / (2 * (pq + t3 * pp))
            sp1 = l2 - nu
            sq1 = nu - h / 2
            es = bd * h * (h * h / 12 + sq1 * sq1) / t3 + ai(1) + ai(0) * sp1 * sp1
        End If
        ' The section modulus divides es by the distance from the neutral axis to the bottom of
        ' the steel, d + h + t' − nu.
        nu = es / (d + h + t2 - nu)
        'ずれ止めの計算
        If dati3(35) > 0 Then
            qd = 10 * datf1(14)
            ds = dati3(12)
            sp1 = 210000 * Math.Sqrt(qd / 200)
            sq1 = 0.1 * ds / 2
            sq1 = Math.PI * sq1 * sq1
            h1 = 0.5 * sq1 * Math.Sqrt(qd * sp1) / 1000
            n1 = 0.00085 * bd * h * qd
            f1 = 0.01 * ai(0) * stl_f(opt(0))
            'N：スタッドの本数の決定
            If n1 < f1 Then
                sp1 = n1
            Else
                sp1 = f1
            End If
            dati3(23) = Fix(2 * (sp1 / h1)) + 1
        End If
        ai(1) = es
        ai(3) = nu
    End Sub

    ''' <summary>
    ''' Checks the member as a lateral stiffener for a main beam. It uses the section values ai from
    ''' CalcMemb and the stiffener's own section sa, built from typed dimensions (types 3, 4) or
    ''' from its list. The bracing force, combined bending ratio, stiffness, bolt forces and gusset
    ''' depth are written to resf(19) to resf(38).
    ''' </summary>
    Sub CalcHogo(ByVal sp() As Double, ByVal ai() As Double)
        Dim sa(7) As Double   '補剛材のデータ
        Dim sk(4) As Double
        Dim i1 As Integer

        If dati3(15) = 3 Then
            For i1 = 0 To 3
                sk(i1) = datf3(8 + i1)
            Next i1
            Call RCS8.MembBH(sk, sa, 0)
        ElseIf dati3(15) = 4 Then
            For i1 = 0 To 4
                sk(i1) = datf3(8 + i1)
            Next i1
            Call RCS8.MembHp(sk, sa, 0)
        Else
            Call RCS8.GetShapeData(ShapeGroup(dati3(15)), dati3(16), sk, sa, user_shape_list, 0)
            For i1 = 0 To 3
                datf3(12 + i1) = sk(i1)
            Next i1
        End If
        ' The stiffener area used below is the area value in sa(6).
        sa(0) = sa(6)

        '横補剛材の断面検定
        Dim g As Double, es As Double, bd As Double, pp As Double, pq As Double, h As Double, m As Double
        Dim t As Double, sig1 As Double, sig2 As Double, w As Double, j As Integer
        Dim qd As Double
        Dim sk1 As Double
        Dim sd As Double, sgc As Double, ey As Double, e1 As Double, f1 As Double, nw As Integer
        Dim ss(1) As Double

        ' Bracing force F = 0.001 × area × the stiffener's strength (area 20 and 235 give 4.7),
        ' ×1.1 when dati3(37) is set and ×0.5 when the beam is braced from both sides.
        resf(19) = 0.0002 * sa(0) * stl_f(dati3(17)) / 2
        resf(19) = resf(19) * 10
        If dati3(37) > 0 Then
            resf(19) = resf(19) * 1.1
        End If
        If dati3(18) > 0 Then
            resf(19) = resf(19) * 0.5 '両側の時
        End If
        ' bd is the eccentricity sk(0) − sp(0)/2. Mode 1 turns it into an added moment F·bd·0.001,
        ' mode 2 takes the moment from datf1(17), and half of that moment acts at mid-span.
        bd = sk(0) - 0.5 * sp(0)
        '補剛材に対する付加曲げ
        If dati3(19) = 1 Then '偏心力を求める
            resf(38) = resf(19) * bd
            resf(38) = resf(38) * 0.001
        ElseIf dati3(19) = 2 And datf1(17) > 0.1 Then
            resf(38) = datf1(17)
        End If
        resf(20) = 0.5 * resf(38) '付加曲げの発生個所は中央

        '補剛材に対する付加曲げに対する検討
        g = resf(5)
        If dati3(8) = 0 Then g = 1.5 * g
        sig1 = RCS8.SteelFc1(ShapeCalc(dati3(0)), ai, sp(3), datf1(0), datf1(1), stl_f(opt(0)), stl_40(opt(0)), ss)
        sig1 = 1.5 * sig1
        sig2 = stl_f(opt(0))
        resf(21) = g
        resf(22) = sig1
        resf(23) = resf(7)
        If dati3(8) = 0 Then resf(23) = resf(23) / 1.5
        es = 100 * resf(20)
        g = 0.1 * g
        sig1 = 0.1 * sig1
        sig2 = 0.1 * sig2

        'M-P/Ac
        If ShapeCalc(dati3(0)) <> 6 Then
            pp = es / ai(3) / g
            resf(23) = resf(23) + pp
        Else '角形鋼管の場合
            e1 = 0.1 * sp(0) / 1.4142
            f1 = e1 - ai(5) * 1.4142
            pp = 0.707 * es / (ai(2) / e1)
            pp = pp + 0.707 * es / (ai(3) / f1)
            resf(23) = resf(23) + pp / sig2
        End If
        ' resf(24) is F/A over the short-term fc, and resf(26) is the required stiffness, raised
        ' by 1.1 with dati3(37).
        pp = resf(19) / ai(0)
        resf(24) = pp / sig1
        resf(25) = resf(23) + resf(24)
        resf(26) = 500 * stl_f(dati3(17)) * sa(0) / (2000 * datf1(15))
        If dati3(37) > 0 Then '割増係数1.1に対する検討
            resf(26) = resf(26) * 1.1
        End If

        'たわみに対する検討
        ey = 205000
        ' resf(27) is the bending part 100·F·bd²·L/(3·E·I), computed only when eccentricity is
        ' considered and otherwise left at the zero DoCalc set. resf(28) is the axial part
        ' F·L/(E·A), and resf(30) is the stiffness 1000·F/(resf(27)+resf(28)).
        If dati3(19) > 0 Then
            pp = ey * ai(1)             'e.Jc
            pq = 100 * resf(19) * bd * bd * datf1(0)
            resf(27) = pq / (3 * pp)
        End If
        pp = ey * ai(0)             'e.Ac
        pq = resf(19) * datf1(0) 'F.L
        resf(28) = 10000 * pq / pp '10000=100*100
        resf(29) = resf(27) + resf(28)
        resf(30) = 1000 * resf(19) / resf(29)

        'ボルトに対する検討
        If dati3(2) = 0 Then Exit Sub
        If opt(1) = 0 Then
            g = bolt_si(opt(2) + 1)
        Else
            g = bolt_si(0)
        End If
        pp = blt_r(opt(4))
        g = g * Math.PI * pp * pp / 4 'ボルトの断面積
        If opt(3) > 0 Then '二面摩擦接合
            g = g * 2
        End If
        qd = 0.0015 * g
        pp = (resf(1) + resf(3)) / dati3(2)    'M1/n
        pq = resf(19) / dati3(2) 'F/N

        m = datf1(16) '中心間距離は？
        ' Without an entered pitch the default is 50 + 10·opt(4), for example 70 for opt(4) = 2.
        If m < 0.1 Then m = 50 + 10 * opt(4)
        h = 1000 * resf(38)
        If dati3(2) > 1 And dati3(19) > 0 Then '付加曲げの計算
            ' In one row the bolts sit symmetrically about the centre, starting at m/2 for an even
            ' count or m for an odd one. w = 2·Σsd²/sd_max, so 4 bolts at m = 70 give sd = 35 and
            ' 105 and w = 24500/105 ≈ 233; the moment adds h/w to the axial bolt force.
            If dati3(20) = 0 Then '１列の場合
                If dati3(2) Mod 2 = 0 Then
                    t = 0.5 * m
                Else
                    t = m
                End If
                w = 0
                For j = 1 To dati3(2) \ 2
                    sd = t + (j - 1) * m
                    w = w + sd * sd
                Next j
                w = 2 * w / sd
                pq = pq + h / w
            ElseIf dati3(2) = 2 Then
                pp = pp + h / m
            Else
                ' For more bolts in two rows, sgc is each bolt's distance from the centre with the
                ' rows 0.5·m apart. The moment force h/w is split between shear and axial by the
                ' angle of the outermost bolt.
                nw = dati3(2) \ 2
                If nw Mod 2 = 0 Then
                    t = 0.5 * m
                Else
                    t = m
                End If
                w = 0
                For j = 1 To nw \ 2
                    sd = t + (j - 1) * m
                    sgc = Math.Sqrt(0.25 * m * m + sd * sd)
                    w = w + 2 * sgc * sgc
                Next j
                w = 2 * w / sgc
                sk1 = Math.Atan(0.5 * m / sd)
                pp = pp + Math.Sin(sk1) * h / w
                pq = pq + Math.Cos(sk1) * h / w
            End If
        End If

        ' resf(31) and resf(32) are the shear and axial forces per bolt, resf(33) their resultant,
        ' and resf(34) its ratio to qd.
        resf(31) = pp
        resf(32) = pq
        resf(33) = Math.Sqrt(pp * pp + pq * pq)
        resf(34) = resf(33) / qd
        If dati3(19) > 0 Then resf(35) = bd

        'ガセットプレートの検定
        If dati3(36) > 0 And datf1(18) > 0.1 Then
            pp = 100 * resf(38) / sig2
            pp = 1000 * pp
            pq = 6 * pp / datf1(18)
            resf(37) = Math.Sqrt(pq)
        End If

    End Sub

    ''' <summary>
    ''' Prints the result sheet from the current inputs and resf, row by row through Inc(ps_y), so
    ''' DoCalc must have run first. When stresses are computed from loads, it also draws the load
    ''' shapes through PrintLoad.
    ''' </summary>
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim temp As String
        Dim k As Integer
        Dim Font1 As New System.Drawing.Font(pr_font_name, pr_font_size1)
        Dim Font2 As New System.Drawing.Font(pr_font_name, pr_font_size2)
        Dim Font3 As New System.Drawing.Font("ＭＳ ゴシック", pr_font_size1)

        ' Scale and gap are reset because PrintLoad changes them and the caller's values must not
        ' carry over into the text layout.
        pr_scale_x = 1.0#
        pr_scale_y = 1.0#
        pr_gap = pr_gap_def

        '表題
        PrintTitle(g, title, 0)

        '枠の印刷
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        '一般
        If dati3(9) < 2 Then
            temp = "スパン長"
        Else
            temp = "出の長さ"
        End If
        temp = temp & " L = " & datf1(0).ToString("##0.00") & "m"
        temp = temp & ", 梁の種別："
        If dati3(9) = 0 Then
            temp = temp & "単純梁"
        ElseIf dati3(9) = 1 Then
            temp = temp & "二連梁"
        ElseIf dati3(9) = 2 Then
            temp = temp & "片持梁"
        End If
        temp = temp & ", 荷重種別："
        If dati3(8) = 0 Then
            temp = temp & "長期"
        Else
            temp = temp & "短期"
        End If
        If datf1(2) > 0.001 Then
            temp = temp & ", 主軸の傾斜角：" & FloatToStr(datf1(2), 0) & "度"
        End If
        Print_1(g, Font1, 1.0#, 2.0#, temp)

        If dati3(10) = 0 Then
            Print_1(g, Font1, 2.0#, 2.0#, "荷重一覧 (単位：m, kN, kN/m2)")
        Else
            If dati3(3) = 1 Then
                Print_1(g, Font1, 5.0#, 9.0#, "応力は直接入力による")
            Else
                Print_1(g, Font1, 5.0#, 9.0#, "自重以外の応力は直接入力による")
            End If
        End If

        Dim ps_y As Single

        '荷重
        ps_y = 9.0#
        ' When pr_cybebex_form is 1 and loads are computed, the text rows start at 12 instead of
        ' 9.
        If pr_cybebex_form = 1 And dati3(10) = 0 Then
            ps_y = 12.0#
        End If
        temp = "その他の荷重  梁自重："
        If dati3(3) = 0 Then
            temp = temp & resf(18).ToString("###0.00") & "kN/m"
            If dati3(4) > 0 Then
                temp = temp & " (耐火被覆 " & FloatToStr(datf1(9), 0) & "kN/m2)"
            End If
        Else
            temp = temp & "無視"
        End If
        If Math.Abs(datf1(11)) > 0.001 Or Math.Abs(datf1(12)) > 0.001 Then
            temp = temp & ", 強制曲げ："
            If Math.Abs(datf1(11)) > 0.001 Then
                temp = temp & " 左 " & FloatToStr(datf1(11), 0)
            End If
            If Math.Abs(datf1(12)) > 0.001 Then
                temp = temp & " 右 " & FloatToStr(datf1(12), 0)
            End If
        End If
        Print_1(g, Font1, ps_y, 2.0#, temp)

        '設計条件
        '応力
        temp = "M = " & (resf(0) + resf(2)).ToString("####0.0") & "kN･m"
        If dati3(9) = 0 Then
            If dati3(11) = 0 Then
                temp = temp & "(中央部の値)"
            Else
                temp = temp & "(最大値)"
            End If
        End If
        ' A second shear Q2 is printed only when DoCalc stored one in resf(A_RESF), each value
        ' including the self-weight shear.
        If Math.Abs(resf(A_RESF)) < 0.01 Then
            temp = temp & ", Q = " & (resf(1) + resf(3)).ToString("####0.0") & "kN"
        Else
            temp = temp & ", Q1 = " & (resf(1) + resf(3)).ToString("####0.0") & "kN"
            temp = temp & ", Q2 = " & (resf(A_RESF) + resf(3)).ToString("####0.0") & "kN"
        End If
        If Math.Abs(datf1(5)) > 0.001 Then
            temp = temp & ", N = " & datf1(5).ToString("####0.0") & "kN"
        End If
        Print_2(g, Font1, Inc(ps_y), 2.0#, "応力", 8.0#, temp)

        '使用部材
        k = ShapePrint(dati3(0))
        temp = PrintSteelMemb(k, datf3, opt(0), stl_c(opt(0)))
        If dati3(9) < 2 Then
            '端部ボルト
            temp = temp & ", 端部ボルト "
            temp = temp & dati3(2) & "-" & blt_c(opt(4))
            If opt(1) = 0 Then
                temp = temp & " (高力ボルト " & htb_c(opt(2))
            Else
                temp = temp & " (中ボルト"
            End If
            If opt(3) = 0 Then
                temp = temp & " 一面摩擦)"
            Else
                temp = temp & " 二面摩擦)"
            End If
        End If
        Print_2(g, Font1, Inc(ps_y), 2.0#, "部材", 8.0#, temp)

        'A,I,Z,lb
        temp = "A = " & PrintMembValue(0, resf(16))
        If dati3(0) <> 12 Then
            temp = temp & ", I = " & PrintMembValue(1, resf(14))
            temp = temp & ", Z = " & PrintMembValue(2, resf(15))
        Else
            temp = temp & ", Iu = " & PrintMembValue(1, resf(14))
            temp = temp & ", Iv = " & PrintMembValue(1, resf(15))
        End If
        ' lb is shown only if dati3(21) did not zero it. The slenderness is 100·lb/i with lb in m,
        ' so lb = 3 and i = 4 give 75.
        If dati3(21) = 0 And datf1(1) > 0.001 Then
            temp = temp & ", lb = " & datf1(1).ToString("##0.00") & "m"
            If resf(17) > 0.001 Then
                temp = temp & ", lb/i = " & (100 * datf1(1) / resf(17)).ToString("###0.0")
            End If
        End If
        Print_1(g, Font1, Inc(ps_y), 8.0#, temp)

        If dati3(22) > 0 Then
            '合成梁の情報
            temp = "B = " & datf1(6).ToString("####0") & "mm"
            temp = temp & ", t = " & datf1(7).ToString("####0") & "mm"
            temp = temp & ", t'= " & datf1(8).ToString("####0") & "mm"
            If dati3(35) > 0 And dati3(23) > 0 Then
                temp = temp & ", 完全合成梁の必要スタッド本数 " & dati3(23)
                temp = temp & "-" & dati3(12) & "φ"
            End If
            Print_2(g, Font1, Inc(ps_y), 2.0#, "合成梁", 14.0#, temp)
        End If

        '許容応力度
        temp = "ft = " & FloatToStr(resf(4), 3) & "N/mm2"
        If resf(5) > 0.001 Then
            temp = temp & ", fb = " & FloatToStr(resf(5), 3) & "N/mm2"
            If (dati3(0) <= 3 Or dati3(0) = 11) AndAlso (dati3(38) > 0 And datf1(1) > 0.01) Then
                temp = temp & " (旧規準値)"
            End If
        End If
        If resf(6) > 0.001 Then
            temp = temp & ", fc = " & FloatToStr(resf(6), 3) & "N/mm2"
        End If
        If dati3(8) = 1 Then
            temp = temp & " (短期)"
        End If
        Print_2(g, Font1, Inc(ps_y), 2.0#, "許容応力度", 14.0#, temp)

        '部材の検定
        temp = PrintArg(dati3(6))
        ' Cases 0, 5, 6 and 7 are printed as a single ratio; the other cases show bending + axial
        ' = total.
        If dati3(6) = 0 Or dati3(6) = 5 Or dati3(6) = 6 Or dati3(6) = 7 Then
            temp = temp & Form_22(resf(7) + resf(8))
        Else
            temp = temp & Form_22(resf(7)) & " +"
            temp = temp & Form_22(resf(8)) & " ="
            temp = temp & Form_22(resf(7) + resf(8))
        End If
        If dati3(9) < 2 And resf(1) + resf(3) > 0.001 And resf(9) > 0.001 Then
            temp = temp & ", 端部ボルトの検定比" & Form_22(resf(9))
        End If
        Print_2(g, Font1, Inc(ps_y), 2.0#, "曲げ検定比", 14.0#, temp)

        ' The deflection line is skipped for values outside 0.00001–1000, and L/δ above 9999 is
        ' printed as 9999.
        If (resf(12) > 0.00001) And (resf(12) < 1000) Then
            temp = "δ = " & resf(12).ToString("###0.0") & "mm = 1/"
            If resf(13) > 9999 Then
                temp = temp & "9999"
            Else
                temp = temp & resf(13).ToString("####")
            End If
            Print_2(g, Font1, Inc(ps_y), 2.0#, "最大変位量", 14.0#, temp)
        End If

        If dati3(14) > 0 And resf(19) > 0.1 Then '横補剛材としての検討
            Dim es As Double, bd As Double, m As Double
            Dim sk(7) As Double, mc As Integer
            Dim i As Integer
            '初期値の設定
            es = resf(38)
            bd = resf(20)
            If es < 0.1 Then
                If resf(19) = 1 Then
                    es = 2 * bd
                ElseIf resf(19) = 2 Then
                    es = datf1(17)
                End If
            End If

            ps_y = ps_y + 1
            Print_1(g, Font3, Inc(ps_y), 2.0#, "横補剛材としての検証")
            temp = "補剛材の間隔：" & Format(datf1(15), "##0.00") & "m"
            temp = temp & ", 補剛材の取付き："
            If dati3(18) = 0 Then
                temp = temp & "大梁の片側"
            Else
                temp = temp & "大梁の両側"
            End If
            temp = temp & ", 偏心による付加曲げ："
            If dati3(19) = 0 Then
                temp = temp & "無視"
            ElseIf dati3(19) = 1 Then
                temp = temp & "考慮"
            Else
                temp = temp & "直接入力"
            End If
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            '大梁
            For i = 0 To 7
                sk(i) = datf3(8 + i)
            Next i
            If dati3(15) < 4 Then
                mc = dati3(15)
            Else
                mc = 15
            End If
            temp = RCS8.PrintSteelMemb(mc, sk, dati3(17), stl_c(dati3(17)))
            If dati3(37) > 0 Then
                temp = temp & "(強度割増率 1.1)"
            End If
            temp = "大梁 " & temp & ", F = " & resf(19).ToString("#####0.0") & "kN"
            If dati3(19) = 1 Then
                temp = temp & ", e = " & resf(35).ToString("####0") & "mm"
                temp = temp & ", M = " & es.ToString("#####0.0") & "kN･m"
            ElseIf dati3(19) = 2 Then
                temp = temp & ", M = " & es.ToString("#####0.0") & "kN･m (直接入力)"
            End If
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            'ボルトの列とピッチ
            If dati3(20) = 0 Then
                temp = "1列・"
            Else
                temp = "2列・"
            End If
            m = datf1(16) '中心間距離は？
            If m < 0.1 Then m = 50 + 10 * opt(4)
            temp = "端部ボルト " & temp & "ピッチ " & m.ToString("####0")
            If dati3(19) > 0 And bd > 0.1 Then
                temp = temp & ", 小梁中央部の付加曲げ ⊿M = " & bd.ToString("#####0.0") & "kN･m"
            End If
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            '曲げ検定
            temp = "曲げ検定比 σb/fb+σc/fc = " & resf(23).ToString("##0.00") & " + " & resf(24).ToString("##0.00")
            temp = temp & " = " & resf(25).ToString("##0.00")
            temp = temp & " ( fb = " & resf(21).ToString("###0")
            temp = temp & "N/mm2, fc = " & resf(22).ToString("###0") & "N/mm2 )"
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            'ボルトの計算
            temp = "端部ボルトの検定比 " & resf(34).ToString("##0.00")
            temp = temp & " ( Qv = " & resf(31).ToString("#####0.0") & "kN"
            temp = temp & ", Qn = " & resf(32).ToString("#####0.0")
            temp = temp & "kN, Qd = " & resf(33).ToString("#####0.0") & "kN )"
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            'たわみ
            temp = "必要剛性 " & (0.001 * resf(26)).ToString("###0.00")
            If resf(26) < resf(30) Then
                temp = temp & " < "
            Else
                temp = temp & " > "
            End If
            temp = temp & "K = " & (0.001 * resf(30)).ToString("###0.00") & "kN/mm"
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)
            temp = "変位量 δ = δm + δc = " & resf(27).ToString("##0.00") & " + " & resf(28).ToString("##0.00")
            temp = temp & " = " & resf(29).ToString("##0.00") & "mm"
            Print_1(g, Font1, Inc(ps_y), 2.0#, temp)

            If resf(37) > 0.1 Then
                temp = "曲げに対するガセットプレートの必要せい " & resf(37).ToString("###0.0") & "mm"
                temp = temp & " ( t = " & FloatToStr(datf1(18), 0) & "mm )"
                Print_1(g, Font1, Inc(ps_y), 2.0#, temp)
            End If
        End If

        '荷重の出力
        If dati3(10) = 0 Then
            ' pr_gap and the cursor are saved, the drawing is offset by 4 characters and 2 lines,
            ' and both are restored so later printing is not shifted.
            Dim wLeft As Integer
            wLeft = pr_gap
            pr_gap = 0
            Dim x1, y1 As Integer
            x1 = cur_x
            y1 = cur_y
            cur_x = x1 + 4 * chrx
            cur_y = y1 + 2 * line_h
            PrintLoad(g)
            cur_x = x1
            cur_y = y1
            pr_gap = wLeft
        End If

        Font1.Dispose()
        Font2.Dispose()
        Font3.Dispose()
    End Sub

    ''' <summary>
    ''' Draws each used load slot side by side at a scale where 160 drawing units equal 23
    ''' characters. The cursor moves 160 scaled units right before every drawing after the first,
    ''' and this sub leaves cur_x and pr_gap changed for PrintData to restore.
    ''' </summary>
    Private Sub PrintLoad(ByVal g As System.Drawing.Graphics)
        Dim i As Integer, j As Integer
        Dim temp As String
        Dim nHei As Single

        Dim wLeftPos As Single
        Dim nDefWidth As Integer
        Dim nLp As Integer

        Dim yd(5) As Double

        Dim font2 As New System.Drawing.Font(pr_font_name, pr_font_size2)
        pr_gap = 0

        '荷重だけ描く
        pr_scale_x = 23 * chrx / 160
        pr_scale_y = pr_scale_x
        wLeftPos = 35
        nHei = 70
        nDefWidth = 160
        nLp = 0

        yd(0) = datf1(0)
        For i = 0 To 2
            If dati1(5 + i) > 0 Then
                If nLp > 0 Then
                    cur_x = cur_x + pr_scale_x * nDefWidth
                End If
                nLp = nLp + 1
                For j = 0 To 4
                    yd(j + 1) = datf2(i, j)
                Next j
                Call RCS8.PrintLoadShape(g, dati1(5 + i), yd, nHei, wLeftPos, 90)
                ' Labels count only the drawn loads: if slot 0 is empty and slots 1 and 2 are
                ' used, they are labelled 1 and 2.
                temp = CStr(nLp) & "番目の荷重"
                If dati2(i) = 1 Then temp = temp & "（両側）"
                Print_0(g, font2, 0, 20, temp)
                Print_0(g, font2, 0, 20 + chry, dat_name(i))
            End If
        Next i
        font2.Dispose()
    End Sub

    ''' <summary>
    ''' Writes one record's inputs and results as elements in a fixed order. ReadXml reads only the
    ''' input elements back by name, so the result values written here (I, Z, A, fb, ratios, δ) are
    ''' output only.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As IO.StreamWriter)
        Dim prop As String
        Dim s As String
        Dim j, i, k As Integer
        Dim sk(5) As Double

        PutElement(sw, TAG_VAL_NAME, "", title, 1, 0)
        PutElement(sw, "L", "", datf1(0).ToString("##0.00"), 1, 0)

        prop = MakeStrProp("ID", CStr(dati3(9)))
        s = ""
        If dati3(9) = 0 Then
            s = "単純梁"
        ElseIf dati3(9) = 1 Then
            s = "二連梁"
        ElseIf dati3(9) = 2 Then
            s = "片持梁"
        End If
        PutElement(sw, "支持条件", prop, s, 1, 0)

        prop = MakeStrProp("ID", CStr(dati3(8)))
        If dati3(8) = 0 Then
            s = "長期"
        Else
            s = "短期"
        End If
        PutElement(sw, "荷重種別", prop, s, 1, 0)

        ' The member is written as text from PrintSteelMemb without a grade, with the member type
        ' as its ID attribute; ReadXml rebuilds type and list number from this text through
        ' SetMembIndex.
        s = PrintSteelMemb(ShapePrint(dati3(0)), datf3, -1, "")
        prop = MakeStrProp("ID", CStr(dati3(0)))
        PutElement(sw, "部材", prop, s, 1, 0)

        prop = MakeStrProp("ID", CStr(opt(0)))
        PutElement(sw, "鉄骨材料", prop, stl_c(opt(0)), 1, 0)

        prop = MakeStrProp("ID", CStr(opt(1)))
        If opt(1) = 0 Then
            s = htb_c(opt(2))
        Else
            s = "中ボルト"
        End If
        PutElement(sw, "ボルト材料", prop, s, 1, 0)

        ' The friction-face count is stored as opt(3)+1, and ReadXml subtracts 1 again.
        prop = MakeStrProp("摩擦面", CStr(opt(3) + 1)) & MakeStrProp("穴径", datf1(13).ToString("##0.0"))
        s = dati3(2) & "-" & blt_c(opt(4))
        PutElement(sw, "端部ボルト", prop, s, 1, 0)

        prop = MakeStrProp("Status", CStr(dati3(4)))
        PutElement(sw, "耐火被覆", prop, datf1(9).ToString("##0.00"), 1, 0)

        ' The composite group is written only when dati3(22) is exactly 1, and the concrete value
        ' gets an "Fc" prefix that SetConcreteData parses on reading.
        If dati3(22) = 1 Then
            PutTagOpen(sw, "合成梁", "", 1)
            PutElement(sw, "B", "", datf1(6).ToString("###0"), 2, 0)
            PutElement(sw, "t", "", datf1(7).ToString("###0"), 2, 0)
            PutElement(sw, "td", "", datf1(8).ToString("###0"), 2, 0)
            PutElement(sw, "コンクリート材料", "", "Fc" & datf1(14).ToString("###"), 2, 0)
            PutTagClose(sw, "合成梁", 1)
        End If

        PutElement(sw, "主軸の傾斜角", "", datf1(2).ToString("##0.0"), 1, 0)
        PutElement(sw, "梁自重", "", resf(18).ToString("###0.0"), 1, 0)
        If dati3(10) = 0 Then
            s = "自動計算"
        Else
            s = "直接入力"
        End If
        PutElement(sw, "応力の値", MakeStrProp("ID", CStr(dati3(10))), s, 1, 0)
        ' M and Q are written as totals including self weight; ReadXml loads them into the
        ' direct-input slots datf1(3) and datf1(4).
        PutElement(sw, "M", "", (resf(0) + resf(2)).ToString("###0.0"), 1, 0)
        PutElement(sw, "Q", "", (resf(1) + resf(3)).ToString("###0.0"), 1, 0)
        PutElement(sw, "N", "", datf1(5).ToString("###0.0"), 1, 0)
        PutElement(sw, "強制曲げ-左", "", datf1(11).ToString("###0.0"), 1, 0)
        PutElement(sw, "強制曲げ-右", "", datf1(12).ToString("###0.0"), 1, 0)

        PutElement(sw, "I", "", resf(14).ToString("#########.0"), 1, 0)
        PutElement(sw, "Z", "", resf(15).ToString("#########.0"), 1, 0)
        PutElement(sw, "A", "", resf(16).ToString("#########.0"), 1, 0)

        PutElement(sw, "lb", "", datf1(1).ToString("##0.00"), 1, 0)
        If datf1(1) > 0.1 And resf(17) > 0.001 Then
            PutElement(sw, "lb_i", "", (100 * datf1(1) / resf(17)).ToString("###0.0"), 1, 0)
        End If


        PutElement(sw, "ft", "", resf(4).ToString("####0.0"), 1, 0)
        PutElement(sw, "fb", "", resf(5).ToString("####0.0"), 1, 0)
        PutElement(sw, "fc", "", resf(6).ToString("####0.0"), 1, 0)

        s = PrintArg(dati3(6))
        prop = MakeStrProp("ID", CStr(dati3(6))) & MakeStrProp(TAG_VAL_NAME, s)
        PutElement(sw, "検定比M", prop, (resf(7) + resf(8)).ToString("##0.00"), 1, 0)
        PutElement(sw, "検定比Q", "", resf(9).ToString("##0.00"), 1, 0)

        PutElement(sw, "δ", "", resf(12).ToString("###0.0"), 1, 0)
        PutElement(sw, "δ_L", "", resf(13).ToString("#####0"), 1, 0)

        '荷重の詳細を出力
        j = 0
        sk(0) = datf1(0)
        For i = 0 To 2
            If dati1(5 + i) > 0 Then
                j = j + 1
                For k = 0 To 4
                    sk(k + 1) = datf2(i, k)
                Next k
                WriteCybebexData(sw, dati1(5 + i), sk, dati2(i), dat_name(i), j, 1)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Reads one record into the shared input arrays and returns 1 on reaching the closing Record
    ''' tag, or 0 on any exception or when the stream ends first. Attributes are read when an
    ''' element starts, and its text goes by the last element name seen, so one element such as the
    ''' bolt material can feed both opt(1) from its ID and opt(2) from its text.
    ''' </summary>
    Public Function ReadXml(ByVal reader As Xml.XmlTextReader) As Integer
        Dim labelStr As String
        Dim s As String
        Dim i, k, m As Integer
        Dim dw() As Double
        Dim j, n, ks As Integer
        Dim old() As Integer

        ' Maps the position returned by SetMembIndex to a member type: 6 gives type 12 and 8 gives
        ' type 6, while positions 7 and 11 give type 0.
        Dim dtmp() As Integer = {0, 1, 2, 3, 4, 5, 12, 0, 6, 7, 13, 0, 8, 9, 10, 11}

        old = dtmp

        ReDim dw(5)

        labelStr = ""
        Try
            j = 0 'dataの数
            Dim dBolt As Double
            While reader.Read()
                '読み込まれたノードの種類で処理を分岐しています
                If reader.NodeType = Xml.XmlNodeType.Element Then
                    labelStr = reader.Name
                    '開始タグの場合
                    Select Case labelStr
                        Case "支持条件"
                            dati3(9) = GetIntAttr(reader, "ID")
                        Case "荷重種別"
                            dati3(8) = GetIntAttr(reader, "ID")

                        Case "鉄骨材料"
                            opt(0) = GetIntAttr(reader, "ID")
                        Case "ボルト材料"
                            opt(1) = GetIntAttr(reader, "ID")
                        Case "端部ボルト"
                            ' A missing or zero friction attribute gives opt(3) = 0, and a hole
                            ' clearance below 0.1 is replaced by 2.0.
                            opt(3) = GetIntAttr(reader, "摩擦面") - 1
                            If opt(3) < 0 Then opt(3) = 0
                            dBolt = GetFloatAttr(reader, "穴径")
                            datf1(13) = dBolt
                            If datf1(13) < 0.1 Then
                                datf1(13) = 2.0#
                            End If
                        Case "耐火被覆"
                            dati3(4) = GetIntAttr(reader, "Status")

                        Case "応力の値"
                            dati3(10) = GetIntAttr(reader, "ID")
                        Case TAG_LOAD
                            ' At most three Load elements are read. ReadCybebexData consumes each
                            ' one up to its closing tag and fills the type pair, both-sides flag
                            ' and name of slot j; parameters 1–5 then go into datf2.
                            If j <= 2 Then
                                ReadCybebexData(reader, dati1(j), dati1(5 + j), dw, dati2(j), dat_name(j))
                                For i = 0 To 4
                                    datf2(j, i) = dw(i + 1)
                                Next i
                                j = j + 1
                            End If
                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.[Text] Then
                    s = reader.Value
                    '値の場合
                    Select Case labelStr
                        Case TAG_VAL_NAME
                            title = s
                        Case "L"
                            datf1(0) = StrToFloat(s)

                        Case "部材"
                            ' SetMembIndex returns the position m and list number k and fills
                            ' datf3 with the dimensions.
                            SetMembIndex(s, shape_index, shape_list, m, k, datf3)
                            dati3(0) = old(m)
                            dati3(1) = k

                        Case "ボルト材料"
                            opt(2) = GetListIndex(s, htb_c, 2)
                        Case "端部ボルト"
                            ' The bolt text, count and size, is split by SetBarData1 into the bolt
                            ' count dati3(2) and the size index opt(4).
                            SetBarData1(s, blt_c, A_OPT, dati3(2), ks, opt(4))
                        Case "耐火被覆"
                            datf1(9) = StrToFloat(s)
                        Case "B"
                            datf1(6) = StrToFloat(s)
                        Case "t"
                            datf1(7) = StrToFloat(s)
                        Case "td"
                            datf1(8) = StrToFloat(s)
                        Case "コンクリート材料"
                            SetConcreteData(s, n, datf1(14))
                        Case "主軸の傾斜角"
                            datf1(2) = StrToFloat(s)

                        Case "M"
                            datf1(3) = StrToFloat(s)
                        Case "Q"
                            datf1(4) = StrToFloat(s)
                        Case "N"
                            datf1(5) = StrToFloat(s)

                        Case "強制曲げ-左"
                            datf1(11) = StrToFloat(s)
                        Case "強制曲げ-右"
                            datf1(12) = StrToFloat(s)

                        Case "lb"
                            datf1(1) = StrToFloat(s)


                    End Select
                ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                    '終了タグの場合
                    If reader.Name() = "Record" Then
                        ReadXml = 1
                        Exit Function
                    End If
                End If
            End While
            '読み込み失敗
        Catch
            ' Any exception while reading ends the read with 0; values already assigned stay in
            ' the shared arrays.
            ReadXml = 0
            Exit Function
        End Try

        '見つからなかった場合
        ReadXml = 0

    End Function

    '＊＊＊荷重のデータの書き込み
    Public Sub WriteCybebexData(ByVal sw As IO.StreamWriter, _
                            ByVal nLoadIndex As Integer, _
                            ByVal Param() As Double, _
                            ByVal nBoth As Integer, _
                            ByVal strName As String, _
                            ByVal nID As Integer, _
                            ByVal nIndent As Integer)
        ' Writes one Load element numbered nID, holding a LoadName element whose ID and Status
        ' attributes carry the load type and both-sides flag. One Parameter/Val pair follows for
        ' each of the load_def(type, 0) parameters, taken from Param(1) onward. The Name attribute
        ' of each Val comes from dis_inp1 so ReadCybebexData can match it back.
        Dim prop As String
        Dim i As Integer
        Dim s As String

        prop = MakeStrProp("Num", CStr(nID))
        PutTagOpen(sw, TAG_LOAD, prop, nIndent)
        prop = MakeStrProp("ID", CStr(nLoadIndex)) & MakeStrProp("Status", CStr(nBoth))
        PutElement(sw, TAG_LOAD_NAME, prop, strName, nIndent + 1, 0)

        For i = 1 To load_def(nLoadIndex, 0)
            PutTagOpen(sw, TAG_PARAMETER, "", nIndent + 1)
            prop = MakeStrProp(TAG_VAL_NAME, dis_inp1(load_def(nLoadIndex, i)))
            If dis_inp1(load_def(nLoadIndex, i)) = "n" Then
                s = Param(i).ToString("####0")
            ElseIf dis_inp2(load_def(nLoadIndex, i)) = "m" Then
                s = Param(i).ToString("####0.00")
            Else
                s = Param(i).ToString("#####0.0")
            End If
            PutElement(sw, TAG_VAL, prop, s, nIndent + 2, 0)
            PutTagClose(sw, TAG_PARAMETER, nIndent + 1)
        Next i
        PutTagClose(sw, TAG_LOAD, nIndent)
    End Sub

    '＊＊＊荷重のデータの読み込み
    Public Sub ReadCybebexData(ByRef reader As Xml.XmlTextReader, _
                           ByRef nLoad As Integer, _
                           ByRef nLoadIndex As Integer, _
                           ByRef Param() As Double, _
                           ByRef nBoth As Integer, _
                           ByRef strName As String)
        ' Reads from just after a Load start tag up to its closing tag, or the end of the stream.
        ' All outputs and Param(0..5) are reset first, so a load without parameters comes back as
        ' zeros.
        Dim i, j As Integer
        Dim keyStr As String
        Dim s As String = ""

        nLoad = 0
        nBoth = 0
        nLoadIndex = 0



        For i = 0 To 5
            Param(i) = 0
        Next i

        keyStr = ""

        Do While True
            If reader.Read() = False Then Exit Sub

            If reader.NodeType = Xml.XmlNodeType.Element Then
                keyStr = reader.Name
                '開始タグの場合

                Select Case keyStr
                    Case TAG_LOAD_NAME
                        nLoadIndex = GetIntAttr(reader, "ID")
                        nBoth = GetIntAttr(reader, "Status")
                        ' A load type of 0 or above 20 stops reading at once, leaving nLoad at 0
                        ' and the parameters zero.
                        If nLoadIndex = 0 Or nLoadIndex > 20 Then
                            Exit Sub  '荷重番号のチェック
                        End If
                        nLoad = cybebex_list(nLoadIndex)
                    Case TAG_VAL
                        If nLoadIndex > 0 Then
                            s = GetStrAttr(reader, TAG_VAL_NAME)
                            j = 0
                            ' The Name attribute of each Val is matched against the parameter
                            ' names of this load type to find its position j; a name that does not
                            ' match leaves j = 0 and its value is ignored.
                            For i = 1 To load_def(nLoadIndex, 0)
                                If s = dis_inp1(load_def(nLoadIndex, i)) Then
                                    j = i
                                    Exit For
                                End If
                            Next i
                        End If
                End Select
            ElseIf reader.NodeType = Xml.XmlNodeType.[Text] Then
                '値の場合
                s = reader.Value
                Select Case keyStr
                    Case TAG_LOAD_NAME
                        strName = s
                    Case TAG_VAL
                        If nLoadIndex > 0 And j > 0 Then
                            Param(j) = StrToFloat(s)
                        End If
                End Select
            ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                '終了タグの場合
                If reader.Name = TAG_LOAD Then
                    Exit Sub
                ElseIf reader.Name = TAG_VAL Then
                    ' j is cleared at each closing Val tag so text outside a Val cannot overwrite
                    ' the last parameter.
                    j = 0
                End If
            End If
        Loop
    End Sub
End Module
