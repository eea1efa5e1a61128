Option Strict Off
Option Explicit On
Imports System.Xml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "*****   宣言   ********************************************************"
    '***** 実データ用型 *****
    Private Structure OneData
        ''' <summary>
        ''' InitData sizes datf1 to six elements and datf2 and dati to five each, which matches the
        ''' loops in PutOneData and GetOneData.
        ''' </summary>
        Public title As String              '題名
        Public datf1() As Double            '実数データ1
        Public datf2() As Double            '実数データ2
        Public dati() As Integer            '整数データ1
    End Structure

    ''' <summary>
    ''' Data holds Counter + 1 slots; the last one is the slot for new, unconfirmed data.
    ''' </summary>
    Dim Counter As Integer          'データのカウント数
    ''' <summary>
    ''' One-based, so the shown record lives in Data(CurData - 1) and in cboTitle.Items(CurData -
    ''' 1).
    ''' </summary>
    Dim CurData As Integer = 1      'データのカレント
    Dim CurMode As Integer          'モード 0:新規データ 1:データ編集中
    Dim Data() As OneData           'データの動的配列
    Dim CurPath As String           'ファイルのPATH
    Dim CurName As String           'デフォルトのファイル名
    Dim DataChanged As Integer      'データを変更した場合

    ''' <summary>
    ''' Upper bound of lblResf, giving 14 labels indexed 0 to 13.
    ''' </summary>
    Const A_LBL_RESF As Integer = 13
    Const MEMB_INPUT As String = "直接入力による"
    Const MEMB_SELECT As String = "指定なし"
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"
    Private Const XML_ROOT As String = "梁の構造区分"
    '   ラベル・テキストボックス
    Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
    ''' <summary>
    ''' Six boxes cover datf1(0..5) and four cover the BH dimensions datf2(0..3); datf2(4) has no
    ''' box.
    ''' </summary>
    Dim txtDatf1(5) As System.Windows.Forms.TextBox
    Dim txtDatf2(3) As System.Windows.Forms.TextBox
#End Region

#Region "内部関数(GUI)"

    ''' <summary>
    ''' Dataの状態を表示 (ControlToData の逆)
    ''' </summary>
    Private Sub ShowData()
        Dim i As Integer

        For i = 0 To 5
            txtDatf1(i).Text = FloatToStr(datf1(i), 0)
        Next
        ' When the index actually changes, setting cboShape raises cboShape_SelectedIndexChanged,
        ' which rebuilds cboMemb for that shape before the member index is chosen below.
        cboShape.SelectedIndex = dati(0)
        ' If the stored row maps outside the rebuilt list, the assignment throws and the list
        ' falls back to entry 0, the unselected item.
        Try
            cboMemb.SelectedIndex = GetMembIndex(dati(0), dati(1))
        Catch EX As Exception
            cboMemb.SelectedIndex = 0
        End Try
        cboKubun1.SelectedIndex = dati(2)
        cboKubun2.SelectedIndex = dati(3)
        cboSteelMat.SelectedIndex = dati(4)
        ' BH の寸法のみ表示
        For i = 0 To 3
            ' dati(0) = 3 is the BH entry of cboShape; for other shapes the boxes are blanked, but
            ' datf2 keeps its values.
            If dati(0) = 3 Then
                txtDatf2(i).Text = FloatToStr(datf2(i), 0)
            Else
                txtDatf2(i).Text = ""
            End If
        Next
        txtTitle.Text = title
        UpdateDataNum()
        SetControl()
    End Sub

    ''' <summary>
    ''' コントロールの状態設定: 寸法の入力は BH のみ
    ''' </summary>
    Private Sub SetControl()
        Dim i As Integer
        For i = 0 To 3
            txtDatf2(i).Enabled = (cboShape.SelectedIndex = 3)
        Next
    End Sub

    ''' <summary>
    ''' 部材リストの状態設定
    ''' </summary>
    Private Sub SetMembList()
        Dim i As Integer
        Dim nShape As Integer
        ' ShapeGroup gives a negative group for BH, which has no catalogue rows.
        Dim nGroup As Integer = ShapeGroup(cboShape.SelectedIndex)
        Dim dimf(4) As Double

        cboMemb.Items.Clear()
        If nGroup < 0 Then   ' BH
            cboMemb.Items.Add(MEMB_INPUT)
        Else
            cboMemb.Items.Add(MEMB_SELECT)
            ' shape_index(nGroup, 0) and shape_index(nGroup, 1) are the inclusive first and last
            ' rows of shape_list for the group; each row supplies five dimensions for the item
            ' text.
            For nShape = shape_index(nGroup, 0) To shape_index(nGroup, 1)
                For i = 0 To 4
                    dimf(i) = shape_list(nShape, i)
                Next
                cboMemb.Items.Add(GetMembStr("H", dimf))
            Next
        End If
        cboMemb.SelectedIndex = 0   ' 未選択状態
    End Sub

    ''' <summary>
    ''' タイトルバーの設定
    ''' </summary>
    Private Sub SetTitleBar()
        If CurName = "" Then
            Me.Text = "無題 - 梁の構造区分"
        Else
            Me.Text = CurName & " - 梁の構造区分"
        End If
    End Sub

#End Region

#Region "内部関数(Data配列)"

    ''' <summary>
    ''' Slot n must already be sized by InitData, otherwise its element arrays are Nothing and the
    ''' copy fails.
    ''' </summary>
    Private Sub PutOneData(ByVal n As Integer)
        Dim i As Integer
        Data(n).title = title
        For i = 0 To 5
            Data(n).datf1(i) = datf1(i)
        Next
        For i = 0 To 4
            Data(n).datf2(i) = datf2(i)
            Data(n).dati(i) = dati(i)
        Next
    End Sub

    ''' <summary>
    ''' Reverse of PutOneData: loads slot n into the working fields that ShowData displays.
    ''' </summary>
    Private Sub GetOneData(ByVal n As Integer)
        Dim i As Integer
        title = Data(n).title
        For i = 0 To 5
            datf1(i) = Data(n).datf1(i)
        Next
        For i = 0 To 4
            datf2(i) = Data(n).datf2(i)
            dati(i) = Data(n).dati(i)
        Next
    End Sub

    ''' <summary>
    ''' XmlToData calls this before each Record, so any value a Record does not set stays zero or
    ''' empty.
    ''' </summary>
    Private Sub SetDefault()
        Dim i As Integer
        For i = 0 To 5
            datf1(i) = 0.0
        Next
        For i = 0 To 4
            datf2(i) = 0.0
            dati(i) = 0
        Next
        title = ""
    End Sub

    ''' <summary>
    ''' Grows Data to n + 1 slots while keeping earlier entries, then gives slot n fresh zeroed
    ''' arrays; on an existing slot this wipes its numbers but keeps its title.
    ''' </summary>
    Private Sub InitData(ByVal n As Integer)
        ReDim Preserve Data(n)
        ReDim Data(n).datf1(5)
        ReDim Data(n).datf2(4)
        ReDim Data(n).dati(4)
    End Sub

    Private Sub SetTitle()
        ' Tag is 0 while the entry is rewritten, so cboTitle_SelectedIndexChanged, which acts only
        ' when Tag > 0, ignores the change; the guard skips the new-data entry, where CurData =
        ' Counter + 1.
        If CurData <= Counter Then
            cboTitle.Tag = 0
            cboTitle.Items(CurData - 1) = title
            cboTitle.Tag = 1
        End If
    End Sub

    Private Sub UpdateDataNum()
        ' Shows for example "2 / 5"; on the new-data slot CurData is Counter + 1, giving "6 / 5".
        lblDataNum.Text = CStr(CurData) & " / " & CStr(Counter)
    End Sub

    ''' <summary>
    ''' ボタン・メニューの状態設定
    ''' </summary>
    Private Sub SetStatus()

        ' Mode 0 edits the new-data slot, so only confirming or stepping back is offered; in mode
        ' 1 with Counter = 3 and CurData = 3, Before stays on and Next turns off.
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

        Dim k As Boolean
        ' File, print and list-editing commands need at least one confirmed record.
        If Counter = 0 Then
            k = False
        Else
            k = True
        End If
        mnuName.Enabled = k
        mnuSave.Enabled = k
        mnuNameOld.Enabled = k
        mnuPrint.Enabled = k
        mnuPreview.Enabled = k
        mnuPrintData.Enabled = k
        mnuCopyData.Enabled = k
        mnuDeleteData.Enabled = k
        mnuSortData.Enabled = k
        btnSave.Enabled = k
        btnPrint.Enabled = k
        btnPreview.Enabled = k

        ' Duplicate is enabled only while editing the new slot with at least one confirmed record
        ' before it.
        If Counter = 0 Or CurMode = 1 Then
            k = False
        Else
            k = True
        End If
        mnuDuplicate.Enabled = k
        btnDuplicate.Enabled = k

    End Sub

    ''' <summary>
    ''' 部材IDの取得(Cbo→Data): cboMemb の 0 は未選択
    ''' </summary>
    Private Function GetGlobalIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' With the group starting at row 10, position 3 maps to 10 + 3 - 1 = 12; position 0 (no
        ' selection) or a BH shape gives 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        End If
        Return shape_index(ShapeGroup(nShape), 0) + nIndex - 1
    End Function

    ''' <summary>
    ''' 部材IDの取得(Data→Cbo)
    ''' </summary>
    Private Function GetMembIndex(ByVal nShape As Integer, ByVal nIndex As Integer) As Integer
        ' Inverse of GetGlobalIndex: row 12 in a group starting at row 10 gives 12 - 10 + 1 = 3,
        ' and a stored 0 stays 0.
        If nIndex = 0 Or ShapeGroup(nShape) < 0 Then
            Return 0
        End If
        Return nIndex - shape_index(ShapeGroup(nShape), 0) + 1
    End Function

#End Region

#Region "内部関数(ファイル入力)"

    ''' <summary>
    ''' ファイルからデータを読み込み: バイナリ (見出し GetDataID(2, 17)) または XML
    ''' </summary>
    ''' <returns>1 (XML はデータ数):成功 0:失敗</returns>
    Private Function FileToData(ByVal aPath As String) As Integer
        Dim nCount As Short
        Dim nID As Short
        Dim nRet As Integer

        ' XML形式
        If IsXml(aPath) Then
            ' XML files bypass the binary header check; the number of Records read is returned, so
            ' 0 signals failure.
            nRet = XmlToData(aPath)
            DataChanged = 0
            Return nRet
        End If

        Dim i As Integer
        Dim j As Integer
        Dim dimf(4) As Double

        Try
            FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read, OpenShare.Default)
            FileGet(1, nCount)
            FileGet(1, nID)

            ' A header ID that does not match rejects the file with ShowError(2) before Data is
            ' resized.
            If nID = GetDataID(JOB_ID1, JOB_ID2) Then
                ' 見出しの残り 2 つの Short を読み飛ばす
                FileGet(1, nID)
                FileGet(1, nID)
                ' 新規データ用の Data(nCount) まで書かれている
                For i = 0 To nCount
                    ' Every slot is sized first so FileGet has element arrays to fill; nCount + 1
                    ' slots are read, the last being the new-data slot.
                    InitData(i)
                Next
                FileGet(1, Data)
                FileClose(1)
                Counter = nCount

                ' ユーザー断面の登録
                ResetShapeIndex(shape_index)
                ' Records with shape index 4, the fifth cboShape entry, pass their datf2
                ' dimensions to CheckUserH, and its result replaces the stored shape_list row in
                ' dati(1).
                For i = 0 To Counter - 1
                    If Data(i).dati(0) = 4 Then
                        For j = 0 To 4
                            dimf(j) = Data(i).datf2(j)
                        Next
                        Data(i).dati(1) = CheckUserH(Data(i).dati(1), dimf, shape_index, shape_list)
                    End If
                Next

                DataChanged = 0
                nRet = 1
            Else
                FileClose(1)
                ShowError(2)
                nRet = 0
            End If

        Catch ex As Exception
            ' Any read failure closes file 1, reports ShowError(1) and returns 0.
            FileClose(1)
            ShowError(1)
            nRet = 0
        End Try

        Return nRet
    End Function

    ''' <summary>
    ''' XML形式: ルートの下に 1 データ 1 Record
    ''' </summary>
    Private Function XmlToData(ByVal aPath As String) As Integer
        Dim cnt As Integer = 0

        ResetShapeIndex(shape_index)
        Dim reader As XmlTextReader = Nothing
        Try
            reader = New XmlTextReader(aPath)
            ' With no resolver, the reader does not fetch external DTDs or entities referenced by
            ' the file.
            reader.XmlResolver = Nothing
            While reader.Read
                If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "Record" Then
                    SetDefault()
                    ' Records for which ReadXml returns 0 or less are skipped and take no slot.
                    If ReadXml(reader) > 0 Then
                        InitData(cnt)
                        PutOneData(cnt)
                        cnt += 1
                    End If
                End If
            End While
            reader.Close()
            Counter = cnt
            ' Adds the trailing new-data slot after the cnt confirmed records.
            InitData(cnt)
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            ' On a parse error the result is 0 even if earlier Records were already copied into
            ' Data.
            cnt = 0
            ShowError(1)
        End Try

        Return cnt
    End Function

#End Region

#Region "イベント"

    '***** データ選択 *****
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles cboTitle.SelectedIndexChanged
        ' Tag は一覧を作り直す間 0
        If sender.Tag > 0 Then
            ' 離れるデータを格納
            ControlToData()
            ' The leaving record is read from the controls and stored under the old CurData before
            ' CurData changes; the reverse order would write it into the newly chosen slot.
            SetTitle()
            PutOneData(CurData - 1)
            ' List positions are zero-based, so item 0 gives CurData = 1.
            CurData = cboTitle.SelectedIndex + 1
            GetOneData(CurData - 1)
            ShowData()
            ' 最後の項目は新しいデータ
            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            SetStatus()
        End If
    End Sub

    '*** 形状 変更 ***
    Private Sub cboShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles cboShape.SelectedIndexChanged
        ' A shape change rebuilds the member list with entry 0 selected, then toggles the BH
        ' dimension boxes.
        SetMembList()
        SetControl()
    End Sub

#End Region

End Class
