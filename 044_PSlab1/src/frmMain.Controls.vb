' Sets up the main form's controls and moves input values between them and the shared datf, dati
' and title fields. On load it fills the LimitVal1 and LimitVal2 tables and gathers the numbered
' labels and text boxes into the lblResf and txtDatf arrays. It then resets the controls and, when
' a path is given on the command line, loads it with FileToData and lists the loaded titles.
' ControlToData and ShowData copy between controls and fields in the same index order, and
' ShowData ends with SetControl to set which inputs are enabled.
Option Explicit On

Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' txtDatf11 to txtDatf16 and lblResf0 to lblResf5 are also reached by index through the
    ''' txtDatf and lblResf arrays, which are filled when the form loads.
    ''' </summary>
    Friend WithEvents txtDatf11 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents txtDatf12 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents txtGamma As System.Windows.Forms.TextBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents cboLevel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLevel1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboGuide As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkDirect As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeigen As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDatf13 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf14 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf15 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf16 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelMM0 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim i, s As Integer
        Dim cmdln As String

        '****最終計算条件
        For i = 0 To 3
            ' Row 0 of each of the four LimitVal1 groups gets the same four values; row 1 is
            ' filled per group below, and its column 0 is not set here.
            LimitVal1(i, 0, 0) = 1
            LimitVal1(i, 0, 1) = 2
            LimitVal1(i, 0, 2) = 8
            LimitVal1(i, 0, 3) = 80
        Next

        LimitVal1(0, 1, 1) = 0.028
        LimitVal1(0, 1, 2) = 0.01
        LimitVal1(0, 1, 3) = 0.01
        LimitVal1(1, 1, 1) = 0.057
        LimitVal1(1, 1, 2) = 0.02
        LimitVal1(1, 1, 3) = 0.02

        LimitVal1(2, 1, 1) = 0.114
        LimitVal1(2, 1, 2) = 0.04
        LimitVal1(2, 1, 3) = 0.04
        LimitVal1(3, 1, 1) = 0.224
        LimitVal1(3, 1, 2) = 0.08
        LimitVal1(3, 1, 3) = 0.08

        '***
        For i = 0 To 4
            ' LimitVal2 has five groups, and only columns 1 to 3 of row 0 are set, so column 0
            ' keeps whatever the array already held.
            LimitVal2(i, 0, 1) = 3
            LimitVal2(i, 0, 2) = 8
            LimitVal2(i, 0, 3) = 30
        Next

        LimitVal2(0, 1, 1) = 0.0432
        LimitVal2(0, 1, 2) = 0.0162
        LimitVal2(0, 1, 3) = 0.0162
        LimitVal2(1, 1, 1) = 0.0725
        LimitVal2(1, 1, 2) = 0.0272
        LimitVal2(1, 1, 3) = 0.0272

        LimitVal2(2, 1, 1) = 0.1066
        LimitVal2(2, 1, 2) = 0.04
        LimitVal2(2, 1, 3) = 0.04
        LimitVal2(3, 1, 1) = 0.1546
        LimitVal2(3, 1, 2) = 0.058
        LimitVal2(3, 1, 3) = 0.058
        LimitVal2(4, 1, 1) = 0.2623
        LimitVal2(4, 1, 2) = 0.098
        LimitVal2(4, 1, 3) = 0.098


        '****コントロール配列化
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5

        ' Index i maps onto control txtDatf1i, from txtDatf10 to txtDatf17; these assignments and
        ' the lblResf ones above must run before InitControl(0), which loops over both arrays.
        txtDatf(0) = txtDatf10
        txtDatf(1) = txtDatf11
        txtDatf(2) = txtDatf12
        txtDatf(3) = txtDatf13
        txtDatf(4) = txtDatf14
        txtDatf(5) = txtDatf15
        txtDatf(6) = txtDatf16
        txtDatf(7) = txtDatf17

        picGraph.Width = PIC_WIDTH
        picGraph.Height = PIC_HEIGHT

        'ToolTip
        ToolTip1.SetToolTip(LabelLx, "スラブの短辺長さ")
        ToolTip1.SetToolTip(LabelLy, "スラブの長辺長さ")
        ToolTip1.SetToolTip(LabelT, "スラブの厚さ")

        '共通初期化
        OpenFileDialog1.Filter = GetFilter(XML_ROOT, 3, 7)
        SaveFileDialog1.Filter = GetFilter(XML_ROOT, 3, 7)

        pr_caption = XML_ROOT
        PanelResult.BackColor = GetBackColor()
        pr_xw = 92
        pr_yw = 40

        ' DataChanged is cleared after these calls, so the form starts with it at 0 whatever they
        ' did.
        InitControl(0)
        InitData(0)
        SetTitleBar()
        SetControl()
        SetStatus()
        DataChanged = 0

        ' Tag is held at 0 while the list is cleared and refilled, and set back to 1 only after
        ' SelectedIndex is in place.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        '起動
        cmdln = GetCmdLine()
        ' An empty command line skips loading, and a FileToData result of 0 or less leaves the
        ' single TITLE_NEW entry as it is.
        If cmdln <> "" Then
            s = FileToData(cmdln)
            If s > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()

                ' With Counter = 3, items 0 to 2 hold the titles of Data(0) to Data(2), TITLE_NEW
                ' sits at index 3 and is selected, and CurData becomes 4.
                For i = 0 To Counter - 1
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

                ' Only a non-XML file becomes CurPath and CurName; for an XML file both keep their
                ' previous values.
                If IsXml(cmdln) = False Then
                    CurPath = cmdln
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If
                SetTitleBar()
                pr_caption = XML_ROOT

                ' The first loaded entry is selected last, after Tag is back to 1.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the eight inputs and six result labels, then restores defaults: txtDatf(5) gets 0.05,
    ''' txtDatf(7) gets 1, and the three combo boxes get indices 0, 1 and 3, so cboLevel2 needs at
    ''' least four items. Any nonzero nHold keeps the current Fc and Gamma texts; 0 resets them to
    ''' 21 and 24.
    ''' </summary>
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)

        Dim i As Integer

        For i = 0 To 7
            txtDatf(i).Text = ""
        Next
        txtDatf(5).Text = "0.05"
        txtDatf(7).Text = "1"
        cboGuide.SelectedIndex = 0
        cboLevel1.SelectedIndex = 1
        cboLevel2.SelectedIndex = 3

        ClearGraph()

        For i = 0 To 5
            lblResf(i).Text = ""
        Next
        lblWarning.Text = ""

        txtTitle.Text = ""
        If nHold = 0 Then
            txtFc.Text = "21"
            txtGamma.Text = "24"
        End If

    End Sub

    ''' <summary>
    ''' Fills datf(0) to datf(7) from txtDatf in index order, datf(8) from Fc and datf(9) from
    ''' Gamma. dati(0) to dati(2) take the combo indices and dati(3) to dati(5) the three check
    ''' boxes as integers. A blank title is stored as TITLE_NONE, so after ShowData the title box
    ''' shows TITLE_NONE instead of staying empty.
    ''' </summary>
    Private Sub ControlToData()

        Dim i As Integer

        For i = 0 To 7
            datf(i) = StrToFloat(txtDatf(i).Text)
        Next
        datf(8) = StrToFloat(txtFc.Text)
        datf(9) = StrToFloat(txtGamma.Text)

        dati(0) = cboGuide.SelectedIndex
        dati(1) = cboLevel1.SelectedIndex
        dati(2) = cboLevel2.SelectedIndex
        dati(3) = BoolToInt(chkHoko.Checked)
        dati(4) = BoolToInt(chkTeigen.Checked)
        dati(5) = BoolToInt(chkDirect.Checked)

        title = txtTitle.Text
        If title = "" Then
            title = TITLE_NONE
        End If

    End Sub

    ''' <summary>
    ''' Reverses ControlToData with the same index layout, so dati(0) to dati(2) must be valid
    ''' indices for their combo boxes. SetControl runs last so that the enabled states follow the
    ''' values just shown.
    ''' </summary>
    Private Sub ShowData()

        Dim i As Integer

        For i = 0 To 7
            txtDatf(i).Text = FloatToStr(datf(i), 0)
        Next
        txtFc.Text = FloatToStr(datf(8), 0)
        txtGamma.Text = FloatToStr(datf(9), 0)

        cboGuide.SelectedIndex = dati(0)
        cboLevel1.SelectedIndex = dati(1)
        cboLevel2.SelectedIndex = dati(2)
        chkHoko.Checked = IntToBool(dati(3))
        chkTeigen.Checked = IntToBool(dati(4))
        chkDirect.Checked = IntToBool(dati(5))

        txtTitle.Text = title

        UpdateDataNum()
        SetControl()

    End Sub

    Private Sub SetControl()

        Dim s As Integer
        Dim direct As Boolean

        ' Guide index 0 enables only cboLevel1; any other index enables only cboLevel2.
        s = cboGuide.SelectedIndex
        If s = 0 Then
            direct = True
        Else
            direct = False
        End If

        cboLevel1.Enabled = direct
        cboLevel2.Enabled = Not direct

        ' With chkDirect checked, txtDatf(3) to txtDatf(5) and chkTeigen are disabled and
        ' txtDatf(6) is enabled; unchecked reverses all of them. The loop reuses s once the guide
        ' index is no longer needed.
        direct = chkDirect.Checked
        For s = 3 To 5
            txtDatf(s).Enabled = Not direct
        Next
        txtDatf(6).Enabled = direct

        chkTeigen.Enabled = Not direct

    End Sub

End Class
