Option Strict Off
Option Explicit On
Imports System.IO

' The state and the routines that frmMain's Load and InitControl call, the data cases, the
' calculation and the bar links.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One stored design case, read whole by FileGet from a binary file.
    ''' </summary>
    Private Structure OneData
        Dim title As String
        ''' <summary>
        ''' datf holds the real-valued inputs; InitData sizes it to A_DATF + 1, and ControlToData
        ''' and ShowData use indices 0-11.
        ''' </summary>
        Dim datf() As Double
        ''' <summary>
        ''' dati holds the selections: 0-3 are the three combo choices and the water check, 4-13 are
        ''' size and pitch pairs for the five columns, and 14-15 are the two extra pitch combos.
        ''' </summary>
        Dim dati() As Integer
        Dim resf() As Double
        Dim bar_pla() As Integer
        Dim kei_mat() As Integer
        ''' <summary>
        ''' err_num is -1 for a case not yet calculated and 0 for an accepted result; 1-5 choose the
        ''' warning text in ShowResult.
        ''' </summary>
        Dim err_num As Integer
    End Structure
    ''' <summary>
    ''' Counter is the number of stored cases; Data holds Counter + 1 slots (0..Counter), and the
    ''' last slot keeps the entry being typed.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' One-based: CurData = cboTitle.SelectedIndex + 1; Counter + 1 is the new-entry slot.
    ''' </summary>
    Private CurData As Integer = 1
    ''' <summary>
    ''' CurMode is 0 while the new-entry slot is on screen and 1 while a stored case is browsed;
    ''' SetStatus derives the enabled buttons from it.
    ''' </summary>
    Private CurMode As Integer
    Private Data() As OneData
    Private CurPath As String = ""
    Private CurName As String = ""
    Private DataChanged As Integer
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "地下外壁の設計"

    ''' <summary>
    ''' Each of the five columns has a size combo and a pitch combo; cboBarPitch(5) and (6) are the
    ''' two extra pitches kept in dati(14) and dati(15).
    ''' </summary>
    Private cboBarKei(4) As ComboBox
    Private cboBarPitch(6) As ComboBox
    Private Const A_LBL_RESF As Integer = 41        '結果ラベルの最後
    Private lblResf(A_LBL_RESF) As Label
    ''' <summary>
    ''' SetResultItem fills m_dsp and dsp_flag: the text for each result label, and a 1 where
    ''' ShowResult colours that label OrangeRed.
    ''' </summary>
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Grows Data to n + 1 slots, keeping the existing cases, and gives slot n fresh zeroed arrays.
    ''' kei_mat always has 11 entries, to match the copies of 11.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf(A_DATF)
        ReDim Data(n).dati(A_DATI)
        ReDim Data(n).resf(A_RESF)
        ReDim Data(n).bar_pla(A_BAR_PLA)
        ReDim Data(n).kei_mat(10)
    End Sub

    ''' <summary>
    ''' Copies the working values into slot n element by element, so later edits on screen leave the
    ''' stored case alone. Slot n must already be sized by InitData.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer)
        Data(n).title = title
        Array.Copy(datf, Data(n).datf, A_DATF + 1)
        Array.Copy(dati, Data(n).dati, A_DATI + 1)
        Array.Copy(resf, Data(n).resf, A_RESF + 1)
        Array.Copy(bar_pla, Data(n).bar_pla, A_BAR_PLA + 1)
        Array.Copy(kei_mat, Data(n).kei_mat, 11)
        Data(n).err_num = err_num
    End Sub

    ''' <summary>
    ''' Loads slot n into the working variables; this is the exact reverse of PutOneData.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        title = Data(n).title
        Array.Copy(Data(n).datf, datf, A_DATF + 1)
        Array.Copy(Data(n).dati, dati, A_DATI + 1)
        Array.Copy(Data(n).resf, resf, A_RESF + 1)
        Array.Copy(Data(n).bar_pla, bar_pla, A_BAR_PLA + 1)
        Array.Copy(Data(n).kei_mat, kei_mat, 11)
        err_num = Data(n).err_num
    End Sub

    ''' <summary>
    ''' Keeps the case on screen: the new entry in its slot Data(Counter), a stored case in place
    ''' (recalculated when it had been calculated).
    ''' </summary>
    Private Sub PutCurData()
        ControlToData()
        ' The typed entry is marked as not calculated, so ShowResult shows no results for it when
        ' it is shown again.
        If CurMode = 0 Then
            err_num = -1
            PutOneData(Counter)
        Else
            ' Tag is 0 while the item text is replaced, so cboTitle_SelectedIndexChanged ignores
            ' any event this raises and does not re-enter PutCurData.
            cboTitle.Tag = 0 : cboTitle.Items(CurData - 1) = title : cboTitle.Tag = 1
            ' Only a case that was calculated before is recalculated, so its stored result keeps
            ' matching its edited inputs.
            If err_num <> -1 Then DoCalc()
            PutOneData(CurData - 1)
        End If
    End Sub

    ''' <summary>
    ''' CurData must already point at the wanted case; slot CurData - 1 is loaded, then the inputs
    ''' and results are redrawn.
    ''' </summary>
    Private Sub UpdateCurData()
        GetOneData(CurData - 1)
        ShowData()
        ShowResult()
    End Sub

    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = TITLE_NONE & " - " & XML_ROOT
        Else
            Me.Text = CurName & " - " & XML_ROOT
        End If
    End Sub

    ''' <summary>
    ''' For example, "2 / 5" on the second of five stored cases; on the new-entry slot CurData is
    ''' Counter + 1, giving "6 / 5".
    ''' </summary>
    Private Sub UpdateDataNum()
        lblDataNum.Text = CurData & " / " & Counter
    End Sub

    ' 入力欄の切替えはない: cboEarth と chkWater の変更イベントがないため、どの欄も有効のまま。
    Private Sub SetControl()
    End Sub

    Private Sub SetStatus()
        Dim item As ToolStripItem

        'データ（追加）モードと閲覧モード時のボタン
        btnPutData.Enabled = (CurMode = 0)
        ' In new-entry mode you can step back whenever any case is stored; in browse mode you can
        ' step back from any case but the first. Next is offered only in browse mode and only
        ' before the last case.
        btnBefore.Enabled = (CurMode = 0 And Counter > 0) Or (CurMode = 1 And CurData > 1)
        btnNext.Enabled = (CurMode = 1 And CurData < Counter)
        btnNewData.Enabled = (CurMode = 1)
        mnuBeforeData.Enabled = btnBefore.Enabled
        mnuNextData.Enabled = btnNext.Enabled
        mnuNewData.Enabled = btnNewData.Enabled
        mnuPutData.Enabled = btnPutData.Enabled
        'メニューとボタン
        For Each item In New ToolStripItem() {mnuName, mnuSave, mnuNameOld, mnuPrint, mnuPreview, mnuPrintData, _
                                               mnuCopyData, mnuDeleteData, mnuSortData, btnSave, btnPrint, btnPreview}
            ' The file, print and list commands need at least one stored case.
            item.Enabled = (Counter <> 0)
        Next
        mnuDuplicate.Enabled = (Counter <> 0 And CurMode <> 1)
        btnDuplicate.Enabled = mnuDuplicate.Enabled
    End Sub

    '---設計荷重の図
    Private Sub ClearLoad()
        picLoad.Image = Nothing
    End Sub

    Private Sub ControlToData()
        ' The index layout here mirrors ShowData, so the two must change together.
        datf(0) = StrToFloat(txtDatw0.Text)
        datf(1) = StrToFloat(txtDatw1.Text)
        datf(2) = StrToFloat(txtDatw2.Text)
        datf(3) = StrToFloat(txtDatw3.Text)
        datf(4) = StrToFloat(txtDatw4.Text)
        datf(5) = StrToFloat(txtDatw5.Text)
        datf(6) = StrToFloat(txtOpt20.Text)
        datf(7) = StrToFloat(txtOpt21.Text)
        datf(8) = StrToFloat(txtOpt22.Text)
        datf(9) = StrToFloat(txtOpt23.Text)
        datf(10) = StrToFloat(txtOpt24.Text)
        datf(11) = StrToFloat(txtFc.Text)
        dati(0) = cboBound.SelectedIndex
        dati(1) = cboLoad.SelectedIndex
        dati(2) = cboEarth.SelectedIndex
        dati(3) = BoolToInt(chkWater.Checked)
        ' For example, i = 2 stores the size in dati(8) and the pitch in dati(9).
        For i As Integer = 0 To 4
            dati(4 + 2 * i) = cboBarKei(i).SelectedIndex
            dati(5 + 2 * i) = cboBarPitch(i).SelectedIndex
        Next
        dati(14) = cboBarPitch(5).SelectedIndex
        dati(15) = cboBarPitch(6).SelectedIndex
        title = txtTitle.Text
        ' An empty title is stored as TITLE_NONE, so every stored case has visible text in
        ' cboTitle.
        If title = "" Then title = TITLE_NONE
    End Sub

    Private Sub ShowData()
        txtTitle.Text = title
        txtDatw0.Text = FloatToStr(datf(0), 0)
        txtDatw1.Text = FloatToStr(datf(1), 0)
        txtDatw2.Text = FloatToStr(datf(2), 0)
        txtDatw3.Text = FloatToStr(datf(3), 0)
        txtDatw4.Text = FloatToStr(datf(4), 0)
        txtDatw5.Text = FloatToStr(datf(5), 0)
        txtOpt20.Text = FloatToStr(datf(6), 0)
        txtOpt21.Text = FloatToStr(datf(7), 0)
        txtOpt22.Text = FloatToStr(datf(8), 0)
        txtOpt23.Text = FloatToStr(datf(9), 0)
        txtOpt24.Text = FloatToStr(datf(10), 0)
        txtFc.Text = FloatToStr(datf(11), 0)
        cboBound.SelectedIndex = dati(0)
        cboLoad.SelectedIndex = dati(1)
        cboEarth.SelectedIndex = dati(2)
        chkWater.Checked = IntToBool(dati(3))
        For i As Integer = 0 To 4
            cboBarKei(i).SelectedIndex = dati(4 + 2 * i)
            cboBarPitch(i).SelectedIndex = dati(5 + 2 * i)
        Next
        cboBarPitch(5).SelectedIndex = dati(14)
        cboBarPitch(6).SelectedIndex = dati(15)
        UpdateDataNum()
    End Sub

    Private Sub ShowResult()
        Dim n As Integer

        lblWarning.Text = ""
        ' Results appear only for err_num 0. With -1 (not calculated) the labels are cleared and
        ' the warning stays empty, because no Case matches.
        If err_num = 0 Then         '受け入れ可
            SetResultItem()
            For n = 0 To A_LBL_RESF
                lblResf(n).Text = m_dsp(n)
                If dsp_flag(n) = 0 Then
                    lblResf(n).ForeColor = Color.Black
                Else
                    lblResf(n).ForeColor = Color.OrangeRed
                End If
            Next
        Else                        '受け入れ不可
            For n = 0 To A_LBL_RESF
                lblResf(n).Text = ""
            Next
            Select Case err_num
                Case 1
                    lblWarning.Text = "Hの値に誤りがある"
                Case 2
                    lblWarning.Text = "Lの値に誤りがある"
                Case 3
                    lblWarning.Text = "tまたはdtの値に誤りがある"
                Case 4
                    lblWarning.Text = "荷重の値に誤りがある"
                Case 5
                    lblWarning.Text = "辺長比が適用外"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Labels: M 0-4, at 5-9, Q 10-14 by column (縦筋上部, 中央, 下部, 横筋端部, 中央); the bar and its
    ''' area on the earth face 15-24 and on the room face 25-34, two a column; the check ratios
    ''' 35-39; τmax 40 and its allowable value 41.
    ''' </summary>
    Private Sub SetResultItem()
        Dim n, k, f, j As Integer

        ' Clearing first leaves a bar label blank wherever bar_sort gives a negative k.
        For n = 0 To A_LBL_RESF
            m_dsp(n) = ""
            dsp_flag(n) = 0
        Next
        For n = 0 To 4
            m_dsp(n) = Form_41(resf(n))
            m_dsp(5 + n) = Form_50(resf(5 + n), 0)
            m_dsp(10 + n) = Form_41(resf(10 + n))
            For f = 0 To 1
                ' bar_sort(f, n) gives the bar_pla index for face f and column n; bar_pla(5 + k)
                ' is the size and bar_pla(10 + k) is the pitch.
                k = bar_sort(f, n)
                ' For example, f = 1 and n = 2 give j = 29 for the bar text and 30 for its area.
                j = 15 + 10 * f + 2 * n
                If k >= 0 AndAlso bar_pla(k) = -1 Then     '@50でも不足
                    m_dsp(j) = "*"
                ElseIf k >= 0 Then
                    m_dsp(j) = Trim(kei(bar_pla(5 + k))) & Trim(at_n(bar_pla(10 + k)))
                    ' The area is looked up in atf by size and pitch and shown with no decimals.
                    m_dsp(j + 1) = atf(bar_pla(5 + k), bar_pla(10 + k)).ToString("0")
                End If
            Next
            m_dsp(35 + n) = Form_22(resf(15 + n))
            ' A check ratio above 1.0 is flagged and shown in OrangeRed.
            If resf(15 + n) > 1.0 Then dsp_flag(35 + n) = 1
        Next
        m_dsp(40) = resf(20).ToString("0.00")
        ' Equal values take the "> " branch and flag label 40.
        If resf(20) < resf(21) Then
            m_dsp(A_LBL_RESF) = "< " & resf(21).ToString("0.00")
        Else
            m_dsp(A_LBL_RESF) = "> " & resf(21).ToString("0.00")
            dsp_flag(40) = 1
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 after a binary load and 0 on failure; an XML file returns its count of cases
    ''' instead. The previous Counter and Data are kept so they can be restored on an error.
    ''' </summary>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim dum, cat As Short
        Dim n As Integer
        Dim oldCounter As Integer = Counter
        ' The restore works because ReDim Preserve in InitData builds a new array and gives its
        ' slots new inner arrays, which leaves this one as it was.
        Dim oldData() As OneData = Data

        DataChanged = 0
        If IsXml(aPath) Then Return XmlToData(aPath)
        Try
            ' File number 1 is used for the open, every FileGet and the close.
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
            '件数
            FileGet(1, dum)
            FileGet(1, cat)
            If cat <> GetDataID(JOB_ID1, JOB_ID2) Then
                FileClose(1)
                ShowError(2)
                Return 0
            End If
            FileGet(1, cat)
            FileGet(1, cat)
            ' A negative count jumps to Catch, which puts back the cases held before the load.
            If dum < 0 Then Throw New InvalidDataException()
            Counter = dum
            ' Sizes slots 0..Counter, the new-entry slot included, before FileGet fills Data as a
            ' whole.
            For n = 0 To Counter
                InitData(n)
            Next
            FileGet(1, Data)
            FileClose(1)
            Return 1
        Catch
            FileClose(1)
            Counter = oldCounter
            Data = oldData
            ShowError(1)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Each Record element is read into the working variables, starting from SetDefault values, and
    ''' stored at slots 0, 1, 2 and so on. Returns the number stored, or 0 after an error.
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim n As Integer = 0
        Dim xr As Xml.XmlTextReader

        ' SetDefault does not touch kei_mat, so each record starts from the materials set by
        ' GetBarMat or left by the record before it.
        GetBarMat(kei_mat)
        Try
            xr = New Xml.XmlTextReader(aPath)
            ' With no resolver, external resources named in the document are not fetched.
            xr.XmlResolver = Nothing
            While xr.Read
                If xr.NodeType = Xml.XmlNodeType.Element AndAlso xr.Name = "Record" Then
                    SetDefault()
                    ' A record that fails ReadXml is dropped.
                    If ReadXml(xr) > 0 Then
                        InitData(n)
                        PutOneData(n)
                        n = n + 1
                    End If
                End If
            End While
            ' For example, three good records give Counter 3, the cases in slots 0-2, and an empty
            ' new-entry slot 3.
            Counter = n
            InitData(n)
            xr.Close()
        Catch ex As Exception
            If xr IsNot Nothing Then xr.Close()
            n = 0
            ShowError(1)
        End Try
        Return n
    End Function

    ''' <summary>
    ''' A case before its record is read: InitControl's defaults (dt 50, Fc 21, the loads computed,
    ''' the default bars, @200 as the largest automatic pitch), not calculated.
    ''' </summary>
    Private Sub SetDefault()
        ' The working arrays are zeroed; then a few defaults are set, and dati(2) = 1 picks
        ' cboEarth's second choice.
        Array.Clear(datf, 0, A_DATF + 1)
        Array.Clear(dati, 0, A_DATI + 1)
        Array.Clear(resf, 0, A_RESF + 1)
        datf(5) = 50 : datf(11) = 21
        dati(2) = 1
        ' def_bar's first ten entries become dati(4)-dati(13), the size and pitch pairs of the
        ' five columns.
        Array.Copy(def_bar, 0, dati, 4, 10)
        dati(14) = 6 : dati(15) = 6
        title = ""
        err_num = -1
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' Tag is 0 while the list is rebuilt.
        If sender.Tag > 0 Then
            ' The case being left is saved before CurData moves; then the chosen case is loaded.
            PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            UpdateCurData()
            SetControl()
            ' The last item is the new-entry slot.
            If CurData = cboTitle.Items.Count Then CurMode = 0 Else CurMode = 1
            SetStatus()
        End If
    End Sub

    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        '仮計算
        ControlToData()
        DoCalc()
        ShowResult()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        mnuCalc_Click(sender, e)
    End Sub

    Private Sub LinkSelectBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelectBar.LinkClicked
        '検定比一覧
        Dim frmSelect As frmSelectBar
        Dim i As Integer

        ControlToData()
        ' When DoCalc returns 0, the error is shown, the result labels are refreshed and the
        ' dialog is not opened.
        If DoCalc() = 0 Then
            ShowError(5)
            ShowResult()
            Exit Sub
        End If
        frmSelect = New frmSelectBar
        frmSelect.m_Name = pos_name
        ' Three values are passed per column: bar_pla(i), its size bar_pla(5 + i) and its pitch
        ' bar_pla(10 + i); svf1 gets resf(5 + i).
        For i = 0 To 4
            frmSelect.svi1(3 * i) = bar_pla(i)
            frmSelect.svi1(3 * i + 1) = bar_pla(5 + i)
            frmSelect.svi1(3 * i + 2) = bar_pla(10 + i)
            frmSelect.svf1(i) = resf(5 + i)
        Next
        frmSelect.atf = atf : frmSelect.atp = atp
        If frmSelect.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i = 0 To 4
                ' On OK only the size and pitch go back, into the combos, for example svi1(7) and
                ' svi1(8) for column 2; mnuCalc_Click then reads them and recalculates.
                cboBarKei(i).SelectedIndex = frmSelect.svi1(3 * i + 1)
                cboBarPitch(i).SelectedIndex = frmSelect.svi1(3 * i + 2)
            Next
            mnuCalc_Click(sender, e)
        End If
        frmSelect.Dispose()
    End Sub

    Private Sub LinkDefBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDefBar.LinkClicked
        '初期配筋の設定
        Dim frmDef As New frmDefaultBar

        frmDef.nPos = 4 : frmDef.m_Name = pos_name
        ' The dialog is given def_bar itself, not a copy, and after OK that same array is handed
        ' to PutBarDef.
        frmDef.def_bar = def_bar : frmDef.kei = kei : frmDef.at_n = at_n
        If frmDef.ShowDialog = Windows.Forms.DialogResult.OK Then
            PutBarDef(JOB_ID2, 9, def_bar)
        End If
        frmDef.Dispose()
    End Sub

    Private Sub LinkBarMat_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        '鉄筋材料の指定
        Dim dlg As New frmBarMat

        ' kei_mat is copied into the dialog and copied back only on OK, so Cancel leaves it as it
        ' was.
        Array.Copy(kei_mat, dlg.m_BarMat, 11)
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(dlg.m_BarMat, kei_mat, 11)
        End If
        dlg.Dispose()
    End Sub

End Class
