' Sets up the main form and copies its inputs into shared data arrays. The load handler binds the
' designer controls into indexable arrays, fills the bolt list, sets tooltips and file-dialog
' filters, and resets the controls through InitControl. When the command line names a file that
' FileToData reads, it then rebuilds the title list from the loaded records. ControlToData clears
' datf1, dati3 and datf3, then refills them and opt and title from the controls, so those arrays
' reflect the form only after it runs. InitControl runs after the binding because it writes to
' lblResf by index.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

  Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Dim str As String

    ' These arrays must be filled before InitControl runs. lblInp1 and lblInp2 get three rows of
    ' five labels, which matches the three load slots reset by InitLoadData.
    picLoad(0) = picLoad0
    picLoad(1) = picLoad1
    picLoad(2) = picLoad2
    lblInp1(0, 0) = lblInp10_0 : lblInp1(0, 1) = lblInp10_1 : lblInp1(0, 2) = lblInp10_2
    lblInp1(0, 3) = lblInp10_3 : lblInp1(0, 4) = lblInp10_4
    lblInp1(1, 0) = lblInp11_0 : lblInp1(1, 1) = lblInp11_1 : lblInp1(1, 2) = lblInp11_2
    lblInp1(1, 3) = lblInp11_3 : lblInp1(1, 4) = lblInp11_4
    lblInp1(2, 0) = lblInp12_0 : lblInp1(2, 1) = lblInp12_1 : lblInp1(2, 2) = lblInp12_2
    lblInp1(2, 3) = lblInp12_3 : lblInp1(2, 4) = lblInp12_4
    lblInp2(0, 0) = lblInp20_0 : lblInp2(0, 1) = lblInp20_1 : lblInp2(0, 2) = lblInp20_2
    lblInp2(0, 3) = lblInp20_3 : lblInp2(0, 4) = lblInp20_4
    lblInp2(1, 0) = lblInp21_0 : lblInp2(1, 1) = lblInp21_1 : lblInp2(1, 2) = lblInp21_2
    lblInp2(1, 3) = lblInp21_3 : lblInp2(1, 4) = lblInp21_4
    lblInp2(2, 0) = lblInp22_0 : lblInp2(2, 1) = lblInp22_1 : lblInp2(2, 2) = lblInp22_2
    lblInp2(2, 3) = lblInp22_3 : lblInp2(2, 4) = lblInp22_4
    lblBoth(0) = lblBoth0 : lblBoth(1) = lblBoth1 : lblBoth(2) = lblBoth2
    lblName(0) = lblName0 : lblName(1) = lblName1 : lblName(2) = lblName2
    lblDelete(0) = LinkDelete0 : lblDelete(1) = LinkDelete1 : lblDelete(2) = LinkDelete2
    lblResf(0) = lblResf0 : lblResf(1) = lblResf1 : lblResf(2) = lblResf2 : lblResf(3) = lblResf3
    lblResf(4) = lblResf4 : lblResf(5) = lblResf5 : lblResf(6) = lblResf6 : lblResf(7) = lblResf7
    lblResf(8) = lblResf8 : lblResf(9) = lblResf9 : lblResf(10) = lblResf10 : lblResf(11) = lblResf11
    lblResf(12) = lblResf12 : lblResf(13) = lblResf13 : lblResf(14) = lblResf14 : lblResf(15) = lblResf15
    lblResf(16) = lblResf16 : lblResf(17) = lblResf17 : lblResf(18) = lblResf18 : lblResf(19) = lblResf19
    lblResf(20) = lblResf20 : lblResf(21) = lblResf21
    txtDatf3(0) = txtDatf30 : txtDatf3(1) = txtDatf31 : txtDatf3(2) = txtDatf32 : txtDatf3(3) = txtDatf33

    ' cboBolt receives the five entries blt_c(0) to blt_c(4). InitControl later selects index 2,
    ' so the list needs at least three items by then.
    For i As Integer = 0 To 4
      cboBolt.Items.Add(blt_c(i))
    Next

    ToolTip1.SetToolTip(LabelL, "スパン長")
    ToolTip1.SetToolTip(LabelLb, "圧縮フランジの支点間距離")
    ToolTip1.SetToolTip(LabelTheta, "主軸の傾斜角")
    ToolTip1.SetToolTip(LabelM, "曲げモーメント")
    ToolTip1.SetToolTip(LabelQ, "せん断力")
    ToolTip1.SetToolTip(LabelN, "軸力")
    ToolTip1.SetToolTip(LabelB, "コンクリート床の有効幅")
    ToolTip1.SetToolTip(LabelT, "コンクリート床の厚さ")
    ToolTip1.SetToolTip(LabelTD, "コンクリート床のかさ上げ高さ")

    ' Open and save use the same filter, built from the same three values.
    OpenFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
    SaveFileDialog1.Filter = GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
    pr_caption = XML_ROOT

    PanelResult.BackColor = GetBackColor()

    pr_xw = 90 : pr_yw = 18
    pic_scale = 0.686
    SetCybebexDef(load_def, dis_inp1, dis_inp2, cybebex_list)
    SetShapeData(shape_index, shape_list, user_shape_list)

    InitControl()
    InitData(0)

    SetTitleBar()
    SetControl()
    SetStatus()

    ' Cleared after all the setup calls, so the form starts out marked as unchanged.
    DataChanged = 0

    ' Tag is 0 while the items are replaced and is set back to 1 once the list is complete.
    With cboTitle : .Tag = 0
      .Items.Clear()
      .Items.Add(TITLE_NEW)
      .SelectedIndex = 0
      .Tag = 1
    End With

    str = GetCmdLine()
    ' An empty string means no file was given. The list is rebuilt only when FileToData returns a
    ' count above zero.
    If str <> "" Then
      If FileToData(str) > 0 Then
        With cboTitle : .Tag = 0
          .Items.Clear()
          ' The record titles take indexes 0 to Counter-1, and TITLE_NEW goes last at index
          ' Counter. For example, with Counter = 3 the titles sit at 0-2, the new entry at 3, and
          ' CurData becomes 4.
          For i As Integer = 0 To Counter - 1
            .Items.Add(Data(i).title)
          Next
          .Items.Add(TITLE_NEW)
          .SelectedIndex = Counter
          .Tag = 1
        End With

        CurMode = 0
        CurData = Counter + 1

        InitControl()
        UpdateDataNum()

        SetStatus()
        ' For XML input, CurPath and CurName keep their earlier values.
        If Not IsXml(str) Then
          CurPath = str
          CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
        End If
        SetTitleBar()
        pr_caption = XML_ROOT
        cboTitle.SelectedIndex = 0
      End If
    End If

  End Sub

  Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    PutCybebexView()

  End Sub

  ''' <summary>
  ''' With nHold = 0, the bolt, material, concrete strength, stud, txtSvf11 and cboHogo3 settings
  ''' are also reset (fc 21, stud 16). Any other value keeps them.
  ''' </summary>
  Private Sub InitControl(Optional ByVal nHold As Integer = 0)

    txtTitle.Text = ""
    txtDatf10.Text = "" : txtDatf11.Text = "" : txtDatf12.Text = ""
    txtDatf13.Text = "" : txtDatf14.Text = "" : txtDatf15.Text = ""
    txtDatf30.Text = "" : txtDatf31.Text = "" : txtDatf32.Text = "" : txtDatf33.Text = ""
    radType0.Checked = True
    radLoad0.Checked = True
    radM0.Checked = True
    cboShape.SelectedIndex = 0
    cboMemb.SelectedIndex = 0
    lblSection.Text = ""
    txtDati30.Value = 2
    chkJiju.Checked = True
    chkStress.Checked = False
    chkZakutsu1.Checked = True
    chkZakutsu2.Checked = False
    radHifuku0.Checked = True
    chkGosei.Checked = False
    chkHogo1.Checked = False
    chkStad.Checked = False
    txtSvf13.Text = "" : txtSvf14.Text = "" : txtSvf15.Text = ""
    txtDatf16.Text = "" : txtDatf17.Text = "" : txtDatf18.Text = ""
    txtHogo1.Text = "" : txtHogo2.Text = "" : txtHogo3.Text = ""
    txtHogo4.Text = "" : txtHogo5.Text = "" : txtHogo6.Text = "" : txtHogo7.Text = ""
    cboHogo1.SelectedIndex = 0
    cboHogo4.SelectedIndex = 1
    chkHogo2.Checked = False
    chkHogo3.Checked = False
    chkDouble.Checked = False
    chkGusset.Checked = True

    For i As Integer = 0 To 2
      InitLoadData(i)
    Next

    For i As Integer = 0 To A_LBL_RESF
      lblResf(i).Text = ""
    Next

    lblWarning.Text = ""

    If nHold = 0 Then
      cboBolt.SelectedIndex = 2
      cboSteelMat.SelectedIndex = 0
      cboBoltMat.SelectedIndex = 2
      txtFc.Text = "21"
      txtStad.Text = "16"
      txtSvf11.Text = ""
      cboHogo3.SelectedIndex = 0
    End If

  End Sub

  ''' <summary>
  ''' The three arrays are zeroed first, so every field the current choices do not write ends up 0
  ''' instead of keeping an older value.
  ''' </summary>
  Private Sub ControlToData()

    For i As Integer = 0 To 20
      datf1(i) = 0
    Next
    For i As Integer = 0 To 38
      dati3(i) = 0
    Next
    For i As Integer = 0 To 15
      datf3(i) = 0
    Next

    datf1(0) = StrToFloat(txtDatf10.Text)
    datf1(1) = StrToFloat(txtDatf11.Text)
    datf1(2) = StrToFloat(txtDatf12.Text)
    dati3(10) = BoolToInt(chkStress.Checked)
    ' datf1(3) and datf1(4) are read only when chkStress is checked. Otherwise they stay 0 from
    ' the clearing loop.
    If chkStress.Checked Then
      datf1(3) = StrToFloat(txtDatf13.Text)
      datf1(4) = StrToFloat(txtDatf14.Text)
    End If
    datf1(5) = StrToFloat(txtDatf15.Text)
    dati3(0) = IndexToData(cboShape.SelectedIndex)
    dati3(1) = GetGlobalIndex(dati3(0), cboMemb.SelectedIndex)
    dati3(2) = CInt(txtDati30.Value)
    If radType0.Checked Then
      dati3(9) = 0
    ElseIf radType1.Checked Then
      dati3(9) = 1
    Else
      dati3(9) = 2
    End If
    If radLoad0.Checked Then dati3(8) = 0 Else dati3(8) = 1
    dati3(5) = dati3(0)
    If radHifuku0.Checked Then
      dati3(4) = 0
    ElseIf radHifuku1.Checked Then
      dati3(4) = 1
    Else
      dati3(4) = 2
    End If
    If dati3(4) > 0 Then
      datf1(9) = StrToFloat(txtSvf11.Text)
    End If
    ' dati3(3) and dati3(21) store the opposite of their checkboxes. When dati3(21) is 1, datf1(1)
    ' is forced to 0, which overrides the value read from txtDatf11.
    dati3(3) = BoolToInt(Not chkJiju.Checked)
    dati3(21) = BoolToInt(Not chkZakutsu1.Checked)
    If dati3(21) > 0 Then datf1(1) = 0
    dati3(7) = BoolToInt(chkZakutsu2.Checked)
    If radM0.Checked Then dati3(11) = 0 Else dati3(11) = 1
    dati3(22) = BoolToInt(chkGosei.Checked)
    datf1(6) = StrToFloat(txtDatf16.Text)
    datf1(7) = StrToFloat(txtDatf17.Text)
    datf1(8) = StrToFloat(txtDatf18.Text)
    datf1(14) = StrToFloat(txtFc.Text)
    dati3(12) = StrToInt(txtStad.Text)
    dati3(35) = BoolToInt(chkStad.Checked)
    dati3(14) = BoolToInt(chkHogo1.Checked)
    dati3(38) = BoolToInt(chkFb.Checked)
    ' Shape codes 3 and 8 to 10 take four typed dimensions from txtDatf3. Code 11 copies five
    ' values from row dati3(1) of shape_list. Every other code leaves datf3(0) to datf3(4) at 0.
    If (8 <= dati3(0) And dati3(0) <= 10) Or dati3(0) = 3 Then
      For i As Integer = 0 To 3
        datf3(i) = StrToFloat(txtDatf3(i).Text)
      Next
    ElseIf dati3(0) = 11 Then
      For i As Integer = 0 To 4
        datf3(i) = shape_list(dati3(1), i)
      Next
    End If
    ' datf1(10) and datf1(13) are always written as 1 and 2, whatever the controls hold.
    datf1(10) = 1
    datf1(11) = StrToFloat(txtSvf13.Text)
    datf1(12) = StrToFloat(txtSvf14.Text)
    datf1(13) = 2
    opt(0) = cboSteelMat.SelectedIndex
    ' opt is not cleared at the start of this method. With bolt material index 0, opt(2) therefore
    ' keeps its earlier value. Otherwise opt(2) is the index minus one, so index 2 gives opt(2) =
    ' 1.
    If cboBoltMat.SelectedIndex = 0 Then
      opt(1) = 1
    Else
      opt(1) = 0 : opt(2) = cboBoltMat.SelectedIndex - 1
    End If
    opt(3) = BoolToInt(chkMasatsu.Checked)
    opt(4) = cboBolt.SelectedIndex
    dati3(20) = BoolToInt(chkDouble.Checked)
    datf1(16) = StrToFloat(txtSvf15.Text)
    dati3(15) = cboHogo1.SelectedIndex
    ' cboHogo1 indexes below 4 are passed to GetGlobalIndex as the shape code. Index 4 and above
    ' look up under code 11, the same code the main shape list uses for its table rows.
    If dati3(15) < 4 Then
      dati3(16) = GetGlobalIndex(dati3(15), cboHogo2.SelectedIndex)
    Else
      dati3(16) = GetGlobalIndex(11, cboHogo2.SelectedIndex)
    End If
    dati3(17) = cboHogo3.SelectedIndex
    datf1(15) = StrToFloat(txtHogo5.Text)
    ' Type 3 reads four typed values into datf3(8) to datf3(11). Type 4 copies five values from
    ' shape_list row dati3(16) into datf3(8) to datf3(12).
    If dati3(15) = 3 Then
      datf3(8) = StrToFloat(txtHogo1.Text)
      datf3(9) = StrToFloat(txtHogo2.Text)
      datf3(10) = StrToFloat(txtHogo3.Text)
      datf3(11) = StrToFloat(txtHogo4.Text)
    ElseIf dati3(15) = 4 Then
      For i As Integer = 0 To 4
        datf3(8 + i) = shape_list(dati3(16), i)
      Next
    End If
    dati3(18) = BoolToInt(chkHogo2.Checked)
    dati3(19) = cboHogo4.SelectedIndex
    ' datf1(17) is taken from txtHogo6 only when cboHogo4 is at index 2, and is 0 otherwise.
    If dati3(19) = 2 Then
      datf1(17) = StrToFloat(txtHogo6.Text)
    Else
      datf1(17) = 0
    End If
    dati3(36) = BoolToInt(chkGusset.Checked)
    datf1(18) = StrToFloat(txtHogo7.Text)
    dati3(37) = BoolToInt(chkHogo3.Checked)

    title = txtTitle.Text
    ' An empty title field is stored as TITLE_NONE, so title is never left empty.
    If title = "" Then
      title = TITLE_NONE
    End If

  End Sub

End Class
