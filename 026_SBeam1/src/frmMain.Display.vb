' Moves one beam design case between the shared working arrays, the form's controls and the data()
' record buffer, and writes that buffer to disk. GetOneData copies a record into the working
' arrays (datf1, datf2, datf3, dati1, dati2, dati3, opt, dat_name, resf, err_num). ShowData and
' ShowResult then fill the input controls and result labels, and SetControl and SetStatus set
' which controls are enabled. Going the other way, PutCurData reads the controls, recalculates
' when needed and stores the record through PutOneData, which counts differences into DataChanged.
' InitData must size a record's arrays before PutOneData or GetOneData touch that index.
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '****************************************
    '   入力データを表示する
    '****************************************
    Private Sub ShowData()
        ' Every value is drawn from the working arrays, so GetOneData (or ControlToData) must have
        ' filled them for the current record first.
        txtDatf10.Text = FloatToStr(datf1(0), 0)
        txtDatf11.Text = FloatToStr(datf1(1), 0)
        txtDatf12.Text = FloatToStr(datf1(2), 0)
        chkStress.Checked = IntToBool(dati3(10))
        ' The moment and shear boxes show datf1(3) and datf1(4) only while dati3(10) is positive;
        ' otherwise they are blanked so values from another record are not left on screen.
        If (dati3(10) > 0) Then
            txtDatf13.Text = FloatToStr(datf1(3), 0)
            txtDatf14.Text = FloatToStr(datf1(4), 0)
        Else
            txtDatf13.Text = ""
            txtDatf14.Text = ""
        End If
        txtDatf15.Text = FloatToStr(datf1(5), 0)
        ' dati3(9) picks one of three radio buttons, and any value other than 0 or 1, negatives
        ' included, selects radType2.
        If (dati3(9) = 0) Then
            radType0.Checked = True
        ElseIf (dati3(9) = 1) Then
            radType1.Checked = True
        Else
            radType2.Checked = True
        End If
        If (dati3(8) = 0) Then
            radLoad0.Checked = True
        Else
            radLoad1.Checked = True
        End If
        cboShape.SelectedIndex = DataToIndex(dati3(0))
        ' GetMembIndex turns the stored catalogue row dati3(1) into a position in cboMemb; a
        ' position outside the list makes SelectedIndex throw, and the catch falls back to entry
        ' 0, the leading placeholder.
        Try
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        Catch ex As Exception
            cboMemb.SelectedIndex = 0
        End Try
        txtDati30.Value = dati3(2)
        cboBolt.SelectedIndex = opt(4)
        Dim i As Int32
        ' The four typed section dimensions datf3(0..3) are shown only for shapes whose ShapeGroup
        ' is negative, meaning shapes with no catalogue range; for catalogue shapes the boxes are
        ' cleared.
        If (ShapeGroup(dati3(0)) < 0) Then
            For i = 0 To 3
                txtDatf3(i).Text = FloatToStr(datf3(i), 0)
            Next
        Else
            For i = 0 To 3
                txtDatf3(i).Text = ""
            Next
        End If
        If (dati3(11) = 0) Then
            radM0.Checked = True
        Else
            radM1.Checked = True
        End If
        ' chkJiju is the inverse of dati3(3): checked means dati3(3) is zero, the same condition
        ' SetResultItem uses before showing resf(18). chkZakutsu1 is likewise the inverse of dati3
        ' at index A_LBL_RESF.
        chkJiju.Checked = Not (IntToBool(dati3(3)))		'自重をふくめない
        chkZakutsu1.Checked = Not (IntToBool(dati3(A_LBL_RESF))) '曲げ材でない
        chkZakutsu2.Checked = IntToBool(dati3(7))		'座屈長さを直接入力する
        chkFb.Checked = IntToBool(dati3(38))			'ﾌﾞﾚｰｽを考慮する  
        If (dati3(4) = 0) Then
            radHifuku0.Checked = True
        ElseIf (dati3(4) = 1) Then
            radHifuku1.Checked = True
        Else
            radHifuku2.Checked = True
        End If

        '小梁の検討
        txtSvf11.Text = FloatToStr(datf1(9), 0)
        txtSvf13.Text = FloatToStr(datf1(11), 0)
        txtSvf14.Text = FloatToStr(datf1(12), 0)
        chkGosei.Checked = IntToBool(dati3(22))

        '合成梁の検討
        txtDatf16.Text = FloatToStr(datf1(6), 0)
        txtDatf17.Text = FloatToStr(datf1(7), 0)
        txtDatf18.Text = FloatToStr(datf1(8), 0)
        txtFc.Text = FloatToStr(datf1(14), 0)
        txtStad.Text = dati3(12)
        chkStad.Checked = IntToBool(dati3(35))

        '使用部材
        cboSteelMat.SelectedIndex = opt(0)	'鋼材の種別
        If (opt(1) = 1) Then				'軸部材の種別
            cboBoltMat.SelectedIndex = 0
        Else
            cboBoltMat.SelectedIndex = opt(2) + 1
        End If
        chkMasatsu.Checked = IntToBool(opt(3))	'使用鋼材の摩擦接合

        '荷重
        Dim i1 As Int32
        ' Fills the three load rows, 0 through 2, through ShowLoadData.
        For i1 = 0 To 2
            ShowLoadData(i1)
        Next i1

        '横補剛材の検討
        chkHogo1.Checked = IntToBool(dati3(14))
        ' All bracing text boxes are cleared first, so a field that does not apply to the stored
        ' selections stays blank instead of keeping the previous record's text.
        txtHogo1.Text = ""
        txtHogo2.Text = ""
        txtHogo3.Text = ""
        txtHogo4.Text = ""
        txtHogo5.Text = ""
        txtHogo6.Text = ""
        txtHogo7.Text = ""
        txtSvf15.Text = ""
        If (dati3(14) > 0) Then
            cboHogo1.SelectedIndex = dati3(15)
            Dim nIndex As Int32 = dati3(15)
            ' Selection 4 of cboHogo1 is looked up under shape code 11, so its catalogue position
            ' is computed with ShapeGroup(11) rather than ShapeGroup(4).
            If (nIndex = 4) Then nIndex = 11
            Try
                cboHogo2.SelectedIndex = GetMembIndex(nIndex, dati3(16))
            Catch ex As Exception
                cboHogo2.SelectedIndex = 0
            End Try
            cboHogo3.SelectedIndex = dati3(17)
            txtHogo5.Text = FloatToStr(datf1(15), 0)
            ' Custom dimensions datf3(8..11) are shown only for selection 3, which SetMembHogo
            ' fills with just the direct-input entry.
            If (dati3(15) = 3) Then
                txtHogo1.Text = FloatToStr(datf3(8), 0)
                txtHogo2.Text = FloatToStr(datf3(9), 0)
                txtHogo3.Text = FloatToStr(datf3(10), 0)
                txtHogo4.Text = FloatToStr(datf3(11), 0)
            End If
            chkHogo2.Checked = IntToBool(dati3(18))
            cboHogo4.SelectedIndex = dati3(19)

            ' txtHogo6 is filled only for dati3(19) = 2, matching SetControl, which enables it
            ' only when cboHogo4 is at index 2.
            If (dati3(19) = 2) Then
                txtHogo6.Text = FloatToStr(datf1(17), 0)
            End If
            chkDouble.Checked = IntToBool(dati3(20))
            txtSvf15.Text = FloatToStr(datf1(16), 0)
            chkGusset.Checked = IntToBool(dati3(36))
            txtHogo7.Text = FloatToStr(datf1(18), 0)
            chkHogo3.Checked = IntToBool(dati3(37))
        Else
            ' With the bracing check off, the combos and checkboxes are reset to fixed defaults;
            ' the gusset box is the one left checked.
            cboHogo1.SelectedIndex = 0
            cboHogo2.SelectedIndex = 0
            chkHogo2.Checked = False
            cboHogo3.SelectedIndex = 0
            chkDouble.Checked = False
            chkGusset.Checked = True
            chkHogo3.Checked = False
        End If
        txtTitle.Text = title
        ' The record counter label and the enable states are updated last, so they reflect the
        ' values just loaded.
        UpdateDataNum()     '表示中のデータ番号の表示 2010.11.2
        SetControl()
    End Sub

    '****************************************
    'コントロールの表示を変える
    '****************************************
    Private Sub SetControl()

        Dim fEnabled As Boolean

        ' With no shape selected, IndexToData has nothing to convert, so no enable state is
        ' changed.
        If (cboShape.SelectedIndex < 0) Then Exit Sub

        Dim i As Int32
        Dim i2 As Int32 = IndexToData(cboShape.SelectedIndex)
        ' Shape codes 3 and 9 take four typed dimensions and codes 8 and 10 take two; these are
        ' the same codes for which SetMembList offers only the direct-input entry. Every other
        ' shape disables all four boxes.
        Select Case i2
            Case 3, 9
                For i = 0 To 3
                    txtDatf3(i).Enabled = True
                Next
                If (i2 = 3) Then
                    lblSection.Text = "せい x 幅 x ウェブ厚 x フランジ厚"
                Else
                    lblSection.Text = "せい x 幅 x 板厚 x ｒ"
                End If

            Case 8, 10
                For i = 0 To 1
                    txtDatf3(i).Enabled = True
                Next
                For i = 2 To 3
                    txtDatf3(i).Enabled = False
                Next
                If (i2 = 10) Then
                    lblSection.Text = "直径 x 板厚"
                Else
                    lblSection.Text = "せい x 板厚"
                End If
            Case Else
                For i = 0 To 3
                    txtDatf3(i).Enabled = False
                Next
        End Select

        PanelGosei.Enabled = chkGosei.Checked   '合成梁の検討ﾁｪｯｸ 2013.12.29
        PicGosei.Visible = chkGosei.Checked     '合成梁の検討ﾁｪｯｸ 2013.12.29
        ' The stud controls follow chkStad only while the composite check is on; otherwise the
        ' disabled PanelGosei already makes them inert.
        If chkGosei.Checked Then
            LabelStad.Enabled = chkStad.Checked     '合成梁の検討ﾁｪｯｸ 2013.12.29
            txtStad.Enabled = chkStad.Checked       '合成梁の検討ﾁｪｯｸ 2013.12.29
        End If

        fEnabled = chkStress.Checked
        txtDatf13.Enabled = fEnabled
        txtDatf14.Enabled = fEnabled
        LabelM.Enabled = fEnabled
        LabelQ.Enabled = fEnabled

        fEnabled = chkJiju.Checked

        ' The covering radios and txtSvf11 are usable only while chkJiju is checked.
        radHifuku0.Enabled = fEnabled
        radHifuku1.Enabled = fEnabled
        radHifuku2.Enabled = fEnabled
        txtSvf11.Enabled = fEnabled
        lblSvf11.Enabled = fEnabled

        '2013.12.19
        If radType2.Checked Then
            fEnabled = False
        Else
            fEnabled = True
        End If
       
        ' These two inputs and their labels are disabled only when the third beam type (radType2)
        ' is chosen.
        txtSvf13.Enabled = fEnabled
        txtSvf14.Enabled = fEnabled
        lblSvf13.Enabled = fEnabled
        lblSvf14.Enabled = fEnabled

        '2013.12.29
        If radType1.Checked Or radType2.Checked Or (chkStress.Checked) Then
            ' The M radios are enabled only for the first beam type, and only when the moment and
            ' shear are not entered directly.
            fEnabled = False
        Else
            fEnabled = True
        End If
        LabelM0.Enabled = fEnabled
        radM0.Enabled = fEnabled
        radM1.Enabled = fEnabled

        fEnabled = chkZakutsu1.Checked
        LabelL.Enabled = fEnabled
        txtDatf11.Enabled = fEnabled
        chkFb.Enabled = fEnabled
        '横補剛材の検討
        PanelHogo.Enabled = chkHogo1.Checked	'判定
        ' Inside the bracing panel: the custom dimension boxes need cboHogo1 at 3, txtHogo6 needs
        ' cboHogo4 at 2, txtSvf15 needs any nonzero cboHogo4, and txtHogo7 follows chkGusset. When
        ' bracing is off these are left as they were, because the panel itself is disabled.
        If (chkHogo1.Checked) Then
            If (cboHogo1.SelectedIndex <> 3) Then
                fEnabled = False
            Else
                fEnabled = True
            End If
            txtHogo1.Enabled = fEnabled
            txtHogo2.Enabled = fEnabled
            txtHogo3.Enabled = fEnabled
            txtHogo4.Enabled = fEnabled
            LabelHogo5.Enabled = fEnabled
            LabelHogo6.Enabled = fEnabled
            LabelHogo7.Enabled = fEnabled
            LabelHogo8.Enabled = fEnabled
            LabelHogo9.Enabled = fEnabled

            If (cboHogo4.SelectedIndex <> 2) Then
                fEnabled = False
            Else
                fEnabled = True
            End If
            LabelHogo14.Enabled = fEnabled
            LabelHogo15.Enabled = fEnabled
            txtHogo6.Enabled = fEnabled

            If (cboHogo4.SelectedIndex = 0) Then
                fEnabled = False
            Else
                fEnabled = True
            End If
            LabelHogo19.Enabled = fEnabled
            txtSvf15.Enabled = fEnabled
            fEnabled = chkGusset.Checked
            LabelHogo20.Enabled = fEnabled
            txtHogo7.Enabled = fEnabled
        End If
    End Sub

    '****************************************
    '   使用断面リストの設定
    '****************************************
    Private Sub SetMembList()

        Dim i1, i2, i3 As Int32
        Dim type() As String = {"H", "H", "H", "BH", "[", "C", "2[", "2C", _
         "PL", "□", "○", "H", "L", "2L"}
        ' type() is indexed by shape code to get the prefix passed to GetMembStr. Position 0 of
        ' cboMemb is always a placeholder (input, auto or select), so catalogue rows begin at
        ' position 1, which is the offset that GetGlobalIndex and GetMembIndex account for.
        Dim nShape As Int32 = IndexToData(cboShape.SelectedIndex)
        Dim SA_DATF(4) As Double

        cboMemb.Items.Clear()
        If (nShape = 3 Or nShape = 8 Or nShape = 9 Or nShape = 10) Then
            cboMemb.Items.Add(MEMB_INPUT)
        ElseIf (nShape <> 11) Then
            cboMemb.Items.Add(MEMB_AUTO)
            i1 = ShapeGroup(nShape)
            For i2 = shape_index(i1, 0) To shape_index(i1, 1)
                For i3 = 0 To 4
                    ' Each catalogue row has five numeric columns, copied into SA_DATF (indices 0
                    ' to 4) for formatting.
                    SA_DATF(i3) = shape_list(i2, i3)
                Next i3
                cboMemb.Items.Add(GetMembStr(type(nShape), SA_DATF))
            Next i2
        Else
            cboMemb.Items.Add(MEMB_SELECT)
            For i2 = shape_index(6, 0) To shape_index(6, 1)
                For i3 = 0 To 4
                    SA_DATF(i3) = shape_list(i2, i3)
                Next i3
                cboMemb.Items.Add(GetMembStr("H", SA_DATF))
            Next i2
        End If
        ' Refilling always resets the selection to the placeholder, so a caller that wants a
        ' stored member must select it afterwards, as ShowData does.
        cboMemb.SelectedIndex = 0
    End Sub
    '****************************************
    '   使用断面リストの設定
    '****************************************
    Private Sub SetMembHogo()
        Dim i1, i2 As Int32
        Dim nHogoSel As Int32 = cboHogo1.SelectedIndex
        Dim SA_DATF(4) As Double

        cboHogo2.Items.Clear()
        ' Selection 3 gets only the input entry and jumps past the catalogue loop.
        If (nHogoSel = 3) Then
            cboHogo2.Items.Add(MEMB_INPUT)
            GoTo Set_Membs
        Else
            cboHogo2.Items.Add(MEMB_SELECT)
        End If
        ' Selections 0 to 2 are passed to ShapeGroup as if they were shape codes; any other
        ' selection uses group 6. Every entry is labelled "H" whatever its group.
        If (nHogoSel < 3) Then i1 = ShapeGroup(nHogoSel) Else i1 = 6
        For i2 = shape_index(i1, 0) To shape_index(i1, 1)
            For i3 As Int32 = 0 To 4
                SA_DATF(i3) = shape_list(i2, i3)
            Next i3
            cboHogo2.Items.Add(GetMembStr("H", SA_DATF))
        Next i2
Set_Membs:
        cboHogo2.SelectedIndex = 0
    End Sub

    '****************************************
    '	部材番号から表示番号への変換
    '****************************************
    Private Function GetGlobalIndex(ByVal nShape As Int32, _
                                    ByVal nIndex As Int32) As Int32
        ' Converts a cboMemb position to a catalogue row: if shape_index(group, 0) is 40, position
        ' 3 gives row 42. Position 0 and shapes without a group give 0.
        If ((nIndex = 0) Or (ShapeGroup(nShape) < 0)) Then
            Return 0
        Else
            Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
        End If
    End Function

    '****************************************
    '	表示番号から部材番号への変換
    '****************************************
    Private Function GetMembIndex(ByVal nShape As Int32, _
                                  ByVal nIndex As Int32) As Int32
        ' This is the inverse of GetGlobalIndex: with the group starting at row 40, row 42 gives
        ' position 42 - 40 + 1 = 3. A row outside the group yields a position the combo may not
        ' hold, which callers catch.
        If ((nIndex = 0) Or (ShapeGroup(nShape) < 0)) Then
            Return 0
        Else
            Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
        End If
    End Function

    '****************************************
    'メインルーチンで計算が終了際に呼ばれる
    '****************************************
    Private Sub ShowResult()

        Dim i As Int32
        ' Any nonzero err_num clears every result label before a message is chosen. An err_num of
        ' -1, as set by PutCurData for uncalculated data, clears the labels, matches no case and
        ' exits.
        lblWarning.Text = ""
        If (err_num <> 0) Then
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next i
            Select Case err_num
                Case 1
                    lblWarning.Text = "Lの値に誤りがある"
                Case 2
                    lblWarning.Text = "使用鋼材に誤りがある"
                Case 3
                    lblWarning.Text = "梁の種別と荷重形番号が一致しない"
                Case 4
                    lblWarning.Text = "部材寸法の指定に誤りがある"
                Case 11
                    lblWarning.Text = "コンクリート床の有効幅または厚さの値に誤りがある"
                Case 12
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 13
                    lblWarning.Text = "スタッド径の値に誤りがある"
                Case 14
                    lblWarning.Text = "H形鋼以外の部材に対して合成梁の計算が指定されている"
                Case 15
                    lblWarning.Text = "片持梁に対して合成梁の計算が指定されている"
                Case 16
                    lblWarning.Text = "部材断面の指定がないために合成梁の計算が行えない"
                Case 21
                    lblWarning.Text = "単純梁以外のものに横補剛材の検証が指定されている"
                Case 22
                    lblWarning.Text = "小梁間隔の入力がないために横補剛材の検証が行えない"
                Case 23
                    lblWarning.Text = "大梁部材の指定に誤りがあるために横補剛材の検証が行えない"
                Case 24
                    lblWarning.Text = "片持梁に対して横補剛材の検証が指定されている"
                Case 25
                    lblWarning.Text = "部材断面の指定がないために横補剛材の検証が行えない"

            End Select
            ' Codes below 20 stop here with the labels empty; bracing codes 21 to 25 keep the
            ' message and still go on to show the other results.
            If err_num < 20 Then
                Exit Sub
            End If
        End If

        SetResultItem()
        ' Each value with a nonzero dsp_flag is drawn in OrangeRed to mark a ratio or limit
        ' exceeded.
        For i = 0 To A_LBL_RESF
            lblResf(i).Text = m_dsp(i)
            If (dsp_flag(i) = 0) Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.OrangeRed
            End If
        Next i

        ' When the combo is still on the placeholder but dati3(1) holds a catalogue row, that
        ' member is selected so it shows up in the list.
        If ((cboMemb.SelectedIndex = 0) And (dati3(1) > 0)) Then
            cboMemb.SelectedIndex = GetMembIndex(dati3(0), dati3(1))
        End If
        txtDati30.Value = dati3(2)
    End Sub

    '****************************************
    'メインルーチンで計算が終了際に呼ばれる
    '****************************************
    Private Sub SetResultItem()
        Dim i As Int32

        ' Every slot starts empty with flag 0, so any result not produced below shows blank in
        ' black.
        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i

        '2014 1.17
        If dati3(10) > 0 Then		'応力を指定した場合はそのまま表示
            ' With directly entered stresses the inputs are echoed; otherwise each shown value is
            ' the sum of two result terms, such as resf(0) + resf(2) for slot 0, formatted to one
            ' decimal.
            m_dsp(0) = FloatToStr(datf1(3), 0)
            m_dsp(1) = FloatToStr(datf1(4), 0)
        Else
            m_dsp(0) = (resf(0) + resf(2)).ToString("#####0.0")
            m_dsp(1) = (resf(1) + resf(3)).ToString("#####0.0")
        End If

        ' The 0.00001 threshold keeps a zero or rounding-level value from being printed.
        If ((dati3(3) = 0) And (resf(18) > 0.00001)) Then
            m_dsp(2) = resf(18).ToString("#####0.0")
        End If

        For i = 0 To 2
            m_dsp(3 + i) = FloatToStr(resf(4 + i), 3)
        Next i
        m_dsp(6) = Form_22(resf(7))
        If (resf(7) > 1.0) Then dsp_flag(6) = 1
        ' The combined ratio resf(7) + resf(8) is shown only when datf1(5) is not effectively
        ' zero. Every ratio above 1.0 is flagged.
        If (Abs(datf1(5)) > 0.001) Then
            m_dsp(7) = Form_22(resf(7) + resf(8))
            If ((resf(7) + resf(8)) > 1.0) Then dsp_flag(7) = 1
        End If
        m_dsp(8) = Form_22(resf(9))
        If (resf(9) > 1.0) Then dsp_flag(8) = 1
        'たわみ
        If resf(12) > 0.00001 Then
            m_dsp(9) = resf(12).ToString("#####0.0")
            ' The span ratio is printed as "1/n": resf(13) = 312.4 gives "1/312" and is flagged
            ' because it is below 250. Values of 10000 or more show as the fixed text "1/9999".
            If resf(13) < 10000 Then
                m_dsp(10) = "1/" + resf(13).ToString("####")
                If (resf(13) < 250) Then dsp_flag(10) = 1
            Else
                m_dsp(10) = "1/9999"
            End If
        End If

        '横座屈：補剛必要数（重量用）横座屈可能（R^2)  検定比 
        If (dati3(14) > 0) Then
            ' The bracing results fill slots 11 to 19 and A_LBL_RESF only when the bracing check
            ' is on. Slot 12 needs dati3(19) above 0, and slot 13 needs exactly 1.
            m_dsp(11) = resf(19).ToString("######0.0")
            If (dati3(19) > 0) Then
                m_dsp(12) = resf(20).ToString("######0.0")
            End If
            If (dati3(19) = 1) Then
                m_dsp(13) = resf(35).ToString("######0")
            End If
            m_dsp(14) = resf(25).ToString("##0.00")
            If (resf(25) > 1.0) Then dsp_flag(14) = 1
            '軸力が発生している時のみ表示
            If resf(33) > 0.1 Then
                ' This ratio is shown only when resf(33) exceeds 0.1.
                m_dsp(15) = resf(34).ToString("##0.00")
                If (resf(34) > 1.0) Then dsp_flag(15) = 1
            End If
            '補剛間隔（柱心距離） 横座屈耐力(xP)
            m_dsp(16) = (0.001 * resf(30)).ToString("###0.00")
            m_dsp(17) = (0.001 * resf(26)).ToString("###0.00")
            If (resf(26) > resf(30)) Then dsp_flag(16) = 1
            m_dsp(18) = resf(27).ToString("##0.00")
            m_dsp(19) = resf(28).ToString("##0.00")
            If (resf(37) > 0.1) Then m_dsp(A_LBL_RESF) = resf(37).ToString("###0.0")

        End If
        If (dati3(23) > 0) Then
            ' The integer dati3(23) is stored into the string slot by implicit conversion.
            m_dsp(20) = dati3(23)
        End If
    End Sub

    '****************************************
    '   コントロールのデータをメモリにコピー
    '****************************************
    Private Sub SaveLoadData(ByVal nFlag As Int32)
        Dim i, i1 As Int32
        ' Flag 0 copies the load arrays (dati1, datf2, dati2, dat_name) into the __ buffers; any
        ' other flag copies the buffers back over the working arrays. All bounds are inclusive.
        If (nFlag = 0) Then	    'コピー用
            For i = 0 To A_DATI1
                __dati1(i) = dati1(i)
            Next i
            For i = 0 To MAX_LOAD
                For i1 = 0 To A_DATF2
                    __datf2(i, i1) = datf2(i, i1)
                Next i1
                __dati2(i) = dati2(i)			'荷重の種別
                __dat_name(i) = dat_name(i)
            Next i
        Else			'貼り付け用
            For i = 0 To A_DATI1
                dati1(i) = __dati1(i)
            Next i
            For i = 0 To MAX_LOAD
                For i1 = 0 To A_DATF2
                    datf2(i, i1) = __datf2(i, i1)
                Next i1
                dati2(i) = __dati2(i)			'荷重の種別
                dat_name(i) = __dat_name(i)
            Next i
        End If
    End Sub

    '****************************************
    '	タイトルバーに表示
    '****************************************
    Private Sub SetTitleBar()
        ' An empty CurName shows the untitled caption; otherwise the file name comes before the
        ' application title.
        If (CurName = "") Then
            Me.Text = "無題 - 小梁の設計"
        Else
            Me.Text = CurName + " - 小梁の設計"
        End If
    End Sub

    '****************************************
    '	メインルーチンのデータをバッファへ
    '****************************************
    Private Sub PutOneData(ByVal n As Int32, _
                           Optional ByVal NoChange As Int32 = 0)
        Dim i As Int32, i2 As Int32
        Dim ret As Int32 = 0

        ' ret counts the fields that differ from what data(n) held: each differing title or name
        ' adds 1, and each CompareFloat or CompareInt call adds its own result.
        If data(n).title <> title Then ret += 1
        data(n).title = title
        ' These loop bounds must stay within the array sizes set in InitData.
        For i = 0 To A_DATF1
            ret += CompareFloat(data(n).datf1(i), datf1(i))
        Next i
        For i = 0 To MAX_LOAD
            For i2 = 0 To A_DATF2
                ret += CompareFloat(data(n).datf2(i, i2), datf2(i, i2))
            Next i2
        Next i
        For i = 0 To A_DATF3
            ret += CompareFloat(data(n).datf3(i), datf3(i))
        Next i

        For i = 0 To A_DATI1
            ret += CompareInt(data(n).dati1(i), dati1(i))
        Next i
        For i = 0 To MAX_LOAD
            ret += CompareInt(data(n).dati2(i), dati2(i))
        Next i
        For i = 0 To A_DATI3
            ret += CompareInt(data(n).dati3(i), dati3(i))
        Next i
        For i = 0 To A_OPT
            ret += CompareInt(data(n).opt(i), opt(i))
        Next i
        For i = 0 To MAX_LOAD
            If (data(n).dat_name(i) <> dat_name(i)) Then ret += 1
            data(n).dat_name(i) = dat_name(i)		'1999.10.31
        Next i
        ' Results and err_num are stored without being counted, so a recalculation that changes
        ' only results does not by itself raise DataChanged.
        For i = 0 To A_RESF
            data(n).resf(i) = resf(i)
        Next i
        data(n).err_num = err_num
        ' Only records below counter add to DataChanged, and only when NoChange is 0; PutCurData
        ' stores new data at index counter, which is not counted.
        If (n < counter) And (NoChange = 0) Then
            DataChanged += ret
        End If
    End Sub

    '****************************************
    '	バッファをメインルーチンへコピー
    '****************************************
    Private Sub GetOneData(ByVal n As Int32)
        Dim i As Int32

        ' This is the exact reverse of PutOneData, including resf and err_num, so stored results
        ' can be shown again without recalculating.
        title = data(n).title
        For i = 0 To A_DATF1
            datf1(i) = data(n).datf1(i)
        Next i
        For i = 0 To MAX_LOAD
            For i2 As Int32 = 0 To A_DATF2
                datf2(i, i2) = data(n).datf2(i, i2)
            Next i2
        Next i
        For i = 0 To A_DATF3
            datf3(i) = data(n).datf3(i)
        Next i

        For i = 0 To A_DATI1
            dati1(i) = data(n).dati1(i)
        Next i
        For i = 0 To MAX_LOAD
            dati2(i) = data(n).dati2(i)
        Next i
        For i = 0 To A_DATI3
            dati3(i) = data(n).dati3(i)
        Next i
        For i = 0 To A_OPT
            opt(i) = data(n).opt(i)
        Next i
        For i = 0 To MAX_LOAD
            dat_name(i) = data(n).dat_name(i)	'1999.10.31
        Next i
        For i = 0 To A_RESF
            resf(i) = data(n).resf(i)
        Next i
        err_num = data(n).err_num
    End Sub

    '****************************************
    '	バッファの領域を確保
    '****************************************
    Private Sub InitData(ByVal n As Int32)

        ' ReDim Preserve resizes data() to hold indices 0 to n and keeps earlier records; the
        ' ReDims that follow give record n new arrays of the configured sizes.
        ReDim Preserve data(n)

        ReDim data(n).datf1(A_DATF1)
        ReDim data(n).datf2(MAX_LOAD, A_DATF2)
        ReDim data(n).datf3(A_DATF3)
        ReDim data(n).dati1(A_DATI1)
        ReDim data(n).dati2(MAX_LOAD)
        ReDim data(n).dati3(A_DATI3)
        ReDim data(n).opt(A_OPT)
        ReDim data(n).dat_name(MAX_LOAD)
        ReDim data(n).resf(A_RESF)
    End Sub

    '****************************************
    '	コンボボックスのタイトル変更
    '****************************************
    Private Sub SetTitle()
        ' The combo item for the 1-based CurData is replaced only when CurData does not exceed
        ' counter. Tag is held at 0 during the replacement and set back to 1 after.
        If CurData <= counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    '****************************************
    '	ラベルのデータ番号の修正
    '****************************************
    Private Sub UpdateDataNum()
        ' Shows the 1-based current record over the total, for example "3 / 5".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(counter)
    End Sub

    '****************************************
    '	メインルーチンのデータをコントロールへ
    '****************************************
    Private Sub UpdateCurData()
        ' CurData is 1-based, so the record index is CurData - 1. ShowResult runs after ShowData
        ' because it may reselect cboMemb, which ShowData populates.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    '****************************************
    '   コントロールのデータをメインへコピー
    '****************************************
    Private Sub PutCurData()
        ' New data (CurMode 0) is stored at index counter with err_num -1 and no calculation.
        ' Edited data updates the title combo, is recalculated unless err_num is -1, and is
        ' written back at CurData - 1.
        If (CurMode = 0) Then		'新しいデータ
            ControlToData()
            err_num = -1
            PutOneData(counter, 0)
        Else		'変更
            ControlToData()
            SetTitle()		'タイトル
            If (err_num <> -1) Then			'再計算
                DoCalc(0)
            End If
            PutOneData(CurData - 1, 0)
        End If
    End Sub

    '****************************************
    '   コントロールの表示状態を変える
    '****************************************
    Private Sub SetStatus()
        ' In new-data mode only the store button works, and the back button needs at least one
        ' stored record. In edit mode the ends of the list disable back or next; with CurData = 1
        ' = counter both are off.
        If (CurMode = 0) Then		'新しいデータ
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If (counter = 0) Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else		'前のデータを変更
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If (CurData = 1) Then btnBefore.Enabled = False
            If (CurData = counter) Then btnNext.Enabled = False
        End If

        ' The menu items mirror their buttons, so button state must be settled first.
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        Dim fEnabled As Boolean
        ' Save, print, copy, delete and sort need at least one stored record.
        If (counter = 0) Then
            fEnabled = False
        Else
            fEnabled = True
        End If

        mnuName.Enabled = fEnabled
        mnuSave.Enabled = fEnabled
        mnuNameOld.Enabled = fEnabled
        mnuPrint.Enabled = fEnabled
        mnuPreview.Enabled = fEnabled
        mnuPrintData.Enabled = fEnabled
        mnuCopyData.Enabled = fEnabled
        mnuDeleteData.Enabled = fEnabled
        mnuSortData.Enabled = fEnabled
        btnSave.Enabled = fEnabled
        btnPrint.Enabled = fEnabled
        btnPreview.Enabled = fEnabled

        ' Duplicating is offered only in new-data mode with records present.
        If (counter = 0 Or CurMode = 1) Then 'データの複製 2011.2.20
            fEnabled = False
        Else
            fEnabled = True
        End If
        mnuDuplicate.Enabled = fEnabled
        btnDuplicate.Enabled = fEnabled
    End Sub

    '****************************************
    '	データをファイルへ保存
    '****************************************
    Private Function DataToFile(ByVal aPath As String) As Int32

        ' In edit mode the on-screen values are committed first, just as in PutCurData, so the
        ' file holds what is displayed. An empty path falls back to CurPath.
        If (CurMode = 1) Then		'前のデータを変更
            ControlToData()
            SetTitle()
            If (err_num <> -1) Then			'再計算
                DoCalc(0)
            End If
            PutOneData(CurData - 1, 0)
        End If
        If aPath = "" Then aPath = CurPath

        If (IsXml(aPath) = True) Then
            Dim i As Int32
            ' The working arrays are reloaded from the current record after the XML write.
            ' DataChanged is reset, and the recent-file entry updated, only when DataToXml returns
            ' a positive value.
            i = DataToXml(aPath)
            GetOneData(CurData - 1)
            If (i > 0) Then
                DataChanged = 0
                If (aPath <> RecentFile) Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return i
        End If

        Try
            ' Binary layout: Int16 UBound(data), which is the record count minus one; Int16
            ' GetDataID; two zero Int16 values; then the whole data() array. Record number -1
            ' writes at the current position. An index too large for Int16 throws and ends in the
            ' catch.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)
            Dim i2 As Int16 = UBound(data)
            Dim id As Int16 = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, i2, -1)
            FilePut(1, id, -1)
            i2 = 0
            id = 0
            FilePut(1, i2, -1)
            FilePut(1, id, -1)
            FilePut(1, data)
            FileClose(1)

            DataChanged = 0		'データは変化ない No-1
            If (aPath <> RecentFile) Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch ex As Exception
            ' Any failure closes file number 1, reports error 8 and returns 0, leaving DataChanged
            ' and RecentFile unchanged.
            FileClose(1)
            ShowError(8)
            Return 0
        End Try
    End Function
End Class
