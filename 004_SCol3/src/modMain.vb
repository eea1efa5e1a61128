' Checks steel columns in three ways. It classifies the section by width-thickness ratio and the
' member by slenderness and buckling conditions. It then computes nominal flexural-buckling and
' lateral-buckling capacities and, for two material groups, a cumulative plastic deformation
' capacity. Inputs live in the module arrays datf1, datf2 and dati and outputs in resf and resi.
' The working order is therefore: fill the inputs (from the form or ReadXml), run DoCalc, then
' call PrintData or WriteXml, which only format what DoCalc left. DoCalc gets section properties
' from the RCS8 shape helpers and hands the plate-slenderness test to GetJudge.
Option Strict Off
Option Explicit On 
Imports System.IO

Module modMain
    Public Const JOB_NAME As String = "柱の構造区分"
    ''' <summary>
    ''' JOB_ID1 and JOB_ID2 are the pair handed to RCS8.SetUserInfo when the program starts.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 18

    ''' <summary>
    ''' These sizes are upper bounds, so each array has one more element than its constant; datf1,
    ''' for example, holds indices 0 to 14.
    ''' </summary>
    Public Const A_DATF1 As Integer = 14 '実数データ数
    Public Const A_DATF2 As Integer = 7
    Public Const A_DATI As Integer = 14 '整数データ数
    Public Const A_RESF As Integer = 29 '実数演算結果数
    Public Const A_RESI As Integer = 14 '整数演算結果数

    ''' <summary>
    ''' PrintData and WriteXml index this through a mapped material code: dati(4) values 0 to 4 pick
    ''' entries 1, 3, 5, 6 and 7.
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", _
            "BCP235", "BCP325", "BCR295"} '鉄骨材料、名称

    Public stl_f() As Double = {235, 235, 325, 325, 355, 440, 235, 325, 295} '鉄骨材料の種類，板厚ごとにみた基準強度[N/mm^2]
    Public stl_40() As Double = {215, 215, 295, 295, 335, 440, 235, 325, 295} '板厚が40mmを超えるもの

    ''' <summary>
    ''' KUBUN1 is indexed by dati(2) and KUBUN2 by dati(3), so those inputs must stay within 0 to 3
    ''' and 0 to 2 respectively.
    ''' </summary>
    Public KUBUN1() As String = {"P-Ⅰ-1", "P-Ⅰ-2", "P-Ⅱ", "P-Ⅲ"} '幅厚比区分
    Public KUBUN2() As String = {"C-Ⅰ", "C-Ⅱ", "C-Ⅲ"} '細長比区分

    ''' <summary>
    ''' As ReadXml fills it, datf1 holds lc, klc/lc, lb, klb/lb, column-top moment, column-base
    ''' moment, NL and Nm in elements 0 to 7. datf2 holds section dimensions, and DoCalc copies
    ''' catalogued H sizes into its elements 4 to 7.
    ''' </summary>
    Public datf1(A_DATF1), datf2(A_DATF2) As Double
    ''' <summary>
    ''' dati holds, in order: section code, catalogue shape number, width-thickness class, member
    ''' class, material code, and the cold-formed flag used for box sections.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' resi holds 0/1 pass flags and buckling-region codes; resf holds ratios and capacities that
    ''' PrintData and WriteXml read by fixed index.
    ''' </summary>
    Public resf(A_RESF), resi(A_RESI) As Double '演算結果

    Public title As String '部材名称
    ''' <summary>
    ''' Starts at -1; DoCalc sets it to 0 and then to a positive code from 1 to 8 when it rejects
    ''' the input.
    ''' </summary>
    Public err_num As Integer = -1

    '-------------------------------------------------------------
    '形鋼関係のデータ
    '形鋼寸法リスト
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    '構造特性データリスト
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    '形鋼寸法・構造特性データの登録範囲（部材数別）
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Catalogue group for RCS8.GetShapeData, looked up with dati(0) when a rolled H section is
    ''' taken from the list.
    ''' </summary>
    Public ShapeGroup() As Integer = {0, 1, 2, -1, -1, -1, 6}
    '-------------------------------------------------------------

    Sub Main()
        ' A False answer ends the program before visual styles are enabled or the form is created.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End If
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub
    ''' <summary>
    ''' Returns 1 when every check passes and all results are written, otherwise 0 with err_num
    ''' giving the reason. Each run starts from zeroed result arrays, so anything a path does not
    ''' compute reads back as 0. Examples are lateral buckling for box or pipe sections and
    ''' deformation capacity for the 440 grade.
    ''' </summary>
    Function DoCalc() As Integer
        Dim i As Integer, j As Integer, k As Integer
        Dim res As Integer
        Dim kkk(4) As Double, fff(7) As Double '断面性能
        Dim t1, dd As Double
        Dim B0, d0 As Double, nn As Double
        Dim Fc, Fk As Double
        Dim Mk, Zp As Double
        Dim Mp, Ne, Mc As Double
        Dim cny, sld, sla, efk As Double
        Dim Ix, Ni, Ny, sdd, sy1, slc As Double
        Dim fa1, fa2, fa3 As Single
        Dim sky As Double
        Dim stlf, Nc As Single
        Dim cmu As Double

        res = 0
        err_num = 0
        'resフィールドの初期化
        For i = 0 To A_RESF
            resf(i) = 0
        Next
        For i = 0 To A_RESI
            resi(i) = 0
        Next

        '鉄骨の区分 
        If dati(0) < 4 Then
            ' j is the section code used by the rest of DoCalc and by GetJudge. Values 0 to 3 stay
            ' as they are, 4 becomes 13 and 5 becomes 14. Value 6, whose dimensions come from
            ' datf2, lands in the else branch as 0 and so follows the H path.
            j = dati(0)
        ElseIf dati(0) = 4 Then
            j = 13
        ElseIf dati(0) = 5 Then
            j = 14
        Else
            j = 0
        End If
        ' At most one of codes 3 to 7 is set here: the first failing test in this order. Codes 4
        ' and 5 skip the lb, klb/lb and end-moment tests because their lateral buckling is not
        ' evaluated.
        If datf1(0) < 0.1 Then
            err_num = 3 'lc
        ElseIf datf1(1) < 0.1 Then
            err_num = 4 'klc/lc
        ElseIf dati(0) <> 4 And dati(0) <> 5 Then
            If datf1(2) < 0.1 Then
                err_num = 5 'lb
            ElseIf datf1(3) < 0.1 Then
                err_num = 6 'klb/lb
            ElseIf Math.Abs(datf1(4)) + Math.Abs(datf1(5)) < 0.1 Then
                err_num = 7 '応力
            End If
        End If
        ' Material codes above 2 are refused with code 8 unless the section is a box with the
        ' cold-formed flag set. This test runs after the chain above and may replace its code.
        If j <> 13 Or dati(5) = 0 Then
            If dati(4) > 2 Then
                err_num = 8
            End If
        End If

        ' err_num was reset to 0, so only input that passed every test enters here.
        If err_num <= 0 Then
            '-----------------------------------------------------------------------------------断面性能
            If j <= 2 Then '圧延H形鋼
                ' A zero shape number means nothing was picked from the list. The test runs for
                ' every j up to 2, ahead of the dati(0) = 6 branch.
                If dati(1) = 0 Then
                    err_num = 1 '形鋼記号のみエラー
                    GoTo Exit_DoCalc
                End If

                If dati(0) <> 6 Then 'H形
                    ' GetShapeData fills kkk with the dimensions that GetJudge reads as depth,
                    ' flange width, web thickness and flange thickness, and fff with section
                    ' properties. Copying the dimensions to datf2 lets PrintData and WriteXml show
                    ' them.
                    RCS8.GetShapeData(ShapeGroup(dati(0)), dati(1), kkk, fff, user_shape_list, 0)
                    For i = 0 To 3
                        datf2(4 + i) = kkk(i)
                    Next
                Else
                    ' Section code 6 takes its five dimensions from datf2 and passes them to
                    ' RCS8.MembHp in place of a catalogue lookup.
                    For i = 0 To 4
                        kkk(i) = datf2(i)
                    Next
                    RCS8.MembHp(kkk, fff, 0)
                End If
            Else '溶接
                For i = 0 To 4
                    kkk(i) = datf2(i)
                    ' A built-up H needs its first four dimensions; box and pipe need only the
                    ' first two. Any needed value under 0.1 gives code 2.
                    If j = 3 And i < 4 And kkk(i) < 0.1 Then
                        err_num = 2
                    ElseIf i < 2 And kkk(i) < 0.1 Then
                        err_num = 2
                    End If
                Next
                If err_num > 0 Then
                    GoTo Exit_DoCalc
                End If
                Select Case j
                    Case 3
                        RCS8.MembBH(kkk, fff, 0)
                    Case 13
                        ' The outer size must exceed twice the wall thickness by 0.1: kkk(0) = 300
                        ' with kkk(2) = 12 needs at least 24.1. kkk(3) is tested only when given
                        ' (above 0.1), and then it must exceed the thickness by 0.1.
                        If kkk(0) < 2 * kkk(2) + 0.1 Then
                            err_num = 2 '外冊寸法が不正
                        ElseIf kkk(3) > 0.1 And kkk(3) < kkk(2) + 0.1 Then
                            err_num = 2 '内冊寸法が不正
                        Else
                            Call RCS8.MembBox(kkk, fff)
                        End If
                    Case 14
                        ' The diameter must exceed twice the wall thickness by at least 0.1.
                        If kkk(0) < 2 * kkk(1) + 0.1 Then
                            err_num = 2 '外冊寸法が不正
                        Else
                            RCS8.MembPipe(kkk, fff)
                        End If
                End Select
                If err_num > 0 Then
                    GoTo Exit_DoCalc
                End If
            End If

            '鉄骨強度
            If dati(4) <= 2 Then
                ' k groups the material code: codes 0 and 3 give 0, 1 and 4 or more give 1, and 2
                ' gives 2. k selects the design strength below, the column of GetJudge's limit
                ' tables and the deformation-capacity constants.
                k = dati(4)
            ElseIf dati(4) = 3 Then
                k = 0
            Else
                k = 1
            End If

            '部材厚の検討
            If k = 0 Then
                ' sld is the design strength: 235 or 325, lowered to 215 or 295 when the governing
                ' plate is thicker than 40. The governing plate is the flange kkk(3) for H and BH,
                ' the wall kkk(2) for box and the wall kkk(1) for pipe; k = 2 keeps 440 at any
                ' thickness. The values match the stl_f and stl_40 entries for SN400, SN490 and
                ' SA440.
                sld = 235
                If j <= 3 Then
                    If kkk(3) > 40 Then
                        sld = 215
                    End If
                ElseIf j = 13 Then
                    If kkk(2) > 40 Then
                        sld = 215
                    End If
                ElseIf j = 14 Then
                    If kkk(1) > 40 Then
                        sld = 215
                    End If
                End If
            ElseIf k = 1 Then
                sld = 325
                If j <= 3 Then
                    If kkk(3) > 40 Then
                        sld = 295
                    End If
                ElseIf j = 13 Then
                    If kkk(2) > 40 Then
                        sld = 295
                    End If
                ElseIf j = 14 Then
                    If kkk(1) > 40 Then
                        sld = 295
                    End If
                End If
            Else
                sld = 440
            End If

            ' Fc is the squash load Ny on the kN scale of the axial forces, and nn is the axial
            ' ratio N/Ny with N = NL + Nm. Example: fff(0) = 200 and sld = 235 give Fc = 4700, so
            ' N = 1410 gives nn = 0.3.
            Fc = 0.1 * fff(0) * sld
            nn = (datf1(6) + datf1(7)) / Fc
            ' GetJudge returns the width-thickness pass flag. It also fills resf(0) with b/tf (B/t
            ' or D/t for box and pipe), resf(1) with d/tw, resf(2) with the square root of sld and
            ' resf(3) with the interaction value.
            resi(0) = GetJudge(j, kkk, sld, k, dati(2), dati(5), nn, resf(0), resf(1), resf(2), resf(3))

            ' fa1 and fa2 are the elastic limits of lateral and flexural slenderness, and fa3 is
            ' the plastic limit for flexural slenderness. At 1.291 the inelastic and elastic
            ' formulas below give the same value.
            fa1 = 1.291
            fa2 = 1.291
            fa3 = 0.15
            efk = Math.PI
            ' Zeroed so that box and pipe sections, which skip the lateral-buckling block, store
            ' zeros in resf(4) to resf(11).
            cny = 0 : Fk = 0 : cmu = 0 : t1 = 0 : dd = 0
            Mp = 0 : Mk = 0 : Mc = 0

            If j <= 3 Then 'H形などの場合
                ' The end moments datf1(4) (top) and datf1(5) (base) are taken to vary linearly
                ' along lc. When lb is shorter than lc, the segment used is the one at the end
                ' with the larger moment: t1 is that end moment and dd the interpolated moment a
                ' distance lb from it. Example: lc = 4, lb = 2, top 100, base -200 give sla = 75,
                ' t1 = -200 and dd = 75 × 2 - 200 = -50.
                If datf1(0) - datf1(2) > 0.1 Then
                    sla = (datf1(4) - datf1(5)) / datf1(0)
                    sdd = datf1(5)
                    If Math.Abs(datf1(5)) > Math.Abs(datf1(4)) Then
                        t1 = datf1(5)
                        dd = sla * datf1(2) + sdd
                    Else
                        t1 = datf1(4)
                        dd = sla * (datf1(0) - datf1(2)) + sdd
                    End If
                Else
                    If Math.Abs(datf1(5)) > Math.Abs(datf1(4)) Then
                        t1 = datf1(5)
                        dd = datf1(4)
                    Else
                        t1 = datf1(4)
                        dd = datf1(5)
                    End If
                End If
                ' sky is the end-moment ratio, positive when the two moments have opposite signs,
                ' and it is inverted when above 1 so it never exceeds 1. t1 cannot be zero because
                ' the moment check demands a non-zero end moment. The example above gives sky =
                ' -0.25, cmu = 0.525 and cny ≈ 1.51. Equal moments of one sign give sky = -1 and
                ' cny = 1.0; equal and opposite moments give sky = 1, with cny capped at 2.3.
                sky = -dd / t1
                If sky > 1 Then
                    sky = 1 / sky
                End If
                'H形のCを求める
                cmu = 0.6 + 0.3 * sky
                cny = 1.75 + 1.05 * sky + 0.3 * sky * sky
                If cny > 2.3 Then
                    cny = 2.3
                End If
                '弾性たわみ曲線を仮定した場合の座屈長さ
                Ix = 1000 * datf1(2)
                sdd = datf1(3) * Ix
                'Zpx
                Zp = RCS8.SteelZp(kkk)
                'Mp
                Mp = sld * Zp / 1000
                'Iy, 曲げねじり定数
                B0 = 10000 * fff(2)
                ' d0 is the distance between flange centres, and Ni the warping constant B0·d0²/4
                ' with B0 holding Iy in mm⁴. Mp above is sld × Zp / 1000, the value printed in
                ' kN·m.
                d0 = kkk(0) - kkk(3)
                Ni = B0 * d0 * d0 / 4
                'サンブナンねじり定数
                Ny = 0.6667 * kkk(1) * kkk(3) * kkk(3) * kkk(3) + 0.33 * d0 * kkk(2) * kkk(2) * kkk(2)
                'E, G を乗じる
                B0 = B0 * 205000
                ' Multiplying by 205000 and 79000 turns the three properties into the stiffnesses
                ' E·Iy, E·Iw and G·J.
                Ni = Ni * 205000
                Ny = Ny * 79000
                'Mcr
                Mk = efk * efk * efk * efk * B0 * Ni / (sdd * sdd * sdd * sdd)
                ' The warping term divides by sdd to the fourth power and the St Venant term by Ix
                ' squared. The square root is then scaled by cny and by 0.000001 onto the same
                ' scale as Mp.
                Mk = Mk + efk * efk * B0 * Ny / (Ix * Ix)
                Mk = cny * Math.Sqrt(Mk) * 0.000001

                ' Fk is the lateral slenderness sqrt(Mp/Mk). Below cmu the full Mp holds; up to
                ' fa1, Mc falls linearly to 0.6 Mp; beyond that, Mc = Mp/Fk², which also equals
                ' 0.6 Mp at 1.291. Example: cmu = 0.6 and Fk = 0.9 give Mc = (1 - 0.12/0.691) Mp ≈
                ' 0.83 Mp, with resi(2) = 1.
                Fk = Math.Sqrt(Mp / Mk)
                If Fk < cmu Then
                    Mc = Mp
                ElseIf Fk < fa1 Then
                    Mc = (1 - 0.4 * (Fk - cmu) / (fa1 - cmu)) * Mp
                    resi(2) = 1
                Else
                    Mc = Mp / (Fk * Fk)
                    resi(2) = 2
                End If
            End If

            'Ncr
            'Fcr
            sy1 = datf1(1) * datf1(0) * 100
            ' Ne is the Euler load on the same scale as Fc, with sy1 the flexural buckling length
            ' klc·lc converted from m to cm and fff(1) the stiffness property used for that axis.
            Ne = 0.1 * efk * efk * 205000 * fff(1) / (sy1 * sy1)
            ' slc and stlf hold the same flexural slenderness sqrt(Ny/Ne). The Single stlf drives
            ' the branch below; slc is kept for the ny·λc² test and resf(15).
            slc = Math.Sqrt(Fc / Ne)
            stlf = Math.Sqrt(Fc / Ne)
            If stlf < fa3 Then
                ' Column curve: Nc = Ny below 0.15 (resi(3) stays 0), then a linear drop to 0.5 Ny
                ' at 1.291, then Ny/(1.2 λc²), which also gives 0.5 Ny at 1.291. Example: λc =
                ' 0.72 gives Nc = (1 - 0.5 × 0.57/1.141) Ny ≈ 0.75 Ny.
                Nc = Fc
            ElseIf stlf < fa2 Then
                Nc = (1 - 0.5 * (stlf - fa3) / (fa2 - fa3)) * Fc
                resi(3) = 1
            Else
                Nc = 1 / (1.2 * stlf * stlf) * Fc
                resi(3) = 2
            End If

            'resi(4):接続部がnyに関する区分1,2に適合か
            If nn < 0.75 Then
                ' Each of resi(4) to resi(8) records one condition as 1 when met and stays 0
                ' otherwise; resi(1) later combines them according to the member class.
                resi(4) = 1
            End If

            '塑性化に先立って座屈してはいけない条件
            If nn * slc * slc < 0.25 Then
                ' ny times λc squared below 0.25 is the test that the column does not buckle
                ' before yielding; resf(18) keeps the product for printing.
                resi(6) = 1
            End If

            '曲げ座屈に関する条件
            If (datf1(6) + datf1(7)) / Nc < 1 Then
                resi(7) = 1
            End If

            '追加
            If j <= 3 Then
                ' For H sections, resi(5) needs Fk under 0.75·cmu, and resi(8) needs Fk under cmu,
                ' the range where Mc equals Mp.
                If Fk < 0.75 * cmu Then
                    resi(5) = 1 'Mc / Mpが0.75より大きい条件
                    '横座屈に関する条件
                End If
                If Fk < cmu Then
                    resi(8) = 1 '追加
                End If
            Else
                ' Box and pipe sections have no lateral-buckling check here, so both lateral flags
                ' are set to 1.
                resi(5) = 1 '条件を満たしている
                resi(8) = 1 '追加
            End If


            '部材の区分
            If dati(3) = 0 Then
                ' Member class from dati(3): class 0 needs resi(4), resi(5) and resi(6); class 1
                ' needs resi(7) and resi(8); any other value needs only resi(7). The
                ' width-thickness flag resi(0) plays no part in this result.
                If resi(4) + resi(5) + resi(6) = 3 Then
                    resi(1) = 1
                End If
            ElseIf dati(3) = 1 Then
                If resi(7) + resi(8) = 2 Then
                    resi(1) = 1
                End If
            Else
                If resi(7) = 1 Then
                    resi(1) = 1
                End If
            End If

            ' PrintData and WriteXml read resf(4) to resf(19) by fixed index, so these slots must
            ' not move.
            resf(4) = t1
            resf(5) = dd
            resf(6) = cny
            resf(7) = Fk
            resf(8) = cmu
            resf(9) = Mp
            resf(10) = Mk
            resf(11) = Mc
            resf(12) = Fc
            resf(13) = nn '追加(8/9)
            resf(14) = Ne
            resf(15) = slc
            resf(16) = stlf
            resf(17) = Nc
            resf(18) = nn * slc * slc
            resf(19) = (datf1(6) + datf1(7)) / Nc

            '塑性変形性能
            If k < 2 Then
                ' Deformation capacity is computed only for k = 0 and 1. For the 440 grade,
                ' resf(20) to resf(24) stay 0, and both printers omit this part because they test
                ' resf(22) > 0.001.
                Dim kaa, kab, kck As Double
                Dim Ryq As Double, kah, kcg As Double
                Dim Rs, sb, mdn As Double
                'division
                Ryq = 0.3
                ' H and BH: Ryq acts as a fixed axial ratio of 0.3 in the same
                ' compressed-web-depth rule GetJudge uses with ny. Example: depth 400, flanges 200
                ' × 13 and web 8 give flange area 2600 and web area 2992, a web share of 0.365, so
                ' kck = (1560 + 3889.6)/16 ≈ 340.6.
                If j <= 3 Then
                    'compression flange
                    kaa = kkk(1) * kkk(3)
                    kab = kkk(2) * (kkk(0) - 2 * kkk(3))
                    If kab / (2 * kaa + kab) < Ryq Then
                        kck = kkk(0) - 2 * kkk(3)
                    Else
                        kck = (2 * Ryq * kaa + (1 + Ryq) * kab) / (2 * kkk(2))
                    End If
                    'letter A
                    kaa = 205000 / sld / (resf(0) * resf(0))
                    'letter B
                    kab = 205000 / sld * (kkk(2) / kck) * (kkk(2) / kck)
                    'calculating letter C
                    If k = 0 Then
                        ' kaa and kab are the flange and web slenderness terms E/sld over (b/tf)²
                        ' and E/sld times (tw/kck)². Rs is the reciprocal of a weighted sum of
                        ' their inverses, and k chooses the constants and the kah and kcg factors.
                        Rs = 0.4896 / kaa + 0.046 / kab + 0.7606
                        kah = 50
                        kcg = 12
                    Else
                        Rs = 0.2868 / kaa + 0.0588 / kab + 0.773
                        kah = 60
                        kcg = 10
                    End If
                    Rs = 1 / Rs
                    'cumulative deformation capacity
                    resf(22) = (Rs - 1) / (2 * (1 - Ryq) * (Rs - Ryq)) * (kah * (Rs - 1) + 2 * kcg)
                    ' resf(22) is the cumulative deformation capacity that the printers show as
                    ' mηu, beside resf(21) shown as s.
                    resf(23) = kaa
                    resf(24) = kab
                    resf(20) = kck
                    resf(21) = Rs
                ElseIf j = 13 Then
                    ' Box: sb uses the B/t ratio that GetJudge left in resf(0), and the
                    ' cold-formed flag dati(5) chooses between two sets of constants for Rs and
                    ' the capacity.
                    sb = 3 * ((1 - Ryq) / (2 - Ryq)) / resf(0)
                    sb = 205000 / sld * sb * sb
                    If dati(5) = 0 Then
                        Rs = 0.71 + 0.167 / sb
                        Rs = 1 / Rs
                        mdn = Rs - 0.3 : mdn = (Rs - 1) / (mdn * mdn)
                        resf(22) = 1.27 * (15 * (Rs - 1) * (2 * Rs + 0.1) + 4 * (Rs + 0.4)) * mdn
                    Else
                        Rs = 0.778 + 0.13 / sb
                        Rs = 1 / Rs
                        mdn = (Rs - 1) / (Rs - 0.3)
                        resf(22) = 51.35 * (2 * Rs + 0.1) * mdn * mdn
                    End If
                    resf(23) = sb
                    resf(21) = Rs
                Else
                    ' Pipe: sb is E/sld divided by D/t, not squared as it is for the box.
                    sb = 205000 / sld
                    sb = sb / resf(0)
                    Rs = 0.777 + 1.18 / sb
                    Rs = 1 / Rs
                    mdn = (Rs - 1) / (Rs - 0.3)
                    resf(22) = 44.07 * (2 * Rs + 0.1) * mdn * mdn
                    resf(23) = sb
                    resf(21) = Rs
                End If
            End If

            res = 1
        End If
' Every early jump lands here before any result is written, so on failure resf and resi remain
' zero and res is still 0.
Exit_DoCalc:
        DoCalc = res
    End Function

    ''' <summary>
    ''' Checks plate slenderness against width-thickness class kubun (0 to 3) and returns 1 on a
    ''' pass. ns is DoCalc's section code, sp the dimensions, fy the design strength, mat the
    ''' material group, reikan the cold-formed flag and ny the axial ratio. Through ByRef it returns
    ''' btf (b/tf, B/t or D/t), dtw (H only), the square root of fy and the interaction value res,
    ''' all zeroed first.
    ''' </summary>
    Private Function GetJudge(ByVal ns As Integer, ByVal sp() As Double, ByVal fy As Double, _
                              ByVal mat As Integer, ByVal kubun As Integer, ByVal reikan As Integer, _
                              ByVal ny As Double, ByRef btf As Double, ByRef dtw As Double, ByRef rfy As Double, ByRef res As Double) As Integer
        Dim z As Double
        ' a holds flange limits and b holds web limits, both indexed (kubun, mat). Each is used as
        ' limit²/fy, which equals the limit divided by sqrt(fy), squared.
        Dim a(2, 2) As Integer
        Dim h, d As Double
        Dim b(2, 2) As Integer
        Dim astw As Double
        '1...区分に適合
        '0...適合せず
        GetJudge = 0
        btf = 0 : dtw = 0 : res = 0
        ' Most limits below are a constant divided by sqrt(fy); for fy = 235 the divisor is about
        ' 15.33.
        rfy = Math.Sqrt(fy)
        If ns <= 3 Then
            a(0, 0) = 220 : a(0, 1) = 260 : a(0, 2) = 270
            a(1, 0) = 270 : a(1, 1) = 330 : a(1, 2) = 370
            a(2, 0) = 320 : a(2, 1) = 400 : a(2, 2) = 490
            b(0, 0) = 700 : b(0, 1) = 620 : b(0, 2) = 440
            b(1, 0) = 860 : b(1, 1) = 760 : b(1, 2) = 600
            b(2, 0) = 1030 : b(2, 1) = 930 : b(2, 2) = 800
            ' d is one flange's area and h is the web area. When the web's share of the section is
            ' below ny (and ny < 1), the whole web depth counts. Otherwise z is the compressed web
            ' depth from the formula DoCalc uses with 0.3.
            d = sp(1) * sp(3)
            h = (sp(0) - 2 * sp(3)) * sp(2)
            If h / (2 * d + h) < ny And ny < 1 Then
                z = sp(0) - 2 * sp(3)
            Else
                z = (2 * ny * d + (1 + ny) * h) / (2 * sp(2))
            End If
            btf = 0.5 * sp(1) / sp(3)
            dtw = z / sp(2)
            ' dtw is capped before the test: 700/sqrt(fy) for classes 0 and 1, 730/sqrt(fy) for
            ' class 2, and no cap for class 3. For fy = 235 the first cap is about 45.7.
            If kubun < 2 Then
                If dtw > 700 / rfy Then
                    dtw = 700 / rfy
                End If
            Else
                If kubun = 2 Then
                    If dtw > 730 / rfy Then
                        dtw = 730 / rfy
                    End If
                End If
            End If
            If kubun < 3 Then 'active

                ' The interaction value is (btf·sqrt(fy)/a)² + (dtw·sqrt(fy)/b)², and it must stay
                ' under 1. Example: fy = 235, class 0, mat 0, btf = 7.7 and dtw = 40 give 0.288 +
                ' 0.767 = 1.055, which fails.
                res = btf * btf / (a(kubun, mat) * a(kubun, mat) / fy)
                res = res + dtw * dtw / (b(kubun, mat) * b(kubun, mat) / fy)
                If res < 1 Then
                    GetJudge = 1
                End If
            Else 'passive
                ' Class 3 needs both ratios strictly inside a band: above the lower bound as well
                ' as below the upper one.
                If 170 / rfy < btf And btf < 370 / rfy Then
                    If 730 / rfy < dtw And dtw < 1570 / rfy Then
                        GetJudge = 1
                    End If
                End If
            End If
        Else
            ' Box: the larger side is divided by the wall thickness. Without the cold-formed flag
            ' the limits scale with sqrt(fy), and class 3 needs a band. With the flag, the limits
            ' are the fixed ratios 24, 28 and 36, and classes 2 and 3 both use 36.
            If ns = 13 Then
                If sp(0) > sp(1) Then
                    btf = sp(0) / sp(2)
                Else
                    btf = sp(1) / sp(2)
                End If
                '追加(8/9)
                If reikan = 0 Then
                    If kubun < 3 Then
                        If kubun = 0 Then
                            astw = 500
                        ElseIf kubun = 1 Then
                            astw = 600
                        Else
                            astw = 730
                        End If
                        If btf < astw / rfy Then
                            GetJudge = 1
                        End If
                    Else
                        If 730 / rfy < btf And btf < 830 / rfy Then
                            GetJudge = 1
                        End If
                    End If
                Else
                    If kubun = 0 Then
                        astw = 24
                    ElseIf kubun = 1 Then
                        astw = 28
                    Else
                        astw = 36
                    End If
                    If btf < astw Then
                        GetJudge = 1
                    End If
                End If
            Else
                ' Pipe: diameter over thickness against the fixed limits 36, 54 and 90, with
                ' classes 2 and 3 both using 90; dtw stays 0.
                btf = sp(0) / sp(1)
                If kubun = 0 Then
                    astw = 36
                ElseIf kubun = 1 Then
                    astw = 54
                Else
                    astw = 90
                End If
                If btf < astw Then
                    GetJudge = 1
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Draws the report for the current inputs and DoCalc results on the given Graphics. It prints
    ''' the title and a frame, then the member line, lengths and axial force, then the
    ''' width-thickness, member-class, capacity and deformation parts. Each row position comes from
    ''' RCS8.Inc(htext).
    ''' </summary>
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim sect(5) As String, stemp As String
        Dim fn As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim htext As Single = 0

        RCS8.pr_scale_x = 1 : RCS8.pr_scale_y = 1
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        Dim id1 As Integer, i1 As Integer
        Dim hh As Integer
        i1 = 0
        ' id1 is the section code passed to RCS8.PrintSteelMemb: the same as DoCalc's j, except
        ' that section code 6 becomes 15. i1 is 0 for H types, 1 for box and 2 for pipe, and it
        ' decides which lines appear.
        Select Case dati(0)
            Case 0, 1, 2, 3
                id1 = dati(0)
            Case 4
                id1 = 13
                i1 = 1
            Case 5
                id1 = 14
                i1 = 2
            Case 6
                id1 = 15
        End Select
        '材料番号1
        If dati(4) = 0 Then
            ' hh maps the material code to its stl_c entry; WriteXml uses the same mapping and
            ' ReadXml reverses it.
            hh = 1
        ElseIf dati(4) = 1 Then
            hh = 3
        ElseIf dati(4) = 2 Then
            hh = 5
        ElseIf dati(4) = 3 Then
            hh = 6
        Else
            hh = 7
        End If
        stemp = RCS8.PrintSteelMemb(id1, datf2, hh, stl_c(hh))
        ' Only box sections report the cold-formed flag dati(5).
        If i1 = 1 Then
            If dati(5) = 1 Then
                stemp += " 冷間成形材"
            Else
                stemp += " 熱間成形または溶接集成材"
            End If
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, "部材：" & stemp)

        '-----------------------------------------------------------節点間長さと座屈長さ
        sect(0) = "節点間長さ lc = " & datf1(0).ToString("##0.00") & "m"
        sect(1) = ", 曲げ座屈長さ klc = " & datf1(1).ToString("##0.00") & "･lc"
        sect(2) = ", 軸力 N = " & (datf1(6) + datf1(7)).ToString("########0") & "kN"
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, sect(0) & sect(1) & sect(2))
        ' lb and klb/lb matter only for H sections, so box and pipe omit this line.
        If i1 = 0 Then
            sect(0) = "補剛間長さ lb = " & datf1(2).ToString("##0.00") & "m"
            sect(1) = ", 横座屈長さ klb = " & datf1(3).ToString("##0.00") & "･lb"
            RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, sect(0) & sect(1))
        End If
        '-----------------------------------------------------------幅厚比区分
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, "・板要素の幅厚比区分の検証")
        sect(1) = ""
        If i1 = 0 Then
            sect(0) = "b/tf = " & resf(0).ToString("###0.0")
            sect(0) += ", d/tw = " & resf(1).ToString("###0.0")
            ' GetJudge computes the interaction value only for classes 0 to 2, so class 3 shows
            ' the ratios without it.
            If dati(2) < 3 Then
                sect(1) = ", 判定値 " & resf(3).ToString("###0.00")
                If resf(3) < 1.0 Then
                    sect(1) += " < 1.0"
                Else
                    sect(1) += " > 1.0"
                End If
            End If
        ElseIf i1 = 1 Then
            sect(0) = "B/t = " & resf(0).ToString("###0.0")
        Else
            sect(0) = "D/t = " & resf(0).ToString("###0.0")
        End If
        sect(2) = " → 区分" & KUBUN1(dati(2))
        If resi(0) = 1 Then
            sect(2) += "に適合する"
        Else
            sect(2) += "に適合しない"
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1) & sect(2))

        '-----------------------------------------------------------横座屈・局部座屈を考慮して決まる柱耐力
        sect(0) = "ny = " & resf(13).ToString("###0.000")
        sect(1) = ", fλc = " & resf(15).ToString("###0.000")
        sect(2) = ", fNc = " & resf(17).ToString("#######0")
        ' λb and pλb come from the lateral-buckling block that only H sections run.
        If i1 = 0 Then
            sect(3) = ", λb = " & resf(7).ToString("###0.000")
            sect(4) = ", pλb = " & resf(8).ToString("###0.000")
        Else
            sect(3) = ""
            sect(4) = ""
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1) & sect(2) & sect(3) & sect(4))
        sect(1) = "" : sect(2) = ""
        ' These lines mirror DoCalc's rule for resi(1): each condition is printed with < when its
        ' flag is 1 and with > when it is 0.
        If dati(3) = 0 Then
            '・幅厚比区分２に関する条件
            If resi(4) = 1 Then
                sect(0) = "ny < 0.75"
            Else
                sect(0) = "ny > 0.75"
            End If
            '・横座屈に関する条件
            If i1 = 0 Then
                If resi(5) = 1 Then
                    sect(1) = ", λb < 0.75･pλb"
                Else
                    sect(1) = ", λb > 0.75pλb"
                End If
            End If
            '・塑性化に先立って座屈してはいけない条件
            stemp = ", ny･fλc･fλc = " & resf(18).ToString("###0.000")
            If resi(6) = 1 Then
                sect(2) = stemp & " < 0.25"
            Else
                sect(2) = stemp & " > 0.25"
            End If
        ElseIf dati(3) = 1 Then
            '・曲げ座屈に関する条件
            stemp = "N/fNc = " & resf(19).ToString("###0.000")
            If resi(7) = 1 Then
                sect(0) = stemp & " < 1.0"
            Else
                sect(0) = stemp & " > 1.0"
            End If
            '・横座屈に関する条件
            If i1 = 0 Then
                If resi(8) = 1 Then
                    sect(1) = ", λb < pλb"
                Else
                    sect(1) = ", λb > pλb"
                End If
            End If
        Else
            '・曲げ座屈に関する条件
            stemp = "N/fNc = " & resf(19).ToString("###0.000")
            If resi(7) = 1 Then
                sect(0) = stemp & " < 1.0"
            Else
                sect(0) = stemp & " > 1.0"
            End If
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1) & sect(2))
        '・柱部材の区分の判定
        sect(0) = "→ 区分" & KUBUN2(dati(3))
        If resi(1) = 1 Then
            sect(0) += "に適合する"
        Else
            sect(0) += "に適合しない"
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0))

        '-----------------------------------------------------------公称耐力
        '曲げ座屈限界に達するまでの公称耐力
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, "・曲げ座屈限界の公称耐力")
        sect(0) = "Nc = " & resf(17).ToString("######0") & "kN"
        sect(1) = " ( Ny = " & resf(12).ToString("######0") & "kN"
        ' resi(3) is the flexural-buckling region DoCalc chose; resi(2), further down, is the
        ' lateral-buckling one.
        If resi(3) = 0 Then
            sect(1) += ", λc < pλc )"
        ElseIf resi(3) = 1 Then
            sect(1) += ", pλc < λc < eλc )"
        Else
            sect(1) += ", λc > eλc )"
        End If
        RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1))

        '横座屈限界の公称耐力
        If i1 = 0 Then
            RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, "・横座屈限界の公称耐力")
            sect(0) = "Mc = " & resf(11).ToString("######0") & "kN･m"
            sect(1) = " ( Mp = " & resf(9).ToString("######0") & "kN･m"
            If resi(2) = 0 Then
                sect(1) += ", λb < pλb )"
            ElseIf resi(2) = 1 Then
                sect(1) += ", pλb < λb < eλb )"
            Else
                sect(1) += ", λb > eλb )"
            End If
            RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1))
        End If

        '塑性変形能力
        If resf(22) > 0.001 Then
            '追加（8/9）
            RCS8.Print_1(g, fn, RCS8.Inc(htext), 2, "・累積塑性変形性能")
            ' Shown only when DoCalc computed the deformation capacity (material groups 0 and 1).
            sect(0) = "mηu = " & resf(22).ToString("##0.00")
            sect(1) = " ( s = " & resf(21).ToString("##0.00") & " )"
            RCS8.Print_1(g, fn, RCS8.Inc(htext), 4, sect(0) & sect(1))
        End If

        fn.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the inputs and results as child elements in a fixed order. ReadXml reads back the
    ''' material ID, the 冷間材 flag, the class IDs and the input texts. The Status attributes carry
    ''' DoCalc's pass flags.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As StreamWriter)
        Dim stemp As String
        Dim istr As String
        Dim ntype As Integer

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        ntype = 0
        Dim id1 As Integer, i As Integer
        Select Case dati(0)
            Case 0, 1, 2, 3
                id1 = dati(0)
            Case 4
                id1 = 13
                ntype = 1
            Case 5
                id1 = 14
                ntype = 2
            Case 6
                id1 = 15
        End Select
        ' PrintSteelMemb is called with -1 and an empty name where PrintData passes the material
        ' index and name; ReadXml later hands this text to SetMembIndex.
        stemp = RCS8.PrintSteelMemb(id1, datf2, -1, "")
        '部材ＩＤをつける（Ver.5.01以降)
        istr = XmlMod.MakeStrProp("ID", dati(0))
        If ntype = 1 Then
            istr += XmlMod.MakeStrProp("冷間材", dati(5))
        End If
        XmlMod.PutElement(sw, "部材", istr, stemp, 1, 0)
        ' Same material mapping as PrintData. ReadXml turns IDs 1, 3, 5 and 6 back into codes 0 to
        ' 3 and any other ID into 4.
        If dati(4) = 0 Then
            i = 1
        ElseIf dati(4) = 1 Then
            i = 3
        ElseIf dati(4) = 2 Then
            i = 5
        ElseIf dati(4) = 3 Then
            i = 6
        Else
            i = 7
        End If
        'IDをつける（Ver.5.01以降)
        istr = XmlMod.MakeStrProp("ID", i)
        XmlMod.PutElement(sw, "鉄骨材料", istr, stl_c(i), 1, 0)
        XmlMod.PutElement(sw, "lc", "", RCS8.FloatToStr(datf1(0), 0), 1, 0)
        XmlMod.PutElement(sw, "klc_lc", "", datf1(1).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "NL", "", RCS8.FloatToStr(datf1(6), 0), 1, 0)
        XmlMod.PutElement(sw, "Nm", "", RCS8.FloatToStr(datf1(7), 0), 1, 0)
        XmlMod.PutElement(sw, "N", "", RCS8.FloatToStr(datf1(6) + datf1(7), 0), 1, 0)
        ' Lateral-buckling inputs are written only for H sections, matching the inputs DoCalc
        ' checks.
        If ntype = 0 Then
            XmlMod.PutElement(sw, "lb", "", RCS8.FloatToStr(datf1(2), 0), 1, 0)
            XmlMod.PutElement(sw, "klb_lb", "", datf1(3).ToString("##0.00"), 1, 0)
            XmlMod.PutElement(sw, "柱頭M", "", RCS8.FloatToStr(datf1(4), 0), 1, 0)
            XmlMod.PutElement(sw, "柱脚M", "", RCS8.FloatToStr(datf1(5), 0), 1, 0)
        End If

        ' Status carries the pass flag, and ID carries the chosen class index, which ReadXml
        ' restores into dati(2) and dati(3).
        istr = XmlMod.MakeStrProp("Status", resi(0))
        istr += XmlMod.MakeStrProp("ID", dati(2))
        XmlMod.PutElement(sw, "幅厚比区分", istr, KUBUN1(dati(2)), 1, 0)
        istr = XmlMod.MakeStrProp("Status", resi(1))
        istr += XmlMod.MakeStrProp("ID", dati(3))
        XmlMod.PutElement(sw, "細長比区分", istr, KUBUN2(dati(3)), 1, 0)
        If ntype = 0 Then
            XmlMod.PutElement(sw, "b_tf", "", resf(0).ToString("###0.0"), 1, 0)
            XmlMod.PutElement(sw, "d_tw", "", resf(1).ToString("###0.0"), 1, 0)
            If dati(2) < 3 Then
                XmlMod.PutElement(sw, "幅厚比の判定", "", resf(3).ToString("###0.000"), 1, 0)
            End If
        ElseIf ntype = 1 Then
            XmlMod.PutElement(sw, "B_t", "", resf(0).ToString("###0.0"), 1, 0)
        Else
            XmlMod.PutElement(sw, "D_t", "", resf(0).ToString("###0.0"), 1, 0)
        End If

        ' Each status reuses one DoCalc flag: resi(4) for ny, resi(6) for the ny·λc² test and
        ' resi(7) for N/Nc.
        istr = XmlMod.MakeStrProp("Status", resi(4))
        XmlMod.PutElement(sw, "ny", istr, resf(13).ToString("###0.000"), 1, 0)
        istr = XmlMod.MakeStrProp("Status", resi(6))
        XmlMod.PutElement(sw, "fλc", istr, resf(15).ToString("###0.000"), 1, 0)
        istr = XmlMod.MakeStrProp("Status", resi(7))
        XmlMod.PutElement(sw, "fNc", istr, resf(17).ToString("######0"), 1, 0)
        If ntype = 0 Then
            XmlMod.PutElement(sw, "λb", "", resf(7).ToString("###0.000"), 1, 0)
            ' pλb carries the lateral flag that counts toward the chosen member class, and no
            ' status for any other class.
            If dati(3) = 0 Then
                istr = XmlMod.MakeStrProp("Status", resi(5))
            ElseIf dati(3) = 1 Then
                istr = XmlMod.MakeStrProp("Status", resi(8))
            Else
                istr = ""
            End If
            XmlMod.PutElement(sw, "pλb", istr, resf(8).ToString("###0.000"), 1, 0)
        End If
        XmlMod.PutElement(sw, "Ny", "", resf(12).ToString("######0"), 1, 0)
        XmlMod.PutElement(sw, "Ne", "", resf(14).ToString("######0"), 1, 0)
        XmlMod.PutElement(sw, "Nc", "", resf(17).ToString("######0"), 1, 0)
        If ntype = 0 Then
            XmlMod.PutElement(sw, "Mp", "", resf(9).ToString("######0"), 1, 0)
            XmlMod.PutElement(sw, "Me", "", resf(10).ToString("######0"), 1, 0)
            XmlMod.PutElement(sw, "Mc", "", resf(11).ToString("######0"), 1, 0)
        End If
        '柱項目追加　Ver6(1/30)
        If resf(22) > 0.001 Then
            '追加（8/9）
            XmlMod.PutElement(sw, "mηu", "", resf(22).ToString("###0.00"), 1, 0)
            XmlMod.PutElement(sw, "s", "", resf(21).ToString("###0.00"), 1, 0)
        End If
    End Sub


    ''' <summary>
    ''' Reads one record into the input arrays and title. It returns 1 at the closing Record tag,
    ''' and 0 if the stream ends first or any exception occurs. Fields absent from the record keep
    ''' their previous values; the result arrays are left for DoCalc to refill.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim res As Integer

        Dim i1, i2 As Integer
        Dim tag1 As String
        Dim skid(15) As Integer
        ' skid turns the section kind from SetMembIndex into dati(0). Kinds 0 to 3 keep their
        ' value; 13, 14 and 15, the codes WriteXml passes to PrintSteelMemb, become 4, 5 and 6;
        ' kinds 4 to 12 fall back to 0.
        skid(0) = 0 '0=H形 '0->0
        skid(1) = 1 '1=BH  '6->1
        skid(2) = 2 '2=BOX '7->2
        skid(3) = 3 '3=PIPE'8->3
        '部材ID
        skid(4) = 0 'H形
        skid(5) = 0 '圧延H
        skid(6) = 0 '溶接H
        skid(7) = 0 '溶接BH
        skid(8) = 0 '溶接箱型
        skid(9) = 0 '角型鋼管
        skid(10) = 0 '円筒(冷間成形ロール)BCR
        skid(11) = 0 '円筒(冷間成形プレス)BCP
        skid(12) = 0 '円筒(焼なまし)SNT
        skid(13) = 4 '鋼管
        skid(14) = 5 'BCR
        skid(15) = 6 'BCP
        ' tag1 remembers the last element opened, so each text node is assigned by the element
        ' that encloses it; text before any element matches no case.
        tag1 = ""
        Try
            While reader.Read()
                Select Case reader.NodeType
                    Case Xml.XmlNodeType.Element
                        'Elementの場合
                        tag1 = reader.Name
                        Select Case tag1
                            Case "鉄骨材料"
                                ' Reverses WriteXml's material mapping; unknown IDs become code 4.
                                i1 = XmlMod.GetIntAttr(reader, "ID")
                                If i1 = 1 Then
                                    dati(4) = 0
                                ElseIf i1 = 3 Then
                                    dati(4) = 1
                                ElseIf i1 = 5 Then
                                    dati(4) = 2
                                ElseIf i1 = 6 Then
                                    dati(4) = 3
                                Else
                                    dati(4) = 4
                                End If

                            Case "部材"
                                ' Read at the opening tag of every 部材 element, whatever the
                                ' section type.
                                dati(5) = XmlMod.GetIntAttr(reader, "冷間材")
                            Case "幅厚比区分"
                                '数字指定
                                dati(2) = XmlMod.GetIntAttr(reader, "ID")
                            Case "細長比区分"
                                '数字指定
                                dati(3) = XmlMod.GetIntAttr(reader, "ID")
                        End Select
                    Case Xml.XmlNodeType.Text
                        Dim str As String
                        str = reader.Value
                        Select Case tag1
                            Case "Name"
                                title = str
                            Case "lc"
                                datf1(0) = RCS8.StrToFloat(str)
                            Case "klc_lc"
                                datf1(1) = RCS8.StrToFloat(str)
                            Case "lb"
                                datf1(2) = RCS8.StrToFloat(str)
                            Case "klb_lb"
                                datf1(3) = RCS8.StrToFloat(str)
                            Case "NL"
                                datf1(6) = RCS8.StrToFloat(str)
                            Case "Nm"
                                datf1(7) = RCS8.StrToFloat(str)
                            Case "部材"
                                'H：ロール・H，溶接H，BH
                                'C：冷間成型C，溶接C
                                'P：角形鋼管，円形鋼管
                                XmlMod.SetMembIndex(str, shape_index, shape_list, i2, i1, datf2)
                                'i2:種類, i1:番号
                                dati(0) = skid(i2)
                                ' The section kind passes through skid so that dati(0) matches
                                ' DoCalc's codes. i1 becomes the catalogue number, which DoCalc
                                ' requires to be non-zero for listed H sections.
                                dati(1) = i1
                            Case "柱頭M"
                                datf1(4) = RCS8.StrToFloat(str)
                            Case "柱脚M"
                                datf1(5) = RCS8.StrToFloat(str)
                        End Select
                    Case Xml.XmlNodeType.EndElement
                        If reader.Name = "Record" Then
                            res = 1
                            Exit While
                        End If
                End Select
            End While
        Catch
            ' Any exception returns 0 and leaves in place whatever fields were already read.
            Return 0
        End Try
        Return res

    End Function

End Module
