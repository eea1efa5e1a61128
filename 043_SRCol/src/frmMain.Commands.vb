' Handles the main form's menu and control events for a list of calculation cases kept in the
' shared Data array, where Counter cases are in use and the slot after them holds the case being
' entered. The open, import, delete and sort paths each rebuild cboTitle with one title per case
' plus a trailing TITLE_NEW entry, setting cboTitle.Tag to 0 during the rebuild and back to 1
' afterwards. CurData is the 1-based position of the case on screen, so Counter + 1 means the
' new-case slot. DataChanged counts unsaved edits and makes commands that replace the data ask
' ShowConfirm(2) first. Delete and sort reorder Data by writing the records to a temporary binary
' file with FilePut and reading them back with FileGet.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

#Region " メインメニュー "

  'ファイルメニュー

  Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
    ' Any positive DataChanged asks for confirmation, and a result of 0 abandons the command with
    ' everything left as it was.
    If DataChanged > 0 Then
      If ShowConfirm(2) = 0 Then Exit Sub
    End If

    ' An empty set has no cases, so CurData 1 points at the first slot, which is also the new-case
    ' slot.
    CurMode = 0
    Counter = 0
    CurData = 1

    CurPath = ""
    CurName = ""

    InitControl(0)
    InitData(0)
    SetTitleBar()
    SetControl()
    SetStatus()

    UpdateDataNum()
    DataChanged = 0

    ' With no cases, the list holds only the TITLE_NEW entry at index 0, which matches index
    ' Counter.
    cboTitle.Tag = 0
    cboTitle.Items.Clear()
    cboTitle.Items.Add(TITLE_NEW)
    cboTitle.SelectedIndex = 0
    cboTitle.Tag = 1

    pr_caption = XML_ROOT
    pr_page_num = 1
    Call ResetShapeIndex(shape_index)

    ' err_num is also set to -1 after a case is committed, while the graph link needs it to be 0
    ' after DoCalc.
    err_num = -1

  End Sub

  ''' <summary>
  ''' The file is picked before confirming, so cancelling either the dialog or the confirmation
  ''' leaves the current data untouched.
  ''' </summary>
  Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
    OpenFileDialog1.FilterIndex = 1
    If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

      If DataChanged > 0 Then
        If ShowConfirm(2) = 0 Then Exit Sub
      End If

      ' A result of zero or less stops the load before the list, mode and path are changed.
      If FileToData(OpenFileDialog1.FileName) <= 0 Then Exit Sub

      cboTitle.Tag = 0
      cboTitle.Items.Clear()
      ' For example, with 3 cases the titles fill indexes 0 to 2 and TITLE_NEW sits at index 3,
      ' which is the index Counter selected below.
      For i As Integer = 0 To Counter - 1
        cboTitle.Items.Add(Data(i).title)
      Next
      cboTitle.Items.Add(TITLE_NEW)
      cboTitle.SelectedIndex = Counter
      cboTitle.Tag = 1

      CurMode = 0
      ' CurData is 1-based, so Counter + 1 is the empty slot after the last loaded case.
      CurData = Counter + 1

      InitControl(0)
      UpdateDataNum()
      SetStatus()

      CurPath = OpenFileDialog1.FileName
      CurName = Path.GetFileNameWithoutExtension(CurPath)
      SetTitleBar()

      pr_caption = XML_ROOT

      ' The first loaded case is selected last, after Tag has been restored to 1.
      cboTitle.SelectedIndex = 0
    End If
  End Sub

  Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
    ' With no stored cases there is nothing to write.
    If Counter = 0 Then Exit Sub

    SaveFileDialog1.FilterIndex = 1
    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
      ' When CurMode is above 0, PutCurData writes the on-screen fields back into Data before the
      ' file is written.
      If CurMode > 0 Then
        PutCurData()
      End If

      ' The path and title bar change only when DataToFile reports success with a positive result.
      If DataToFile(SaveFileDialog1.FileName) > 0 Then
        CurPath = SaveFileDialog1.FileName
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
      End If
    End If
  End Sub

  Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
    If Counter = 0 Then Exit Sub

    ' An unnamed set, or a path that IsXml accepts, goes through the Save As handler. Otherwise
    ' DataToFile is called with an empty name and its result is ignored.
    If CurPath = "" Or IsXml(CurPath) Then
      Call mnuName_Click(sender, e)
    Else
      If CurMode > 0 Then
        PutCurData()
      End If

      Call DataToFile("")
    End If
  End Sub

  Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
    If Counter = 0 Then Exit Sub

    SaveFileDialog1.FilterIndex = 1
    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
      ' The old-format writer refuses a path that IsXml accepts and shows error 10 instead.
      If IsXml(SaveFileDialog1.FileName) Then
        ShowError(10)
        Exit Sub
      End If

      If CurMode > 0 Then
        PutCurData()
      End If
      If DataToOldFile(SaveFileDialog1.FileName) > 0 Then
        CurPath = SaveFileDialog1.FileName
        CurName = Path.GetFileNameWithoutExtension(CurPath)
        SetTitleBar()
      End If
    End If
  End Sub

  Private Sub mnuImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportText.Click
    ' The filter is set on every call because OpenFileDialog2 is shared with the XML import.
    OpenFileDialog2.FileName = ""
    OpenFileDialog2.Filter = "テクストファイル(*.TXT)|*.TXT|すべてのファイル(*.*)|*.*"
    If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
      If DataChanged > 0 Then
        If ShowConfirm(2) = 0 Then Exit Sub
      End If

      ' ImportText returns the number of cases read, and this becomes the new count directly.
      ' It has already replaced Data, so a failed or empty import starts a new data set.
      Counter = ImportText(OpenFileDialog2.FileName)
      ' DataChanged is cleared first so that mnuNew_Click does not ask for confirmation a second
      ' time.
      If Counter <= 0 Then
        DataChanged = 0
        Call mnuNew_Click(sender, e)
        Exit Sub
      End If

      cboTitle.Tag = 0
      cboTitle.Items.Clear()
      For i As Integer = 0 To Counter - 1
        cboTitle.Items.Add(Data(i).title)
      Next
      cboTitle.Items.Add(TITLE_NEW)
      cboTitle.SelectedIndex = Counter
      cboTitle.Tag = 1

      CurMode = 0
      CurData = Counter + 1

      InitControl(0)
      UpdateDataNum()
      SetStatus()

      ' Imported data has no file of its own, so the next Save is routed to Save As.
      CurPath = ""
      CurName = ""
      SetTitleBar()

      pr_caption = XML_ROOT

      cboTitle.SelectedIndex = 0
    End If
  End Sub

  Private Sub mnuImportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportXML.Click
    OpenFileDialog2.FileName = ""
    OpenFileDialog2.Filter = "XMLファイル(*.XML)|*.XML|すべてのファイル(*.*)|*.*"
    If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
      If DataChanged > 0 Then
        If ShowConfirm(2) = 0 Then Exit Sub
      End If

      ' Like the text import, a result of zero or less abandons the import. Unlike it, there is no
      ' fall back to a new set.
      If XmlToData(OpenFileDialog2.FileName) <= 0 Then Exit Sub

      cboTitle.Tag = 0
      cboTitle.Items.Clear()
      For i As Integer = 0 To Counter - 1
        cboTitle.Items.Add(Data(i).title)
      Next
      cboTitle.Items.Add(TITLE_NEW)
      cboTitle.SelectedIndex = Counter
      cboTitle.Tag = 1

      CurMode = 0
      CurData = Counter + 1

      InitControl(0)
      UpdateDataNum()
      SetStatus()

      CurPath = ""
      CurName = ""
      SetTitleBar()

      pr_caption = XML_ROOT

      cboTitle.SelectedIndex = 0
    End If
  End Sub

  ' <summary>
  ' メニュー(印刷/ページ設定)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
    Dim form As New frmPrnStyle

    form.ShowDialog()
    form.Dispose()
  End Sub

  ' <summary>
  ' メニュー(印刷/印刷)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
    ' Printing only reports error 20, and confirming the preview also ends up here.
    Call ShowError(20)
  End Sub

  ' <summary>
  ' メニュー(印刷/印刷プレビュー)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
    Dim form As New frmPreview

    If Counter = 0 Then Exit Sub
    If CurMode > 0 Then
      Call PutCurData()
    End If

    ' Preview state restarts at page 1 and case 1. ReDim gives pr_flag Counter + 1 elements, and
    ' the loop sets elements 1 to Counter.
    pr_page_count = 1
    pr_data_count = 1

    ReDim pr_flag(Counter)
    For i As Integer = 1 To Counter
      pr_flag(i) = 1
    Next

    ' TITLE_NONE stands in for the document name while the set is unnamed.
    If CurName = "" Then
      PrintDocument1.DocumentName = TITLE_NONE
    Else
      PrintDocument1.DocumentName = CurName
    End If
    form.PrintPreviewControl1.Document = PrintDocument1
    Dim r As Integer = 0
    ' The dialog result is kept in r so that the preview form is disposed before printing is
    ' attempted.
    If form.ShowDialog() = DialogResult.OK Then r = 1
    form.Dispose()

    If r > 0 Then
      Call mnuPrint_Click(sender, e)
    End If
  End Sub

  ' <summary>
  ' メニュー(終了)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
    Me.Close()
  End Sub

#End Region

#Region " メニュー(データ) "

  ' <summary>
  ' メニュー(一つ前のデータ)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
    ' The bound checks keep the selection inside the list, TITLE_NEW entry included.
    If cboTitle.SelectedIndex > 0 Then
      cboTitle.SelectedIndex -= 1
    End If
  End Sub

  ' <summary>
  ' メニュー(一つ後のデータ)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
    If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
      cboTitle.SelectedIndex += 1
    End If
  End Sub

  ' <summary>
  ' メニュー(新しいデータ)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
    ' Only when CurMode is 1 does this jump to the last entry, the TITLE_NEW slot.
    If CurMode = 1 Then
      cboTitle.SelectedIndex = cboTitle.Items.Count - 1
    End If
  End Sub

  ' <summary>
  ' メニュー(演算)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
    ' The result is shown whether or not DoCalc succeeds.
    ControlToData()
    DoCalc()
    ShowResult()
  End Sub

  ' <summary>
  ' メニュー(データとして確定)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
    ' Only the new-case slot can be committed. With Counter = 3, CurData 4 passes (3 < 3 is
    ' false), but CurData 2 exits.
    If CurData - 1 < Counter Then Exit Sub

    ControlToData()
    ' A DoCalc result of 0 shows the result and commits nothing.
    If DoCalc() = 0 Then
      ShowResult()
      Exit Sub
    End If

    ' The slot after the one being filled is cleared to become the next new case. With CurData 4,
    ' the case is stored at index 3 and index 4 is reset.
    InitData(CurData)

    cboTitle.Tag = 0
    ' A blank title is replaced by TITLE_NONE before it is stored and listed.
    If title = "" Then title = TITLE_NONE
    PutOneData(CurData - 1, 0)
    ' The TITLE_NEW entry at this index takes the case title, and a fresh TITLE_NEW entry is
    ' appended below.
    cboTitle.Items(CurData - 1) = title

    Counter += 1
    CurData = Counter + 1

    cboTitle.Items.Add(TITLE_NEW)
    cboTitle.SelectedIndex = Counter

    UpdateDataNum()
    cboTitle.Tag = 1

    DataChanged += 1
    InitControl(1)
    SetStatus()

    err_num = -1

    ' Any exception from setting focus is caught and ignored.
    Try
      txtTitle.Focus()
    Catch
    End Try
  End Sub

  ' <summary>
  ' メニュー(コピーして作成)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
    Dim form As New frmCopyData

    ' m_Title gets Counter + 1 elements, but only indexes 0 to Counter - 1 are filled.
    If Counter = 0 Then Exit Sub
    form.m_Count = Counter
    ReDim form.m_Title(Counter)
    For i As Integer = 0 To Counter - 1
      form.m_Title(i) = Data(i).title
    Next

    If form.ShowDialog() = DialogResult.OK Then
      ' The chosen case is loaded into the editing fields. Data, Counter and the title list are
      ' not changed here.
      GetOneData(form.m_Select)
      ShowData()
    End If
    form.Dispose()
  End Sub

  ' <summary>
  ' メニュー(削除)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
    Dim form As New frmSelectData
    Dim i, c As Integer

    If Counter = 0 Then Exit Sub
    form.m_Job = 1
    form.m_Count = Counter
    ReDim form.m_Title(Counter)
    ReDim form.m_Select(Counter)
    For i = 0 To Counter - 1
      form.m_Title(i) = Data(i).title
    Next

    ' Deletion needs both OK in the selection dialog and a result of 1 from ShowConfirm(3).
    If form.ShowDialog() = DialogResult.OK AndAlso ShowConfirm(3) = 1 Then
      Dim tmpPath As String = GetTempFile(JOB_ID1, JOB_ID2)
      FileOpen(1, tmpPath, OpenMode.Binary, OpenAccess.Write)

      c = 0
      ' Cases whose m_Select entry is 0 are kept, in order. For example, with Counter 4 and
      ' m_Select 0,1,0,0, cases 0, 2 and 3 are written and c becomes 3.
      For i = 0 To Counter - 1
        If form.m_Select(i) = 0 Then
          c += 1
          FilePut(1, Data(i))
        End If
      Next
      FilePut(1, Data(form.m_Select(Counter)))

      FileClose(1)
      Counter = c

      ' Each slot is reset with InitData before FileGet refills it from the file.
      FileOpen(1, tmpPath, OpenMode.Binary, OpenAccess.Read)
      For i = 0 To Counter - 1
        InitData(i)
        FileGet(1, Data(i))
      Next
      FileClose(1)

      cboTitle.Tag = 0
      cboTitle.Items.Clear()
      For i = 0 To Counter - 1
        cboTitle.Items.Add(Data(i).title)
      Next
      cboTitle.Items.Add(TITLE_NEW)
      cboTitle.SelectedIndex = Counter
      cboTitle.Tag = 1

      ' The slot after the last kept case is cleared as the new-case slot.
      InitData(Counter)
      CurMode = 0
      CurData = Counter + 1

      InitControl(0)
      UpdateDataNum()

      DataChanged += 1

      File.Delete(tmpPath)
    End If

    form.Dispose()
  End Sub

  ' <summary>
  ' メニュー(ソート)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
    Dim form As New frmSortData
    Dim i As Integer

    If Counter = 0 Then Exit Sub

    form.m_Count = Counter
    ReDim form.m_Title(Counter)
    ReDim form.m_Sort(Counter)
    For i = 0 To Counter - 1
      form.m_Title(i) = Data(i).title
    Next

    If form.ShowDialog() = DialogResult.OK Then
      Dim tmpPath As String = GetTempFile(JOB_ID1, JOB_ID2)
      FileOpen(1, tmpPath, OpenMode.Binary, OpenAccess.Write)
      ' m_Sort(1 to Counter) holds 1-based case numbers in the new order. For example, 3,1,2
      ' writes Data(2), Data(0), Data(1).
      For i = 1 To Counter
        FilePut(1, Data(form.m_Sort(i) - 1))
      Next
      ' The new-case slot is appended so that Counter + 1 records are read back into indexes 0 to
      ' Counter.
      FilePut(1, Data(Counter))

      FileClose(1)

      FileOpen(1, tmpPath, OpenMode.Binary, OpenAccess.Read)
      For i = 0 To Counter
        FileGet(1, Data(i))
      Next
      FileClose(1)

      cboTitle.Tag = 0
      cboTitle.Items.Clear()
      For i = 0 To Counter - 1
        cboTitle.Items.Add(Data(i).title)
      Next
      cboTitle.Items.Add(TITLE_NEW)
      cboTitle.SelectedIndex = Counter
      cboTitle.Tag = 1

      InitData(Counter)
      CurMode = 0
      CurData = Counter + 1

      InitControl(0)
      UpdateDataNum()

      DataChanged += 1

      File.Delete(tmpPath)
    End If

    form.Dispose()
  End Sub

  ' <summary>
  ' メニュー(前データと同じデータ)の選択で呼ばれる処理
  ' </summary>
  Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
    ' The last stored case is copied into the fields unless CurMode is 1.
    If Counter = 0 Or CurMode = 1 Then Exit Sub

    Call GetOneData(Counter - 1)
    Call ShowData()
  End Sub

#End Region

#Region " コントロールイベント処理 "

  ' <summary>
  ' 「組み合わせ」コンボ変更時の処理
  ' </summary>
  Private Sub cboShape0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShape1.SelectedIndexChanged, cboShape0.SelectedIndexChanged
    ' Both shape combos share this handler, and each passes its own Tag to SetMembList before the
    ' controls are refreshed.
    SetMembList(sender.Tag)
    SetControl()
  End Sub

  ' <summary>
  ' 「Ｌ形」チェックボックス変更時の処理
  ' </summary>
  Private Sub chkShape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHoko0.CheckedChanged, chkHoko1.CheckedChanged, chkShape.CheckedChanged
    ' These checkboxes only re-run SetControl, which recomputes the control states.
    SetControl()
  End Sub

  ' <summary>
  ' オプションコンボ変更時の処理
  ' </summary>
  Private Sub cboOpt0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOpt5.SelectedIndexChanged, cboOpt4.SelectedIndexChanged, cboOpt3.SelectedIndexChanged, cboOpt2.SelectedIndexChanged, cboOpt1.SelectedIndexChanged, cboOpt0.SelectedIndexChanged
    SetControl()
  End Sub

  ' <summary>
  ' 設計種別ラジオボタン変更時の処理
  ' </summary>
  Private Sub radType0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radType1.CheckedChanged, radType0.CheckedChanged, radType7.CheckedChanged, radType8.CheckedChanged, radType6.CheckedChanged, radType5.CheckedChanged, radType4.CheckedChanged, radType2.CheckedChanged
    SetControl()
  End Sub

#End Region

#Region " その他の処理 "

  ' <summary>
  ' グラフ表示リンクがクリックされたときに呼び出される処理
  ' </summary>
  Private Sub LinkShowGraph_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowGraph.LinkClicked
    ' The graph opens only when err_num is 0 after DoCalc. Otherwise the calculation outcome is
    ' shown.
    ControlToData()
    DoCalc()
    If err_num <> 0 Then
      ShowResult()
      Exit Sub
    End If

    Dim form As New frmShowGraph
    form.ShowDialog()
    form.Dispose()
  End Sub

#End Region

  ''' <summary>
  ''' Holds one case as a title, one- and two-dimensional Double arrays, several Integer arrays,
  ''' option codes and an error code.
  ''' </summary>
  Private Structure OneData
    Public title As String
    Public datf1() As Double
    Public datf2(,) As Double
    Public dati1() As Integer
    Public dati2() As Integer
    Public opt() As Integer
    Public resf(,) As Double
    Public kei_mat() As Integer
    Public err_num As Integer
  End Structure

End Class
