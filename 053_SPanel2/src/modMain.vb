' Checks a steel beam-to-column joint by comparing its capacity with the plastic moments of up to
' two beams and two columns, then prints, saves and loads the case. Every routine shares the
' module-level arrays datf1, datf2, dati, opt, resf, resi together with title and err_num. The
' caller fills the input arrays and calls DoCalc, which calls GetMp once for each present member
' and fills resf and resi. PrintData and WriteXml only format values that are already stored.
' ReadXml restores inputs from the element names that WriteXml writes, so the two must stay in
' step.
Option Strict Off
Option Explicit On

Imports System.Drawing
Module modMain
	'パネルゾーンの検定(柱梁耐力比) Ver.8.0
	
	Public Const JOB_NAME As String = "柱梁接合部の設計"
	Public Const JOB_ID1 As Integer = 2
	Public Const JOB_ID2 As Integer = 19
	Public Const A_DATF1 As Integer = 9 '計算用入力データ数(N)
	Public Const A_DATF2 As Integer = 19 '計算用入力データ数(鉄骨材料)
	Public Const A_DATI As Integer = 9 '計算用入力オプション数
	Public Const A_OPT As Integer = 5 '計算用入力指定設定数
	Public Const A_RESF As Integer = 9 '計算結果数
	Public Const A_RESI As Integer = 5 '計算結果設定数
	
	''' <summary>
	''' These three tables are parallel and share one index: dati(0) selects the beam material and
	''' dati(1) the column material.
	''' </summary>
	Public stl_c() As String = {"SS400", "SN400", "SM490", "SN490", "SM520", _
								"SA440", "BCP235", "BCP325", "BCR295"}
	Public stl_f() As Double = {235.0, 235.0, 325.0, 325.0, 355.0, 440.0, _
								235.0, 325.0, 295.0}
	Public stl_40() As Double = {215.0, 215.0, 295.0, 295.0, 335.0, 440.0, _
								235.0, 325.0, 295.0}
	
	''' <summary>
	''' Indices 0 and 1 are summed as the lower column's axial force, and indices 2 and 3 as the
	''' upper column's.
	''' </summary>
	Public datf1(A_DATF1) As Double
	'datf1(0) N1
	'datf1(1) N2
	'datf1(2) N3
	'datf1(3) N4
	Public datf2(A_DATF2) As Double
	'datf2(0) h =梁せい
	'datf2(1) b =梁幅
	'datf2(2) tw=梁ウェブ厚
	'datf2(3) tf=梁フランジ厚
	'datf2(4) g =田型の時の"g"(*)
	Public dati(A_DATI) As Integer
	'dati(0) st1
	'dati(1) st2
	'dati(2) st3
	'dati(3) st4
	'dati(4) st5
	Public opt(A_OPT) As Integer
	'opt(0) wr1
	'opt(1) wr2
	'opt(2) wr3
	'opt(3) wr4
	'opt(4) wr5
	
	Public resf(A_RESF) As Double
	'resf(0) mp1     左の梁のMp
	'resf(1) mp2     右の梁のMp
	'resf(2) mp3     下柱Mpの和
	'resf(3) mp3     上柱Mpの和
	'resf(4) sigm_mp
	'resf(5) pmp
	'resf(6) r_value
	
	Public resi(A_RESI) As Integer
	'resi(0) mp_flag    1=OK 0=NG
	'resi(1) sigm_flag  1=上下柱 0=梁
	'resi(2)
	'resi(3)
	'resi(4)
	
	Public title As String
	''' <summary>
	''' Stays -1 until DoCalc runs. DoCalc then sets 0 for no error, 1 when no beam is present, 2
	''' for a beam dimension, 3 for a column dimension, and 4 for a material not allowed with column
	''' types 0 and 1.
	''' </summary>
	Public err_num As Integer = -1
	
	Public Sub Main()
		' If user setup fails, the program exits before any form is created.
		If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
			Application.Exit()
			Exit Sub
		End If
		
		'VisualStyles(Win XP)の有効化
		Application.EnableVisualStyles()
		
		Application.Run(New frmMain())
	End Sub
	
	Public Function DoCalc() As Integer
		'計算部分 戻り値 1=OK 0=error or NG
		
		Dim i As Integer
		Dim b As Double
		Dim h As Double
		Dim tw As Double
		Dim g As Double
		Dim dat(4) As Double
		Dim a As Double
		Dim sigma_my As Double
		Dim fy As Double
  Dim ee As Double
  Dim s As Double
  Dim rt As Integer '戻り値
		
		rt = 0
		' Results are cleared first, so an early exit through LAST leaves every resf and resi
		' entry at zero and returns 0.
		err_num = 0
		'出力データを初期値に
		For i = 0 To A_RESF
			resf(i) = 0#
		Next i
		For i = 0 To A_RESI
			resi(i) = 0
		Next i
		
		opt(2) = 1 'pc反曲点だから
		
		'モデル妥当性チェック
		If (opt(0) + opt(1) = 0) Then
			err_num = 1 '梁が無い時
		Else
			' The fifth value of each group (indices 4, 9, 14, 19) is never checked. Beam values
			' are checked only for a beam that is present. The lower column is always checked
			' because opt(2) was just forced to 1; the upper column is checked only when opt(3)=1.
			For i = 0 To A_DATF2
				If (i = 4 Or i = 9 Or i = 14 Or i = 19) Then
					GoTo CONT
				End If
				If (datf2(i) < 0.1) Then
					'部材寸法と断面種類
					If i < 4 Then
						If (opt(0) > 0) Then
							err_num = 2
						End If
					ElseIf i < 9 Then
						If (opt(1) > 0) Then
							err_num = 2
						End If
					ElseIf i < 15 Then
						' The number of required column values depends on column type dati(2).
						' Types 0 and 1 need four values, type 2 needs three and type 3 needs two.
						' For example, with dati(2)=3 a zero at index 12 passes, because 12 is not
						' less than 12.
						If (dati(2) < 2 And i < 14) Then
							err_num = 3
						ElseIf (dati(2) = 2 And i < 13) Then
							err_num = 3
						ElseIf (dati(2) = 3 And i < 12) Then
							err_num = 3
						End If
					Else
						If (opt(3) = 1) Then
							If (dati(2) < 2 And i < 19) Then
								err_num = 3
							ElseIf (dati(2) = 2 And i < 18) Then
								err_num = 3
							ElseIf (dati(2) = 3 And i < 17) Then
								err_num = 3
							End If
						End If
					End If
				End If
CONT: 
			Next i
			
			'鉄骨断面(田型の時は寸法制限)
			If (dati(2) < 2 And dati(1) > 5) Then
				err_num = 4
			End If
		End If
		
		If (err_num > 0) Then GoTo LAST
		
		If (opt(0) <> 0) Then
			For i = 0 To 4
				dat(i) = datf2(i)
			Next i
			' Beams always use section type 0 and zero axial force.
			resf(0) = GetMp(0, dat, dati(0), 0#)
		End If
		
		If (opt(1) <> 0) Then
			For i = 0 To 4
				dat(i) = datf2(5 + i)
			Next i
			resf(1) = GetMp(0, dat, dati(0), 0#)
		End If
		
		' Without axial force, the column moments are never computed, so resf(2) and resf(3) stay
		' 0.
		If (dati(3) = 1) Then '軸力がある時
			If (opt(2) <> 0) Then
				For i = 0 To 4
					dat(i) = datf2(10 + i)
				Next i
				a = datf1(0) + datf1(1)
				resf(2) = GetMp(dati(2), dat, dati(1), a)
			End If
			If (opt(3) <> 0) Then
				For i = 0 To 4
					dat(i) = datf2(15 + i)
				Next i
				a = datf1(2) + datf1(3)
				resf(3) = GetMp(dati(2), dat, dati(1), a)
			End If
		End If
		
		' b is the beam depth minus its flange thickness (datf2(0)-datf2(3) or datf2(5)-datf2(8)).
		' When both beams exist, the larger value is used: a left beam giving 580 and a right beam
		' giving 484 yields b=580.
		If (opt(0) = 1 And opt(1) = 0) Then
			b = datf2(0) - datf2(3)
		ElseIf (opt(0) = 0 And opt(1) = 1) Then 
			b = datf2(5) - datf2(8)
		Else
			If (datf2(0) - datf2(3) > datf2(5) - datf2(8)) Then
				b = datf2(0) - datf2(3)
			Else
				b = datf2(5) - datf2(8)
			End If
		End If
		
		' The joint capacity uses only the lower column's dimensions, whatever the upper column
		' holds.
		For i = 0 To 4
			dat(i) = datf2(10 + i)
		Next i
		
  If (dati(2) = 0) Then
   h = dat(0) - dat(3)
   tw = dat(2)
   sigma_my = b * h * tw
  ElseIf (dati(2) = 1) Then
   ee = dat(1)
   g = dat(3)
   sigma_my = 2.0 * b * ee * g
  ElseIf (dati(2) = 2) Then '角形田
   h = dat(0) - dat(2)
   tw = dat(2)
   sigma_my = 1.7778 * b * h * tw
  Else '鋼管田
   h = dat(0) - dat(1)
   tw = dat(1)
   sigma_my = 1.5707963267948966 * b * h * tw
  End If

  ' Material strength comes from stl_f at the column material index dati(1).
  fy = stl_f(dati(1))

  'pMy
  sigma_my = 0.7698 * sigma_my * fy
  sigma_my = 0.000001 * sigma_my

  '合計梁部材の全塑性モーメント
  s = resf(0) + resf(1)

  ' Only when axial force is on and the beam sum exceeds the column sum is the column sum used
  ' instead; resi(1)=1 records that choice. For example, beams 300+250=550 against columns 500
  ' give s=500.
  If (dati(3) = 1 And resf(0) + resf(1) > resf(2) + resf(3)) Then
   s = resf(2) + resf(3)
   resi(1) = 1
  End If

  ' The ratio and the OK flag are set only when s exceeds 0.1, which avoids dividing by zero. For
  ' example, pMy=600 and s=500 give resf(6)=1.2 and resi(0)=1.
  If (s > 0.1) Then
   resf(6) = sigma_my / s

   If (sigma_my > s) Then
    resi(0) = 1
   End If
  End If

  resf(4) = s '合計梁部材の全塑性モーメント
  resf(5) = sigma_my 'pMy

		rt = 1
LAST: 
		DoCalc = rt
	End Function
	
	''' <summary>
	''' Returns one member's plastic moment, reduced for axial force nd. Each input dimension and
	''' the strength are scaled by 0.1, and the result is scaled by 0.01. The sign of nd is ignored.
	''' If nd exceeds the squash load pma (area q times fu), the member gets zero moment. Otherwise
	''' it gets the full moment fu*a1 up to a threshold ratio that depends on id, and a reduced
	''' moment above that threshold.
	''' </summary>
	Private Function GetMp(ByVal id As Integer, ByVal shape() As Double, _
		ByVal mat As Integer, ByVal nd As Double) As Double
		'梁ビーム或は柱一本に対するMp戻り値Mp
		
  Dim s(7) As Double
		Dim mp As Double
		Dim b As Double
  Dim b1 As Double
  Dim h1 As Double
  Dim ea As Double
  Dim t As Double
  Dim rm As Double
  Dim fu As Double
  Dim q As Double
  Dim pma As Double
  Dim a1 As Double
		
		mp = 0.0#
		fu = 0.1 * stl_f(mat) '計算上のF
		nd = System.Math.Abs(nd)
		
  If (id = 0) Then 'S面
   b1 = 0.1 * shape(0)
   b = 0.1 * shape(1)
   h1 = 0.1 * shape(2)
            ea = 0.1 * shape(3)
            t = 0.1 * shape(4)

            ' a1 is the section property this branch reads from the array RCS8.MembHp fills:
            ' element 3 here, element 4 in the id=1 branch.
            Call RCS8.MembHp(shape, s, 0.0#)
            a1 = s(3)
            q = 2.0 * ea * b + h1 * (b1 - 2.0 * ea)
            pma = q * fu

            If (nd <= pma) Then
                If (nd / pma <= h1 * (b1 - 2.0 * ea) / (2.0 * q)) Then
                    mp = fu * a1
                Else
                    mp = fu * a1 * 1.14 * (1.0 - nd / pma)
                End If
            End If

        ElseIf (id = 1) Then 'W面
            b1 = 0.1 * shape(0)
            b = 0.1 * shape(1)
            h1 = 0.1 * shape(2)
            ea = 0.1 * shape(3)
            t = 0.1 * shape(4)

            Call RCS8.MembHp(shape, s, 0)
            a1 = s(4)
            q = 2.0 * ea * b + h1 * (b1 - 2.0 * ea)
            pma = q * fu

            If (nd <= pma) Then
                If (nd / pma <= h1 * (b1 - 2.0 * ea) / q) Then
                    mp = fu * a1
                Else
                    ' rm rescales nd between the web-only load and pma. At nd equal to the web
                    ' load, rm=0 and the full moment remains; at nd=pma, rm=1 and the moment is
                    ' zero.
                    rm = h1 * (b1 - 2.0 * ea) * fu
                    rm = (nd - rm) / (pma - rm)
                    mp = fu * a1 * (1.0 - rm * rm)
                End If
            End If
        ElseIf (id = 2) Then '角形鋼管柱
            b1 = 0.1 * shape(0)
            b = 0.1 * shape(1)
            h1 = 0.1 * shape(2)
            ea = 0.1 * shape(2)
            t = 0.1 * shape(3)

            Call RCS8.MembBox(shape, s)
            a1 = s(3)

            q = 2.0 * b * ea + 2.0 * h1 * (b1 - 2.0 * ea)
            pma = q * fu

            If (nd <= pma) Then
                If (nd / pma <= 2.0 * h1 * (b1 - 2.0 * ea) / (2.0 * q)) Then
                    mp = fu * a1
                Else
                    mp = fu * a1 * 1.14 * (1.0 - nd / pma)
                End If
            End If
        Else '鋼管柱
            ' b1 is half of shape(0) and h1 is the wall, so q is the ring area between radii b1
            ' and b1-h1.
            b1 = 0.1 * shape(0) / 2.0
            h1 = 0.1 * shape(1)

            Call RCS8.MembPipe(shape, s)
            a1 = s(3)

            q = System.Math.PI * (b1 * b1 - (b1 - h1) * (b1 - h1))
            pma = q * fu

            If (nd <= pma) Then
                ' For example, nd/pma=0.5 gives fu*a1*1.25*0.5, which is 0.625 of the full moment.
                If (nd / pma <= 0.2) Then
                    mp = fu * a1
                Else
                    mp = fu * a1 * 1.25 * (1.0 - nd / pma)
                End If
            End If
        End If

        GetMp = 0.01 * mp
    End Function
	
	''' <summary>
	''' Writes the stored inputs and results onto the page: rows 1-4 hold the members and row 5
	''' holds the comparison. It does not compute anything itself, so DoCalc must have run first.
	''' </summary>
	Public Sub PrintData(ByVal g As Graphics)
		'印刷
		Dim s(7) As Double
		Dim c(2) As String
		Dim f As Font = New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
		Dim i As Integer
        RCS8.pr_scale_x = 1.0
        RCS8.pr_scale_y = 1.0

        Call RCS8.PrintTitle(g, title, 0)
  Call RCS8.PrintBox(g, 0.0!, RCS8.line_h, _
   RCS8.pr_xw * RCS8.chrx, (RCS8.pr_yw - 1) * RCS8.line_h, 1)
		
		'上の行
		Dim px As Single = 42 '左の梁数値
		' s is cleared so that slots 5-7 are zero when it is passed to PrintSteelMemb.
		For i = 0 To 7
			s(i) = 0
		Next i
		c(0) = "左側の梁： "
		If (opt(0) = 0) Then
			c(1) = "なし"
			c(2) = ""
		Else
			For i = 0 To 4
				s(i) = datf2(i)
			Next i
			
			c(1) = RCS8.PrintSteelMemb(15, s, dati(0), stl_c(dati(0)))
			
			
			c(2) = "→ My =" & RCS8.Form_50(resf(0), 0) & "kN･m"
		End If
		Call RCS8.Print_2(g, f, 1, 2, c(0) & c(1), px, c(2))
		
		c(0) = "右側の梁： "
		If (opt(1) = 0) Then
			c(1) = "なし"
			c(2) = ""
		Else
			For i = 0 To 4
				s(i) = datf2(5 + i)
			Next i
			c(1) = RCS8.PrintSteelMemb(15, s, dati(0), stl_c(dati(0)))
			c(2) = "→ My =" & RCS8.Form_50(resf(1), 0) & "kN･m"
		End If
		Call RCS8.Print_2(g, f, 2, 2, c(0) & c(1), px, c(2))
		
		'下と上の柱
		Dim k0 As Integer
		Dim n As String
		s(4) = 0.0#
		' k0 is the member kind code passed to PrintSteelMemb for the columns: 15 for types 0 and
		' 1, 13 for type 2, 14 for type 3. WriteXml uses the same mapping.
		If (dati(2) < 2) Then
			k0 = 15
		ElseIf (dati(2) = 2) Then
			k0 = 13
		Else
			k0 = 14
		End If
		
		c(0) = "下側の柱： "
		c(2) = ""
		If (opt(2) = 0) Then
			c(1) = "なし"
		Else
			For i = 0 To 4
				s(i) = datf2(10 + i)
			Next i
			c(1) = RCS8.PrintSteelMemb(k0, s, dati(1), stl_c(dati(1)))
			
			If (dati(3) = 1) Then
				c(2) = "→ My =" & RCS8.Form_50(resf(2), 0) & "kN･m"
				n = RCS8.Form_50(datf1(0) + datf1(1), 0)
				' A sum smaller than 0.1 in magnitude prints as a fixed zero field.
				If (System.Math.Abs(datf1(0) + datf1(1)) < 0.1) Then
					n = "    0"
				End If
				c(2) = c(2) & " ( N =" & n & "kN )"
			End If
		End If
		Call RCS8.Print_2(g, f, 3, 2, c(0) & c(1), px, c(2))
		
		c(0) = "上側の柱： "
		c(2) = ""
		If (opt(3) = 0) Then
			c(1) = "なし"
		Else
			For i = 0 To 4
				s(i) = datf2(15 + i)
			Next i
			c(1) = RCS8.PrintSteelMemb(k0, s, dati(1), stl_c(dati(1)))

            If (dati(3) = 1) Then
                c(2) = "→ My =" & RCS8.Form_50(resf(3), 0) & "kN･m"
                n = RCS8.Form_50(datf1(2) + datf1(3), 0)
                If (System.Math.Abs(datf1(2) + datf1(3)) < 0.1) Then
                    n = "    0"
                End If
                c(2) = c(2) & " ( N =" & n & "kN )"
            End If
        End If
        Call RCS8.Print_2(g, f, 4, 2, c(0) & c(1), px, c(2))

        c(0) = "柱梁接合部の耐力 pMy = " & resf(5).ToString("#####0") & "kN･m"
        ' The sign and the sum shown both come from DoCalc's flags. resi(1) decides whether the
        ' beam sum or the column sum appears, matching the sum that was actually compared.
        If (resi(0) = 1) Then
            c(1) = " > "
        Else
            c(1) = " < "
        End If

        If (resi(1) = 0) Then
            If (opt(0) = 1 And opt(1) = 0) Then
                c(2) = resf(0).ToString("#####0")
            ElseIf (opt(0) = 0 And opt(1) = 1) Then
                c(2) = resf(1).ToString("#####0")
            Else
                c(2) = resf(0).ToString("#####0") & " + " & resf(1).ToString("#####0")
                c(2) = c(2) & " = " & (resf(0) + resf(1)).ToString("#####0")
            End If
        Else
            If (opt(3) = 0) Then
                c(2) = resf(2).ToString("#####0")
            Else
                c(2) = resf(2).ToString("#####0") & " + " & resf(3).ToString("#####0")
                c(2) = c(2) & " = " & (resf(2) + resf(3)).ToString("#####0")
            End If
        End If

  Call RCS8.Print_1(g, f, 5, 2, c(0) & c(1) & c(2))
  f.Dispose()

    End Sub

    ''' <summary>
    ''' Writes one case as elements that ReadXml parses back. An absent member becomes an empty
    ''' element with Status 0. A present member gets Status 1 and child elements for its dimensions,
    ''' material and moment.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
        'パラメータをＸＭＬファイルに書き込む
        Dim s As String
        Dim i As Integer
        Dim cs As String
        Dim ts As String
        Dim k0 As Integer
        Dim w(7) As Double

        Call XmlMod.PutElement(sw, "Name", "", title, 1, 0)
        Dim se As String = "左の梁"
        If (opt(0) = 0) Then
            Call XmlMod.PutElement(sw, se, XmlMod.MakeStrProp("Status", "0"), "", 1, 0)
        Else
            Call XmlMod.PutTagOpen(sw, se, XmlMod.MakeStrProp("Status", "1"), 1)

            For i = 0 To 4
                w(i) = datf2(i)
            Next i
            ts = RCS8.PrintSteelMemb(15, w, -1, "")
            Call XmlMod.PutElement(sw, "部材", "", ts, 2, 0)

            s = XmlMod.MakeStrProp("ID", dati(0))
            Call XmlMod.PutElement(sw, "鉄骨材料", s, stl_c(dati(0)), 2, 0)

            Call XmlMod.PutElement(sw, "My", "", resf(0).ToString("#####0"), 2, 0)

            Call XmlMod.PutTagClose(sw, se, 1)
        End If


        se = "右の梁"
        If (opt(1) = 0) Then
            Call XmlMod.PutElement(sw, se, XmlMod.MakeStrProp("Status", "0"), "", 1, 0)
        Else
            Call XmlMod.PutTagOpen(sw, se, XmlMod.MakeStrProp("Status", "1"), 1)

            For i = 0 To 4
                w(i) = datf2(5 + i)
            Next i
            ts = RCS8.PrintSteelMemb(15, w, -1, "")
            Call XmlMod.PutElement(sw, "部材", "", ts, 2, 0)

            s = XmlMod.MakeStrProp("ID", dati(0))
            Call XmlMod.PutElement(sw, "鉄骨材料", s, stl_c(dati(0)), 2, 0)

            Call XmlMod.PutElement(sw, "My", "", resf(1).ToString("#####0"), 2, 0)

            Call XmlMod.PutTagClose(sw, se, 1)
        End If

        '柱
        If (dati(2) < 2) Then
            k0 = 15
        ElseIf (dati(2) = 2) Then
            k0 = 13
        Else
            k0 = 14
        End If
        ' For column kinds 13 and 14 with material index 0 or 2, a fixed designation replaces the
        ' stl_c entry. Only the displayed name changes; the material ID attribute still stores
        ' dati(1).
        If (k0 = 13 And (dati(1) = 0 Or dati(1) = 2)) Then
            If (dati(1) = 0) Then
                cs = "STKR400"
            Else
                cs = "STKR490"
            End If
        ElseIf (k0 = 14 And (dati(1) = 0 Or dati(1) = 2)) Then
            If (dati(1) = 0) Then
                cs = "STK400"
            Else
                cs = "STK490"
            End If
        Else
            cs = stl_c(dati(1))
        End If

        se = "下の柱"
        If (opt(2) = 0) Then
            Call XmlMod.PutElement(sw, se, XmlMod.MakeStrProp("Status", "0"), "", 1, 0)
        Else
            Call XmlMod.PutTagOpen(sw, se, XmlMod.MakeStrProp("Status", "1"), 1)

            For i = 0 To 4
                w(i) = datf2(10 + i)
            Next i

            ts = RCS8.PrintSteelMemb(k0, w, -1, "")
            ' The column type goes into the ID attribute, which is how ReadXml recovers dati(2).
            s = XmlMod.MakeStrProp("ID", dati(2))
            Call XmlMod.PutElement(sw, "部材", s, ts, 2, 0)

            s = XmlMod.MakeStrProp("ID", dati(1))
            Call XmlMod.PutElement(sw, "鉄骨材料", s, cs, 2, 0)

            If (dati(3) = 1) Then
                Call XmlMod.PutElement(sw, "My", "", resf(2).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "NL", "", datf1(0).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "Nm", "", datf1(1).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "N", "", (datf1(0) + datf1(1)).ToString("#####0"), 2, 0)
            End If
            Call XmlMod.PutTagClose(sw, se, 1)
        End If

        se = "上の柱"
        If (opt(3) = 0) Then
            Call XmlMod.PutElement(sw, se, XmlMod.MakeStrProp("Status", "0"), "", 1, 0)
        Else
            Call XmlMod.PutTagOpen(sw, se, XmlMod.MakeStrProp("Status", "1"), 1)

            For i = 0 To 4
                w(i) = datf2(15 + i)
            Next i

            ts = RCS8.PrintSteelMemb(k0, w, -1, "")
            s = XmlMod.MakeStrProp("ID", dati(2))
            Call XmlMod.PutElement(sw, "部材", s, ts, 2, 0)

            s = XmlMod.MakeStrProp("ID", dati(1))
            Call XmlMod.PutElement(sw, "鉄骨材料", s, cs, 2, 0)

            If (dati(3) = 1) Then
                Call XmlMod.PutElement(sw, "My", "", resf(3).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "NL", "", datf1(2).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "Nm", "", datf1(3).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "N", "", (datf1(2) + datf1(3)).ToString("#####0"), 2, 0)
            End If
            Call XmlMod.PutTagClose(sw, se, 1)
        End If

        ' The Status attribute carries the OK flag resi(0).
        s = XmlMod.MakeStrProp("Status", CStr(resi(0)))
        Call XmlMod.PutElement(sw, "pMy", s, resf(5).ToString("#####0"), 1, 0)
        Call XmlMod.PutElement(sw, "ΣMy", "", resf(4).ToString("#####0"), 1, 0)

    End Sub

    ''' <summary>
    ''' Restores inputs element by element. mode records which member's children are being read, and
    ''' -1 makes them ignored. fn keeps the last element name, so each text node is assigned to that
    ''' element. It returns 1 only on reaching the end of a Record element. Reaching the end of the
    ''' stream, or any exception, returns 0.
    ''' </summary>
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
        'ファイルを読み込んでパラメータを復元
        Dim cn As String
        Dim i, k As Integer
        Dim w(7) As Double
        Dim mode As Integer = -1
        Dim fn As String = ""

        Try
            Do While reader.Read()
                If (reader.NodeType = System.Xml.XmlNodeType.Element) Then
                    fn = reader.Name
                    Select Case fn
                        Case "左の梁"
                            mode = 0
                            If (XmlMod.GetIntAttr(reader, "Status") = 0) Then
                                mode = -1
                            End If
                        Case "右の梁"
                            mode = 1
                            If (XmlMod.GetIntAttr(reader, "Status") = 0) Then
                                mode = -1
                            End If
                        Case "下の柱"
                            ' Unlike the other members, the lower column sets mode without reading
                            ' Status.
                            mode = 2
                        Case "上の柱"
                            mode = 3
                            If (XmlMod.GetIntAttr(reader, "Status") = 0) Then
                                mode = -1
                            End If
                        Case "鉄骨材料"
                            ' Beam materials go to dati(0) and column materials to dati(1).
                            ' Because each beam overwrites dati(0), the last one read wins.
                            If (mode = 0 Or mode = 1) Then
                                dati(0) = XmlMod.GetIntAttr(reader, "ID")
                            ElseIf (mode = 2 Or mode = 3) Then
                                dati(1) = XmlMod.GetIntAttr(reader, "ID")
                            End If
                        Case "部材"
                            If (mode = 2) Then
                                dati(2) = XmlMod.GetIntAttr(reader, "ID")
                            End If
                    End Select
                ElseIf (reader.NodeType = System.Xml.XmlNodeType.EndElement) Then
                    Select Case reader.Name
                        Case "左の梁", "右の梁", "下の柱", "上の柱"
                            mode = -1
                        Case "Record"
                            ReadXml = 1
                            Exit Function
                    End Select
                ElseIf (reader.NodeType = System.Xml.XmlNodeType.Text) Then
                    cn = reader.Value
                    Select Case fn
                        Case "Name"
                            title = cn
                        Case "部材"
                            If (mode <> -1) Then
                                ' SetMembShape parses the dimension text into w. Reading a
                                ' member's dimensions is the only place its opt flag is set to 1;
                                ' opt is never cleared here.
                                XmlMod.SetMembShape(cn, k, w)

                                If (mode = 0) Then
                                    For i = 0 To 4
                                        datf2(i) = w(i)
                                    Next
                                    opt(0) = 1
                                ElseIf (mode = 1) Then
                                    For i = 0 To 4
                                        datf2(5 + i) = w(i)
                                    Next
                                    opt(1) = 1
                                ElseIf (mode = 2) Then
                                    For i = 0 To 4
                                        datf2(10 + i) = w(i)
                                    Next
                                    opt(2) = 1
                                ElseIf (mode = 3) Then
                                    For i = 0 To 4
                                        datf2(15 + i) = w(i)
                                    Next
                                    opt(3) = 1
                                End If
                            End If
                        Case "NL"
                            ' The presence of any NL element turns axial force on.
                            dati(3) = 1
                            If (mode = 2) Then
                                datf1(0) = RCS8.StrToFloat(cn)
                            ElseIf (mode = 3) Then
                                datf1(2) = RCS8.StrToFloat(cn)
                            End If
                        Case "Nm"
                            If (mode = 2) Then
                                datf1(1) = RCS8.StrToFloat(cn)
                            ElseIf (mode = 3) Then
                                datf1(3) = RCS8.StrToFloat(cn)
                            End If
                    End Select
                End If
            Loop
        Catch
            ReadXml = 0
            Exit Function
        End Try

        ReadXml = 0
    End Function

End Module
