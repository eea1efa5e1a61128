' Moves one column-base design case between the form's controls and shared working arrays (datf1,
' datf2, dati1, dati2, opt, title), enables only the inputs that the chosen directions and steel
' type use, and shows results or an error message. ControlToData reads the controls into the
' arrays, PutOneData copies the arrays into the Data slot and counts changes, GetOneData copies a
' slot back, and ShowData writes the arrays to the controls before SetControl re-evaluates
' enabling. CurData is 1-based, so the case it names lives in Data(CurData - 1); in CurMode 0
' input goes to the extra slot Data(Counter). Cases are saved and loaded either as XML or as a
' binary file with a short header.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every input control into the working arrays. Which parts of dati2 and datf2 are filled
    ''' depends on the steel type from GetSteelType, and rows not used by that type end up zero.
    ''' </summary>
    Private Sub ControlToData()
        Dim i As Integer

        ' datf_ind maps each text box to its datf1 slot, so screen order need not match storage
        ' order; ShowData reads through the same map.
        For i = 0 To MAX_DATF
            datf1(datf_ind(i)) = StrToFloat(txtDatf(i).Text)
        Next
        opt(1) = BoolToInt(chkHoko0.Checked)
        opt(2) = BoolToInt(chkHoko1.Checked)
        opt(6) = cboBar1.SelectedIndex
        opt(7) = cboBar2.SelectedIndex

        ' Boxes 0, 2 and 4 go to dati1 slots 0 to 2 and boxes 1, 3 and 5 to slots 6 to 8; ShowData
        ' uses the same pairing.
        dati1(0) = CInt(txtDati(0).Value)
        dati1(6) = CInt(txtDati(1).Value)
        dati1(1) = CInt(txtDati(2).Value)
        dati1(7) = CInt(txtDati(3).Value)
        dati1(2) = CInt(txtDati(4).Value)
        dati1(8) = CInt(txtDati(5).Value)
        datf1(28) = StrToFloat(txtFc.Text)
        datf1(29) = StrToFloat(txtKaburi.Text)
        opt(8) = BoolToInt(chkCon.Checked)

        For i = 0 To 3
            ' Even boxes land in slots 9 and 10 and odd boxes in 23 and 24: i = 0 gives 9, i = 1
            ' gives 14 + 9 = 23, i = 2 gives 10, i = 3 gives 24.
            datf1(((i Mod 2) * 14) + 9 + (i \ 2)) = StrToFloat(txtSvf(i).Text)
        Next

        opt(9) = CInt(txtBolt.Value)
        opt(10) = cboSteelMat0.SelectedIndex
        opt(4) = GetSteelType()
        ' For types below 5, dati2(0..1) hold the shape combo position and dati2(2..3) the global
        ' shape_list row; other types zero them. Columns 0 to 4 of both datf2 rows are cleared so
        ' dimensions from an earlier type cannot remain.
        For i = 0 To 1
            If opt(4) < 5 Then
                dati2(i) = cboShape(i).SelectedIndex
                dati2(2 + i) = GetGlobalIndex(dati2(i), cboMemb(i).SelectedIndex)
            Else
                dati2(i) = 0
                dati2(2 + i) = 0
            End If
            For j = 0 To 4
                datf2(i, j) = 0.0
            Next
        Next

        If opt(4) < 5 Then
            For i = 0 To 1
                ' Type 4 drops position 0 and type 3 drops position 1, the same positions
                ' SetControl disables; because this is an ElseIf chain, a dropped position also
                ' skips reading dimensions.
                If (opt(4) = 4) And (i = 0) Then
                    dati2(2 + i) = 0
                ElseIf (opt(4) = 3) And (i = 1) Then
                    dati2(2 + i) = 0
                ElseIf dati2(i) = 3 Then
                    'H鋼（組立）
                    For j = 0 To 3
                        ' Shape 3 takes four typed dimensions, while shape 4 copies the five
                        ' values of the selected shape_list row into datf2.
                        datf2(i, j) = StrToFloat(txtDatf2(i, j).Text)
                    Next
                ElseIf dati2(i) = 4 Then
                    For j = 0 To 4
                        datf2(i, j) = shape_list(dati2(2 + i), j)
                    Next
                End If
            Next
        ElseIf opt(4) = 5 Then
            ' Type 5 uses free-dimension boxes 0 to 3 and type 6 uses boxes 4 and 5, both stored
            ' in datf2 row 0 from column 0.
            For i = 0 To 3
                datf2(0, i) = StrToFloat(txtDatf3(i).Text)
            Next
        Else
            For i = 0 To 1
                datf2(0, i) = StrToFloat(txtDatf3(4 + i).Text)
            Next
        End If

        title = txtTitle.Text
        If title = "" Then
            title = TITLE_NONE
        End If
    End Sub

    ''' <summary>
    ''' Reverse of ControlToData, using the same index mappings, then refreshes the case counter and
    ''' control enabling.
    ''' </summary>
    Private Sub ShowData()
        Dim i As Integer

        For i = 0 To MAX_DATF
            txtDatf(i).Text = FloatToStr(datf1(datf_ind(i)), 0)
        Next
        chkHoko0.Checked = IntToBool(opt(1))
        chkHoko1.Checked = IntToBool(opt(2))
        cboBar1.SelectedIndex = opt(6)
        cboBar2.SelectedIndex = opt(7)
        txtDati(0).Value = dati1(0)
        txtDati(1).Value = dati1(6)
        txtDati(2).Value = dati1(1)
        txtDati(3).Value = dati1(7)
        txtDati(4).Value = dati1(2)
        txtDati(5).Value = dati1(8)
        txtFc.Text = FloatToStr(datf1(28), 0)
        txtKaburi.Text = FloatToStr(datf1(29), 0)
        chkCon.Checked = IntToBool(opt(8))

        For i = 0 To 3
            txtSvf(i).Text = FloatToStr(datf1((i Mod 2) * 14 + 9 + i \ 2), 0)
        Next

        txtBolt.Value = opt(9)
        cboSteelMat0.SelectedIndex = opt(10)
        Select Case opt(4)
            Case 0 : radType0.Checked = True
            Case 1 : radType1.Checked = True
            Case 2 : radType2.Checked = True
            Case 3 : radType3.Checked = True
            Case 4 : radType4.Checked = True
            Case 5 : radType5.Checked = True
            Case Else : radType6.Checked = True
        End Select
        ' All dimension boxes are blanked first, so boxes that do not belong to the current type
        ' stay empty.
        For i = 0 To 1
            For j = 0 To 3
                txtDatf2(i, j).Text = ""
            Next
        Next
        For i = 0 To 5
            txtDatf3(i).Text = ""
        Next
        If opt(4) < 5 Then
            For i = 0 To 1
                cboShape(i).SelectedIndex = dati2(i)
                If Not dati2(i) = 3 Then
                    Try
                        ' Converts the stored global row back to a combo position; if that
                        ' position is not in the list, setting SelectedIndex throws and the
                        ' selection falls back to entry 0.
                        cboMemb(i).SelectedIndex = GetMembIndex(dati2(i), dati2(2 + i))
                    Catch ex As Exception
                        cboMemb(i).SelectedIndex = 0
                    End Try
                Else
                    'H鋼（組立）
                    For j = 0 To 3
                        txtDatf2(i, j).Text = FloatToStr(datf2(i, j), 0)
                    Next
                End If
            Next
        ElseIf opt(4) = 5 Then
            For i = 0 To 3
                txtDatf3(i).Text = FloatToStr(datf2(0, i), 0)
            Next
        Else
            For i = 0 To 1
                txtDatf3(4 + i).Text = FloatToStr(datf2(0, i), 0)
            Next
        End If

        txtTitle.Text = title

        UpdateDataNum()

        SetControl()
    End Sub

    ''' <summary>
    ''' Enabling follows two inputs: the direction check boxes for the txtDatf boxes, and the steel
    ''' type for the shape, member and free-dimension controls.
    ''' </summary>
    Private Sub SetControl()
        '目的：コントロールの編集可否を設定
        Dim i As Integer
        Dim j As Integer
        Dim bEnable As Boolean
        Dim bEn(MAX_DATF) As Boolean

        For i = 0 To MAX_DATF
            bEn(i) = True
        Next

        ' With both directions checked, boxes 2, 3 and 5 are disabled even though each direction
        ' on its own would allow them.
        If chkHoko0.Checked And chkHoko1.Checked Then
            bEn(2) = False
            bEn(3) = False
            bEn(5) = False
        End If

        ' Boxes 0 and 1 need chkHoko0 and boxes 2 and 3 need chkHoko1; from 4 up, even boxes
        ' follow chkHoko0 and odd ones chkHoko1. With only chkHoko0 checked, boxes 0, 1, 4, 6 and
        ' so on stay enabled.
        For i = 0 To MAX_DATF
            If i <= 1 Then
                If chkHoko0.Checked = False Then bEn(i) = False
            ElseIf i <= 3 Then
                If chkHoko1.Checked = False Then bEn(i) = False
            Else
                If i Mod 2 = 0 And chkHoko0.Checked = False Then
                    bEn(i) = False
                ElseIf i Mod 2 = 1 And chkHoko1.Checked = False Then
                    bEn(i) = False
                End If
            End If
        Next

        For i = 0 To MAX_DATF
            txtDatf(i).Enabled = bEn(i)
        Next

        ' All free-dimension boxes start disabled and are re-enabled below only for types 5 and 6.
        For i = 0 To 5
            txtDatf3(i).Enabled = False
        Next

        Dim nType As Integer
        nType = GetSteelType()

        If nType < 5 Then
            For i = 0 To 1
                bEnable = True
                If nType = 3 And i = 1 Then
                    bEnable = False
                ElseIf nType = 4 And i = 0 Then
                    bEnable = False
                End If
                cboShape(i).Enabled = bEnable
                cboMemb(i).Enabled = bEnable
                ' A position's dimension boxes are enabled only when the position itself is
                ' enabled and its shape index is 3, the shape whose dimensions ControlToData reads
                ' from these boxes.
                If bEnable Then
                    If Not cboShape(i).SelectedIndex = 3 Then bEnable = False
                End If
                For j = 0 To 3
                    txtDatf2(i, j).Enabled = bEnable
                Next
            Next
        Else
            For i = 0 To 1
                cboShape(i).Enabled = False
                cboMemb(i).Enabled = False
                For j = 0 To 3
                    txtDatf2(i, j).Enabled = False
                Next
            Next

            If nType = 5 Then
                For i = 0 To 3
                    txtDatf3(i).Enabled = True
                Next
            Else
                For i = 4 To 5
                    txtDatf3(i).Enabled = True
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 to 6 for the first checked radio button in order; when none of radType0 to
    ''' radType5 is checked the result is 6.
    ''' </summary>
    Private Function GetSteelType() As Integer
        GetSteelType = 0
        If radType0.Checked Then
            GetSteelType = 0
        ElseIf radType1.Checked Then
            GetSteelType = 1
        ElseIf radType2.Checked Then
            GetSteelType = 2
        ElseIf radType3.Checked Then
            GetSteelType = 3
        ElseIf radType4.Checked Then
            GetSteelType = 4
        ElseIf radType5.Checked Then
            GetSteelType = 5
        Else
            GetSteelType = 6
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the member list for position nPos from its shape selection, which must be 0 to 4 to
    ''' index sType. Entry 0 is always a placeholder (MEMB_INPUT for shape 3, MEMB_SELECT
    ''' otherwise), so list position k refers to the (k - 1)th row of the group, the offset
    ''' GetGlobalIndex and GetMembIndex assume.
    ''' </summary>
    Private Sub SetMembList(ByVal nPos As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim nType As Integer
        Dim sType() As String = {"H", "H", "H", "", "H"}
        Dim sr() As Double = New Double(4) {}
        Dim gi As Integer

        nType = cboShape(nPos).SelectedIndex
        cboMemb(nPos).Items.Clear()

        If sType(nType) = "" Then
            cboMemb(nPos).Items.Add(MEMB_INPUT)
        ElseIf nType < 4 Then
            cboMemb(nPos).Items.Add(MEMB_SELECT)
            gi = ShapeGroup(nType)
            ' shape_index(g, 0) and shape_index(g, 1) are the first and last shape_list rows of
            ' group g, inclusive; each row's five values are formatted into one list entry.
            For i = shape_index(gi, 0) To shape_index(gi, 1)
                For j = 0 To 4
                    sr(j) = shape_list(i, j)
                Next
                cboMemb(nPos).Items.Add(GetMembStr(sType(nType), sr))
            Next
        Else
            cboMemb(nPos).Items.Add(MEMB_SELECT)
            ' Shape 4 always lists group 6, regardless of ShapeGroup.
            For i = shape_index(6, 0) To shape_index(6, 1)
                For j = 0 To 4
                    sr(j) = shape_list(i, j)
                Next
                cboMemb(nPos).Items.Add(GetMembStr("H", sr))
            Next
        End If
        cboMemb(nPos).SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Turns a combo position into a global shape_list row: with the group starting at row 20,
    ''' position 3 gives 20 + 3 - 1 = 22. The placeholder position 0, or a shape whose group is
    ''' negative, gives 0.
    ''' </summary>
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If (nIndex = 0) Or (ShapeGroup(nShape) < 0) Then
            Return 0
        Else
            Return (shape_index(ShapeGroup(nShape), 0) + nIndex - 1)
        End If
    End Function

    ''' <summary>
    ''' Inverse of GetGlobalIndex: row 22 in a group starting at 20 gives 22 - 20 + 1 = 3. Stored
    ''' index 0 or a negative group gives position 0.
    ''' </summary>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        If (nIndex = 0) Or (ShapeGroup(nShape) < 0) Then
            Return 0
        Else
            Return (nIndex - shape_index(ShapeGroup(nShape), 0) + 1)
        End If
    End Function

    ''' <summary>
    ''' With err_num 0 the labels show the formatted results, orange-red where SetResultItem flagged
    ''' them. Any other value blanks all labels; only codes 1 to 11 add a message, so the -1 that
    ''' PutCurData stores for an uncalculated case shows nothing.
    ''' </summary>
    Private Sub ShowResult()
        Dim i As Integer
        Dim msg As String = ""

        lblWarning.Text = ""

        If err_num = 0 Then
            SetResultItem()
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = m_dsp(i)
                If dsp_flag(i) = 0 Then
                    lblResf(i).ForeColor = Color.Black
                Else
                    lblResf(i).ForeColor = Color.OrangeRed
                End If
            Next
        Else
            For i = 0 To A_LBL_RESF
                lblResf(i).Text = ""
            Next

            ' Each code names the input check that failed, for example code 9 when a circular
            ' column has fewer than eight bars.
            Select Case err_num
                Case 1
                    lblWarning.Text = "両方向とも計算指定がない"
                Case 2
                    lblWarning.Text = "コンクリート断面寸法に誤りがある"
                Case 3
                    lblWarning.Text = "鉄骨部材の指定がない"
                Case 4
                    lblWarning.Text = "鉄骨の断面寸法に誤りがある"
                Case 5
                    lblWarning.Text = "コンクリート強度の値に誤りがある"
                Case 6
                    lblWarning.Text = "ベースプレートの寸法に誤りがある"
                Case 7
                    lblWarning.Text = "アンカーボルトの間隔の値に誤りがある"
                Case 8
                    lblWarning.Text = "アンカーボルトの径の値に誤りがある"
                Case 9
                    lblWarning.Text = "円形柱の鉄筋本数が8本を下回っている"
                Case 10
                    lblWarning.Text = "RC断面の有効せいが確保できない"
                Case 11
                    lblWarning.Text = "ベースプレートの形状がコンクリート断面より大きい"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Labels alternate direction, even i for direction 0 and odd i for direction 1, and i \ 2
    ''' selects the item. Items 0 and 1 map to resf columns 1 and 2, item 2 to column 4, items 3 to
    ''' 7 to columns 27 to 31 as two-decimal ratios, items 8 to 11 to columns 17 to 20, and later
    ''' items to column 22 onward. For example, i = 7 shows resf(1, 27).
    ''' </summary>
    Private Sub SetResultItem()
        Dim i As Integer
        Dim iDir As Integer
        Dim iIndex As Integer

        For i = 0 To A_LBL_RESF
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next

        For i = 0 To A_LBL_RESF
            iDir = i Mod 2
            iIndex = i \ 2
            ' A direction that is not calculated keeps its labels empty and unflagged.
            If iDir = 0 And opt(1) = 0 Then Continue For
            If iDir = 1 And opt(2) = 0 Then Continue For

            If iIndex <= 1 Then
                m_dsp(i) = resf(iDir, iIndex + 1).ToString("#####0")
            ElseIf iIndex = 2 Then
                m_dsp(i) = resf(iDir, 4).ToString("#####0")
            ElseIf iIndex <= 7 Then
                m_dsp(i) = resf(iDir, iIndex + 24).ToString("#0.00")
                ' Ratios above 1.0 set the flag that ShowResult turns into orange-red text.
                If resf(iDir, iIndex + 24) > 1.0 Then dsp_flag(i) = 1
            ElseIf iIndex = 8 Or iIndex = 10 Then
                ' The value is rounded to a whole number first, then parsed and negated, reversing
                ' the sign: -123.6 formats as "-124" and is shown as 124.
                m_dsp(i) = CStr(-CDbl(resf(iDir, iIndex + 9).ToString("#####0")))
            ElseIf iIndex <= 11 Then
                m_dsp(i) = resf(iDir, iIndex + 9).ToString("#####0")
            Else
                m_dsp(i) = resf(iDir, iIndex + 10).ToString("#####0")
            End If
        Next
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - 非埋込柱脚の設計"
        Else
            Me.Text = CurName & " - 非埋込柱脚の設計"
        End If
    End Sub

    ''' <summary>
    ''' Stores the working arrays into Data(n) and sums the results of CompareFloat and CompareInt
    ''' over the input arrays; a changed title adds 1. Results (resf) and err_num are assigned
    ''' without comparison, so recalculation alone never adds to the total.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim j As Integer

        Dim nChange As Integer = 0
        If Data(n).title <> title Then nChange += 1
        Data(n).title = title
        ' float
        For i = 0 To 37
            nChange += CompareFloat(Data(n).datf1(i), datf1(i))
        Next
        For i = 0 To 1
            For j = 0 To 7
                nChange += CompareFloat(Data(n).datf2(i, j), datf2(i, j))
            Next
        Next
        ' int
        For i = 0 To 11
            nChange += CompareInt(Data(n).dati1(i), dati1(i))
        Next
        For i = 0 To 11
            nChange += CompareInt(Data(n).dati2(i), dati2(i))
        Next
        For i = 0 To 15
            nChange += CompareInt(Data(n).opt(i), opt(i))
        Next
        For i = 0 To 1
            For j = 0 To 35
                Data(n).resf(i, j) = resf(i, j)
            Next
        Next
        For i = 0 To 10
            nChange += CompareInt(Data(n).kei_mat(i), kei_mat(i))
        Next
        Data(n).err_num = err_num

        ' The total goes into DataChanged only for an existing case (n below Counter) and when
        ' NoChange is 0; storing to the extra slot at Counter never counts.
        If n < Counter And NoChange = 0 Then
            DataChanged += nChange
            Debug.Print("Changed=" & nChange & " p=" & n & " total=" & DataChanged)
        End If
    End Sub

    ''' <summary>
    ''' Copies Data(n) back into the working arrays; the loop bounds match the sizes InitData
    ''' allocates.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer
        Dim j As Integer

        title = Data(n).title
        For i = 0 To 37
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To 1
            For j = 0 To 7
                datf2(i, j) = Data(n).datf2(i, j)
            Next
        Next
        For i = 0 To 11
            dati1(i) = Data(n).dati1(i)
        Next
        For i = 0 To 11
            dati2(i) = Data(n).dati2(i)
        Next
        For i = 0 To 15
            opt(i) = Data(n).opt(i)
        Next
        For i = 0 To 1
            For j = 0 To 35
                resf(i, j) = Data(n).resf(i, j)
            Next
        Next
        For i = 0 To 10
            kei_mat(i) = Data(n).kei_mat(i)
        Next
        err_num = Data(n).err_num
    End Sub

    Private Sub InitData(ByVal n As Integer)
        ' ReDim Preserve resizes Data to n + 1 elements, keeping earlier ones and dropping any
        ' beyond n, then element n gets fresh arrays so PutOneData, GetOneData and FileGet can
        ' index them.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(37)
        ReDim Data(n).datf2(1, 7)
        ReDim Data(n).dati1(11)
        ReDim Data(n).dati2(11)
        ReDim Data(n).opt(15)
        ReDim Data(n).resf(1, 35)
        ReDim Data(n).kei_mat(10)
    End Sub

    Private Sub SetTitle()
        ' When CurData is past Counter the current case has no combo item yet, so there is nothing
        ' to rename.
        If CurData > Counter Then Exit Sub
        cboTitle.Tag = 0
        cboTitle.Items(CurData - 1) = title
        cboTitle.Tag = 1
    End Sub

    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        ' The slot is loaded first because ShowData and ShowResult both read the working arrays.
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub PutCurData()
        ' In mode 0 the input goes to slot Counter with err_num -1, marking it uncalculated.
        ' Otherwise the current case is renamed in the title list, recalculated unless still
        ' marked -1, and stored, so the fresh results are stored with it.
        If CurMode = 0 Then
            ControlToData()
            err_num = -1
            PutOneData(Counter)
        Else
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
    End Sub

    ''' <summary>
    ''' Mode 0 allows only storing and stepping back to existing cases; other modes allow navigation
    ''' within 1 to Counter. Menus mirror the buttons, file and print commands need at least one
    ''' case, and duplicating is allowed only outside mode 1.
    ''' </summary>
    Private Sub SetStatus()
        Dim bEnable As Boolean

        If CurMode = 0 Then
            btnPutData.Enabled = True
            btnNext.Enabled = False
            btnNewData.Enabled = False
            If Counter = 0 Then
                btnBefore.Enabled = False
            Else
                btnBefore.Enabled = True
            End If
        Else
            btnPutData.Enabled = False
            btnBefore.Enabled = True
            btnNext.Enabled = True
            btnNewData.Enabled = True
            If CurData = 1 Then
                btnBefore.Enabled = False
            End If
            If CurData = Counter Then
                btnNext.Enabled = False
            End If
        End If
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled

        If Counter = 0 Then
            bEnable = False
        Else
            bEnable = True
        End If
        mnuName.Enabled = bEnable
        mnuSave.Enabled = bEnable
        mnuNameOld.Enabled = bEnable
        mnuPrint.Enabled = bEnable
        mnuPreview.Enabled = bEnable
        mnuPrintData.Enabled = bEnable
        mnuCopyData.Enabled = bEnable
        mnuDeleteData.Enabled = bEnable
        mnuSortData.Enabled = bEnable
        btnSave.Enabled = bEnable
        btnPrint.Enabled = bEnable
        btnPreview.Enabled = bEnable

        If (Counter = 0) Or (CurMode = 1) Then
            bEnable = False
        Else
            bEnable = True
        End If
        mnuDuplicate.Enabled = bEnable
        btnDuplicate.Enabled = bEnable
    End Sub

    Private Function DataToFile(ByVal aPath As String) As Integer
        ' Commits the displayed case first, as PutCurData does outside mode 0, so the file
        ' includes unsaved edits.
        If CurMode = 1 Then
            ControlToData()
            SetTitle()
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If

        If (aPath = "") Then aPath = CurPath

        If IsXml(aPath) Then
            Dim sts As Integer
            sts = DataToXml(aPath)
            ' The working arrays are reloaded from the current slot after the XML write.
            GetOneData(CurData - 1)
            If sts > 0 Then
                DataChanged = 0
                If Not aPath = RecentFile Then
                    PutRecentFile(aPath)
                    RecentFile = aPath
                End If
            End If
            Return sts
        End If

        Dim nCount As Short
        Dim nCode As Short

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

            ' The header holds four Shorts: Data's upper bound, the ID from GetDataID and two
            ' zeros. FileToData reads the first value back as Counter and allocates elements 0 to
            ' Counter. An upper bound above the Short range throws and ends in the Catch.
            nCount = UBound(Data)
            FilePut(1, nCount)
            nCode = GetDataID(JOB_ID1, JOB_ID2)
            FilePut(1, nCode)   ' データコード
            nCode = 0
            FilePut(1, nCode)   ' データコード
            FilePut(1, nCode)   ' データコード

            FilePut(1, Data)

            Dim noArr(0) As Integer
            noArr(0) = 1
            ' FileClose takes a list of file numbers; only number 1 is open here.
            FileClose(noArr)
            DataChanged = 0
            If Not aPath = RecentFile Then
                PutRecentFile(aPath)
                RecentFile = aPath
            End If
            Return 1
        Catch
            Dim noArr(0) As Integer
            noArr(0) = 1
            FileClose(noArr)
            ShowError(8)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Loads a case list. XML goes to XmlToData. A binary file whose ID matches is read whole.
    ''' Files with one of the three listed older codes are passed to OldFileToData, and any other
    ''' code is refused with error 2. Data and Counter are remembered first so the failure paths can
    ''' put them back.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Const LIK_P02 = 3610
        Const LIK_P03 = 3510
        Const RC8_P01 = 3703
        Dim nCount As Short
        Dim nCode As Short
        Dim i As Integer
        Dim j As Integer
        Dim sr() As Double
        Dim iArr() As Integer
        Dim noArr() As Integer
        Dim oldData() As OneData = Data
        Dim oldCounter As Integer = Counter

        If IsXml(aPath) Then
            FileToData = XmlToData(aPath)
            If FileToData > 0 Then DataChanged = 0
            Exit Function
        End If

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

            FileGet(1, nCount)      ' 総データ数
            FileGet(1, nCode)       ' データコード

            If nCode = GetDataID(JOB_ID1, JOB_ID2) Then
                FileGet(1, nCode)   ' データコード
                FileGet(1, nCode)   ' データコード
                ' Counter is set before the read; if FileGet then throws, the Catch restores it.
                Counter = nCount

                ' Allocates Counter + 1 elements, matching the upper bound written into the
                ' header, before FileGet fills them.
                For i = 0 To Counter
                    InitData(i)
                Next

                FileGet(1, Data)
                ReDim noArr(0)
                noArr(0) = 1
                FileClose(noArr)

                ' The shape index is reset before the loop, since CheckUserH is given shape_index
                ' and shape_list for every case.
                ResetShapeIndex(shape_index)
                ReDim sr(4)
                ReDim iArr(10)
                For i = 0 To Counter - 1
                    For j = 0 To 1
                        If Data(i).dati2(j) = 4 Then
                            For k = 0 To 4
                                sr(k) = Data(i).datf2(j, k)
                            Next
                            ' For each position using shape 4, the stored global row is replaced
                            ' by what CheckUserH returns for the five saved dimensions. Only cases
                            ' 0 to Counter - 1 are processed.
                            Data(i).dati2(2 + j) = CheckUserH(Data(i).dati2(2 + j), sr, shape_index, shape_list)
                        End If
                    Next
                Next
                DataChanged = 0
                Return 1
            Else
                If nCode = LIK_P02 Or nCode = LIK_P03 Or nCode = RC8_P01 Then
                    ReDim noArr(0)
                    noArr(0) = 1
                    FileClose(noArr)

                    If OldFileToData(aPath) > 0 Then
                        DataChanged = 0
                        Return 1
                    Else
                        ' OldFileToData may have changed the list before failing, so both the list
                        ' and its count are restored.
                        Data = oldData : Counter = oldCounter
                        Return 0
                    End If
                Else
                    ReDim noArr(0)
                    noArr(0) = 1
                    FileClose(noArr)

                    ShowError(2)
                    Return 0
                End If
            End If
        Catch
            ReDim noArr(0)
            noArr(0) = 1
            FileClose(noArr)
            ' A failed read keeps the cases that were loaded before.
            Data = oldData
            ' The count is restored with the list so the two stay in step.
            Counter = oldCounter

            ShowError(1)
            Return 0
        End Try
    End Function

End Class
