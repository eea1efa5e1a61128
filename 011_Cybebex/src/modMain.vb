''' <summary>
''' Computes the load terms for a simply supported beam (CL, CR, M0, QL, QR) or a cantilever (M, Q).
''' These come from up to five catalogued loads plus the beam's self-weight. For the beam it also
''' computes moment and E·I·y deflection curves, sampled every 0.01 m. Input and output pass through
''' the module arrays: ReadXml (or another caller) fills datf1, datf2, dati1, dati2 and dat_name,
''' DoCalc checks them and fills resf, and PrintData and WriteXml render resf with the inputs.
''' Deflection is built by superposition: CalcDivDisp breaks each load type into point loads, linear
''' segments and triangles, _dtyp_00 slices distributed parts into 0.01 m point loads, and _dtyp_50
''' adds each point load's closed-form curve into a shared array.
''' </summary>
Module modMain

    Public Const JOB_NAME = "荷重項の計算" ' Job
    Public Const JOB_ID1 = 1
    Public Const JOB_ID2 = 15 ' Job ID
    ''' <summary>
    ''' Used as the upper bound of the per-load arrays, so there are five load slots, indices 0 to
    ''' 4.
    ''' </summary>
    Public Const MAX_LOAD = 4
    ''' <summary>
    ''' Highest load ID that ReadCybebexData accepts, and the upper bound of cybebex_list.
    ''' </summary>
    Public Const MAX_CYBEBEX_TYPE = 20
    Public Const MAX_CYBEBEX_NORMAL = 16

    Public Const A_DATF1 = MAX_LOAD
    Public Const A_DATF2 = 4
    Public Const A_DATI1 = MAX_CYBEBEX_NORMAL
    Public Const A_RESF = 9

    Public title As String

    Private Const TAG_LOAD = "Load"
    Private Const TAG_LOAD_NAME = "LoadName"
    Private Const TAG_PARAMETER = "Parameter"
    Private Const TAG_VAL = "Val"
    Private Const TAG_VAL_NAME = "Name"

    ''' <summary>
    ''' Index 0 is the span or overhang length in m and 1 the self-weight in kN/m. Indices 2 and 3
    ''' are the left and right end moments, used only for deflection.
    ''' </summary>
    Public datf1(A_DATF1) As Double
    ''' <summary>
    ''' datf2(j, 0..4) holds the five parameters of load slot j; the calculations receive them as
    ''' entries 1..5 behind the length at entry 0.
    ''' </summary>
    Public datf2(A_DATF1, A_DATF2) As Double
    ''' <summary>
    ''' Index 5 is the support status (0 simple beam, 1 cantilever) and index 7 is passed to
    ''' CalcCybebex. Indices 8 to 12 are the load type IDs of the five slots, where 0 means empty.
    ''' ReadXml stores cybebex_list values in indices 0 to 4.
    ''' </summary>
    Public dati1(A_DATI1) As Integer
    ''' <summary>
    ''' A value of 1 means the load acts on both sides, so DoCalc doubles its forces and curves.
    ''' </summary>
    Public dati2(A_DATF1) As Integer
    Public dat_name(A_DATF1) As String
    ''' <summary>
    ''' Indices 0 to 4 are CL, CR, M0, QL, QR (a cantilever uses 0 as M and 3 as Q). Index 5 is the
    ''' peak moment and 6 its position in m. Index 7 is E·I·y at midspan, 8 the peak E·I·y and 9 its
    ''' position.
    ''' </summary>
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' -1 until DoCalc runs, then 0 on success. 1 means the length is under 0.001, 2 means there
    ''' are no loads and no self-weight, and 3 means a load type does not fit the support status.
    ''' </summary>
    Public err_num As Integer = -1

    ''' <summary>
    ''' One row per load ID. Column 0 is the number of parameters, and columns 1 onward index into
    ''' dis_inp1 and dis_inp2 for each parameter.
    ''' </summary>
    Public load_def(21, 5) As Integer
    ''' <summary>
    ''' Parameter names, written as the Name attribute of each Val element; the name "n" makes
    ''' WriteCybebexData format the value as a whole number.
    ''' </summary>
    Public dis_inp1(10) As String
    Public dis_inp2(10) As String
    ''' <summary>
    ''' Maps a load ID to the value that ReadCybebexData returns as nLoad.
    ''' </summary>
    Public cybebex_list(MAX_CYBEBEX_TYPE) As Integer

    ''' <summary>
    ''' Ends without showing frmMain when SetUserInfo with JOB_ID2 returns False.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        If Not SetUserInfo(1, JOB_ID2) Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' Returns 1 after filling resf, or 0 with err_num set and resf left as it was. In dm1, dm2,
    ''' dm3 and dw, index i stands for x = 0.01·i m from the left support.
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim parf(5), w, awl, bwl As Double
        Dim m_l(5) As Double
        Dim ret, st1, i, j, k, pntr, j_end As Integer
        Dim dm1(), dm2(), dm3(), dw(), m_max, m_min As Double

        DoCalc = 0
        err_num = 0

        If datf1(0) < 0.001 Then
            err_num = 1
        Else

            ' k counts the used slots. A beam accepts only types 1 to 16 and a cantilever only
            ' types above 16; any mismatch sets k to -1 and stops the scan.
            k = 0
            For i = 0 To 4
                j = dati1(8 + i)
                If j > 0 Then
                    k = k + 1
                    If dati1(5) = 0 And j > 16 Then
                        k = -1
                        Exit For
                    ElseIf dati1(5) = 1 And j <= 16 Then
                        k = -1
                        Exit For
                    End If
                End If
            Next i
            ' Error 2 is set only when there is no load and the self-weight is below 0.001; a
            ' length error (1) skips both checks.
            If k = 0 And datf1(1) < 0.001 Then
                err_num = 2
            ElseIf k = -1 Then
                err_num = 3
            End If

        End If

        If err_num <= 0 Then

            For i = 0 To A_RESF
                resf(i) = 0
            Next i

            ' One station per 0.01 m after x = 0. For L = 6.00 this gives 600 - 1 = 599, so
            ' stations i = 1..599 cover x = 0.01..5.99.
            pntr = CInt(100 * datf1(0)) - 1
            w = datf1(0) / pntr
            ReDim dm1(pntr), dm2(pntr), dw(pntr), dm3(pntr)
            For i = 0 To pntr
                dm1(i) = 0
                dw(i) = 0
            Next i
            j_end = 0
            ' Curves are made only for a simple beam with pntr above 10 (about 0.12 m or longer);
            ' otherwise resf(5..9) stay 0.
            If pntr > 10 And dati1(5) = 0 Then j_end = 1

            For j = 0 To 4

                k = dati1(8 + j)
                If k > 0 Then
                    ' m_l holds the length followed by the slot's five parameters, the layout that
                    ' CalcCybebex, CalcDivMoment and CalcDivDisp read.
                    m_l(0) = datf1(0)
                    For i = 0 To 4
                        m_l(i + 1) = datf2(j, i)
                    Next i
                    ' parf(1..5) come back as this load's terms and are added into resf(0..4)
                    ' below.
                    CalcCybebex(k, 0, dati1(7), m_l, parf)
                    If dati2(j) = 1 Then
                        For i = 1 To 5
                            parf(i) = 2.0 * parf(i)
                        Next i
                    End If
                    If dati1(5) = 0 Then
                        For i = 0 To 4
                            resf(i) = resf(i) + parf(i + 1)
                        Next i
                    Else
                        resf(0) = resf(0) + parf(1)
                        resf(3) = resf(3) + parf(4)
                    End If

                    '--たわみ
                    If j_end > 0 Then
                        ' dm2 and dm3 are per-load scratch buffers, cleared each time because
                        ' CalcDivMoment and CalcDivDisp add into them; dm1 and dw hold the running
                        ' totals.
                        For i = 0 To pntr
                            dm2(i) = 0
                        Next i
                        CalcDivMoment(k, m_l, pntr, dm2)
                        If dati2(j) = 1 Then
                            For i = 0 To pntr
                                dm2(i) = 2.0 * dm2(i)
                            Next i
                        End If
                        For i = 0 To pntr
                            dm1(i) = dm1(i) + dm2(i)
                        Next i

                        For i = 0 To pntr
                            dm3(i) = 0
                        Next
                        CalcDivDisp(k, m_l, pntr, dm3)
                        If dati2(j) = 1 Then
                            For i = 0 To pntr
                                dm3(i) = 2.0 * dm3(i)
                            Next i
                        End If
                        For i = 0 To pntr
                            dw(i) = dw(i) + dm3(i)
                        Next i
                    End If
                End If
            Next j

            If dati1(5) = 0 Then
                ' Self-weight w over span L gives CL = CR = wL²/12, M0 = 1.5·CL = wL²/8 and QL =
                ' QR = wL/2. For w = 2 kN/m and L = 6 m the terms are 6, 6, 9, 6 and 6.
                parf(1) = datf1(1) * datf1(0) * datf1(0) / 12.0
                parf(2) = parf(1) : parf(3) = 1.5 * parf(1)
                parf(4) = datf1(1) * datf1(0) / 2.0 : parf(5) = parf(4)
                For i = 0 To 4
                    resf(i) = resf(i) + parf(i + 1)
                Next i

                '---たわみ
                If j_end = 1 Then
                    ' Type 0 is a full-span uniform load with m_l(1) as its intensity. m_l(2..5)
                    ' still hold the last slot's values, but case 0 of CalcDivDisp reads only
                    ' m_l(0) and m_l(1).
                    m_l(0) = datf1(0) : m_l(1) = datf1(1)
                    For i = 0 To pntr
                        dm2(i) = 0
                    Next i
                    CalcDivMoment(0, m_l, pntr, dm2)
                    For i = 0 To pntr
                        dm1(i) = dm1(i) + dm2(i)
                    Next i

                    For i = 0 To pntr
                        dm3(i) = 0
                    Next
                    CalcDivDisp(0, m_l, pntr, dm3)
                    For i = 0 To pntr
                        dw(i) = dw(i) + dm3(i)
                    Next i

                    ' The end-moment curves for the left end (flag 0) and right end (flag 1) are
                    ' summed in dm3 and subtracted from dw. This happens only when their combined
                    ' size exceeds 0.01.
                    If Math.Abs(datf1(2)) + Math.Abs(datf1(3)) > 0.01 Then
                        For i = 0 To pntr : dm3(i) = 0 : Next
                        _dtyp_60(datf1(0), datf1(2), 0, pntr, dm3)
                        _dtyp_60(datf1(0), datf1(3), 1, pntr, dm3)
                        For i = 0 To pntr
                            dw(i) = dw(i) - dm3(i)
                        Next i
                    End If
                End If
            Else
                ' Cantilever self-weight gives M = wL²/2 and Q = wL; for w = 2 and L = 3 that is 9
                ' kN·m and 6 kN.
                resf(0) = resf(0) + datf1(1) * datf1(0) * datf1(0) / 2.0
                resf(3) = resf(3) + datf1(1) * datf1(0)
            End If

            ' Peaks are searched only when curves exist and resf(0) is not near zero. Values
            ' within ±0.001 are ignored; if no value passes, the index stays 0 and the position is
            ' 0, which PrintData treats as nothing to print.
            If j_end > 0 And Math.Abs(resf(0)) > 0.001 Then
                m_max = 0.001 : m_min = -m_max
                k = 0 : st1 = 0
                For i = 1 To pntr
                    If dm1(i) > m_max Then
                        m_max = dm1(i)
                        st1 = i
                    End If
                    If dm1(i) < m_min Then
                        m_min = dm1(i)
                        k = i
                    End If
                Next
                ' The larger magnitude wins, and a tie goes to the negative side. For a maximum of
                ' 40 at i = 300 and a minimum of -5, resf(5) = 40 and resf(6) = 3.00 m.
                If m_max > -m_min Then
                    resf(5) = m_max
                    resf(6) = 0.01 * st1
                Else
                    resf(5) = m_min
                    resf(6) = 0.01 * k
                End If

                m_max = 0.001 : m_min = -m_max
                k = 0 : st1 = 0
                ' This is the midspan station: L = 6 gives j = 300 (x = 3.00), and L = 5.55 gives
                ' CInt(277.5) = 278.
                j = CInt(100 * datf1(0) / 2.0)
                For i = 1 To pntr
                    If i = j Then resf(7) = dw(i)
                    If dw(i) > m_max Then
                        m_max = dw(i)
                        st1 = i
                    End If
                    If dw(i) < m_min Then
                        m_min = dw(i)
                        k = i
                    End If
                Next
                If m_max > -m_min Then
                    resf(8) = m_max
                    resf(9) = 0.01 * st1
                Else
                    resf(8) = m_min
                    resf(9) = 0.01 * k
                End If
            End If

            DoCalc = 1
        End If

    End Function

    ''' <summary>
    ''' Draws one report page onto g: the title and frame, the beam line, the load terms, the moment
    ''' and deflection lines, then a row of sketches, one per used load. It relies on the shared
    ''' print state (pr_*, chrx, line_h, cur_x, cur_y); cur_x and cur_y are put back before it
    ''' returns.
    ''' </summary>
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
        Dim p As Single
        Dim i, j, k, s, sep, sep_1, sep_2 As Integer
        Dim str(4), str2 As String
        Dim f_num, org_x, org_y As Integer
        Dim param(5) As Double

        Dim pr_font1 As New System.Drawing.Font(pr_font_name, pr_font_size1)
        Dim pr_font2 As New System.Drawing.Font(pr_font_name, pr_font_size2)

        pr_scale_x = 1 : pr_scale_y = 1 : pr_gap = pr_gap_def

        PrintTitle(g, title, 0)
        PrintBox(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        ' The length label depends on the support status: span length for a beam, overhang length
        ' for a cantilever.
        If dati1(5) = 0 Then
            str(0) = "スパン長 "
        Else
            str(0) = "出の長さ "
        End If
        str(0) = str(0) & "L = " & datf1(0).ToString("##0.00") & "m"
        ' The self-weight text is added only when the self-weight is above 0.001.
        If datf1(1) > 0.001 Then
            str(1) = ", 梁自重 " & datf1(1).ToString("##0.00") & "kN/m"
        Else
            str(1) = ""
        End If
        Print_1(g, pr_font1, 1, 2, str(0) & str(1))
        Print_1(g, pr_font1, 2, 2, "荷重一覧 (単位：m, kN, kN/m2)")

        For i = 0 To 4
            str(i) = resf(i).ToString("####0.0")
        Next i
        ' The first three terms are moments and the last two are shears, which sets the units
        ' appended.
        str(0) = str(0) & "kN･m" : str(1) = str(1) & "kN･m" : str(2) = str(2) & "kN･m"
        str(3) = str(3) & "kN" : str(4) = str(4) & "kN"
        ' Result lines start at row 9 or 12 depending on pr_cybebex_form. The moment and deflection
        ' lines follow at p+1 to p+3.
        If pr_cybebex_form = 0 Then p = 9 Else p = 12
        If dati1(5) = 0 Then
            Print_1(g, pr_font1, p, 2, "CL = " & str(0) & ", CR = " & str(1) & ", M0 = " & str(2) & ", QL = " & str(3) & ", QR = " & str(4))
        Else
            Print_1(g, pr_font1, p, 2, "M = " & str(0) & ", Q = " & str(3))
        End If

        '-----たわみ
        If resf(6) > 0.001 Then
            str(0) = "単純支持材に生じる曲げの最大値 " & resf(5).ToString("####0.0") & "kN･m"
            str(1) = " ( 発生位置 " & resf(6).ToString("##0.00") & "m )"
            Print_1(g, pr_font1, p + 1, 2, str(0) & str(1))
        End If
        ' The end-moment note appears under the same rule DoCalc uses to decide whether to apply
        ' them (a combined size above 0.01).
        If resf(9) > 0.001 Then
            str(0) = "たわみ量 E･I･y(kN･m3) の計算 "
            If Math.Abs(datf1(2)) + Math.Abs(datf1(3)) > 0.01 Then
                str(1) = "( 端部の曲げ戻し 左端：" & datf1(2).ToString("####0.0")
                str(1) = str(1) & ", 右端：" & datf1(3).ToString("####0.0") & "kN･m )"
            Else
                str(1) = ""
            End If
            Print_1(g, pr_font1, p + 2, 2, str(0) & str(1))
            str(0) = "中央部 " & GetEIy(resf(7))
            str(1) = ", 最大値 " & GetEIy(resf(8))
            str(1) = str(1) & " ( 発生位置 " & resf(9).ToString("##0.00") & "m )"
            Print_1(g, pr_font1, p + 3, 2, str(0) & str(1))
        End If

        f_num = 0
        For j = 0 To 4
            If dati1(8 + j) > 0 Then f_num = f_num + 1
        Next j
        ' Sketch spacing s and the sizes p and sep shrink as more loads are used: 160 for up to
        ' three, 130 for four, 100 for five.
        If f_num <= 3 Then
            s = 160 : p = 35 : sep = 70
        ElseIf f_num = 4 Then
            s = 130 : p = 25 : sep = 50
        Else
            s = 100 : p = 20 : sep = 40
        End If

        pr_gap = 0
        ' At s = 160 each sketch starts 23 character widths after the previous one; at s = 100 the
        ' gap is about 14.4.
        pr_scale_x = 23 * chrx / 160 : pr_scale_y = pr_scale_x

        sep_2 = pr_gap : pr_gap = 0

        ' The cursor is saved here and sketches start 4 characters right and 2 lines down from it.
        org_x = cur_x : org_y = cur_y
        cur_x = org_x + 4 * chrx : cur_y = org_y + 2 * line_h

        ' param has the same layout as m_l in DoCalc: the length, then the slot's five parameters.
        param(0) = datf1(0)
        f_num = 0
        For j = 0 To 4
            If dati1(8 + j) > 0 Then
                If f_num > 0 Then cur_x = cur_x + pr_scale_x * s
                f_num = f_num + 1
                For i = 0 To 4
                    param(i + 1) = datf2(j, i)
                Next
                PrintLoadShape(g, dati1(8 + j), param, sep, p, 90)
                ' Labels count only the used slots, so with slots 0 and 2 filled the labels read 1
                ' and 2.
                str(0) = f_num & "番目の荷重"
                If dati2(j) = 1 Then str(0) = str(0) & "（両側）"
                Print_0(g, pr_font2, 0, 20, str(0))
                Print_0(g, pr_font2, 0, 20 + chry, dat_name(j))
            End If
        Next

        cur_x = org_x : cur_y = org_y
        pr_gap = sep_2

        pr_font1.Dispose()
        pr_font2.Dispose()

    End Sub

    ''' <summary>
    ''' Writes, in order, the title, the span length with a Status attribute, the self-weight, and
    ''' CL to QR. Then it writes one Load element per used slot, numbered 1, 2, … without gaps.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        Dim prop_t As String
        Dim i, j, k As Integer

        Dim str As String
        Dim param(5) As Double

        '---	Title

        PutElement(sw, TAG_VAL_NAME, "", title, 1, 0)

        '--- Beam

        prop_t = MakeStrProp("Status", dati1(5))
        ' The Status attribute carries dati1(5); ReadXml restores the support status from it.
        PutElement(sw, "スパン長", prop_t, datf1(0).ToString("##0.00"), 1, 0)
        PutElement(sw, "梁自重", "", datf1(1).ToString("###0.0"), 1, 0)

        '--- Cybebex

        PutElement(sw, "CL", "", resf(0).ToString("#####0.0"), 1, 0)
        PutElement(sw, "CR", "", resf(1).ToString("#####0.0"), 1, 0)
        PutElement(sw, "M0", "", resf(2).ToString("#####0.0"), 1, 0)
        PutElement(sw, "QL", "", resf(3).ToString("#####0.0"), 1, 0)
        PutElement(sw, "QR", "", resf(4).ToString("#####0.0"), 1, 0)

        j = 0
        param(0) = datf1(0)
        For i = 0 To 4
            If dati1(8 + i) > 0 Then
                j = j + 1
                For k = 0 To 4
                    param(k + 1) = datf2(i, k)
                Next
                WriteCybebexData(sw, dati1(8 + i), param, dati2(i), dat_name(i), j, 1)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns 1 on reaching the closing Record tag, and 0 on an exception or when input runs out
    ''' first. str1 keeps the name of the last opened element, so each Text node goes to that
    ''' element. Elements not matched, such as CL, are passed over.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        Dim j, i, k As Integer
        Dim str1, str2 As String
        Dim param(5) As Double


        str1 = ""

        Try
            j = 0
            While reader.Read()
                If reader.NodeType = Xml.XmlNodeType.Element Then

                    str1 = reader.Name
                    Select Case str1

                        Case "スパン長"
                            dati1(5) = GetIntAttr(reader, "Status")
                        Case TAG_LOAD
                            If j <= 4 Then
                                ' ReadCybebexData reads through the closing Load tag, so this loop
                                ' resumes after it. dati1(j) receives the cybebex_list entry for the
                                ' load's ID.
                                ReadCybebexData(reader, dati1(j), dati1(8 + j), param, dati2(j), dat_name(j))
                                ' Only param(1..5) are kept, in datf2(j, 0..4); each Load element
                                ' fills the next slot, so a sixth one is ignored.
                                For i = 0 To 4
                                    datf2(j, i) = param(i + 1)
                                Next
                                j = j + 1
                            End If
                    End Select

                ElseIf reader.NodeType = Xml.XmlNodeType.Text Then

                    str2 = reader.Value
                    Select Case str1
                        Case TAG_VAL_NAME
                            title = str2
                        Case "スパン長"
                            datf1(0) = StrToFloat(str2)
                        Case "梁自重"
                            datf1(1) = StrToFloat(str2)
                    End Select

                ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then

                    If reader.Name = "Record" Then
                        Return 1
                    End If

                End If
            End While
        Catch
            Return 0
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Writes one Load element that holds a LoadName element (with ID and Status attributes) and
    ''' one Parameter/Val pair per parameter of this type. Each pair is named through load_def and
    ''' dis_inp1. Param(0) is not written; Param(1..count) are.
    ''' </summary>
    Public Sub WriteCybebexData(ByVal sw As System.IO.StreamWriter, ByVal nLoadIndex As Integer, ByVal Param() As Double, ByVal nBoth As Integer, ByVal strName As String, ByVal nID As Integer, ByVal nIndent As Integer)

        Dim i As Integer
        Dim prop_t, str As String

        ' Write LOAD attr
        prop_t = MakeStrProp("Num", nID)
        PutTagOpen(sw, TAG_LOAD, prop_t, nIndent)
        prop_t = MakeStrProp("ID", nLoadIndex)
        prop_t = prop_t & MakeStrProp("Status", nBoth)
        PutElement(sw, TAG_LOAD_NAME, prop_t, strName, nIndent + 1, 0)

        ' Cybebex/Parameters
        For i = 1 To load_def(nLoadIndex, 0)
            PutTagOpen(sw, TAG_PARAMETER, "", nIndent + 1)
            prop_t = MakeStrProp(TAG_VAL_NAME, dis_inp1(load_def(nLoadIndex, i)))
            ' A parameter named "n" is written as a whole number, one whose dis_inp2 entry is "m"
            ' with two decimals (3.456 becomes "3.46"), and any other with one decimal.
            If dis_inp1(load_def(nLoadIndex, i)) = "n" Then
                str = Param(i).ToString("####0")
            ElseIf dis_inp2(load_def(nLoadIndex, i)) = "m" Then
                str = Param(i).ToString("####0.00")
            Else
                str = Param(i).ToString("#####0.0")
            End If
            PutElement(sw, TAG_VAL, prop_t, str, nIndent + 2, 0)
            PutTagClose(sw, TAG_PARAMETER, nIndent + 1)
        Next

        PutTagClose(sw, TAG_LOAD, nIndent)


    End Sub

    ''' <summary>
    ''' Clears all outputs first, then reads until the closing Load tag. An ID of 0 or above
    ''' MAX_CYBEBEX_TYPE ends the read early with nLoad left at 0.
    ''' </summary>
    Public Sub ReadCybebexData(ByRef reader As System.Xml.XmlTextReader, ByRef nLoad As Integer, ByRef nLoadIndex As Integer, ByRef Param() As Double, ByRef nBoth As Integer, ByRef strName As String)
        Dim str1, str2 As String
        Dim i, j As Integer

        nLoad = 0
        nBoth = 0
        nLoadIndex = 0
        For i = 0 To 5 : Param(i) = 0.0 : Next
        str1 = "" : str2 = ""

        While reader.Read()
            If reader.NodeType = Xml.XmlNodeType.Element Then

                str1 = reader.Name
                Select Case str1

                    Case TAG_LOAD_NAME
                        ' Status is read before the ID check, so nBoth is set even when the read
                        ' ends early.
                        nLoadIndex = GetIntAttr(reader, "ID")
                        nBoth = GetIntAttr(reader, "Status")
                        If nLoadIndex = 0 Or nLoadIndex > MAX_CYBEBEX_TYPE Then nLoadIndex = 0 : Return
                        nLoad = cybebex_list(nLoadIndex)
                    Case TAG_VAL
                        ' j becomes the slot whose parameter name equals the Name attribute; an
                        ' unknown name leaves j at 0 and its value is dropped.
                        If nLoadIndex > 0 Then
                            str2 = GetStrAttr(reader, TAG_VAL_NAME)
                            j = 0
                            For i = 1 To load_def(nLoadIndex, 0)
                                If str2 = dis_inp1(load_def(nLoadIndex, i)) Then
                                    j = i : Exit For
                                End If
                            Next i
                        End If

                End Select

            ElseIf reader.NodeType = Xml.XmlNodeType.Text Then

                ' Text is assigned to the most recently opened element, so the name goes to
                ' strName and a value to Param(j).
                str2 = reader.Value
                Select Case str1
                    Case TAG_LOAD_NAME
                        strName = str2
                    Case TAG_VAL
                        If nLoadIndex > 0 And j > 0 Then
                            Param(j) = StrToFloat(str2)
                        End If
                End Select

            ElseIf reader.NodeType = Xml.XmlNodeType.EndElement Then
                If reader.Name = TAG_LOAD Then
                    Return
                ElseIf reader.Name = TAG_VAL Then
                    ' Resetting j at each closing Val stops later text from landing in the
                    ' previous slot.
                    j = 0
                End If
            End If
        End While

    End Sub

    ''' <summary>
    ''' Adds the E·I·y curve of one load type into dm, with parf laid out as the length followed by
    ''' five parameters. Type 0 is full-span self-weight and 1 to 16 are beam types; any other tp
    ''' adds nothing. Composite types add shapes one after another into the same array.
    ''' </summary>
    Private Sub CalcDivDisp(ByVal tp As Integer, ByVal parf() As Double, ByVal nd As Integer, ByRef dm As Double())
        Dim al, a, b, c, p1, p2, r1, r2, p, wp, rh1, rm1 As Double
        Dim i, j, k As Integer

        al = parf(0)
        a = parf(1) : b = parf(2) : c = parf(3)
        p1 = parf(4) : p2 = parf(5)

        Select Case tp

            Case 0
                _dtyp_20(al, 0, al, 0, 1, 1, a, nd, dm)

            Case 1
                _dtyp_10(al, al / 2, al / 2, 0, a, 0, nd, dm)

            Case 2
                _dtyp_10(al, al / 3, al / 3, al / 3, a, a, nd, dm)

            Case 3
                ' The count b is converted to Integer, and equal loads a are placed at spacing
                ' al/(b+1). With al = 6 and b = 2 they sit at 2 m and 4 m.
                j = b
                c = al / (j + 1) : p2 = 0
                For i = 1 To j
                    p2 = p2 + c
                    _dtyp_10(al, p2, al - p2, 0, a, 0, nd, dm)
                Next

            Case 4
                _dtyp_10(al, a, b, al - a - b, c, p1, nd, dm)

            Case 5
                _dtyp_20(al, 0, al, 0, a, a, b, nd, dm)

            Case 6
                _dtyp_20(al, 0, al, 0, a, b, c, nd, dm)

            Case 7
                _dtyp_20(al, a, b, al - a - b, c, p1, p2, nd, dm)

            Case 8
                _dtyp_30(al, 0, al, 0, al / 2, al / 2, a, nd, dm)

            Case 9
                _dtyp_30(al, 0, al, 0, a, b, c, nd, dm)

            Case 10
                _dtyp_30(al, a, b + c, al - a - b - c, b, p1, p2, nd, dm)

            Case 11
                _dtyp_40(al, 0, al, 0, a, a, a, a, b, nd, dm)

            Case 12
                _dtyp_40(al, 0, al, 0, a, b, c, p1, p2, nd, dm)

            Case 13
                _dtyp_30(al, 0, al / 2, al / 2, al / 4, al / 4, b, nd, dm)
                _dtyp_30(al, al / 2, al / 2, 0, al / 4, al / 4, b, nd, dm)
                ' For al = 6, a = 4 and b = 5: wp = (4·3 − 36/16)·5 = 48.75, applied at midspan.
                wp = (a * al / 2 - al * al / 16) * b
                _dtyp_10(al, al / 2, al / 2, 0, wp, 0, nd, dm)

            Case 14
                _dtyp_30(al, 0, a, al - a, a / 2, a / 2, c, nd, dm)
                _dtyp_30(al, a, al - a, 0, (al - a) / 2, (al - a) / 2, c, nd, dm)
                ' The point load at a combines b·al/2 with the two triangle areas a²/8 and
                ' (al−a)²/8, then is scaled by c.
                wp = (b * al / 2 - a * a / 8 - (al - a) * (al - a) / 8) * c
                _dtyp_10(al, a, al - a, 0, wp, 0, nd, dm)

            Case 15
                _dtyp_30(al, 0, al / 3, 2 * al / 3, al / 6, al / 6, b, nd, dm)
                _dtyp_30(al, al / 3, al / 3, al / 3, al / 6, al / 6, b, nd, dm)
                _dtyp_30(al, 2 * al / 3, al / 3, 0, al / 6, al / 6, b, nd, dm)
                ' For al = 6, a = 4 and b = 5: wp = (4·2 − 1)·5 = 35, applied at both third
                ' points.
                wp = (a * al / 3 - al * al / 36) * b
                _dtyp_10(al, al / 3, al / 3, al / 3, wp, wp, nd, dm)

            Case 16
                _dtyp_30(al, 0, a, al - a, a / 2, a / 2, p1, nd, dm)
                _dtyp_30(al, a, b, al - a - b, b / 2, b / 2, p1, nd, dm)
                _dtyp_30(al, a + b, al - a - b, 0, (al - a - b) / 2, (al - a - b) / 2, p1, nd, dm)
                ' rh1 acts at x = a and rm1 at x = a + b, each from its own width term minus the
                ' squared-length terms of its neighbouring triangles, scaled by p1.
                rh1 = (c * (a + b) / 2 - a * a / 8 - b * b / 8) * p1
                rm1 = (c * (al - a) / 2 - b * b / 8 - (al - a - b) * (al - a - b) / 8) * p1
                _dtyp_10(al, a, b, al - a - b, rh1, rm1, nd, dm)

        End Select

    End Sub

    ''' <summary>
    ''' Spreads a load that varies linearly from awl at x = a to bwl at x = a + b, times w, into
    ''' 0.01 m slices. Each slice becomes a point load at its midpoint. For w = 2 and wp = 0.5, a
    ''' slice adds 2·0.01·0.5 = 0.01. c is used only in the guard.
    ''' </summary>
    Private Sub _dtyp_00(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByVal nd As Integer, ByRef dm As Double())
        Dim i As Double
        Dim wp, xx, delta_x As Double

        delta_x = 0.01

        ' A zero-length segment, or one that starts beyond the span, adds nothing.
        If a + b < 0.001 Or a > al Or c > al Or b < 0.001 Then Exit Sub
        xx = a
        Do

            wp = awl + (bwl - awl) * (xx - a) / b
            _dtyp_50(al, xx + delta_x / 2, al - xx - delta_x / 2, w * delta_x * wp, nd, dm)

            xx = xx + delta_x
        Loop Until xx > a + b

    End Sub

    ''' <summary>
    ''' Two point loads: p1 at x = a and p2 at x = a + b, with b + c and c as their distances from
    ''' the right end. A load under 0.001 or outside 0..al is skipped.
    ''' </summary>
    Private Sub _dtyp_10(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal p1 As Double, ByVal p2 As Double, ByVal nd As Integer, ByRef dm As Double())
        Dim i As Integer
        Dim w(1), d(1), e(1) As Double

        w(0) = p1 : w(1) = p2 : d(0) = a : d(1) = a + b : e(0) = b + c : e(1) = c

        For i = 0 To 1
            If Math.Abs(w(i)) < 0.001 Then
            ElseIf d(i) < 0 Or d(i) > al Then
            Else
                _dtyp_50(al, d(i), e(i), w(i), nd, dm)
            End If
        Next i

    End Sub

    Private Sub _dtyp_20(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByVal nd As Integer, ByRef dm As Double())
        If a + b < 0.001 Or a > al Or c > al Then Exit Sub

        _dtyp_00(al, a, b, c, awl, bwl, w, nd, dm)
    End Sub

    ''' <summary>
    ''' A triangle over [a, a + b], rising from 0 to awl at a + d and falling back to 0 at a + b.
    ''' For a = 0, b = al and d = al/2 it is symmetric about midspan.
    ''' </summary>
    Private Sub _dtyp_30(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal awl As Double, ByVal w As Double, ByVal nd As Integer, ByRef dm As Double())

        If a + b < 0.001 Or a > al Or c > al Then Exit Sub
        _dtyp_00(al, a, d, c + b - d, 0, awl, w, nd, dm)
        _dtyp_00(al, a + d, b - d, c, awl, 0, w, nd, dm)

    End Sub

    ''' <summary>
    ''' A trapezoid: a ramp from 0 to awl over length d, a linear part from awl to bwl, and a ramp
    ''' from bwl down to 0 over length e. Each part is added only when longer than 0.001.
    ''' </summary>
    Private Sub _dtyp_40(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e As Double, ByVal awl As Double, ByVal bwl As Double, ByVal w As Double, ByVal nd As Integer, ByRef dm As Double())

        If a + b < 0.001 Or a > al Or c > al Then Exit Sub
        If d > 0.001 Then _dtyp_00(al, a, d, al - a - d, 0, awl, w, nd, dm)
        If e > 0.001 Then _dtyp_00(al, a + b - e, e, c, bwl, 0, w, nd, dm)
        If b - d - e > 0.001 Then _dtyp_00(al, a + d, b - d - e, c + e, awl, bwl, w, nd, dm)

    End Sub

    ''' <summary>
    ''' Adds E·I·y for a point load p at distance a from the left and b from the right. On the left
    ''' part this is p·b·x·(a² + 2ab − x²)/(6·al); the right part is mirrored by measuring from the
    ''' right end. For p = 10 and a = b = 2, midspan gives 13.33 = p·al³/48.
    ''' </summary>
    Private Sub _dtyp_50(ByVal al As Double, ByVal a As Double, ByVal b As Double, ByVal p As Double, ByVal nd As Integer, ByRef dm As Double())
        Dim i As Integer
        Dim wp, rm1, nx, j As Double

        If a < 0.001 Or b < 0.001 Then Exit Sub
        nx = 0
        For i = 1 To nd
            nx = nx + 0.01
            rm1 = p * a * a * b * b / (6 * al)
            If nx < a Then
                j = nx
                dm(i) = dm(i) + rm1 * (2 * j / a + j / b - j * j * j / (a * a * b))
            Else
                j = al - nx
                dm(i) = dm(i) + rm1 * (2 * j / b + j / a - j * j * j / (b * b * a))
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Adds E·I·y for an end moment m: with ξ = x/al it is m·al²/6·(2ξ − 3ξ² + ξ³) for the left end
    ''' and m·al²/6·(ξ − ξ³) for the right. For m = 10 and al = 4, both give 10.0 at midspan.
    ''' </summary>
    Private Sub _dtyp_60(ByVal al As Double, ByVal m As Double, ByVal flag As Integer, ByVal nd As Integer, ByRef dm As Double())
        '------------------------------------------------
        '   モーメント均布荷重
        '------------------------------------------------
        Dim x, xa, wx As Double
        Dim i As Integer

        If Math.Abs(m) < 0.001 Then Exit Sub
        x = 0 : wx = m * al * al / 6
        For i = 1 To nd
            x = x + 0.01 : xa = x / al
            If flag = 0 Then
                dm(i) = dm(i) + wx * (2 * xa - 3 * xa * xa + xa * xa * xa)
            Else
                dm(i) = dm(i) + wx * (xa - xa * xa * xa)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Uses fewer decimals as the magnitude grows. 12.3456 gives "12.346" and 123.456 gives
    ''' "123.46". At 10000 and above Int floors the value, so -12345.6 gives "-12346".
    ''' </summary>
    Public Function GetEIy(ByVal v As Double) As String
        Dim s As Double
        Dim val1 As String
        val1 = "" : s = Math.Abs(v)
        If s < 100 Then
            val1 = v.ToString("#####0.000")
        ElseIf s < 1000 Then
            val1 = v.ToString("#####0.00")
        ElseIf s < 10000 Then
            val1 = v.ToString("######0.0")
        Else
            val1 = Int(v)
        End If
        GetEIy = val1
    End Function

End Module
