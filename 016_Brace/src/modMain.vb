''' <summary>
''' Starts the program only when SetUserInfo accepts the two job IDs, and keeps the whole
''' brace-connection calculation in shared module arrays. dati holds integer inputs, datf holds
''' factors and section dimensions, and resf holds results. DoCalc checks dati and datf, looks up
''' the section through GetShapeData, and fills resf with one required strength, six part strengths
''' and the intermediate areas and lengths. PrintData and WriteXml only format the values already in
''' resf, datf and dati, so they show current numbers only after a successful DoCalc. ReadXml
''' rebuilds title, dati and datf from a saved record.
''' </summary>
Module modMain
    <STAThread()>
    Sub Main()
        ' If SetUserInfo returns False, the sub exits before visual styles are set or any form is
        ' created.
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If

        ' Visual styles are enabled before frmMain is constructed, so its controls are created
        ' with them.
        Application.EnableVisualStyles()

        Application.Run(New frmMain())
    End Sub

    Public Const JOB_NAME = "ブレース接合部の設計"
    Public Const JOB_ID1 = 2
    Public Const JOB_ID2 = 16

    ''' <summary>
    ''' These are upper bounds, not counts, so datf has 10 slots, dati has 30 and resf has 25.
    ''' </summary>
    Public Const A_DATF = 9
    Public Const A_DATI = 29
    Public Const A_RESF = 24
    ''' <summary>
    ''' stl_c and stl_f are parallel and share an index, but DoCalc reads only stl_f(0) and
    ''' stl_f(2).
    ''' </summary>
    Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", "SA440", "BCP235", "BCP325", "BCR295"}
    Public stl_f() As Double = {235.0#, 235.0#, 325.0#, 325.0#, 355.0#, 440.0#, 235.0#, 325.0#, 295.0#}
    Public stl_40() As Double = {215.0#, 215.0#, 295.0#, 295.0#, 335.0#, 440.0#, 235.0#, 325.0#, 295.0#}
    Public bolt_si() As Double = {70.0#, 120.0#, 150.0#, 160.0#, 800.0#, 1000.0#, 1100.0#}
    ''' <summary>
    ''' blt_c and blt_r share the index dati(10): blt_c gives the printed label and blt_r gives the
    ''' diameter xr used in DoCalc.
    ''' </summary>
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    Public blt_r() As Double = {12.0#, 16.0#, 20.0#, 22.0#, 24.0#}
    ''' <summary>
    ''' Indexed by dati(13), which DoCalc also uses to pick 800, 1000 or 1100 as the bolt strength;
    ''' ReadXml maps the saved text back to an index.
    ''' </summary>
    Public htb_c() As String = {"F8T", "F10T", "F11T"}
    ''' <summary>
    ''' datf(0) is the factor on the required strength and must be at least 0.99; datf(1) is added
    ''' to the bolt diameter for the hole width; datf(2..6) receive the section dimensions from
    ''' GetShapeData.
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' dati(0..7) are the gusset thickness, weld lengths L1 and L2, bolt count, pitch, be, ge and
    ''' fillet size; 8 is the member kind 0..3, 9 the section item, 10 the bolt size, 11 the row
    ''' count minus one, 12 the steel class, 13 the bolt material, 14 the shear-plane flag, 15 the
    ''' user-shape flag and 16..25 the copied user data.
    ''' </summary>
    Public dati(A_DATI) As Integer

    ''' <summary>
    ''' resf(0) is the required strength, resf(1..6) are the part strengths checked against it, and
    ''' resf(7..17) keep the intermediate values for printing and XML.
    ''' </summary>
    Public resf(A_RESF) As Double
    Public title As String

    ''' <summary>
    ''' Returns 1 on success; on failure returns 0 with err_num set to the first failing check, 1 to
    ''' 5, and resf left all zero.
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim tm(4) As Double, a1(7) As Double
        Dim xbt As Double, Aj As Double
        Dim sgm_y As Double, sz As Double, n2 As Integer
        Dim hk As Integer

        DoCalc = 0
        err_num = 0

        For i = 0 To A_RESF
            resf(i) = 0.0#
        Next

        ' The checks run in a fixed order: section item, then thickness and weld lengths, bolt
        ' count, pitch and end distances, and finally the factor.
        If dati(9) = 0 Then
            err_num = 1
            Exit Function
        End If

        If dati(0) = 0 Or dati(1) = 0 Or dati(2) = 0 Then
            err_num = 2
            Exit Function
        End If

        If dati(3) = 0 Then
            err_num = 3
            Exit Function
        End If

        If dati(4) = 0 Or dati(5) = 0 Or dati(6) = 0 Then
            err_num = 4
            Exit Function
        End If

        If datf(0) < 0.99 Then
            err_num = 5
            Exit Function
        End If

        ' ShapeGroup turns the member kind into the group GetShapeData expects; tm receives the
        ' dimensions that are copied into datf(2..6), and a1(0) becomes the gross area.
        GetShapeData(ShapeGroup(dati(8)), dati(9), tm, a1, user_shape_list, 0.0#)

        For i = 0 To 4
            datf(2 + i) = tm(i)
        Next

        ' Class 0 uses stl_f(0), 235, with sz 400; any other value uses stl_f(2), 325, with sz
        ' 490.
        If dati(12) = 0 Then
            sgm_y = stl_f(0)
            sz = 400.0#
        Else
            sgm_y = stl_f(2)
            sz = 490.0#
        End If

        hk = dati(3)
        ' n2 is 1 for single members (kinds 0 and 2) and 2 for doubled members (kinds 1 and 3);
        ' for example, kind 3 gives 3 Mod 2 + 1 = 2.
        n2 = dati(8) Mod 2 + 1

        Dim t = tm(1), d = tm(2)  'd = d1
        Dim d2 As Double

        ' For angles d2 equals d, while channels use twice tm(3).
        If dati(8) < 2 Then d2 = tm(2) Else d2 = tm(3) * 2

        ' a1(0) is scaled by 100, so 10.0 gives xbt = 1000. The next statement sets resf(0) =
        ' datf(0)·n2·xbt·sgm_y/1000; with 1.2, 2, 1000 and 235 this is 564.
        xbt = 100.0# * a1(0)

        'Rectangle Area
        resf(0) = datf(0) * n2 * xbt * sgm_y / 1000.0#

        'fracture strength
        'net area '
        Dim S1 As Double
        ' The case is the number of bolts per row, found by integer division: 6 bolts in 2 rows
        ' gives 3, so S1 = 0.5·t. If there are fewer bolts than rows, the result is 0 and the Case
        ' Else branch applies.
        Select Case dati(3) \ (dati(11) + 1)
            Case 1
                S1 = t - d
            Case 2
                S1 = 0.7 * t
            Case 3
                S1 = 0.5 * t
            Case 4
                If dati(8) < 2 Then
                    S1 = 0.33 * t
                Else
                    S1 = 0.25 * t
                End If
            Case Else
                If dati(8) < 2 Then
                    S1 = 0.25 * t
                Else
                    S1 = 0.2 * t
                End If
        End Select

        Dim xr = blt_r(dati(10))
        Dim sd As Double
        ' sd is the total hole width across the rows: M20 with datf(1)=2 in one row gives 1·(20+2)
        ' = 22.
        sd = (dati(11) + 1) * (xr + datf(1))       'Dhl + δ
        ' Net area, for example with n2=1, xbt=1000, sd=22, d=d2=10 and S1=50: 1000−220−500 = 280,
        ' which gives resf(1) = 280·400/1000 = 112.
        Aj = n2 * (xbt - sd * d - S1 * d2)
        resf(1) = Aj * sz / 1000.0#

        '２）接合部ボルト
        Dim Ar As Double
        ' Bolt shank area summed over bolts and members: 4 M20 bolts with n2=1 give 4·π·400/4 ≈
        ' 1256.6.
        Ar = hk * n2 * Math.PI * xr * xr / 4
        ' Flag value 1 keeps 75 % of the area; any other value leaves it unchanged.
        If dati(14) = 1 Then  '一面の場合２面の75％
            Ar = 0.75 * Ar
        End If

        If dati(13) = 0 Then
            resf(2) = 800.0#
        ElseIf dati(13) = 1 Then
            resf(2) = 1000.0#
        Else
            resf(2) = 1100.0#
        End If

        resf(2) = 0.75 * Ar * resf(2) / 1000.0#

        '3)ボルトのはしあき
        'be   [ブレース側ボルトのはしあき
        Dim b0 As Double
        ' Brace-side end area is bolts × be × d × n2, so doubled members count twice.
        b0 = hk * dati(5) * d * n2
        resf(3) = b0 * sz / 1000.0#

        'ge[--ガゼット側ボルトのはしあき
        Dim c2 As Double
        ' Gusset-side end area uses the plate thickness dati(0) and has no n2 factor.
        c2 = hk * dati(6) * dati(0)
        resf(4) = c2 * sz / 1000.0#

        '4)ガゼットプレート
        'l1(mm)
        Dim l1 As Double
        'A2
        Dim A2 As Double
        ' For a single row, l1 spans all pitches: 4 bolts at 60 gives 180, and A2 = (2·180/1.73205
        ' − 22)·9 ≈ 1672. With several rows, l1 uses half the bolt count and one extra pitch is
        ' added.
        If dati(11) = 0 Then
            l1 = dati(4) * (hk - 1)
            A2 = (2 * l1 / 1.73205 - sd) * dati(0)
        Else
            l1 = dati(4) * (hk \ 2 - 1)
            A2 = (2 * l1 / 1.73205 + dati(4) - sd) * dati(0)
        End If
        resf(5) = A2 * sz / 1000.0#

        'L(-le)
        Dim le As Double
        ' Effective weld length subtracts twice the fillet size from L1+L2; resf(6) then divides
        ' by 1.73205 as well as 1000.
        le = dati(1) + dati(2) - 2 * dati(7)

        'Ae
        Dim Ae As Double
        Ae = 1.4 * dati(7) * le
        resf(6) = Ae * sz / 1.73205 / 1000.0#

        ' These values are saved only for display and XML; neither PrintData nor WriteXml
        ' recomputes them.
        resf(7) = xbt
        resf(8) = S1
        resf(9) = Aj
        resf(10) = Ar
        resf(11) = b0
        resf(12) = c2
        resf(13) = l1
        resf(14) = A2
        resf(15) = le
        resf(16) = Ae

        resf(17) = sgm_y

        'ユーザーデータへの対応
        dati(15) = 0
        ' Item numbers above the built-in list size for the group (NUM_W_LIST2 for group 3,
        ' NUM_L_LIST2 for group 5) mark a user shape.
        Select Case ShapeGroup(dati(8))
            Case 3
                If dati(9) > NUM_W_LIST2 Then dati(15) = 1
            Case 5
                If dati(9) > NUM_L_LIST2 Then dati(15) = 1
        End Select

        If dati(15) > 0 Then
            ' Only the first row whose column 10 equals dati(9) is copied; if none matches,
            ' dati(16..25) keep their earlier contents.
            For i = 0 To TotalUserShape - 1
                If user_shape_list(i, 10) = dati(9) Then
                    For j = 0 To 9
                        ' Indices 0 to 9 go to dati(16..25). This stays inside dati's bound of 29.
                        dati(16 + j) = user_shape_list(i, j)
                    Next
                    Exit For
                End If
            Next
        End If

        DoCalc = 1

    End Function

    ''' <summary>
    ''' Lays out one page: title and frame, member, bolt and gusset descriptions, the required
    ''' strength, then five strength rows. Each row is compared with resf(0) using the results of
    ''' the last DoCalc.
    ''' </summary>
    Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim tm(4) As Double, a1(7) As Double                 'テンポラリデータ

        Dim fmsz As System.Drawing.Font
        Dim strng As String
        fmsz = New Font(pr_font_name, CSng(pr_font_size1))
        pr_scale_x = 1.0#
        pr_scale_y = 1.0#

        PrintTitle(g, title, 0)
        PrintBox(g, 0.0#, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        ' Kinds 0..2 get their own prefixes, and every other value prints as a doubled channel.
        Select Case dati(8)
            Case 0  'l-
                strng = "L-"
            Case 1  '2l-
                strng = "2L-"
            Case 2  ' c line
                strng = "[-"
            Case Else   '2[-
                strng = "2[-"
        End Select

        For i = 0 To 4
            tm(i) = datf(2 + i)
        Next
        ' Angles show three dimensions and channels show four, matching the d2 choice in DoCalc.
        If dati(8) < 2 Then
            strng = strng & FloatToStr(tm(0), 0) & "x" & FloatToStr(tm(1), 0)
            strng = strng & "x" & FloatToStr(tm(2), 0)
        Else
            strng = strng & FloatToStr(tm(0), 0) & "x" & FloatToStr(tm(1), 0) & "x" & FloatToStr(tm(2), 0) & "x" & FloatToStr(tm(3), 0)
        End If

        strng = strng & " ( "
        If dati(12) = 0 Then strng = strng & "400N級" Else strng = strng & "490N級"

        strng = strng & ", F = " & resf(17).ToString("####0") & "N/mm2 )"

        Print_1(g, fmsz, 1, 2, "ブレース断面 " & strng)

        ' Str puts a leading space before non-negative numbers, which separates the count from the
        ' label.
        strng = Str(dati(3)) & "-" & blt_c(dati(10))
        strng = strng & " ( " & htb_c(dati(13)) & " )"
        Print_1(g, fmsz, 2, 2, "接合部のボルト " & strng & Str(dati(11) + 1) & "列" & ", ボルトピッチ " & dati(4) & "mm")

        Print_1(g, fmsz, 3, 2, "ガセットプレートの形状")
        strng = "厚さ t = " & dati(0) & "mm"
        strng = strng & ", 溶接長 L1 = " & dati(1) & "mm, L2 = " & dati(2) & "mm"
        strng = strng & ", 隅肉サイズ s = " & dati(7) & "mm"
        Print_1(g, fmsz, 4, 2, strng)

        '*** Print Result
        Const n1 = 26

        Const str1 = "2.接合部ボルト"
        Const str2 = "3.ボルトのはしあき部"

        Dim str3 As String, str4 As String, strng3 As String, str_a As String
        ' The rounded required strength is formatted once, and the " > " and " < " suffixes are
        ' reused by every check below.
        str3 = resf(0).ToString("######0")
        strng3 = " > " & str3
        str4 = " < " & str3

        strng = datf(0).ToString("##0.00") & " Ag･F = " & str3 & "kN"
        strng = strng & " ( Ag = " & resf(7).ToString("######0") & "mm2 )"

        Print_1(g, fmsz, 5, 2, "必要強度  " & strng)

        '各部の強度チェック
        Print_1(g, fmsz, 6, 2, "各部の破断強度 Aj･σu")

        'ブレース端部
        str_a = Form_60(resf(1), 0) & "kN"
        ' The comparison is strict, so a strength equal to the requirement prints with " < ".
        If resf(1) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If

        strng = strng & " ( A1 = " & resf(9).ToString("######0") & "mm2 )"

        Print_2(g, fmsz, 7, 4, "1.ブレース端部", n1, strng)

        str_a = Form_60(resf(2), 0) & "kN"
        If resf(2) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If

        strng = strng & " ( A2 = " & resf(10).ToString("######0") & "mm2 )"
        Print_2(g, fmsz, 8, 4, str1, n1, strng)

        '３）ボルトのはしあき部
        Print_1(g, fmsz, 9, 4, "3.ボルトのはしあき部")

        Const ns1 = 6

        'be   [ブレース側ボルトのはしあき
        str_a = Form_60(resf(3), 0) & "kN"
        If resf(3) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If

        strng = strng & " ( be = " & dati(5) & "mm"
        strng = strng & ", 1A3 = " & resf(11).ToString("######0") & "mm2 )"
        Print_2(g, fmsz, 10, ns1, "ブレース側", n1, strng)

        'ge[--ガゼット側ボルトのはしあき
        str_a = Form_60(resf(4), 0) & "kN"
        If resf(4) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If

        strng = strng & " ( ge = " & dati(6) & "mm"
        strng = strng & ", 2A3 = " & resf(12).ToString("######0") & "mm2 )"

        Print_2(g, fmsz, 11, ns1, "ガセットプレート側", n1, strng)


        '4)ガゼットプレート
        'l1(mm)
        str_a = Form_60(resf(5), 0) & "kN"
        If resf(5) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If
        strng = strng & " ( l1 = " & resf(13).ToString("######0") & "mm"
        strng = strng & ", A4 = " & resf(14).ToString("######0") & "mm2 )"

        Print_2(g, fmsz, 12, 4, "4.ガセットプレート", n1, strng)

        '5)溶接部
        'L(-le)
        str_a = Form_60(resf(6), 0) & "kN"
        If resf(6) > resf(0) Then
            strng = str_a & strng3
        Else
            strng = str_a & str4
        End If
        strng = strng & " ( le = " & resf(15).ToString("######0") & "mm"
        strng = strng & ", A5 = " & resf(16).ToString("######0") & "mm2 )"

        Print_2(g, fmsz, 13, 4, "5.溶接部", n1, strng)
        ' The font is created for each call and released here after the last row is drawn.
        fmsz.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the same data as PrintData as XML elements. Index values such as bolt size and
    ''' material go into ID attributes, and each strength element gets Status 1 only when it is
    ''' strictly greater than resf(0).
    ''' </summary>
    Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim tm(4) As Single, a1(7) As Single        'テンポラリデータ
        Dim strng As String

        PutElement(sw, "Name", "", title, 1, 0)

        Select Case dati(8)
            Case 0  'l-
                strng = "L-"
            Case 1  '2l-
                strng = "2L-"
            Case 2  ' c line
                strng = "[-"
            Case Else   '2[-
                strng = "2[-"
        End Select

        For i = 0 To 4
            tm(i) = datf(2 + i)
        Next
        If dati(8) < 2 Then
            strng = strng & FloatToStr(tm(0), 0) & "x" & FloatToStr(tm(1), 0)
            strng = strng & "x" & FloatToStr(tm(2), 0)
        Else
            strng = strng & FloatToStr(tm(0), 0) & "x" & FloatToStr(tm(1), 0) & "x" & FloatToStr(tm(2), 0) & "x" & FloatToStr(tm(3), 0)
        End If
        ' ReadXml rebuilds dati(8) and dati(9) from this text through SetMembIndex, not from the
        ' ID attribute.
        PutElement(sw, "部材", MakeStrProp("ID", dati(8)), strng, 1, 0)

        If dati(12) = 0 Then
            strng = "400N級"
        Else
            strng = "490N級"
        End If
        PutElement(sw, "鋼材種別", MakeStrProp("ID", dati(12)), strng, 1, 0)

        PutTagOpen(sw, "ボルト", "", 1)
        ' The row count is written as dati(11)+1, and ReadXml subtracts 1 to restore it.
        strng = MakeStrProp("列数", dati(11) + 1)
        strng = strng & MakeStrProp("せん断面", dati(14))
        PutElement(sw, "本数", strng, dati(3), 2, 0)
        strng = MakeStrProp("ID", dati(10))
        PutElement(sw, "径", strng, blt_c(dati(10)), 2, 0)
        strng = MakeStrProp("ID", dati(13))
        PutElement(sw, "材料", strng, htb_c(dati(13)), 2, 0)

        PutElement(sw, "p", "", dati(4), 2, 0)
        PutElement(sw, "be", "", dati(5), 2, 0)
        PutElement(sw, "ge", "", dati(6), 2, 0)
        PutTagClose(sw, "ボルト", 1)

        PutTagOpen(sw, "ガセットプレート", "", 1)
        PutElement(sw, "t", "", dati(0), 2, 0)
        PutElement(sw, "L1", "", dati(1), 2, 0)
        PutElement(sw, "L2", "", dati(2), 2, 0)
        PutElement(sw, "S", "", dati(7), 2, 0)
        PutTagClose(sw, "ガセットプレート", 1)

        PutElement(sw, "Ag", "", resf(7).ToString("#####0"), 1, 0)

        ' Keeps datf(0) to two decimals, so a reloaded factor may differ slightly from the one
        ' used.
        strng = MakeStrProp("安全率", Format(datf(0), "##0.00"))
        PutElement(sw, "必要強度", strng, resf(0).ToString("#####0"), 1, 0)

        '強度チェック
        Dim st As Integer
        PutTagOpen(sw, "破断強度", "", 1)
        ' Status uses the same strict comparison as the " > " or " < " marks in PrintData.
        If resf(1) > resf(0) Then
            st = 1
        Else
            st = 0
        End If
        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("A1", resf(9).ToString("#####0"))
        PutElement(sw, "ブレース端部", strng, resf(1).ToString("#####0"), 2, 0)

        If resf(2) > resf(0) Then
            st = 1
        Else
            st = 0
        End If

        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("A2", resf(10).ToString("#####0"))
        PutElement(sw, "接合部ボルト", strng, resf(2).ToString("#####0"), 2, 0)

        'ボルトのはしあき部
        'be   [ブレース側ボルトのはしあき
        If resf(3) > resf(0) Then
            st = 1
        Else
            st = 0
        End If

        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("A31", resf(11).ToString("#####0"))
        PutElement(sw, "ボルトのはしあき部-ブレース側", strng, resf(3).ToString("#####0"), 2, 0)

        'ge[--ガゼット側ボルトのはしあき
        If resf(4) > resf(0) Then
            st = 1
        Else
            st = 0
        End If

        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("A32", resf(12).ToString("#####0"))
        PutElement(sw, "ボルトのはしあき部-ガセットプレート側", strng, resf(4).ToString("#####0"), 2, 0)



        'l1(mm)
        If resf(5) > resf(0) Then
            st = 1
        Else
            st = 0
        End If
        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("l1", resf(13).ToString("#####0"))
        strng = strng & MakeStrProp("A4", resf(14).ToString("#####0"))

        PutElement(sw, "ガセットプレート", strng, resf(5).ToString("#####0"), 2, 0)

        If resf(6) > resf(0) Then
            st = 1
        Else
            st = 0
        End If
        strng = MakeStrProp("Status", st)
        strng = strng & MakeStrProp("le", resf(15).ToString("#####0"))
        strng = strng & MakeStrProp("A5", resf(16).ToString("#####0"))
        PutElement(sw, "溶接部", strng, resf(6).ToString("#####0"), 2, 0)

        PutTagClose(sw, "破断強度", 1)
    End Sub

    ''' <summary>
    ''' Streams the record, remembering the last element name in tag1 so that the next Text node is
    ''' stored in the right field; attributes are read on the Element node itself. Returns 1 at the
    ''' end of "Record", 0 on any exception, and also 0 if the stream ends first.
    ''' </summary>
    Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Const n_scp = 15
        ' Maps the ID from SetMembIndex to the member kind: ID 4 gives 2, ID 8 gives 3, ID 10
        ' gives 1, and all other IDs give 0.
        Dim scp_tbl() As Integer = {0, 0, 0, 0, 2, 0, 0, 0, 3, 0, 1, 0, 0, 0, 0, 0}

        Dim tm(7) As Double
        Dim itm, oden_id As Integer
        Dim s1 As String

        Dim tag1 As String = ""
        Try
            While reader.Read()
                Select Case reader.NodeType
                    Case System.Xml.XmlNodeType.Element
                        tag1 = reader.Name
                        Select Case tag1
                            Case "鋼材種別"
                                dati(12) = GetIntAttr(reader, "ID")
                            ' "本数" is handled in both places: its attributes give the row count
                            ' and shear-plane flag, and its text gives the bolt count.
                            Case "本数"
                                dati(11) = GetIntAttr(reader, "列数") - 1
                                dati(14) = GetIntAttr(reader, "せん断面")
                            Case "径"
                                dati(10) = GetIntAttr(reader, "ID")
                            Case "必要強度"
                                datf(0) = GetFloatAttr(reader, "安全率")
                        End Select

                    Case System.Xml.XmlNodeType.Text
                        s1 = reader.Value
                        Select Case tag1
                            Case "Name"
                                title = s1
                            Case "部材"
                                SetMembIndex(s1, shape_index, shape_list, oden_id, itm, tm)
                                dati(8) = scp_tbl(oden_id)
                                dati(9) = itm
                            Case "本数"
                                dati(3) = StrToInt(s1)
                            Case "材料"
                                dati(13) = GetListIndex(s1, htb_c, 2)
                            Case "p"
                                dati(4) = StrToInt(s1)
                            Case "be"
                                dati(5) = StrToInt(s1)
                            Case "ge"
                                dati(6) = StrToInt(s1)
                            Case "t"
                                dati(0) = StrToInt(s1)
                            Case "L1"
                                dati(1) = StrToInt(s1)
                            Case "L2"
                                dati(2) = StrToInt(s1)
                            Case "S"
                                dati(7) = StrToInt(s1)
                        End Select
                    Case System.Xml.XmlNodeType.EndElement
                        ' The loop stops at the end of Record, so any data after it is left
                        ' unread.
                        If reader.Name = "Record" Then
                            ReadXml = 1
                            Exit Function
                        End If
                End Select
            End While
        Catch
            ' Fields assigned before the exception keep their new values.
            ReadXml = 0
            Exit Function

        End Try
    End Function

    ''' <summary>
    ''' Starts at -1 until DoCalc first runs.
    ''' </summary>
    Public err_num As Integer = -1

    'GAS-BABE
    Public shape_list(MAX_SHAPE_LIST, 4) As Double
    ''' <summary>
    ''' Column 10 holds the item number matched against dati(9), and columns 0..9 are copied into
    ''' dati(16..25).
    ''' </summary>
    Public user_shape_list(MAX_USER_SHAPE, 10) As Integer

    ''' <summary>
    ''' Passed with shape_list to SetMembIndex when a member name is read back from XML.
    ''' </summary>
    Public shape_index(6, 2) As Integer
    ''' <summary>
    ''' Kinds 0 and 1 map to group 5 and kinds 2 and 3 to group 3; DoCalc uses the group both for
    ''' GetShapeData and to choose which list limit marks a user shape.
    ''' </summary>
    Public ShapeGroup() As Integer = {5, 5, 3, 3}
End Module
