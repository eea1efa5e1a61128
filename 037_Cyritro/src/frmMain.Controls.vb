' Sets up the main form when it loads and resets its input and result controls. MainForm_Load
' first copies the individually declared controls into indexed arrays. It then reads four
' coefficients from the current user's registry, builds the result grid, and clears the inputs
' through InitGrid, InitControl and InitData. If a path was passed on the command line, it loads
' that file and fills the title list from the loaded records. InitGrid must run before
' InitControl, because InitControl writes into grid rows that only exist once InitGrid has added
' them.
Option Strict Off
Option Explicit On 
Imports System.IO
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' MainForm_Load copies txtDatf110 to txtDatf115 into slots 10 to 15 of txtDatf1, and the loop
    ''' in InitControl that runs to 15 depends on them being there.
    ''' </summary>
    Friend WithEvents txtDatf110 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf111 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf112 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf113 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf114 As System.Windows.Forms.TextBox
    Friend WithEvents txtDatf115 As System.Windows.Forms.TextBox
    Friend WithEvents LabelZone1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtSvf10 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf12 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtSvf11 As System.Windows.Forms.TextBox
    Friend WithEvents txtSvf13 As System.Windows.Forms.TextBox
    Friend WithEvents LinkDefault As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' InitGrid gives this grid its table and style, and InitControl blanks its result cells.
    ''' </summary>
    Friend WithEvents DataGridRes As System.Windows.Forms.DataGrid
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
#End Region

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The control arrays are filled here so later loops can reach each control by index;
        ' InitControl indexes every one of these arrays, so it cannot run before this wiring.
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3

        txtDatf1(0) = txtDatf10
        txtDatf1(1) = txtDatf11
        txtDatf1(2) = txtDatf12
        txtDatf1(3) = txtDatf13
        txtDatf1(4) = txtDatf14
        txtDatf1(5) = txtDatf15
        txtDatf1(6) = txtDatf16
        txtDatf1(7) = txtDatf17
        txtDatf1(8) = txtDatf18
        txtDatf1(9) = txtDatf19
        txtDatf1(10) = txtDatf110
        txtDatf1(11) = txtDatf111
        txtDatf1(12) = txtDatf112
        txtDatf1(13) = txtDatf113
        txtDatf1(14) = txtDatf114
        txtDatf1(15) = txtDatf115
        ' Entry (i, j) holds txtDatf2 number 4*i+j, so (1, 2) is txtDatf26.
        txtDatf2(0, 0) = txtDatf20
        txtDatf2(0, 1) = txtDatf21
        txtDatf2(0, 2) = txtDatf22
        txtDatf2(0, 3) = txtDatf23
        txtDatf2(1, 0) = txtDatf24
        txtDatf2(1, 1) = txtDatf25
        txtDatf2(1, 2) = txtDatf26
        txtDatf2(1, 3) = txtDatf27
        txtSvf1(0) = txtSvf10
        txtSvf1(1) = txtSvf11
        txtSvf1(2) = txtSvf12
        txtSvf1(3) = txtSvf13

        cboShape(0) = cboShape0
        cboShape(1) = cboShape1
        cboMemb(0) = cboMem0
        cboMemb(1) = cboMem1

        ToolTip1.SetToolTip(LabelL, "スパン長")

        ' Both dialogs get the same filter built from XML_ROOT and the two job ids.
        OpenFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)
        SaveFileDialog1.Filter = RCS8.GetFilter(XML_ROOT, JOB_ID1, JOB_ID2)

        RCS8.pr_caption = XML_ROOT
        PanelResult.BackColor = RCS8.GetBackColor()
        RCS8.pr_xw = 90
        RCS8.pr_yw = 18

        'keisu の読み込み
        Try
            Dim nOut As Object
            ' If the key does not exist, OpenSubKey returns Nothing and the next GetValue throws;
            ' the empty Catch then skips the remaining reads, and any coefficient already assigned
            ' keeps its new value.
            Dim Software As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\Startup", True)
            ' GetValue returns the formatted default when the value name is absent, so CDbl then
            ' parses keisu_def(0) back. A stored text that CDbl cannot parse throws and ends the
            ' reads in the same way.
            nOut = Software.GetValue(VAL_KEISU0, RCS8.FloatToStr(keisu_def(0), 0))
            keisu(0) = CDbl(nOut)
            nOut = Software.GetValue(VAL_KEISU1, RCS8.FloatToStr(keisu_def(1), 0))
            keisu(1) = CDbl(nOut)
            nOut = Software.GetValue(VAL_KEISU2, RCS8.FloatToStr(keisu_def(2), 0))
            keisu(2) = CDbl(nOut)
            nOut = Software.GetValue(VAL_KEISU3, RCS8.FloatToStr(keisu_def(3), 0))
            keisu(3) = CDbl(nOut)
            Software.Close()
        Catch
        End Try
        ' Any coefficient below 0.99, including zero, falls back to its default. For example, a
        ' stored 0.5 becomes keisu_def(i), while 1.0 is kept.
        For i As Integer = 0 To 3
            If keisu(i) < 0.99 Then keisu(i) = keisu_def(i)
        Next i

        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        ' InitGrid adds the 12 grid rows that InitControl then writes into, so these two calls
        ' must stay in this order.
        InitGrid()
        InitControl()
        InitData(0)

        SetTitleBar()
        SetControl()
        SetStatus()
        ' DataChanged is zeroed after every setup call, so any value those calls left in it is
        ' discarded.
        DataChanged = 0

        Dim strPath As String

        ' Tag is 0 while the list is rebuilt and 1 afterwards. The file load below uses the same
        ' bracket.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1

        strPath = RCS8.GetCmdLine
        If strPath <> "" Then
            ' A count above zero means records were loaded. With 3 records, for example, items 0
            ' to 2 hold their titles, item 3 is TITLE_NEW, SelectedIndex is set to 3 and CurData
            ' to 4.
            If FileToData(strPath) > 0 Then
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i As Integer = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next i
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                InitControl()
                UpdateDataNum()
                SetStatus()

                ' CurPath and CurName are only set for a file that RCS8.IsXml does not recognise;
                ' for an XML file they keep their earlier values.
                If RCS8.IsXml(strPath) = False Then
                    CurPath = strPath
                    CurName = Path.GetFileNameWithoutExtension(CurPath)
                End If

                SetTitleBar()
                RCS8.pr_caption = XML_ROOT
                ' After the rebuild, selecting index 0 with Tag back at 1 switches the list to the
                ' first loaded record.
                cboTitle.SelectedIndex = 0
            End If
        End If

    End Sub

    '************************************************************************************************
    'プロシージャ名 : InitControl
    'パラメータ
    '        nHold   0 以外のとき鋼材の選択を保持
    'カスタムクラス：なし
    '機能
    '   コントロールの初期設定
    'インターフェイス
    '   変数    Keisu
    '************************************************************************************************
    Private Sub InitControl(Optional ByVal nHold As Integer = 0)
        ' Passing a nonzero nHold keeps the two steel material selections and resets everything
        ' else.
        Dim i, j As Integer

        For i = 0 To 15
            txtDatf1(i).Text = ""
        Next i
        For i = 0 To 1
            For j = 0 To 3
                txtDatf2(i, j).Text = ""
            Next j
        Next i
        For i = 0 To 3
            ' The coefficient boxes are refilled from keisu, so they show the values read at load
            ' time rather than keisu_def.
            txtSvf1(i).Text = RCS8.FloatToStr(keisu(i), 0)
        Next i
        For i = 0 To 1
            cboShape(i).SelectedIndex = 0
        Next i
        radMethod0.Checked = True
        cboHinge.SelectedIndex = 0
        cboHogo.SelectedIndex = 0
        chkShape.Checked = False
        chkSize.Checked = False
        ' Only grid columns 1 to 5 of rows 0 to 11 are cleared. Column 0 keeps the row numbers 1
        ' to 12 that InitGrid wrote.
        For i = 0 To 11
            For j = 1 To 5
                DataGridRes.Item(i, j) = ""
            Next j
        Next i
        txtTitle.Text = ""
        For i = 0 To 3
            lblResf(i).Text = ""
        Next i
        lblWarning.Text = ""
        If nHold = 0 Then
            cboSteelMat0.SelectedIndex = 0
            cboSteelMat1.SelectedIndex = 0
        End If
    End Sub

    '************************************************************************************************
    'プロシージャ名 : InitGrid
    'パラメータ
    '        なし
    'カスタムクラス：なし
    '機能
    '   グリッドの初期設定
    'インターフェイス
    '   変数    なし
    '************************************************************************************************
    Private Sub InitGrid()
        ' The grid is bound to a new one-table DataSet on each call.
        Dim WS1 As New DataSet("Data")

        Dim tableSample As New DataTable("Table")

        '列ヘッダー用のデータセットの作成
        Dim column As DataColumn

        column = New DataColumn("区間", Type.GetType("System.String"))
        tableSample.Columns.Add(column)
        column = New DataColumn("lb", Type.GetType("System.String"))
        tableSample.Columns.Add(column)
        column = New DataColumn("最大M", Type.GetType("System.String"))
        tableSample.Columns.Add(column)
        column = New DataColumn("必要lb", Type.GetType("System.String"))
        tableSample.Columns.Add(column)
        column = New DataColumn("許容M", Type.GetType("System.String"))
        tableSample.Columns.Add(column)
        column = New DataColumn("判定", Type.GetType("System.String"))
        tableSample.Columns.Add(column)

        '行データの作成
        For i As Integer = 0 To 11
            ' Each row starts with its number as text in the first column and blanks in the other
            ' five. The fixed count of 12 matches the row loop in InitControl.
            tableSample.Rows.Add(CStr(i + 1), "", "", "", "", "")
        Next i

        'グリッドへのデータの挿入
        WS1.Tables.Add(tableSample)
        DataGridRes.SetDataBinding(WS1, "Table")

        ' The style applies only because its MappingName equals the bound table's name, "Table".
        Dim ts1 As Windows.Forms.DataGridTableStyle
        Dim tbl As DataTable
        tbl = WS1.Tables(0)
        ts1 = New DataGridTableStyle
        ts1.MappingName = tbl.TableName
        ts1.RowHeadersVisible = False
        ts1.ColumnHeadersVisible = False
        ts1.AlternatingBackColor = Color.FromArgb(255, 255, 192)
        ts1.HeaderBackColor = Color.FromArgb(192, 192, 255)
        ts1.GridLineColor = Color.FromArgb(192, 192, 255)
        ts1.AllowSorting = False

        Dim dc1 As DataGridTextBoxColumn

        ' Column 0 is 32 wide, columns 1 to 4 are 48 and column 5 is 40. The first and last
        ' columns are centred and the rest are right-aligned. Every column is read-only.
        For i As Integer = 0 To 5
            dc1 = New DataGridTextBoxColumn
            dc1.MappingName = tbl.Columns(i).ColumnName
            dc1.HeaderText = tbl.Columns(i).ColumnName
            dc1.NullText = ""
            If i = 0 Or i = 5 Then
                dc1.Alignment = HorizontalAlignment.Center
            Else
                dc1.Alignment = HorizontalAlignment.Right
            End If
            If i = 0 Then
                dc1.Width = 32
            ElseIf i < 5 Then
                dc1.Width = 48
            Else
                dc1.Width = 40
            End If
            dc1.ReadOnly = True
            ts1.GridColumnStyles.Add(dc1)
        Next i
        '作成したTableStyleをDataGridResに追加する。
        DataGridRes.TableStyles.Add(ts1)


        '行数を増やさない
        Dim ds1 As DataSet = CType(DataGridRes.DataSource, DataSet)
        ' The currency manager's list for the bound table is a DataView. Turning off AllowNew
        ' stops the grid from offering an extra new row, so the row count stays at the 12 created
        ' above.
        Dim cm As CurrencyManager = _
            CType(Me.BindingContext(ds1, "Table"), CurrencyManager)
        Dim view1 As DataView = CType(cm.List, DataView)
        view1.AllowNew = False

    End Sub


End Class
