Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    '=======================================================
    ' データ　コントロール間のデータ転送
    '=======================================================
    'datf1(0)～datf1(16) の入力欄
    Private Function DatfBox() As TextBox()
        ' Position i in this array is the input box for datf1(i), because ControlToData and
        ' ShowData both walk it from 0 to 16 by the same index.
        Return New TextBox() {txtDatf0, txtDatf1, txtFc, txtDatf2, txtDatf3, txtDatf4, txtSvf10, txtSvf11, txtSvf12, _
            txtSvf13, txtDatf5, txtSvf14, txtSvf15, txtDatf6, txtDatf7, txtDatf8, txtAddi5}
    End Function

    'dati(0)～dati(22) の入力欄 (Nothing は選択肢・計算値)
    Private Function DatiBox() As Control()
        ' Position i pairs with dati(i). Nothing entries fail both TypeOf tests, so the loops skip
        ' them; dati(0), dati(12) and dati(15) are filled separately from radio buttons and the
        ' material combo.
        Return New Control() {Nothing, Nothing, Nothing, txtDati2, txtDati3, txtDati4, txtDati5, txtDati6, txtDati7, _
            chkRib, txtDati8, txtDati9, Nothing, chkZenvafen, chkBolt, Nothing, chkAlpha, chkFs, chkFt, chkGosei, _
            Nothing, Nothing, chkFb}
    End Function

    ''' <summary>
    ''' The position of the checked button is what gets stored in dati(0), so reordering this array
    ''' changes the meaning of saved data.
    ''' </summary>
    Private Function ShapeBox() As RadioButton()
        Return New RadioButton() {radShape0, radShape1, radShape2, radShape3, radShape4, radShape5}
    End Function

    Private Function SviBox() As RadioButton()
        Return New RadioButton() {radSvi10, radSvi11, radSvi12}
    End Function

    'コントロール→変数
    Private Sub ControlToData()
        Dim i As Integer
        Dim t() As TextBox = DatfBox()
        Dim c() As Control = DatiBox()

        title = txtTitle.Text
        For i = 0 To 16
            datf1(i) = RCS8.StrToFloat(t(i).Text)
        Next i
        For i = 0 To A_DATF2
            datf2(i) = RCS8.StrToFloat(txtAddi(i).Text)
        Next i
        For i = 0 To UBound(c)
            ' Check boxes are stored as integers through BoolToInt, so dati never holds a Boolean.
            If TypeOf c(i) Is TextBox Then dati(i) = RCS8.StrToInt(c(i).Text)
            If TypeOf c(i) Is CheckBox Then dati(i) = RCS8.BoolToInt(CType(c(i), CheckBox).Checked)
        Next i
        ' FindIndex gives the position of the first checked button, or -1 when none is checked.
        dati(0) = Array.FindIndex(ShapeBox(), Function(r) r.Checked)
        dati(12) = Array.FindIndex(SviBox(), Function(r) r.Checked)
        dati(15) = cboMat.SelectedIndex
    End Sub

    '変数→コントロール
    Private Sub ShowData()
        Dim i As Integer
        Dim t() As TextBox = DatfBox()
        Dim c() As Control = DatiBox()

        txtTitle.Text = title
        For i = 0 To 16
            t(i).Text = RCS8.FloatToStr(datf1(i), 0)
        Next i
        For i = 0 To A_DATF2
            txtAddi(i).Text = RCS8.FloatToStr(datf2(i), 0)
        Next i
        For i = 0 To UBound(c)
            If TypeOf c(i) Is TextBox Then c(i).Text = RCS8.FloatToStr(dati(i), 0)
            If TypeOf c(i) Is CheckBox Then CType(c(i), CheckBox).Checked = RCS8.IntToBool(dati(i))
        Next i
        ' ShowData ends with UpdateDataNum and SetControl, so the section symbol labels follow the
        ' shape selected here.
        ShapeBox()(dati(0)).Checked = True
        SviBox()(dati(12)).Checked = True
        cboMat.SelectedIndex = dati(15)
        UpdateDataNum()
        SetControl()
    End Sub

    'コントロールの表示 (柱断面の記号: H形 / 角形)
    Private Sub SetControl()
        Dim lbl() As Label = {lblSection0, lblSection1, lblSection2, lblSection3, lblSection4}
        Dim s() As String = {"H", "B", "tw", "tf", "r"}
        Dim i As Integer

        ' Shapes 3 to 5 use the second symbol set; for example, with radShape4 checked the index
        ' is 4, so lblSection0 shows "D" and lblSection3 and lblSection4 show "-".
        If Array.FindIndex(ShapeBox(), Function(r) r.Checked) >= 3 Then s = New String() {"D", "t", "r", "-", "-"}
        For i = 0 To 4
            lbl(i).Text = s(i)
        Next i
    End Sub

    '結果の表示
    Private Sub ShowResult()
        Dim i As Integer
        Dim lbl As Label
        Dim msg() As String = {"", "F値が指定されていない", "コンクリートの Fc が指定されていない", _
            "柱断面が指定されていない", "アンカーボルトの径が指定されていない", "ベースプレートのせいが指定されていない", _
            "縁端距離 a が指定されていない", "柱またはベースプレートの幅が指定されていない", _
            "リブプレートの寸法が指定されていない", "ベースプレートのせいが柱せい以下である", _
            "縁端距離 a がはね出し長さ以上である", "設計応力が指定されていない", "割増率 γ に誤りがある", _
            "割増率 α に誤りがある", "ねじ部の断面積が指定されていない", "柱の板厚が指定されていない", _
            "リブプレートの位置に誤りがある"}

        ' Every slot and flag is reset first, so slots that SetResultItem does not write stay
        ' blank and black.
        For i = 0 To UBound(m_dsp)
            m_dsp(i) = ""
            dsp_flag(i) = 0
        Next i
        lblWarning.Text = ""
        ' A positive err_num selects its message, from 1 to 16. With err_num = -1 neither branch
        ' runs, so every result label stays empty.
        If err_num > 0 Then
            lblWarning.Text = msg(err_num)
        ElseIf err_num = 0 Then
            SetResultItem(resf1, 0)
            ' The second condition's results start at A_LBL_RESF1 + 1 and are only shown when
            ' dati(20) is above zero.
            If dati(20) > 0 Then SetResultItem(resf2, A_LBL_RESF1 + 1)
        End If
        For i = 0 To UBound(m_dsp)
            ' Slots up to A_LBL_RESF1 go to the first label array and later slots to the second;
            ' if A_LBL_RESF1 is 20, slot 21 maps to lblResf_2(0).
            If i <= A_LBL_RESF1 Then lbl = lblResf_1(i) Else lbl = lblResf_2(i - A_LBL_RESF1 - 1)
            lbl.Text = m_dsp(i)
            If dsp_flag(i) = 0 Then lbl.ForeColor = Color.Black Else lbl.ForeColor = Color.OrangeRed
        Next i
    End Sub

    ' 計算結果を出力項目用変数にコピー (k = 0:条件1, A_LBL_RESF1 + 1:条件2)
    Private Sub SetResultItem(ByVal resf() As Double, ByVal k As Integer)
        Dim i As Integer
        Dim v() As Double = {resf(4), resf(8), resf(16), resf(20), resf(22)}
        Dim u() As Double = {resf(24), resf(30), resf(31), resf(25), resf(32)}

        '検定比 (ボルトは引張があるとき、リブはあるときのみ)
        For i = 0 To 4
            ' The bolt ratio (i = 1) appears only when resf(5) exceeds 0.001, and the rib ratio (i
            ' = 3) only when dati(9) is 1. Any shown ratio above 1.0 is flagged.
            If (i <> 1 Or resf(5) > 0.001) And (i <> 3 Or dati(9) = 1) Then
                m_dsp(k + i) = v(i).ToString("0.00")
                If v(i) > 1.0# Then dsp_flag(k + i) = 1
            End If
        Next i
        'ベースの曲げの内訳 (* が採用値)
        For i = 0 To 3
            ' The four bending components go to slots k+5 to k+8, each left blank unless above
            ' 0.001.
            If resf(9 + i) > 0.001 Then m_dsp(k + 5 + i) = resf(9 + i).ToString("0")
        Next i
        ' resf(36) chooses the adopted component; for example, 2 marks slot k+7 with "*", but only
        ' if that slot was filled.
        i = k + 5 + CInt(resf(36))
        If m_dsp(i) <> "" Then m_dsp(i) = "*" & m_dsp(i)
        '終局強度の検定
        If dati(13) = 1 And dati(14) = 1 Then
            For i = 0 To 4
                m_dsp(k + 9 + i) = u(i).ToString("0")
            Next i
            ' resf(30) and resf(31) are checked against resf(24), and resf(32) against resf(25),
            ' flagging u(1), u(2) and u(4).
            If resf(30) > resf(24) Then dsp_flag(k + 10) = 1
            If resf(31) > resf(24) Then dsp_flag(k + 11) = 1
            If resf(32) > resf(25) Then dsp_flag(k + 13) = 1
        ElseIf dati(13) = 1 Then
            ' With only dati(13) set, three ratios go to slots k+14 to k+16 instead.
            v = New Double() {resf(28), resf(29), resf(30)}
            For i = 0 To 2
                m_dsp(k + 14 + i) = v(i).ToString("0.00")
                If v(i) > 1.0# Then dsp_flag(k + 14 + i) = 1
            Next i
        End If
        '条件1の欄のみ: 回転剛性, α, γ
        If k > 0 Then Exit Sub
        ' Slots 17 to 20 are written only when k is 0, so the second condition never overwrites
        ' them.
        If resf(35) > 0.001 Then m_dsp(17) = resf(35).ToString("0.00")
        If dati(13) = 1 And dati(14) = 1 Then
            m_dsp(18) = "α=" & resf(29).ToString("0.00")
            m_dsp(19) = "γ=" & datf1(9).ToString("0.00")
            ' Slot 20 repeats the γ text of slot 19.
            m_dsp(20) = m_dsp(19)
        End If
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    '略図のクリア
    Private Sub ClearShape()
        ' Only what is painted now is cleared; the Using block releases the Graphics object.
        Using g As Graphics = picShape.CreateGraphics()
            g.Clear(picShape.BackColor)
        End Using
    End Sub

    '=======================================================
    ' データの整理
    '=======================================================
    '変数→配列 (NoChange = 1: 変更を数えない)
    Private Sub PutOneData(ByVal n As Integer, Optional ByVal NoChange As Integer = 0)
        Dim i As Integer
        Dim nChan As Integer = 0

        ' nChan counts the differences from the stored entry: one for a new title, plus the summed
        ' results of CompareFloat and CompareInt.
        If Data(n).title <> title Then nChan += 1
        Data(n).title = title
        For i = 0 To A_DATF1
            nChan += RCS8.CompareFloat(Data(n).datf1(i), datf1(i))
        Next i
        For i = 0 To A_DATF2
            nChan += RCS8.CompareFloat(Data(n).datf2(i), datf2(i))
        Next i
        For i = 0 To A_DATI
            nChan += RCS8.CompareInt(Data(n).dati(i), dati(i))
        Next i
        ' Results are copied without being counted, so recalculation alone does not raise
        ' DataChanged.
        Array.Copy(resf1, Data(n).resf1, A_RESF1 + 1)
        Array.Copy(resf2, Data(n).resf2, A_RESF2 + 1)
        Data(n).err_num = err_num
        ' Slot Counter is the new-entry slot, so edits there, or calls with NoChange = 1, never
        ' mark the file as changed.
        If n < Counter And NoChange = 0 Then DataChanged += nChan
    End Sub

    '配列→変数
    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        ' Array.Copy fills the existing working arrays, so they must already be at least A_DATF1 +
        ' 1 and so on in length.
        Array.Copy(Data(n).datf1, datf1, A_DATF1 + 1)
        Array.Copy(Data(n).datf2, datf2, A_DATF2 + 1)
        Array.Copy(Data(n).dati, dati, A_DATI + 1)
        Array.Copy(Data(n).resf1, resf1, A_RESF1 + 1)
        Array.Copy(Data(n).resf2, resf2, A_RESF2 + 1)
        err_num = Data(n).err_num
    End Sub

    '最後のデータを初期化
    Private Sub InitData(ByVal n As Integer)
        ' Preserve keeps the entries below n, and the ReDims that follow give slot n new
        ' zero-filled arrays.
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(A_DATF1)
        ReDim Data(n).datf2(A_DATF2)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf1(A_RESF1)
        ReDim Data(n).resf2(A_RESF2)
    End Sub

    'タイトルの変更
    Private Sub SetTitle()
        ' CurData is 1-based; CurData = Counter + 1 is the unsaved new entry, which has no combo
        ' item of its own to rename.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        ' For example, the third of five entries shows "3 / 5".
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    '現在のデータを入れる (入力中は新しいデータの欄へ、表示中は計算して元の欄へ)
    Private Sub PutCurData()
        ControlToData()
        ' In input mode the values go to slot Counter with err_num -1, so no calculation runs and
        ' no change is counted.
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter, 1)
            Exit Sub
        End If
        SetTitle()
        ' DoCalc runs before PutOneData, so the stored results match the stored inputs.
        If err_num <> -1 Then DoCalc()
        PutOneData(CurData - 1)
    End Sub

    Private Sub SetStatus()
        Dim bFlag As Boolean = Counter > 0

        btnPutData.Enabled = CurMode = 0
        btnNewData.Enabled = CurMode <> 0
        ' Before is enabled in input mode whenever an entry exists, and in view mode whenever the
        ' current entry is not the first.
        btnBefore.Enabled = (CurMode = 0 And bFlag) Or (CurMode <> 0 And CurData > 1)
        btnNext.Enabled = CurMode <> 0 And CurData < Counter
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        mnuName.Enabled = bFlag
        mnuSave.Enabled = bFlag
        mnuPrint.Enabled = bFlag
        mnuPreview.Enabled = bFlag
        mnuPrintData.Enabled = bFlag
        btnSave.Enabled = bFlag
        btnPrint.Enabled = bFlag
        btnPreview.Enabled = bFlag
    End Sub

End Class
