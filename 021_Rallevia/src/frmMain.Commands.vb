' Event handlers of the main form for a calculation that keeps several cases. Each case lives in
' the Data array, and cboTitle lists the stored cases plus one trailing blank entry. CurData
' (1-based) and CurMode (0 for the blank entry, 1 for a stored case) say which case the controls
' show. Menu and toolbar handlers open, save, delete, sort, copy and add cases, and they rebuild
' cboTitle with its Tag at 0 so the selection handler stays silent. A calculation runs
' ControlToData, then DoCalc, then ShowResult, and every picShape repaint redraws the section
' through DrawShape.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frmMain
        Inherits System.Windows.Forms.Form
#Region " ウィンドウズ フォーム デザイナで生成されたコード "

#End Region
#Region " Declarations "
    ''' <summary>
    ''' One stored case holds its title, input and result arrays, bar placement and material
    ''' choices, and error number. mnuDeleteData_Click and mnuSort_Click move whole OneData values
    ''' through a binary temp file with FilePut and FileGet.
    ''' </summary>
    Private Structure OneData
        Public title As String
        Public datf() As Double
        Public opt() As Integer
        Public res1() As Double
        Public res2(,) As Double
        Public res3() As Double
        Public res4(,) As Double
        Public bar_pla() As Integer
        Public kei_mat() As Integer
        Public err_num As Integer
    End Structure

    Private CurName As String
    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"

    ''' <summary>
    ''' Each array has four combo boxes (indexes 0 to 3), one set for bar diameter and one for
    ''' pitch. LinkSelectBar_LinkClicked sets entry j of both from the bar selection dialog.
    ''' </summary>
    Private cboBarKei(3) As System.Windows.Forms.ComboBox
    Private cboBarPitch(3) As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Upper index for the result-label arrays, so lblResf, m_dsp and dsp_flag each hold 36
    ''' entries, 0 through 35.
    ''' </summary>
    Private Const A_LBL_RESF As Integer = 35        '結果ラベルの最後
    Private lblResf(A_LBL_RESF) As Label
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the designer component container only on an explicit dispose, then lets the base
    ''' form release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " 図形処理 "
    ''' <summary>
    ''' Paints the section outline from the dimension text boxes onto g, scaled to fit the picture
    ''' box, with a horizontal and a vertical dimension line. The radStyle0 style draws an
    ''' eight-point outline of width ti = h56 + h78 + t1, and the other style draws a four-point
    ''' wall of bottom width t1. Any early exit leaves only the cleared background, and Finally
    ''' still disposes the font, brush and pen.
    ''' </summary>
    Private Sub DrawShape(ByVal g As Graphics)
        Dim ti As Single, tj As Single
        Dim font As New Font("Tahoma", 8)
        Dim header_h As Single

        Dim H As Integer, D As Integer, Dt As Integer, Di As Integer
        Dim h56 As Integer, h78 As Integer
        Dim t1 As Integer, t2 As Integer, bk As Integer

        '描画設定
        Dim sb As New SolidBrush(Color.White) '塗りに使うブラシの作成
        Dim p As New Pen(Color.DarkBlue)

        Dim PaperScale As Single, XO As Single, YO As Single, X2 As Single, Y2 As Single, Xs As Single, Ys As Single
        Try


        '文字の縦幅
        header_h = font.Height / 2
        ' Clearing first means that invalid input leaves a blank picture instead of the previous
        ' outline.
        g.Clear(Color.WhiteSmoke)
        pic_scale = 1

        H = StrToInt(txtDatf4.Text)             '高さー上段
        D = StrToInt(txtDatf5.Text)             '高さ-下段
        h56 = StrToInt(txtDatf6.Text)           '上段-下段水平
        h78 = StrToInt(txtDatf7.Text)           '下段-つま先水平
        t1 = StrToInt(txtDatf8.Text)            '下段厚
        t2 = StrToInt(txtDatf9.Text)            '上段厚
        bk = StrToInt(txtDatf15.Text)           '開き
        Dt = StrToInt(txtDatf10.Text)           '右端-下端
        Di = StrToInt(txtDatf11.Text)           '左端-下端
        If radStyle0.Checked Then
            '仮想連壁式

            If h56 + h78 = 0 Or H + D = 0 Then
                Exit Sub
            End If
            ' Together with the check above, this keeps ti and tj nonzero for the divisions below.
            ' It also rejects a zero thickness, a zero Dt or Di, and a negative bk.
            If t1 = 0 Or t2 = 0 Or bk < 0 Or Dt = 0 Or Di = 0 Then
                Exit Sub
            End If

            ' ti is the total horizontal extent and tj the total height, both in input units.
            ti = h56 + h78 + t1
            tj = H + D

            '倍率はtj%を100pixelに納める
            Ys = 112 / ti
            ' Ys fits ti into 112 pixels and Xs fits tj into 96, and the smaller factor wins so
            ' both extents fit. Example: ti = 1800 and tj = 3000 give Ys ≈ 0.062 and Xs = 0.032,
            ' so PaperScale = 0.032, YO = 128 and XO = (140 - 57.6) / 2 = 41.2.
            Xs = 96 / tj
            If Ys < Xs Then
                'ti%がシートの幅に収まる
                PaperScale = Ys
                XO = 14
                ' When the width limits, the outline starts 14 pixels in. YO = 80 + PaperScale *
                ' tj / 2 centres its height around y = 80.
                YO = 160 - (160 - (PaperScale * tj)) / 2
            Else
                'tj%がシートの高さに収まる
                PaperScale = Xs
                YO = 128
                ' When the height limits, the baseline is fixed at y = 128 and the outline is
                ' centred in a 140-pixel width.
                XO = (140 - (PaperScale * ti)) / 2
            End If

            ' Screen y grows downward, so heights are subtracted from the baseline YO, and Singles
            ' assigned to the Integer X and Y are rounded to whole pixels. The points run from the
            ' bottom-left corner along the base, up the right side at height Di, in to height Dt
            ' at the right end of the t1 span, and up to a top of width t2 shifted left by bk.
            ' They then come back down to Dt at x = h56 and to Di on the left edge.
            Dim ptA(7) As Point
            ptA(0).X = XO
            ptA(0).Y = YO
            ptA(1).X = XO + (ti * PaperScale)
            ptA(1).Y = YO
            ptA(2).X = XO + (ti * PaperScale)
            ptA(2).Y = YO - (Di * PaperScale)
            ptA(3).X = XO + ((h56 + t1) * PaperScale)
            ptA(3).Y = YO - (Dt * PaperScale)
            ptA(4).X = XO + (h56 + t1 - bk) * PaperScale
            ptA(4).Y = YO - (tj * PaperScale)
            ptA(5).X = XO + (h56 + t1 - bk - t2) * PaperScale
            ptA(5).Y = YO - (tj * PaperScale)
            ptA(6).X = XO + (h56 * PaperScale)
            ptA(6).Y = YO - (Dt * PaperScale)
            ptA(7).X = XO
            ptA(7).Y = YO - (Di * PaperScale)

            ' The shape is filled in white first so that the blue outline drawn next stays on top.
            g.FillPolygon(sb, ptA)
            g.DrawPolygon(p, ptA)   '多角形の描画

            '寸法線
            '上段、横
            X2 = XO + (PaperScale * ti)
            ' The width dimension runs 10 pixels below the base with a dot at each end. Its label
            ' is moved left of the midpoint by twice the half text height.
            Y2 = YO + 10                     '横線ｙ座標
            Nline(g, XO, Y2, X2, Y2, 7, 0, 1)
            NcircleFill(g, XO, Y2, 2, 7)
            NcircleFill(g, X2, Y2, 2, 7)
            X2 = (XO + X2) / 2 - (2 * header_h)
            Nprint(g, X2, Y2 + 5, ti, 0, 0)

            '上段、縦
            Y2 = YO - (tj * PaperScale)     '縦線ｙ座標
            ' The height dimension goes through the middle of the wider horizontal span, h56 or
            ' h78. Its short top tick points toward the t1 part of the section.
            If h56 > h78 Then
                X2 = XO + h56 / 2 * PaperScale
                Nline(g, X2, Y2, X2 + 2 * header_h, Y2, 7, 0, 1)
            Else
                X2 = XO + (h56 + t1 + h78 / 2) * PaperScale
                Nline(g, X2, Y2, X2 - 2 * header_h, Y2, 7, 0, 1)
            End If
            Nline(g, X2, YO, X2, Y2, 7, 0, 1)
            NcircleFill(g, X2, YO, 2, 7)
            NcircleFill(g, X2, Y2, 2, 7)
            ' The height label sits one half text height right of the line, near its midpoint.
            X2 = X2 + header_h
            Y2 = (YO + Y2) / 2 - header_h
            Nprint(g, X2, Y2, tj, 0, 0)
        Else
            '別壁式

            If H + D = 0 Then
                Exit Sub
            End If
            ' Zero t1 or t2, or a negative bk, stops drawing. Because H + D was checked above,
            ' both scale factors divide by nonzero values.
            If t1 = 0 Or t2 = 0 Or bk < 0 Then
                Exit Sub
            End If

            ' This style uses only t1 as its width, so h56, h78, Dt and Di play no part in it.
            ti = t1
            tj = H + D
            '倍率はtj%を100pixelに納める
            Ys = 112 / ti
            Xs = 96 / tj
            ' XO = 14 is kept only when the width limits; the Else branch replaces it with a
            ' centred value.
            XO = 14
            If Ys < Xs Then
                'ti%がシートの幅に収まる
                PaperScale = Ys
                YO = 160 - (160 - (PaperScale * tj)) / 2
            Else
                'tj%がシートの高さに収まる
                PaperScale = Xs
                YO = 128
                XO = (140 - (PaperScale * ti)) / 2
            End If

            ' The base spans t1, and the top of width t2 ends bk left of the base's right end.
            ' Example: t1 = 400, bk = 100 and t2 = 250 put the top between 50 and 300 units from
            ' XO.
            Dim ptA(3) As Point
            ptA(0).X = XO
            ptA(0).Y = YO
            ptA(1).X = XO + (t1 * PaperScale)
            ptA(1).Y = YO
            ptA(2).X = XO + (t1 - bk) * PaperScale
            ptA(2).Y = YO - (tj * PaperScale)
            ptA(3).X = XO + (t1 - bk - t2) * PaperScale
            ptA(3).Y = YO - (tj * PaperScale)


            g.FillPolygon(sb, ptA)
            g.DrawPolygon(p, ptA)   '多角形の描画

            '寸法線
            '上段、横
            X2 = XO + PaperScale * ti
            Y2 = YO + 10                     '横線ｙ座標
            Nline(g, XO, Y2, X2, Y2, 7, 0, 1)
            NcircleFill(g, XO, Y2, 2, 7)
            NcircleFill(g, X2, Y2, 2, 7)
            X2 = (XO + X2) / 2 - (2 * header_h)
            Nprint(g, X2, Y2 + 5, ti, 0, 0)

            '上段、縦
            Y2 = YO - (tj * PaperScale)     '縦線ｙ座標
            X2 = XO + (ti / 2) * PaperScale
            Nline(g, X2, YO, X2, Y2, 7, 0, 1)
            NcircleFill(g, X2, YO, 2, 7)
            NcircleFill(g, X2, Y2, 2, 7)
            X2 = X2 + header_h
            ' This gives the same point as the midpoint form used for the other style, because Y2
            ' above is YO - tj * PaperScale.
            Y2 = YO - tj / 2 * PaperScale - header_h
            Nprint(g, X2, Y2, tj, 0, 0)
        End If

        Finally
            font.Dispose()
            sb.Dispose()
            p.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Wipes the picture box through a temporary Graphics. That drawing is not kept, so the next
    ''' Paint redraws the outline through DrawShape.
    ''' </summary>
    Private Sub ClearShape()
        Dim g As Graphics

        g = Me.picShape.CreateGraphics()
        g.Clear(Color.WhiteSmoke)
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Every picShape.Refresh in this form ends up here.
    ''' </summary>
    Private Sub picShape_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picShape.Paint
        DrawShape(e.Graphics)
    End Sub
#End Region

#Region " 擁壁内空断面計算書 "
    ''' <summary>
    ''' Runs the calculation from the current controls, and only when DoCalc returns nonzero hands
    ''' bar data and result values to frmSelectBar. On OK the chosen diameter and pitch indexes go
    ''' into cboBarKei and cboBarPitch, and the calculation runs again through mnuCalc_Click.
    ''' </summary>
    Private Sub LinkSelectBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelectBar.LinkClicked
        Dim calcf As frmSelectBar, res As Integer
        Dim i As Integer, j As Integer

        ControlToData()
        If DoCalc() = 0 Then
            ShowError(5)
            ShowResult()
            Exit Sub
        End If

        calcf = New frmSelectBar
        calcf.load_case = 0
        ' svi1 holds four groups of three, and group i takes bar_pla(i), bar_pla(4 + i) and
        ' bar_pla(8 + i). For i = 2 and j = 1 this is svi1(7) = bar_pla(6).
        For i = 0 To 3
            For j = 0 To 2
                calcf.svi1(i * 3 + j) = bar_pla(j * 4 + i)
            Next j
            calcf.svf1(i) = 0.01 * res2(1, i)
            calcf.svf2(i) = res2(3, i)
            calcf.svf3(i) = res2(5, i)
        Next i
        calcf.atf = atf : calcf.atp = atp
        res = calcf.ShowDialog()
        If res = DialogResult.OK Then
            ' Only items 1 and 2 of each group of three are read back here.
            For j = 0 To 3
                cboBarKei(j).SelectedIndex = calcf.svi1(1 + j * 3)
                cboBarPitch(j).SelectedIndex = calcf.svi1(2 + j * 3)
            Next j
            Call mnuCalc_Click(sender, e)
        End If
        calcf.Dispose()
    End Sub
#End Region

#Region " 一覧されたデータを選択 "
    ''' <summary>
    ''' Tag works as a gate: code that refills cboTitle sets it to 0 so that this handler ignores
    ''' those changes. PutCurData runs before CurData changes, so it still acts on the case being
    ''' left. Selecting the last item, the blank new entry, sets CurMode to 0, and any other item
    ''' sets it to 1.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If sender.Tag > 0 Then
            Call PutCurData()
            CurData = cboTitle.SelectedIndex + 1
            Call UpdateCurData()
            Call SetControl()

            If CurData = cboTitle.Items.Count Then
                CurMode = 0
            Else
                CurMode = 1
            End If
            Call SetStatus()
        End If
    End Sub
#End Region

#Region " ツールバーのイベント "
    ''' <summary>
    ''' The toolbar buttons below only forward to the matching menu handlers, so behaviour changes
    ''' belong there.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Call mnuOpen_Click(sender, e)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call mnuSave_Click(sender, e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call mnuPrint_Click(sender, e)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Call mnuPreview_Click(sender, e)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Call mnuCalc_Click(sender, e)
    End Sub

    Private Sub btnPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutData.Click
        Call mnuPutData_Click(sender, e)
    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        Call mnuBeforeData_Click(sender, e)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call mnuNextData_Click(sender, e)
    End Sub

    Private Sub btnNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewData.Click
        Call mnuNewData_Click(sender, e)
    End Sub

    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Call mnuDuplicate_Click(sender, e)
    End Sub
#End Region

#Region " 印刷ルーチン "
    ''' <summary>
    ''' Prints one page per call, and a zero in either counter means no job is running. On the first
    ''' page PrintInit receives the page size, and a zero pr_xn or pr_yn ends the job at once. The
    ''' return of PrintControl becomes the new data count and zero ends the job; otherwise
    ''' pr_page_count and max_page go up and another page is requested.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If

        If pr_page_count = 1 Then
            With e
                Call PrintInit(.Graphics, .PageBounds.Width, .PageBounds.Height, 1)
            End With
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        'データを印刷する
        pr_data_count = PrintControl(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
            Exit Sub
        End If

        pr_page_count += 1
        max_page += 1
        e.HasMorePages = True
    End Sub
#End Region

#Region " メニューのイベント定義 "
    '終了
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Res As Integer

        ' The prompt appears only when cases exist and something changed. ShowConfirm(1) returns 0
        ' to save and -1 to cancel the close, and any other value closes without saving. A save
        ' that is cancelled or fails cancels the close too.
        If (Counter > 0 And DataChanged > 0) Then
            Res = ShowConfirm(1)
            If Res = 0 Then
                Call mnuSave_Click(sender, e)
                If DataChanged > 0 Then e.Cancel = True
            ElseIf Res = -1 Then
                'cancel
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    '新規ファイル
    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        ' ShowConfirm(2) returning 0 abandons the new file and keeps the current data.
        If DataChanged > 0 Then
            If ShowConfirm(2) = 0 Then
                Exit Sub
            End If
        End If
        CurMode = 0
        Counter = 0
        CurData = 1
        CurPath = ""
        CurName = ""
        Call InitControl(0)
        Call InitData(0)
        Call SetTitleBar()
        Call SetControl()
        Call SetStatus()
        Call UpdateDataNum()
        DataChanged = 0
        ' Tag is 0 while the list is rebuilt, so cboTitle_SelectedIndexChanged neither stores nor
        ' loads a case. The list ends with only the blank new entry.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = 0
        cboTitle.Tag = 1
        pr_caption = XML_ROOT
        pr_page_num = 1
        ' With err_num at -1, radResult1_CheckedChanged returns early until a new calculation is
        ' shown.
        err_num = -1
    End Sub

    '開く
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim i As Integer

        ' The unsaved-changes prompt comes after a file is picked, so cancelling the file dialog
        ' never asks.
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If DataChanged > 0 Then
                If ShowConfirm(2) = 0 Then
                    Exit Sub
                End If
            End If
            ' A failed read gives back the cases that were open before.
            Dim oldData() As OneData = Data
            Dim oldCounter As Integer = Counter
            If FileToData(OpenFileDialog1.FileName) > 0 Then
                ' With Tag at 0, the list gets every loaded title plus the blank entry and selects
                ' the blank entry without triggering the handler.
                cboTitle.Tag = 0
                cboTitle.Items.Clear()
                For i = 0 To Counter - 1
                    cboTitle.Items.Add(Data(i).title)
                Next
                cboTitle.Items.Add(TITLE_NEW)
                cboTitle.SelectedIndex = Counter
                cboTitle.Tag = 1
                CurMode = 0
                CurData = Counter + 1
                Call InitControl(0)
                Call UpdateDataNum()
                Call SetStatus()
                CurPath = OpenFileDialog1.FileName
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
                pr_caption = XML_ROOT
                ' This selection is made with Tag back at 1, so it goes through
                ' cboTitle_SelectedIndexChanged and shows the first loaded case.
                cboTitle.SelectedIndex = 0
            Else
                Data = oldData
                Counter = oldCounter
            End If
        End If
    End Sub

    '名前を付けてファイルを保存
    Private Sub mnuName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click
        Dim fname As String

        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            ' An open stored case is written back with PutCurData before saving. CurPath and the
            ' title bar change only when DataToFile returns a positive result.
            If CurMode > 0 Then
                Call PutCurData()
            End If
            If DataToFile(fname) > 0 Then
                CurPath = fname
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    '上書き保存
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If Counter = 0 Then
            Exit Sub
        End If
        ' A new file, or a path that IsXml accepts, goes through Save As instead of being
        ' overwritten in place.
        If CurPath = "" Or IsXml(CurPath) Then
            mnuName_Click(sender, e)
        Else
            If CurMode > 0 Then
                PutCurData()
            End If
            DataToFile("")
        End If
    End Sub

    '旧バージョンの形式で上書き保存
    Private Sub mnuNameOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameOld.Click
        Dim fname As String

        If Counter = 0 Then
            Exit Sub
        End If
        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            ' This format is refused, with message 10, for any name that IsXml accepts.
            If IsXml(fname) Then
                Call ShowError(10)
                Exit Sub
            End If
            If CurMode > 0 Then
                Call PutCurData()
            End If
            ' As with Save As, CurPath and the title bar change only after a positive result.
            If DataToOldFile(fname) > 0 Then
                CurPath = fname
                CurName = System.IO.Path.GetFileNameWithoutExtension(CurPath)
                SetTitleBar()
            End If
        End If
    End Sub

    '印刷スタイル
    Private Sub mnuPrnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrnStyle.Click
        Dim stylef As frmPrnStyle

        stylef = New frmPrnStyle
        stylef.ShowDialog()
        stylef.Dispose()
    End Sub

    '印刷
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, mnuPrintData.Click
        Call ShowError(20)
    End Sub

    '印刷プレビュー
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click
        Dim previewf As frmPreview
        Dim index As Integer
        Dim rtn As Integer

        ' The preview form is created before the empty check, so that exit path disposes it too.
        previewf = New frmPreview
        If Counter = 0 Then
            previewf.Dispose()
            Exit Sub
        End If
        If CurMode > 0 Then
            Call PutCurData()
        End If

        ' Starting both counters at 1 makes PrintDocument1_PrintPage begin a fresh job, with page
        ' setup on its first page.
        Call SetPrIndex()
        pr_page_count = 1
        pr_data_count = 1

        ' pr_flag gets Counter + 1 slots, and entries 1 to Counter are set to 1, one for each
        ' stored case.
        ReDim pr_flag(Counter)
        For index = 1 To Counter
            pr_flag(index) = 1
        Next
        If CurName = "" Then
            PrintDocument1.DocumentName = TITLE_NONE
        Else
            PrintDocument1.DocumentName = CurName
        End If
        previewf.PrintPreviewControl1.Document = PrintDocument1
        rtn = 0
        If previewf.ShowDialog() = DialogResult.OK Then
            rtn = 1
        End If
        previewf.Dispose()
        ' The form is disposed first, and OK from the preview then continues to mnuPrint_Click.
        If rtn > 0 Then
            Call mnuPrint_Click(sender, e)
        End If
    End Sub

    '終了
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    '一つ戻り
    Private Sub mnuBeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeforeData.Click
        ' Changing SelectedIndex fires cboTitle_SelectedIndexChanged, which switches cases.
        ' Nothing comes before index 0.
        If cboTitle.SelectedIndex > 0 Then
            cboTitle.SelectedIndex -= 1
        End If
    End Sub

    '一つ進む
    Private Sub mnuNextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNextData.Click
        ' The last item is the blank new entry, so stepping forward stops there.
        If cboTitle.SelectedIndex < cboTitle.Items.Count - 1 Then
            cboTitle.SelectedIndex += 1
        End If
    End Sub

    'はじめ
    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' Jumps to the blank new entry, but only when a stored case is shown.
        If CurMode = 1 Then
            cboTitle.SelectedIndex = cboTitle.Items.Count - 1
        End If
    End Sub

    '計算実行
    Private Sub mnuCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalc.Click
        ' Shows the results whatever DoCalc returns.
        Call ControlToData()
        Call DoCalc()
        ShowResult()
    End Sub

    'データを入力する
    Private Sub mnuPutData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPutData.Click
        Dim ptr As Integer

        ' Adding works only on the blank new entry, where CurData - 1 equals Counter. A failed
        ' calculation shows the results and adds nothing.
        If CurData - 1 < Counter Then
            Exit Sub
        End If
        Call ControlToData()
        If DoCalc() = 0 Then
            ShowResult()
            Exit Sub
        End If

        ' Example: with Counter = 3 and CurData = 4, InitData receives 4, the case goes to
        ' Data(3), and list item 3 takes its title. Counter then becomes 4 and CurData 5, and a
        ' new blank item is added and selected at index 4 while Tag is 0.
        Call InitData(CurData)
        cboTitle.Tag = 0
        ptr = CurData - 1
        ' An empty title is stored and listed as TITLE_NONE.
        If title = "" Then
            title = TITLE_NONE
        End If
        Call PutOneData(ptr, 0)
        cboTitle.Items.Item(ptr) = title
        Counter += 1
        CurData = Counter + 1
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        UpdateDataNum()
        cboTitle.Tag = 1
        DataChanged += 1
        Call InitControl(1)
        Call SetStatus()
        err_num = -1
        ' A failure to focus is ignored, because the case has already been added.
        Try
            Me.txtTitle.Focus()
        Catch
        End Try

    End Sub
#End Region

#Region " データ化／データ処理 "
    'データのコピー
    Private Sub mnuCopyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyData.Click
        ' Loads one stored case, picked in frmCopyData, into the controls through GetOneData and
        ' ShowData.
        Dim selectf As frmCopyData
        Dim res As Integer
        Dim i As Integer

        selectf = New frmCopyData
        If Counter = 0 Then
            selectf.Dispose()
            Exit Sub
        End If
        selectf.m_Count = Counter
        ' The title array gets Counter + 1 slots to hold Counter titles.
        ReDim selectf.m_Title(Counter)
        For i = 0 To Counter - 1
            selectf.m_Title(i) = Data(i).title
        Next
        res = selectf.ShowDialog()
        If res = DialogResult.OK Then
            Call GetOneData(selectf.m_Select)
            Call ShowData()
        End If
        selectf.Dispose()
    End Sub

    'データの削除
    Private Sub mnuDeleteData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteData.Click
        ' Removes the cases marked in frmSelectData, but only after ShowConfirm(3) returns 1.
        ' Unmarked cases (m_Select(i) = 0) are written in order to a binary temp file and read
        ' back into Data from index 0. Example: Counter = 4 with marks 0, 1, 0, 1 keeps Data(0)
        ' and Data(2) as the new Data(0) and Data(1), and Counter becomes 2.
        Dim selectf As frmSelectData
        Dim i As Integer, res As Integer
        Dim tempname As String
        Dim count As Integer

        selectf = New frmSelectData
        If Counter = 0 Then
            selectf.Dispose()
            Exit Sub
        End If
        selectf.m_Job = 1
        selectf.m_Count = Counter
        ReDim selectf.m_Title(Counter)
        ReDim selectf.m_Select(Counter)
        For i = 0 To Counter - 1
            selectf.m_Title(i) = Data(i).title
        Next
        res = selectf.ShowDialog()
        If res <> DialogResult.OK Then
            selectf.Dispose()
            Exit Sub
        End If
        If ShowConfirm(3) <> 1 Then
            selectf.Dispose()
            Exit Sub
        End If

        tempname = GetTempFile(JOB_ID1, JOB_ID2)
        FileOpen(1, tempname, OpenMode.Binary, OpenAccess.Write)
        count = 0
        For i = 0 To Counter - 1
            If selectf.m_Select(i) = 0 Then
                count = count + 1
                FilePut(1, Data(i))
            End If
        Next

        FilePut(1, Data(selectf.m_Select(Counter)))

        FileClose(1)
        Counter = count
        FileOpen(1, tempname, OpenMode.Binary, OpenAccess.Read)
        For i = 0 To Counter - 1
            Call InitData(i)
            FileGet(1, Data(i))
        Next
        FileClose(1)
        ' The list is rebuilt silently and the blank entry is selected. The controls are then
        ' reset for a new case, and DataChanged marks the file as changed; the sort handler ends
        ' the same way.
        cboTitle.Tag = 0
        cboTitle.Items.Clear()
        For i = 0 To Counter - 1
            cboTitle.Items.Add(Data(i).title)
        Next
        cboTitle.Items.Add(TITLE_NEW)
        cboTitle.SelectedIndex = Counter
        cboTitle.Tag = 1
        Call InitData(Counter)
        CurMode = 0
        CurData = Counter + 1
        Call InitControl(0)
        Call UpdateDataNum()
        DataChanged += 1
        File.Delete(tempname)
        selectf.Dispose()
    End Sub

    'データの並び替え
    Private Sub mnuSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortData.Click
        ' Reorders the stored cases as chosen in frmSortData. For i = 1 to Counter, m_Sort(i) is
        ' the 1-based old position of the case that becomes i-th, so 3, 1, 2 writes Data(2),
        ' Data(0), Data(1). Data(Counter) is written last, and all Counter + 1 records are read
        ' back into Data in file order.
        Dim sortf As frmSortData
        Dim i As Integer, res As Integer
        Dim tempname As String

        sortf = New frmSortData
        If Counter = 0 Then
            sortf.Dispose()
            Exit Sub
        End If
        sortf.m_Count = Counter
        ReDim sortf.m_Title(Counter)
        ReDim sortf.m_Sort(Counter)
        For i = 0 To Counter - 1
            sortf.m_Title(i) = Data(i).title
        Next
        res = sortf.ShowDialog()
        If res <> DialogResult.OK Then
            sortf.Dispose()
            Exit Sub
        End If
        tempname = GetTempFile(JOB_ID1, JOB_ID2)
        FileOpen(1, tempname, OpenMode.Binary, OpenAccess.Write)
        For i = 1 To Counter
            FilePut(1, Data(sortf.m_Sort(i) - 1))
        Next

        FilePut(1, Data(Counter))

        FileClose(1)
        FileOpen(1, tempname, OpenMode.Binary, OpenAccess.Read)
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
        Call InitData(Counter)
        CurMode = 0
        CurData = Counter + 1
        Call InitControl(0)
        Call UpdateDataNum()
        DataChanged += 1
        File.Delete(tempname)
        sortf.Dispose()
    End Sub

    'データの複写
    Private Sub mnuDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDuplicate.Click
        ' Works only on the blank new entry and needs at least one stored case. It loads the last
        ' stored case, Data(Counter - 1), into the controls.
        If Counter = 0 Or CurMode = 1 Then
            Exit Sub
        End If
        Call GetOneData(Counter - 1)
        Call ShowData()
    End Sub
#End Region

#Region " 図形オプション "
    Private Sub LinkShowSahpe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowSahpe.LinkClicked
        ' Refresh raises picShape.Paint, which redraws through DrawShape.
        picShape.Refresh()
    End Sub
#End Region

#Region " ツール/オプション "
    '棒鋼材料初期値
    Private Sub LinkBarMat_LinkClicked1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBarMat.LinkClicked
        ' Entries 0 to 10 of kei_mat go to frmBarMat and come back only on OK, so Cancel leaves
        ' kei_mat as it was.
        Dim matf As frmBarMat
        Dim ret As Integer
        Dim i As Integer

        matf = New frmBarMat
        For i = 0 To 10
            matf.m_BarMat(i) = kei_mat(i)
        Next
        ret = matf.ShowDialog()
        If ret = DialogResult.OK Then
            For i = 0 To 10
                kei_mat(i) = matf.m_BarMat(i)
            Next
        End If
        matf.Dispose()
    End Sub
#End Region

#Region "コントロールのＣｈｅｃｋｅｄ／ＳelectedIndexChanged"
    ''' <summary>
    ''' Style, option and selection changes all run SetControl again.
    ''' </summary>
    Private Sub cboKa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKa.SelectedIndexChanged
        Call SetControl()
    End Sub

    Private Sub radStyle0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radStyle0.CheckedChanged, radStyle1.CheckedChanged
        Call SetControl()
    End Sub

    Private Sub chkOpt0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOpt3.CheckedChanged, chkOpt2.CheckedChanged, chkOpt1.CheckedChanged, chkOpt0.CheckedChanged
        Call SetControl()
    End Sub

    Private Sub txtDatf10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatf10.LostFocus
        ' If txtDatf10 has a value and txtDatf11 is still blank, txtDatf11 takes the same value
        ' before the outline is redrawn.
        If txtDatf10.Text <> "" And txtDatf11.Text = "" Then
            txtDatf11.Text = txtDatf10.Text
        End If
        picShape.Refresh()
    End Sub

    Private Sub txtDatf8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatf8.LostFocus
        ' Likewise, a blank txtDatf9 takes the value of txtDatf8.
        If txtDatf8.Text <> "" And txtDatf9.Text = "" Then
            txtDatf9.Text = txtDatf8.Text
        End If
        picShape.Refresh()
    End Sub

    ''' <summary>
    ''' The remaining dimension boxes only redraw the outline when they lose focus.
    ''' </summary>
    Private Sub txtDatf4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatf15.LostFocus, txtDatf11.LostFocus, txtDatf4.LostFocus, txtDatf5.LostFocus, txtDatf6.LostFocus, txtDatf7.LostFocus, txtDatf9.LostFocus
        picShape.Refresh()
    End Sub
    Private Sub radResult1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radResult1.CheckedChanged, radResult0.CheckedChanged
        ' err_num is -1 after a reset or an added case, so switching the result view then does not
        ' call ShowResult.
        If err_num = -1 Then
            Exit Sub
        End If
        ShowResult()
    End Sub
#End Region

#Region " ヘルプメニュー "
    'デフォルトバー
    Private Sub LinkDefBar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDefBar.LinkClicked
        ' Only on OK does PutBarDef run with def_bar.
        Dim fm As frmDefaultBar
        Dim rtn As Integer

        fm = New frmDefaultBar
        fm.def_bar = def_bar : fm.kei = kei : fm.at_n = at_n
        rtn = fm.ShowDialog()
        If rtn = DialogResult.OK Then
            Call PutBarDef(14, 7, def_bar)
        End If

        fm.Dispose()
    End Sub
#End Region

End Class
