Option Explicit On

Imports System.IO
Imports System.Xml

''' <summary>
''' All state lives in the public arrays datf, dati and resf. ReadXml fills the inputs, DoCalc
''' clears and rewrites resf from them, and PrintData and WriteXml only read both, so printed or
''' saved results match the inputs only after DoCalc has run.
''' </summary>
Module modMain
    ' *********************************************************
    '   共通データ定義
    ' *********************************************************
    Public Const JOB_ID1 As Integer = 2
    Public Const JOB_ID2 As Integer = 13

    ' 鉄筋 (径、公称断面積 mm2、材料、短期許容引張応力度 N/mm2)
    Public bar_d_c() As String = New String() {"D10", "D13", "D16", "D19", "D22", "D25", _
        "D29", "D32", "D35", "D38", "D41"}
    ''' <summary>
    ''' Parallel to bar_d_c: the same index gives a bar name and its area. For example, index 2 is
    ''' D16 with 199 mm2. dati(7) and dati(8) supply the index.
    ''' </summary>
    Public bar_at() As Double = New Double() {71.0, 127.0, 199.0, 287.0, 387.0, 507.0, _
        642.0, 794.0, 957.0, 1140.0, 1340.0}
    Public bar_m_c() As String = New String() {"SD295", "SD345", "SD390"}
    ''' <summary>
    ''' Parallel to bar_m_c and indexed by dati(9) and dati(10); for example, index 1 gives SD345
    ''' with ft = 345 N/mm2.
    ''' </summary>
    Public bar_ft() As Double = New Double() {295.0, 345.0, 390.0}
    ''' <summary>
    ''' Indexed by dati(11). DoCalc uses friction only when dati(11) is 0 and uses encasement shear
    ''' for any other value.
    ''' </summary>
    Public method_c() As String = New String() {"ベースプレート下面の摩擦抵抗による", "根巻き柱のせん断抵抗による"}

    ' *********************************************************
    '   計算用変数定義
    '   datf: 0 根巻き柱の幅, 1 高さ, 2 NL, 3 MS, 4 QS, 5 反曲点の高さ(m), 6 Fc, 7 ボルトF,
    '         8 dt, 9 Fc(旧版), 10 NE, 11 根巻き柱のせい
    '   dati: 0 鉄骨柱の幅, 12 せい, 2 ベースプレートの幅, 13 せい, 14 ボルト本数, 4 ボルト径,
    '         5 主筋本数, 7 主筋径, 8 HOOP径, 6 HOOPピッチ, 9 主筋材料, 10 HOOP材料, 11 設計法
    ' *********************************************************
    Public datf(15) As Double
    Public dati(17) As Integer
    ''' <summary>
    ''' DoCalc zeroes all 24 slots on every run, so a result that no branch reaches reads as 0.
    ''' resf(9) with no uplift is one such case.
    ''' </summary>
    Public resf(23) As Double
    Public title As String
    ''' <summary>
    ''' Stays -1 until DoCalc first runs; DoCalc then sets it to 0 or to the code of the first
    ''' failing check.
    ''' </summary>
    Public err_num As Integer = -1

    ' *********************************************************
    '   関数名  : DoCalc
    '
    '   処理内容: 根巻き柱脚の設計計算 (短期)
    '   戻り値  : 1    正常終了
    '             0    エラー発生 (err_num 1:鉄骨柱, 2:ベースプレート, 3:ボルト本数,
    '                  4:ボルトのはしあき, 5:その他の入力値)
    ' *********************************************************
    Function DoCalc() As Integer
        Dim i As Integer
        Dim a, fs, d, aw As Double

        ' The function returns 0 unless it reaches the final assignment.
        DoCalc = 0
        err_num = 0
        For i = 0 To 23
            resf(i) = 0.0
        Next

        ' *** エラー対策 ***
        If dati(0) <= 0 Or dati(12) <= 0 Then
            err_num = 1
        ElseIf datf(0) < dati(0) Or datf(11) < dati(12) Or datf(1) < 0.1 Or datf(8) < 0.1 Or datf(11) <= 2.0 * datf(8) _
            Or datf(6) < 0.1 Or datf(7) < 0.1 Or dati(4) <= 0 Or dati(6) <= 0 Then
            err_num = 5
        ElseIf dati(2) < dati(0) Or dati(13) < dati(12) Or dati(2) > datf(0) Or dati(13) > datf(11) Then
            err_num = 2
        ElseIf dati(14) <= 0 Then
            err_num = 3
        ElseIf Math.Max(dati(2) - dati(0), dati(13) - dati(12)) < 4 * dati(4) Then
            ' ベースプレートの出が、ボルト穴の両側に径以上のはしあきを取れない
            err_num = 4
        End If
        If err_num > 0 Then Exit Function

        ' 主筋は片側 2 本以上 (全 4 本以上)
        If dati(5) < 2 Then dati(5) = 2

        ' *** ベースプレート下面のコンクリートの圧縮 (長期 Fc/3、短期 2Fc/3) ***
        a = dati(2) * dati(13)
        ' kN × 1000 / mm2 gives N/mm2. For example, NL = 500 on a 400 x 400 plate gives 500000 /
        ' 160000 = 3.125.
        resf(0) = 1000.0 * datf(2) / a
        ' The seismic axial force adds by its magnitude, so the sign of NE has no effect here.
        resf(1) = 1000.0 * (datf(2) + Math.Abs(datf(10))) / a
        ' The ratio is the larger of the long-term and short-term ratios. With Fc 24, the
        ' long-term case gives 3.125 / 8 = 0.39. With NE = 300, the short-term case gives 5.0 / 16
        ' = 0.31, so resf(2) = 0.39.
        resf(2) = Math.Max(resf(0) / (datf(6) / 3.0), resf(1) / (2.0 * datf(6) / 3.0))

        ' *** アンカーボルトの引張 (有効断面積 0.75 x 軸部、短期 ft = F) ***
        resf(3) = Math.Abs(datf(10)) - datf(2)
        ' The capacity is in kN. For example, 4 bolts of 24 with F = 235 give 4 × 0.75 × 452.4 ×
        ' 235 / 1000 ≈ 319 kN.
        resf(4) = 0.001 * dati(14) * 0.75 * Math.PI * dati(4) * dati(4) / 4.0 * datf(7)
        If resf(3) > 0.0 Then resf(9) = resf(3) / resf(4)

        ' *** 柱脚の曲げ M = QS x 反曲点の高さ (省略時は MS) と根巻き柱のせん断力 rQ = M / 高さ ***
        If datf(5) > 0.001 Then
            resf(5) = datf(5)
            resf(6) = datf(4) * datf(5)
        Else
            ' When QS is also near zero, resf(5) stays 0, and that is the height printed.
            If datf(4) > 0.001 Then resf(5) = datf(3) / datf(4)
            resf(6) = datf(3)
        End If
        ' kN·m × 1000 / mm gives kN. For example, M = 60 with H = 600 gives rQ = 100 kN.
        resf(14) = 1000.0 * Math.Abs(resf(6)) / datf(1)
        ' ベースプレート下面に残るせん断力 sQ = rQ - QS
        resf(18) = Math.Abs(resf(14) - Math.Abs(datf(4)))

        ' *** 主筋の必要断面積 at = M / (ft x j) ***
        d = datf(11) - datf(8)
        resf(8) = 7.0 * d / 8.0
        resf(7) = bar_ft(dati(9))
        ' The factor 1e6 turns kN·m into N·mm, so at is in mm2. For example, M = 60, ft = 345 and
        ' j = 472.5 give 6e7 / 163012.5 ≈ 368 mm2.
        resf(12) = 1000000.0 * Math.Abs(resf(6)) / (resf(7) * resf(8))
        ' The provided area is the bar count times the area of one bar; for example, 3-D22 gives
        ' 1161 mm2.
        resf(13) = dati(5) * bar_at(dati(7))

        ' *** 根巻き柱のせん断耐力 QA = b･j･(α･fs + 0.5･wft･(pw - 0.002)) ***
        fs = 1.5 * ConcreteFs(datf(6), 0)
        resf(15) = fs
        ' α = 4/(H/d + 1), limited to 1 to 2. For example, H = 600 and d = 540 give 4 / 2.11 =
        ' 1.89, while H = 3d gives exactly 1.
        resf(10) = 4.0 / (datf(1) / d + 1.0)
        If resf(10) > 2.0 Then resf(10) = 2.0
        If resf(10) < 1.0 Then resf(10) = 1.0
        ' Two hoop legs are counted. For example, a D10 hoop gives aw = 142, and with b = 500 at
        ' pitch 100, pw = 0.00284, which is capped at 0.012.
        aw = 2.0 * bar_at(dati(8))
        resf(11) = aw / (datf(0) * dati(6))
        If resf(11) > 0.012 Then resf(11) = 0.012
        ' The factor 0.001 turns N into kN. The hoop term adds strength only when pw exceeds
        ' 0.002.
        resf(17) = 0.001 * datf(0) * resf(8) * (resf(10) * fs + 0.5 * bar_ft(dati(10)) * Math.Max(resf(11) - 0.002, 0.0))

        ' *** ベースプレート下面のせん断耐力 ***
        If dati(11) = 0 Then
            ' 摩擦係数 0.4、軸力は地震時の最小の圧縮
            If datf(2) - Math.Abs(datf(10)) > 0.0 Then resf(19) = 0.4 * (datf(2) - Math.Abs(datf(10)))
        Else
            ' 鉄骨柱の両側の根巻きコンクリート
            resf(19) = 0.001 * (datf(0) - dati(0)) * resf(8) * fs
        End If

        DoCalc = 1
    End Function

    ' *********************************************************
    '   関数名  : PrintData
    '
    '   処理内容:  印字処理 (pr_xw = 82 桁 x pr_yw = 12 行)
    '   変数    ：g       (  I) 描画先
    ' *********************************************************
    Sub PrintData(g As System.Drawing.Graphics)
        Dim s(3) As String
        ' Disposed at the end of the method after every row has been drawn.
        Dim f As New Font(RCS8.pr_font_name, CSng(RCS8.pr_font_size1))
        Dim xp As Single

        ' Both scales are reset before any drawing, so this page is always drawn at 1:1.
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0
        RCS8.PrintTitle(g, title, 0)
        RCS8.PrintBox(g, 0.0, RCS8.line_h, RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)

        ' xp starts at 0, and each row passes it through RCS8.Inc to set its position.
        xp = 0.0
        s(0) = "鉄骨柱：幅 " & dati(0) & " x せい " & dati(12) & "mm"
        s(1) = ",  ベースプレート：幅 " & dati(2) & " x せい " & dati(13) & "mm"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, s(0) + s(1))
        s(0) = "アンカーボルト：" & dati(14) & "-" & dati(4) & "φ, F値 " & FloatToStr(datf(7), 0) & "N/mm2"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, s(0))
        s(0) = "根巻き柱：幅 " & FloatToStr(datf(0), 0) & " x せい " & FloatToStr(datf(11), 0) _
            & " x 高さ " & FloatToStr(datf(1), 0) & "mm, dt = " & FloatToStr(datf(8), 0) & "mm"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, s(0) + ", コンクリート Fc" & FloatToStr(datf(6), 0))
        ' dati(7) to dati(10) must be valid indexes into the bar and material tables, or this line
        ' throws.
        s(0) = "主筋 " & dati(5) & "-" & bar_d_c(dati(7)) & " (" & bar_m_c(dati(9)) & ")"
        s(1) = ", HOOP " & bar_d_c(dati(8)) & "@" & dati(6) & " (" & bar_m_c(dati(10)) & ")"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 11, s(0) + s(1))

        '   設計応力
        s(0) = "NL = " & FloatToStr(datf(2), 0) & "kN, NE = " & FloatToStr(datf(10), 0) & "kN"
        s(1) = ", MS = " & FloatToStr(datf(3), 0) & "kN･m, QS = " & FloatToStr(datf(4), 0) & "kN"
        ' This prints the derived resf(5), not the input, so an omitted height shows as MS/QS.
        s(2) = ", 反曲点の高さ " & resf(5).ToString("##0.00") & "m"
        RCS8.Print_1(g, f, RCS8.Inc(xp), 2, "設計応力：" + s(0) + s(1) + s(2))

        '   #### 検定 ####
        s(0) = resf(2).ToString("##0.00") & If(resf(2) > 1.0, " > ", " < ") & "1.0  ( σc = " & resf(0).ToString("##0.00") & " / " _
            & resf(1).ToString("##0.00") & "N/mm2 )"
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "コンクリートの圧縮に関する検定比", 42, s(0))
        ' With no uplift the ratio prints as 0.00, and T shows as a negative value.
        s(0) = resf(9).ToString("##0.00") & If(resf(9) > 1.0, " > ", " < ") & "1.0  ( T = " & resf(3).ToString("####0") & "kN, Ta = " _
            & resf(4).ToString("####0") & "kN )"
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "アンカーボルトの引張に関する検定比", 42, s(0))
        ' " < " here means the provided area exceeds the required area.
        s(0) = resf(12).ToString("#####0") & "mm2" & If(resf(12) < resf(13), " < ", " > ") & "設計 at = " _
            & resf(13).ToString("#####0") & "  ( M = " & resf(6).ToString("####0") & "kN･m, j = " & resf(8).ToString("####0") & "mm )"
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "主筋の必要断面積 at", 30, s(0))
        s(0) = resf(17).ToString("#####0") & "kN" & If(resf(17) > resf(14), " > ", " < ") & "rQ = " _
            & resf(14).ToString("#####0") & "  ( α = " & resf(10).ToString("0.00") & ", pw = " & (100.0 * resf(11)).ToString("0.00") & "% )"
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "根巻き柱のせん断耐力", 30, s(0))
        ' The text at the end names the chosen method through method_c(dati(11)).
        s(0) = resf(19).ToString("#####0") & "kN" & If(resf(19) > resf(18), " > ", " < ") & "sQ = " _
            & resf(18).ToString("#####0") & ", " & method_c(dati(11))
        RCS8.Print_3(g, f, RCS8.Inc(xp), 2, "→", 5, "ベース下面のせん断耐力", 30, s(0))
        f.Dispose()
    End Sub

    ' *********************************************************
    '   関数名  : WriteXml
    '
    '   処理内容:  XMLファイルに書き込む
    '   変数    ：sw      (  I) 出力先
    ' *********************************************************
    Sub WriteXml(sw As System.IO.StreamWriter)
        ' Elements are written under the names that ReadXml matches. The group tags written below
        ' give ReadXml the context it needs to place B and D.
        XmlMod.PutElement(sw, "Name", "", title, 1, 0)

        XmlMod.PutTagOpen(sw, "鉄骨柱", "", 1)
        XmlMod.PutElement(sw, "B", "", CStr(dati(0)), 2, 0)
        XmlMod.PutElement(sw, "D", "", CStr(dati(12)), 2, 0)
        XmlMod.PutTagClose(sw, "鉄骨柱", 1)

        XmlMod.PutTagOpen(sw, "ベースプレート", "", 1)
        XmlMod.PutElement(sw, "B", "", CStr(dati(2)), 2, 0)
        XmlMod.PutElement(sw, "D", "", CStr(dati(13)), 2, 0)
        XmlMod.PutTagClose(sw, "ベースプレート", 1)

        XmlMod.PutTagOpen(sw, "アンカーボルト", "", 1)
        XmlMod.PutElement(sw, "全本数", "", CStr(dati(14)), 2, 0)
        XmlMod.PutElement(sw, "径", "", CStr(dati(4)), 2, 0)
        XmlMod.PutElement(sw, "F", "", FloatToStr(datf(7), 0), 2, 0)
        XmlMod.PutTagClose(sw, "アンカーボルト", 1)

        XmlMod.PutTagOpen(sw, "根巻き柱", "", 1)
        XmlMod.PutElement(sw, "B", "", FloatToStr(datf(0), 0), 2, 0)
        XmlMod.PutElement(sw, "D", "", FloatToStr(datf(11), 0), 2, 0)
        XmlMod.PutElement(sw, "H", "", FloatToStr(datf(1), 0), 2, 0)
        XmlMod.PutElement(sw, "dt", "", FloatToStr(datf(8), 0), 2, 0)
        ' Written as "Fc" plus the value, which ReadXml passes to XmlMod.SetConcreteData.
        XmlMod.PutElement(sw, "コンクリート材料", "", "Fc" & FloatToStr(datf(6), 0), 2, 0)
        ' The "count-name" form is parsed back by XmlMod.SetBarData1 against bar_d_c.
        XmlMod.PutElement(sw, "主筋", "", dati(5) & "-" & bar_d_c(dati(7)), 2, 0)
        ' The table index goes in the ID attribute, and ReadXml restores the index from that
        ' attribute, not from the text.
        XmlMod.PutElement(sw, "主筋材料", XmlMod.MakeStrProp("ID", CStr(dati(9))), bar_m_c(dati(9)), 2, 0)
        XmlMod.PutElement(sw, "HOOP", "", bar_d_c(dati(8)) & "@" & dati(6), 2, 0)
        XmlMod.PutElement(sw, "HOOP筋材料", XmlMod.MakeStrProp("ID", CStr(dati(10))), bar_m_c(dati(10)), 2, 0)
        XmlMod.PutTagClose(sw, "根巻き柱", 1)

        XmlMod.PutElement(sw, "NL", "", FloatToStr(datf(2), 0), 1, 0)
        XmlMod.PutElement(sw, "NE", "", FloatToStr(datf(10), 0), 1, 0)
        XmlMod.PutElement(sw, "MS", "", FloatToStr(datf(3), 0), 1, 0)
        XmlMod.PutElement(sw, "QS", "", FloatToStr(datf(4), 0), 1, 0)
        ' The raw input is saved, not resf(5), so an omitted height stays omitted after reloading.
        XmlMod.PutElement(sw, "反曲点の高さ", "", FloatToStr(datf(5), 0), 1, 0)
        XmlMod.PutElement(sw, "設計法", XmlMod.MakeStrProp("ID", CStr(dati(11))), method_c(dati(11)), 1, 0)

        ' 計算結果 (読込み時は再計算する)
        XmlMod.PutElement(sw, "圧縮の検定比", "", resf(2).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "引張の検定比", "", resf(9).ToString("##0.00"), 1, 0)
        XmlMod.PutElement(sw, "必要at", "", resf(12).ToString("#####0"), 1, 0)
        ' The Status attribute uses the same comparisons as PrintData, with 1 marking a pass.
        XmlMod.PutElement(sw, "設計at", XmlMod.MakeStrProp("Status", CStr(If(resf(12) < resf(13), 1, 0))), resf(13).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "rQ", "", resf(14).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "根巻き柱のせん断耐力", XmlMod.MakeStrProp("Status", CStr(If(resf(17) > resf(14), 1, 0))), resf(17).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "sQ", "", resf(18).ToString("#####0"), 1, 0)
        XmlMod.PutElement(sw, "ベース下面のせん断耐力", XmlMod.MakeStrProp("Status", CStr(If(resf(19) > resf(18), 1, 0))), resf(19).ToString("#####0"), 1, 0)
    End Sub

    ' *********************************************************
    '   関数名  : ReadXml
    '
    '   処理内容: XMLファイルを読む
    '   変数    ：reader
    '   戻り値  :  1   正常終了 (</Record> で結果を再計算)
    '              0   エラー
    ' *********************************************************
    Function ReadXml(reader As System.Xml.XmlTextReader) As Integer
        ' kind and n2 only receive outputs from the XmlMod calls and are not used afterwards.
        Dim kind, n2 As Integer
        Dim sElement As String = ""
        Dim sVal As String
        ' ms is 0 outside any group, and in that state a B or D text is ignored.
        Dim ms As Integer = 0

        Try
            Do While reader.Read()
                If reader.NodeType() = XmlNodeType.Element Then
                    ' The last opened element name is kept so that the following text node is
                    ' matched against it.
                    sElement = reader.Name
                    Select Case sElement
                        ' ms tracks the open group, so B and D go to the column, the plate or the encasement.
                        Case "鉄骨柱" : ms = 1
                        Case "ベースプレート" : ms = 2
                        Case "根巻き柱" : ms = 4
                        Case "主筋材料" : dati(9) = XmlMod.GetIntAttr(reader, "ID")
                        Case "HOOP筋材料" : dati(10) = XmlMod.GetIntAttr(reader, "ID")
                        Case "設計法" : dati(11) = XmlMod.GetIntAttr(reader, "ID")
                    End Select
                ElseIf reader.NodeType() = XmlNodeType.Text Then
                    sVal = reader.Value
                    Select Case sElement
                        Case "Name" : title = sVal
                        Case "B"
                            If ms = 1 Then dati(0) = StrToInt(sVal)
                            If ms = 2 Then dati(2) = StrToInt(sVal)
                            If ms = 4 Then datf(0) = StrToFloat(sVal)
                        Case "D"
                            If ms = 1 Then dati(12) = StrToInt(sVal)
                            If ms = 2 Then dati(13) = StrToInt(sVal)
                            If ms = 4 Then datf(11) = StrToFloat(sVal)
                        Case "全本数" : dati(14) = StrToInt(sVal)
                        Case "径" : dati(4) = StrToInt(sVal)
                        Case "F" : datf(7) = StrToFloat(sVal)
                        Case "H" : datf(1) = StrToFloat(sVal)
                        Case "dt" : datf(8) = StrToFloat(sVal)
                        Case "コンクリート材料"
                            Call XmlMod.SetConcreteData(sVal, kind, datf(6))
                            ' The same Fc value is also stored in the old-version slot datf(9).
                            datf(9) = datf(6)
                        Case "主筋" : Call XmlMod.SetBarData1(sVal, bar_d_c, 10, dati(5), n2, dati(7))
                        Case "HOOP" : Call XmlMod.SetBarData2(sVal, bar_d_c, 10, n2, dati(8), dati(6))
                        Case "NL" : datf(2) = StrToFloat(sVal)
                        Case "NE" : datf(10) = StrToFloat(sVal)
                        Case "MS" : datf(3) = StrToFloat(sVal)
                        Case "QS" : datf(4) = StrToFloat(sVal)
                        Case "反曲点の高さ" : datf(5) = StrToFloat(sVal)
                    End Select
                ElseIf reader.NodeType() = XmlNodeType.EndElement Then
                    ' Clearing the name stops whitespace text after a closing tag from overwriting
                    ' the previous value.
                    sElement = ""
                    Select Case reader.Name
                        Case "鉄骨柱", "ベースプレート", "根巻き柱"
                            ms = 0
                        Case "Record"
                            ' The function returns 1 whatever DoCalc returns; err_num carries the
                            ' validation outcome.
                            Call DoCalc()
                            Return 1
                    End Select
                End If
            Loop
        Catch
            ' XMLデータでない
            Return 0
        End Try

        ' Reaching the end of the stream without a closing Record also returns 0, and in that case
        ' nothing is recalculated.
        Return 0
    End Function
End Module
