Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.IO

''' <summary>
''' 場所打ち杭の杭頭、杭脚の断面検定 (円形断面、主筋は かぶり位置の円周上に等分)。
''' 許容応力度は 平13国交告1113号 第8 と 日本建築学会「建築基礎構造設計指針」、曲げは RC規準の
''' 円形断面の式 (046_RCol1 の SetNa_1, GetMa_1, CalcPt_1) による。
''' </summary>
Module modMain

    Public Const XML_ROOT As String = "場所打ち杭の設計"  'xmlファイルのRoot要素
    ''' <summary>
    ''' Both IDs go to RCS8.GetDataID for the tag written to and checked in binary files, and to
    ''' RCS8.GetFilter for the file dialogs.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 4
    ''' <summary>
    ''' The A_ constants are upper indexes, so each array has one more entry than the value.
    ''' </summary>
    Public Const A_DATF As Integer = 9
    Public Const A_DATI As Integer = 9
    Public Const A_RESF As Integer = 15
    Public Const A_KEI_MAT As Integer = 10

    ''' <summary>
    ''' Grade names and strengths, indexed by the values held in kei_mat.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    Public bar_fy() As Double = {295, 345, 390, 490}  '短期許容引張応力度
    ''' <summary>
    ''' Indexed 0 to 10 by bar size: name, bar area in mm2, and the outer diameter used for the
    ''' depth to the bar centre.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    Public bar_dm() As Double = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}  '最外径

    ''' <summary>
    ''' datf: 0 杭頭D, 1 NL, 2 NE, 3 杭頭ME, 4 杭頭Qd, 5 杭脚ME, 6 杭脚Qd, 7 杭脚D (txtDatf0..7), 8 Fc, 9 かぶり厚
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' dati: 0/3 主筋本数, 1/4 HOOP本数, 2/5 HOOP間隔 (txtDati0..5), 6 主筋径, 7 HOOP径, 8 chkWater, 9 chkHoop
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' resf(2i+k), k 0 杭頭 1 杭脚: i 0 NS+, 1 NS-, 2 MS+ 検定比, 3 MS- 検定比, 4 τ, 5 fs, 6 Qa, 7 pg(%)
    ''' </summary>
    Public resf(A_RESF) As Double
    ''' <summary>
    ''' Material index per bar size, filled by RCS8.GetBarMat when the form loads and stored with
    ''' each case. For example, if kei_mat(5) is 1, D25 is SD345 with strength 345.
    ''' </summary>
    Public kei_mat(A_KEI_MAT) As Integer
    Public title As String = ""
    ''' <summary>
    ''' 1 杭径なし, 2 有効径なし, 3 Fcなし, 4 HOOP間隔なし, 5 必要主筋が求められない
    ''' </summary>
    Public err_num As Integer = -1

    ''' <summary>
    ''' k 0 gives the pile-top diameter datf(0), and k 1 the foot diameter datf(7).
    ''' </summary>
    Private Function SecD(ByVal k As Integer) As Double
        Return datf(7 * k)
    End Function

    ''' <summary>
    ''' Distance from the outer face to the main-bar centre: cover, plus the hoop's outer diameter,
    ''' plus half the main bar's. Cover 100 with a D13 hoop and D25 bars gives 100 + 14 + 14 = 128.
    ''' </summary>
    Private Function SecDt(ByVal kei1 As Integer, ByVal kei2 As Integer) As Double
        Return datf(9) + bar_dm(kei2) + 0.5 * bar_dm(kei1)
    End Function

    '短期許容圧縮、せん断応力度 (長期の2倍、chkWater 水または泥水を使用)
    Private Function AllowFc() As Double
        ' Fc 24 gives 2 × min(5.33, 6) = 10.67 with water, and 2 × min(6, 7.5) = 12 without.
        If dati(8) <> 0 Then Return 2 * Math.Min(datf(8) / 4.5, 6.0)
        Return 2 * Math.Min(datf(8) / 4.0, 7.5)
    End Function

    Private Function AllowFs() As Double
        ' Fc 24 gives a = 0.5475. With water the result is 2 × min(0.533, 0.5475) = 1.067; without
        ' it, 2 × min(0.6, 0.5475) = 1.095.
        Dim a As Double = 0.75 * (0.49 + datf(8) / 100)
        If dati(8) <> 0 Then Return 2 * Math.Min(datf(8) / 45, a)
        Return 2 * Math.Min(datf(8) / 40, a)
    End Function

    '必要な主筋の本数 (pg 0.4% 以上)、求められない時 -1
    Public Function ReqBars(ByVal k As Integer, ByVal kei1 As Integer, ByRef pg As Double) As Integer
        ' RCol.CalcPt_1 gives the steel ratio under NL + NE and under NL − NE with the section's
        ' |ME|. The larger ratio is raised to at least 0.4 % and the bar count is rounded up. pg
        ' comes back as the ratio of the bars actually chosen. The bar depth uses the current hoop
        ' size dati(7).
        Dim d As Double = SecD(k)
        Dim dt As Double = SecDt(kei1, dati(7))
        Dim ag As Double = Math.PI * d * d / 4
        Dim ft As Double = bar_fy(kei_mat(kei1))
        Dim p1, p2 As Double
        Dim m As Double = Math.Abs(datf(3 + 2 * k))
        If RCol.CalcPt_1(d, dt, AllowFc(), ft, GetN(datf(8)), datf(1) + datf(2), m, p1) = 0 Then Return -1
        If RCol.CalcPt_1(d, dt, AllowFc(), ft, GetN(datf(8)), datf(1) - datf(2), m, p2) = 0 Then Return -1
        pg = Math.Max(Math.Max(p1, p2), 0.004)
        ' The 0.000001 stops a quotient that is whole up to rounding error from adding a bar. d
        ' 1000, pg 0.004 and D25 give 3141.6 / 507 = 6.2, so 7 bars and pg = 0.00452.
        ReqBars = CInt(Math.Ceiling(pg * ag / bar_at(kei1) - 0.000001))
        pg = ReqBars * bar_at(kei1) / ag
    End Function

    'Qd に必要な HOOP の間隔 (10mm 単位)、求められない時 -1
    Public Function ReqPitch(ByVal k As Integer, ByVal kei2 As Integer) As Integer
        ' Uses an equal-area square be = 0.886 d and j = 7/8 (be − dt). If τ is within fs, pw 0.2
        ' % is enough. Above fs, the hoops carry the excess at half their strength (capped at
        ' 390), which needs chkHoop and at most pw 1.2 %. The pitch is rounded down to 10 mm.
        Dim d As Double = SecD(k)
        Dim be As Double = 0.886 * d
        Dim j As Double = 0.875 * (be - SecDt(dati(6), kei2))
        Dim tau As Double = 1000 * Math.Abs(datf(4 + 2 * k)) / (be * j)
        Dim pw As Double = 0.002
        If tau > AllowFs() Then
            If dati(9) = 0 Then Return -1
            pw = 0.002 + (tau - AllowFs()) / (0.5 * Math.Min(bar_fy(kei_mat(kei2)), 390))
            If pw > 0.012 Then Return -1
        End If
        ' d 1000 (be 886), hoop count 2, D13 and pw 0.002 give 254 / 1.772 = 143.3, so 140. A
        ' pitch under 10 gives 0.
        Return 10 * Int(dati(1 + 3 * k) * bar_at(kei2) / (be * pw) / 10)
    End Function

    ''' <summary>
    ''' 1 を返す。入力の誤りでは 0 を返し err_num に番号を置く。主筋本数が 0 の時は必要本数を求めて入れる。
    ''' </summary>
    Public Function DoCalc() As Integer
        Dim d, dt, ag, pg, ft, fcs, fs, n, m, be, j, pw, wft, qa As Double
        Dim bn1, bn2, bn3, rnc, rnt, ttb As Double
        Dim ns(1) As Double
        Dim k, i As Integer

        DoCalc = 0
        ' The checks run in order: diameters, Fc, then per section the effective diameter and the
        ' pitch; the first failure's code stays in err_num. A failure in the foot leaves the top
        ' results written, but a positive err_num makes ShowResult and PrintControl ignore them.
        err_num = 0
        For i = 0 To A_RESF
            resf(i) = 0
        Next
        If datf(0) < 0.1 Or datf(7) < 0.1 Then err_num = 1 : Return 0
        If datf(8) < 0.1 Then err_num = 3 : Return 0
        fcs = AllowFc()
        fs = AllowFs()
        n = GetN(datf(8))
        ft = bar_fy(kei_mat(dati(6)))
        wft = Math.Min(bar_fy(kei_mat(dati(7))), 390)
        ' ns(0) is NL + NE and ns(1) is NL − NE; both are checked in each section.
        ns(0) = datf(1) + datf(2)
        ns(1) = datf(1) - datf(2)
        For k = 0 To 1
            d = SecD(k)
            dt = SecDt(dati(6), dati(7))
            ' The bar circle must leave a positive core: d 1000 with dt 128 leaves 744.
            If d - 2 * dt < 0.001 Then err_num = 2 : Return 0
            If dati(2 + 3 * k) = 0 Then err_num = 4 : Return 0
            ' A zero count is replaced by the required number and kept in dati, so the case then
            ' holds that count.
            If dati(3 * k) = 0 Then
                dati(3 * k) = ReqBars(k, dati(6), pg)
                If dati(3 * k) < 0 Then
                    dati(3 * k) = 0
                    err_num = 5
                    Return 0
                End If
            End If
            ag = Math.PI * d * d / 4
            pg = dati(3 * k) * bar_at(dati(6)) / ag
            m = Math.Abs(datf(3 + 2 * k))
            RCol.SetNa_1(d, dt, fcs, ft, pg, n, bn1, bn2, bn3, rnc, rnt, ttb)
            For i = 0 To 1
                resf(2 * i + k) = ns(i)
                ' An axial force outside the rnt..rnc range from SetNa_1 gets ratio 9.99, which
                ' ShowResult marks red.
                If ns(i) > rnc Or ns(i) < rnt Then
                    resf(4 + 2 * i + k) = 9.99
                Else
                    resf(4 + 2 * i + k) = m / RCol.GetMa_1(d, dt, fcs, ft, pg, n, ns(i), bn1, bn2, bn3, ttb)
                End If
            Next
            'せん断 : 断面積の等しい正方形 be x be、j = 7/8 (be - dt)
            be = 0.886 * d
            j = 0.875 * (be - dt)
            ' The hoop ratio is capped at 1.2 %. With chkHoop, half the hoop strength times the
            ' part above 0.2 % is added to fs. resf(10 + k) still reports fs alone, while Qa uses
            ' the raised value.
            pw = Math.Min(dati(1 + 3 * k) * bar_at(dati(7)) / (be * dati(2 + 3 * k)), 0.012)
            qa = fs
            If dati(9) <> 0 Then qa = fs + 0.5 * wft * Math.Max(pw - 0.002, 0)
            ' 1000 turns kN into N over the mm section, giving τ in N/mm2; 0.001 × be × j × qa
            ' turns Qa back into kN.
            resf(8 + k) = 1000 * Math.Abs(datf(4 + 2 * k)) / (be * j)
            resf(10 + k) = fs
            resf(12 + k) = 0.001 * be * j * qa
            resf(14 + k) = 100 * pg
        Next
        DoCalc = 1
    End Function

#Region "印刷サブルーチン"
    Public Sub PrintData(ByVal g As Graphics)
        ' Prints the case held in the module variables, with top values at column 13 and foot
        ' values at 26. The result rows use resf(2i) and resf(2i + 1) with the same formats as
        ' ShowResult.
        Dim pf As New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        Dim y As Single = 0.0!
        Dim v(1) As String
        Dim lbl() As String = {"NS+ kN", "NS- kN", "MS+ 検定比", "MS- 検定比", "τ N/mm2", "fs N/mm2", "Qa kN", "pg %"}
        Dim fmt() As String = {"####0", "####0", "#0.00", "#0.00", "#0.00", "#0.00", "####0", "#0.00"}

        RCS8.pr_scale_x = 1.0#
        RCS8.pr_scale_y = 1.0#
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0.0!, RCS8.line_h, RCS8.chrx * RCS8.pr_xw, RCS8.line_h * (RCS8.pr_yw - 1), 1)
        RCS8.Print_2(g, pf, RCS8.Inc(y), 16, "杭頭", 29, "杭脚")
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "直径 mm", 13, FloatToStr(datf(0), 0), 26, FloatToStr(datf(7), 0))
        For k As Integer = 0 To 1
            v(k) = CStr(dati(3 * k)) & "-" & bar_d_c(dati(6))
        Next
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "主筋", 13, v(0), 26, v(1))
        For k As Integer = 0 To 1
            v(k) = CStr(dati(1 + 3 * k)) & "-" & bar_d_c(dati(7)) & "@" & CStr(dati(2 + 3 * k))
        Next
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "HOOP", 13, v(0), 26, v(1))
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "NL, NE kN", 13, FloatToStr(datf(1), 0), 26, FloatToStr(datf(2), 0))
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "ME kN･m", 13, FloatToStr(datf(3), 0), 26, FloatToStr(datf(5), 0))
        RCS8.Print_3(g, pf, RCS8.Inc(y), 1, "Qd kN", 13, FloatToStr(datf(4), 0), 26, FloatToStr(datf(6), 0))
        For i As Integer = 0 To 7
            RCS8.Print_3(g, pf, RCS8.Inc(y), 1, lbl(i), 13, resf(2 * i).ToString(fmt(i)), 26, resf(2 * i + 1).ToString(fmt(i)))
        Next
        v(0) = "Fc" & FloatToStr(datf(8), 0) & "  " & bar_m_c(kei_mat(dati(6))) & "  かぶり " & FloatToStr(datf(9), 0)
        RCS8.Print_1(g, pf, RCS8.Inc(y), 1, v(0))
        If dati(8) <> 0 Then RCS8.Print_1(g, pf, RCS8.Inc(y), 1, "水または泥水を使用")
        pf.Dispose()
    End Sub
#End Region

#Region "XML"
    Public Sub WriteXml(ByVal sw As StreamWriter)
        ' Element names must match those ReadXml looks for. Results are written too, but ReadXml
        ' skips them and XmlToData recomputes them with DoCalc.
        Dim s0 As String
        Dim place() As String = {"杭頭", "杭脚"}

        XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        XmlMod.PutElement(sw, "コンクリート材料", "", "Fc" & datf(8).ToString("###0"), 1, 0)
        s0 = XmlMod.MakeStrProp("ID", CStr(kei_mat(dati(6)))) & XmlMod.MakeStrProp("かぶり厚", datf(9).ToString("###0"))
        XmlMod.PutElement(sw, "主筋材料", s0, bar_m_c(kei_mat(dati(6))), 1, 0)
        XmlMod.PutElement(sw, "水中", XmlMod.MakeStrProp("ID", CStr(dati(8))), "", 1, 0)
        XmlMod.PutElement(sw, "HOOP考慮", XmlMod.MakeStrProp("ID", CStr(dati(9))), "", 1, 0)
        XmlMod.PutElement(sw, "NL", "", datf(1).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "NE", "", datf(2).ToString("#####0"), 1, 0)
        For k As Integer = 0 To 1
            XmlMod.PutTagOpen(sw, "Place", XmlMod.MakeStrProp("Name", place(k)), 1)
            XmlMod.PutElement(sw, "D", "", datf(7 * k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "ME", "", datf(3 + 2 * k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "Qd", "", datf(4 + 2 * k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "主筋", "", CStr(dati(3 * k)) & "-" & bar_d_c(dati(6)), 2, 0)
            XmlMod.PutElement(sw, "HOOP", "", CStr(dati(1 + 3 * k)) & "-" & bar_d_c(dati(7)) & "@" & CStr(dati(2 + 3 * k)), 2, 0)
            XmlMod.PutElement(sw, "NS1", "", resf(k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "NS2", "", resf(2 + k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "検定比MS1", "", resf(4 + k).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "検定比MS2", "", resf(6 + k).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "τ", "", resf(8 + k).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "fs", "", resf(10 + k).ToString("#0.00"), 2, 0)
            XmlMod.PutElement(sw, "Qa", "", resf(12 + k).ToString("#####0"), 2, 0)
            XmlMod.PutElement(sw, "pg", "", resf(14 + k).ToString("#0.00"), 2, 0)
            XmlMod.PutTagClose(sw, "Place", 1)
        Next
    End Sub

    ''' <summary>
    ''' 入力データだけを読む。Record の終わりに達した時 1 を返す。
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer
        ' tag keeps the last element name so the next text node can be matched to it. k is 0 or 1
        ' inside a Place named 杭頭 or 杭脚 and -1 elsewhere, so section fields outside a known Place
        ' are ignored.
        Dim tag As String = ""
        Dim k As Integer = -1
        Dim kind, pp As Integer

        ReadXml = 0
        Try
            Do While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    tag = reader.Name
                    Select Case tag
                        Case "主筋材料"
                            ' Only the cover attribute is read; the grade and its ID are not, so
                            ' kei_mat keeps its current values.
                            datf(9) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        Case "水中"
                            dati(8) = XmlMod.GetIntAttr(reader, "ID")
                        Case "HOOP考慮"
                            dati(9) = XmlMod.GetIntAttr(reader, "ID")
                        Case "Place"
                            k = Array.IndexOf(New String() {"杭頭", "杭脚"}, XmlMod.GetStrAttr(reader, "Name"))
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    Select Case tag
                        Case "Name" : title = reader.Value
                        Case "コンクリート材料" : XmlMod.SetConcreteData(reader.Value, kind, datf(8))
                        Case "NL" : datf(1) = StrToFloat(reader.Value)
                        Case "NE" : datf(2) = StrToFloat(reader.Value)
                    End Select
                    If k >= 0 Then
                        Select Case tag
                            Case "D" : datf(7 * k) = StrToFloat(reader.Value)
                            Case "ME" : datf(3 + 2 * k) = StrToFloat(reader.Value)
                            Case "Qd" : datf(4 + 2 * k) = StrToFloat(reader.Value)
                            Case "主筋" : XmlMod.SetBarData1(reader.Value, bar_d_c, 10, dati(3 * k), pp, dati(6))
                            Case "HOOP" : XmlMod.SetBarData2(reader.Value, bar_d_c, 10, dati(1 + 3 * k), dati(7), dati(2 + 3 * k))
                        End Select
                    End If
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = "Place" Then k = -1
                    ' XmlToData's next Read continues after this Record; reaching the end of the
                    ' document instead returns 0.
                    If reader.Name = "Record" Then Return 1
                End If
            Loop
        Catch ex As Exception
            ReadXml = 0
        End Try
    End Function
#End Region

End Module
