''' <summary>
''' Dialog that lets the user enter up to five numeric parameters for a load type and preview a
''' scaled sketch of that load beside a vertical member. Load gathers the five label, text-box and
''' unit rows into arrays, clears them, and sizes and centres the form. The first Activated event
''' fills the rows through SetParam(0), and a list double-click or the edit link refills them
''' through SetParam(1). DrawShape reads the enabled text boxes with nLoad and fSpan, and its
''' helpers DrawArrow, DrawW and DrawGuide depend on the character sizes it sets just before they
''' run. OK copies the enabled values into Param, with disabled ones set to zero, then takes nBoth
''' and aName, while the show-all box switches the shared cybebex_view flag and resizes the dialog.
''' </summary>
Public Class frmInputLoad
    ' 数値入力ダイアログ

    Private lblParam(4) As Label
    ''' <summary>
    ''' Index i of txtParam lines up with lblParam(i) and lblUnit(i), and the same index maps to
    ''' Param(i) on OK and to m(i + 1) in DrawShape.
    ''' </summary>
    Private txtParam(4) As TextBox
    Private lblUnit(4) As Label
    ''' <summary>
    ''' Stays 0 until the first Activated event has run SetParam(0), so later reactivations of the
    ''' form do not reload the parameters over the user's edits.
    ''' </summary>
    Public nActivate As Integer 'アクティベートされたか
    ''' <summary>
    ''' Chooses the DrawShape branch and the parameter used for horizontal scale; values 1 to 16
    ''' have drawings, and any other value draws only the vertical line.
    ''' </summary>
    Public nLoad As Integer '荷重型
    Public nBoth As Integer '両側に荷重があるフラグ
    ''' <summary>
    ''' Filled only in btnOK_Click, where every slot whose text box is disabled is set to 0.
    ''' </summary>
    Public Param(4) As Double 'パラメタ値
    Public aName As String  '荷重形の名前
    ''' <summary>
    ''' Becomes m(0) in DrawShape, the length every drawn distance is divided by; below 0.001
    ''' nothing is drawn.
    ''' </summary>
    Public fSpan As Double  '中間点間長さ
    '-----------荷重形の略図作成用
    Private chrxg As Single '文字列の長さを計算する(60度)
    Private chryg As Single '文字列の高さを計算する
    ''' <summary>
    ''' Captured in Load before the show-all state is applied, and used by SetDlgHeight as the
    ''' collapsed height.
    ''' </summary>
    Private dlg_height As Integer   'ダイアログの高さ記憶
    Private lst_height As Integer   'リストビューの高さ記憶

    Private Sub frmInputLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Gathers the designer controls into arrays so the loops here, btnOK_Click and DrawShape
        ' can reach the five rows by index.
        lblParam(0) = lblParam0 : lblParam(1) = lblParam1 : lblParam(2) = lblParam2
        lblParam(3) = lblParam3 : lblParam(4) = lblParam4
        txtParam(0) = txtParam0 : txtParam(1) = txtParam1 : txtParam(2) = txtParam2
        txtParam(3) = txtParam3 : txtParam(4) = txtParam4
        lblUnit(0) = lblUnit0 : lblUnit(1) = lblUnit1 : lblUnit(2) = lblUnit2
        lblUnit(3) = lblUnit3 : lblUnit(4) = lblUnit4

        'パラメータを初期化する
        For i = 0 To 4
            lblParam(i).Text = ""
            txtParam(i).Text = ""
            lblUnit(i).Text = ""
        Next i
        ' Resetting the flag lets the next Activated event load the parameters once for this
        ' showing of the form.
        nActivate = 0
        dlg_height = Me.Height
        lst_height = lstLoad.Height
        ' Setting Checked can raise CheckedChanged, which writes cybebex_view and calls SetDlgHeight.
        ' That is why the two heights must be stored first.
        chkShowAll.Checked = IntToBool(cybebex_view)
        SetDlgHeight()
        'ダイアログの位置を設定する
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) \ 2
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) \ 2
    End Sub

    Private Sub frmInputLoad_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        '------------------------------------------
        'パラメータをセットする
        '------------------------------------------
        If nActivate = 0 Then
            ' Runs here rather than in Load, so it happens once the form is active; this path
            ' passes 0, while the list and the edit link pass 1.
            SetParam(0)
            nActivate = 1
        End If
    End Sub

    Private Sub SetDlgHeight()
        '-----------------------------------------------
        'ダイアログの高さを設定する
        '-----------------------------------------------
        If cybebex_view = 1 Then
            ' The expanded height adds 1.2 times the stored list height, e.g. dlg_height 300 and
            ' lst_height 150 give 300 + 180 = 480; the other branch restores the stored height
            ' exactly, so repeated toggling does not drift.
            Me.Height = CInt(dlg_height + 1.2 * lst_height)
        Else
            Me.Height = dlg_height
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'パラメータを更新して、フォームを終了する。
        Dim i As Integer
        For i = 0 To 4
            ' Only enabled boxes are parsed; a disabled box yields 0 whatever text it still shows.
            If txtParam(i).Enabled = True Then
                Param(i) = StrToFloat(txtParam(i).Text)
            Else
                Param(i) = 0
            End If
            ' Neither value depends on i, so all five iterations assign the same result.
            nBoth = BoolToInt(chkBoth.Checked)
            aName = txtName.Text
        Next i
        ' On a form shown with ShowDialog this hides the form and returns OK, after which the
        ' caller can read Param, nBoth and aName.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstLoad_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLoad.DoubleClick
        ' Unlike LinkEdit_LinkClicked, no check for a selected item is made here.
        SetParam(1)
    End Sub

    Private Sub ClearShape()
        Dim g As Graphics
        g = picShape.CreateGraphics
        g.Clear(Color.White)
    End Sub

    ''' <summary>
    ''' Draws a vertical line of length ll downward from (70, 40), with the load to its left and
    ''' dimension guides to the right or below; each parameter becomes a distance of ll * value /
    ''' fSpan.
    ''' </summary>
    Public Sub DrawShape()
        'Nload荷重形を描く
        Dim g As Graphics
        Dim f As Font
        Dim i As Integer
        Dim m As Double()
        Dim x0, y0 As Single
        Dim ly As Single
        Dim y1, y2, y3, y4 As Single
        Dim Rh, Xh, Yh, ll As Single
        Dim nc As Integer
        Dim nSize As Integer
        Dim label As String
        Dim ns As Single


        x0 = 70 : y0 = 40
        ' m(0) holds the span and m(1) to m(5) mirror text boxes 0 to 4, with disabled boxes read
        ' as 0.
        ReDim m(6 - 1) : g = picShape.CreateGraphics
        f = New Font("MS UI Gothic", 8)
        g.Clear(Color.White)

        nc = 0
        m(0) = fSpan
        For i = 0 To 4
            If txtParam(i).Enabled Then
                m(i + 1) = StrToFloat(txtParam(i).Text)
                ' Magnitudes of 0.01 or less are not counted, and the box is cleared before the
                ' early exit, so all-zero input leaves a blank preview.
                If Math.Abs(m(i + 1)) > 0.01 Then
                    nc += 1
                End If
            Else
                m(i + 1) = 0
            End If
        Next i
        If fSpan < 0.001 Or nc = 0 Then
            f.Dispose() : g.Dispose()
            Exit Sub
        End If
        'パラメータが設定されているかどうか判定する。
        chryg = f.Height / pic_scale : chrxg = chryg / 2

        '縮尺をセットする。
        Select Case nLoad
            ' Rh is the parameter giving the widest horizontal reach for this load type; for types
            ' not listed it is 0 and ll stays 70.
            Case 5, 13, 15
                Rh = m(1)
            Case 6
                If m(1) > m(2) Then
                    Rh = m(1)
                Else
                    Rh = m(2)
                End If
            Case 7, 12
                If m(3) > m(4) Then
                    Rh = m(3)
                Else
                    Rh = m(4)
                End If
            Case 9, 14
                Rh = m(2)
            Case 10
                Rh = m(4)
            Case 16
                Rh = m(3)
            Case Else
                Rh = 0
        End Select
        ll = 70
        ' Example: fSpan 3000 with Rh 6000 gives ll = 70 * 3000 / 6000 = 35, and the widest offset
        ' becomes 35 * 6000 / 3000 = 70 pixels, so the sketch stays the same size.
        If Rh > m(0) Then           'Rh>Nspanの場合は相対的に寸法を決定する。
            ll = ll * (m(0) / Rh)
        End If
        ' Places the load value three character widths left of the line.
        Xh = 3 * chrxg
        Select Case nLoad
            Case 1
                ' One arrow at mid-length, with a guide from it to the bottom end labelled "L/2".
                DrawArrow(g, x0, y0 + ll / 2, FloatToStr(m(1), 0), 1)
                DrawGuide(g, 3, x0, y0 + ll / 2, x0, y0 + ll, "L/2")
            Case 2
                ' Two arrows at one third and two thirds of the length; only the upper arrow
                ' carries the value.
                ly = ll / 3
                DrawArrow(g, x0, y0 + ly, FloatToStr(m(1), 0), 1)
                DrawArrow(g, x0, y0 + ly + ly, "", 1)
                DrawGuide(g, 3, x0, y0 + ly, x0, y0 + ly + ly, "L/3")
                DrawGuide(g, 3, x0, y0 + ly + ly, x0, y0 + ll, "")
            Case 3
                ' Assigning the Double to an Integer rounds it; zero or a negative count falls
                ' back to 3. Example: 3 gives ns = span / 4, arrows at ll/4, ll/2 and 3ll/4, and
                ' the label "L/4".
                nSize = m(2)
                If nSize <= 0 Then nSize = 3
                ns = m(0) / (nSize + 1)
                For i = 1 To nSize
                    ly = (ll * (i * ns / m(0)))
                    If i = 1 Then
                        DrawArrow(g, x0, y0 + ly, FloatToStr(m(1), 0), 1)
                    Else
                        DrawArrow(g, x0, y0 + ly, "", 1)
                    End If
                Next i
                label = "L/" & nSize + 1
                For i = 1 To nSize
                    ' Guides fill the gaps from the top end down to each arrow, and only the first
                    ' is labelled.
                    y1 = (ll * ((i - 1) * ns / m(0)))
                    y2 = (ll * (i * ns / m(0)))
                    If i = 1 Then
                        DrawGuide(g, 3, x0, y0 + y1, x0, y0 + y2, label)
                    Else
                        DrawGuide(g, 3, x0, y0 + y1, x0, y0 + y2, "")
                    End If
                Next i
            Case 4
                ' Heights are measured up from the bottom end: arrow m(3) sits m(1) above it, and
                ' arrow m(4) sits m(2) higher still, drawn only when m(4) is not near zero.
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                DrawArrow(g, x0, y0 + ll - y1, FloatToStr(m(3), 0), 1)
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
                If Math.Abs(m(4)) > 0.001 Then
                    DrawArrow(g, x0, y0 + ll - y1 - y2, FloatToStr(m(4), 0), 1)
                    DrawGuide(g, 3, x0, y0 + ll - y1 - y2, x0, y0 + ll - y1, _
                        FloatToStr(m(2), 0))
                End If
            Case 5
                ' Rectangle over the full length, m(1) wide, with value m(2) at mid-length.
                y1 = ll * (m(1) / m(0))
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(2), 0))
                Nline(g, x0 - y1, y0, x0, y0, 0, 0, 1)
                Nline(g, x0 - y1, y0 + ll, x0, y0 + ll, 0, 0, 1)
                Nline(g, x0 - y1, y0, x0 - y1, y0 + ll, 0, 0, 1)
                DrawGuide(g, 1, x0 - y1, y0 + ll, x0, y0 + ll, FloatToStr(m(1), 0))
            Case 6
                ' Width m(1) at the bottom and m(2) at the top joined by a slanted edge; each
                ' width guide is drawn only when that width is positive.
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(3), 0))
                Nline(g, x0 - y1, y0 + ll, x0, y0 + ll, 0, 0, 1)
                Nline(g, x0 - y2, y0, x0, y0, 0, 0, 1)
                Nline(g, x0 - y2, y0, x0 - y1, y0 + ll, 0, 0, 1)
                If m(1) > 0.001 Then
                    DrawGuide(g, 1, x0 - y1, y0 + ll, x0, y0 + ll, FloatToStr(m(1), 0))
                End If
                If m(2) > 0.001 Then
                    DrawGuide(g, 4, x0 - y2, y0, x0, y0, FloatToStr(m(2), 0))
                End If
            Case 7
                ' A trapezoid over only part of the line: it starts m(1) above the bottom, runs
                ' m(2) upward, is m(3) wide at its lower end and m(4) at its upper end, and
                ' carries value m(5).
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                y3 = ll * (m(3) / m(0)) : y4 = ll * (m(4) / m(0))
                DrawW(g, x0 - Xh, y0 + ll - y1 - y2 / 2, FloatToStr(m(5), 0))
                Nline(g, x0 - y4, y0 + ll - y1 - y2, x0, y0 + ll - y1 - y2, 0, 0, 1)
                Nline(g, x0 - y3, y0 + ll - y1, x0, y0 + ll - y1, 0, 0, 1)
                Nline(g, x0 - y4, y0 + ll - y1 - y2, x0 - y3, y0 + ll - y1, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
                DrawGuide(g, 3, x0, y0 + ll - y1 - y2, x0, y0 + ll - y1, _
                       FloatToStr(m(2), 0))
                If m(3) > 0.001 Then
                    DrawGuide(g, 1, x0 - y3, y0 + ll, x0, y0 + ll, FloatToStr(m(3), 0))
                End If
                If m(4) > 0.001 Then
                    DrawGuide(g, 4, x0 - y4, y0, x0, y0, FloatToStr(m(4), 0))
                End If
            Case 8
                ' Triangle with its apex at mid-length and fixed width ll/2; m(1) is used only as
                ' the printed value.
                DrawW(g, x0 - Xh, y0 + 2 * ll / 3, FloatToStr(m(1), 0))
                Nline(g, x0, y0, x0 - ll / 2, y0 + ll / 2, 0, 0, 1)
                Nline(g, x0 - ll / 2, y0 + ll / 2, x0, y0 + ll, 0, 0, 1)
                DrawGuide(g, 1, x0 - ll / 2, y0 + ll, x0, y0 + ll, "L/2")
                DrawGuide(g, 3, x0, y0 + ll / 2, x0, y0 + ll, "L/2")
            Case 9
                ' Triangle over the full length with its apex m(1) above the bottom and m(2) wide.
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(3), 0))
                Nline(g, x0, y0, x0 - y2, y0 + ll - y1, 0, 0, 1)
                Nline(g, x0 - y2, y0 + ll - y1, x0, y0 + ll, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
                DrawGuide(g, 1, x0 - y2, y0 + ll, x0, y0 + ll, FloatToStr(m(2), 0))
            Case 10
                ' Triangle starting m(1) above the bottom and spanning m(2) + m(3), with its apex
                ' m(4) wide where the two segments meet; value m(5).
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                y3 = ll * (m(3) / m(0)) : y4 = ll * (m(4) / m(0))
                DrawW(g, x0 - Xh, y0 + ll - y1 - y2 / 2, FloatToStr(m(5), 0))
                Nline(g, x0, y0 + ll - y1 - y2 - y3, x0 - y4, y0 + ll - y1 - y2, 0, 0, 1)
                Nline(g, x0 - y4, y0 + ll - y1 - y2, x0, y0 + ll - y1, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
                DrawGuide(g, 3, x0, y0 + ll - y1 - y2, x0, y0 + ll - y1, FloatToStr(m(2), 0))
                DrawGuide(g, 3, x0, y0 + ll - y1 - y2 - y3, x0, y0 + ll - y1 - y2, FloatToStr(m(3), 0))
                DrawGuide(g, 1, x0 - y4, y0 + ll, x0, y0 + ll, FloatToStr(m(4), 0))
            Case 11
                ' m(1) sets both the width and the height of the ramp at each end, leaving a
                ' straight stretch between them, so both guides show m(1).
                y1 = ll * (m(1) / m(0))
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(2), 0))
                Nline(g, x0, y0, x0 - y1, y0 + y1, 0, 0, 1)
                Nline(g, x0 - y1, y0 + ll - y1, x0, y0 + ll, 0, 0, 1)
                Nline(g, x0 - y1, y0 + y1, x0 - y1, y0 + ll - y1, 0, 0, 1)
                DrawGuide(g, 1, x0 - y1, y0 + ll, x0, y0 + ll, FloatToStr(m(1), 0))
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
            Case 12
                ' Outline through the top end, a point m(2) below it at width m(4), a point m(1)
                ' above the bottom at width m(3), and the bottom end.
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                y3 = ll * (m(3) / m(0)) : y4 = ll * (m(4) / m(0))
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(5), 0))
                Nline(g, x0, y0, x0 - y4, y0 + y2, 0, 0, 1)
                Nline(g, x0 - y4, y0 + y2, x0 - y3, y0 + ll - y1, 0, 0, 1)
                Nline(g, x0 - y3, y0 + ll - y1, x0, y0 + ll, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + ll - y1, x0, y0 + ll, FloatToStr(m(1), 0))
                DrawGuide(g, 3, x0, y0, x0, y0 + y2, FloatToStr(m(2), 0))
                DrawGuide(g, 1, x0 - y3, y0 + ll, x0, y0 + ll, FloatToStr(m(3), 0))
                DrawGuide(g, 4, x0 - y4, y0, x0, y0, FloatToStr(m(4), 0))
            Case 13
                ' Two equal triangles, each half the length and fixed at ll/4 wide; a bracket at
                ' width m(1) joins their apexes at one quarter and three quarters of the length.
                y1 = ll * (m(1) / m(0)) : y2 = ll / 4
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(2), 0))
                Nline(g, x0, y0, x0 - y2, y0 + y2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + y2, x0, y0 + 2 * y2, 0, 0, 1)
                Nline(g, x0, y0 + 2 * y2, x0 - y2, y0 + 3 * y2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + 3 * y2, x0, y0 + 4 * y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + y2, x0 - y2, y0 + y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + 3 * y2, x0 - y2, y0 + 3 * y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + y2, x0 - y1, y0 + 3 * y2, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + 2 * y2, x0, y0 + 4 * y2, "L/2")
                DrawGuide(g, 1, x0 - y1, y0 + ll, x0, y0 + ll, FloatToStr(m(1), 0))
            Case 14
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                ' The upper triangle spans ll - y1 and the lower one spans m(1); each apex is at
                ' the middle of its triangle, and a bracket at width m(2) links them.
                y3 = ll - y1
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(3), 0))
                Nline(g, x0, y0, x0 - y3 / 2, y0 + y3 / 2, 0, 0, 1)
                Nline(g, x0 - y3 / 2, y0 + y3 / 2, x0, y0 + y3, 0, 0, 1)
                Nline(g, x0, y0 + y3, x0 - y1 / 2, y0 + y3 + y1 / 2, 0, 0, 1)
                Nline(g, x0 - y1 / 2, y0 + y3 + y1 / 2, x0, y0 + y3 + y1, 0, 0, 1)
                Nline(g, x0 - y2, y0 + y3 / 2, x0 - y3 / 2, y0 + y3 / 2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + y3 + y1 / 2, x0 - y1 / 2, y0 + y3 + y1 / 2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + y3 / 2, x0 - y2, y0 + y3 + y1 / 2, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + y3, x0, y0 + y3 + y1, FloatToStr(m(1), 0))
                DrawGuide(g, 1, x0 - y2, y0 + ll, x0, y0 + ll, FloatToStr(m(2), 0))
            Case 15
                ' Three triangles of ll/3 each, so y2 = ll/6 is half of one; the bracket at width
                ' m(1) spans from the first apex to the third.
                y1 = ll * (m(1) / m(0)) : y2 = ll / 6
                DrawW(g, x0 - Xh, y0 + 2 * ll / 3, FloatToStr(m(2), 0))
                Nline(g, x0, y0, x0 - y2, y0 + y2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + y2, x0, y0 + 2 * y2, 0, 0, 1)
                Nline(g, x0, y0 + 2 * y2, x0 - y2, y0 + 3 * y2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + 3 * y2, x0, y0 + 4 * y2, 0, 0, 1)
                Nline(g, x0, y0 + 4 * y2, x0 - y2, y0 + 5 * y2, 0, 0, 1)
                Nline(g, x0 - y2, y0 + 5 * y2, x0, y0 + 6 * y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + y2, x0 - y2, y0 + y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + 3 * y2, x0 - y2, y0 + 3 * y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + 5 * y2, x0 - y2, y0 + 5 * y2, 0, 0, 1)
                Nline(g, x0 - y1, y0 + y2, x0 - y1, y0 + 5 * y2, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + 4 * y2, x0, y0 + 6 * y2, "L/3")
                DrawGuide(g, 1, x0 - y1, y0 + ll, x0, y0 + ll, FloatToStr(m(1), 0))
            Case 16
                y1 = ll * (m(1) / m(0)) : y2 = ll * (m(2) / m(0))
                ' From the bottom the triangles span m(1), m(2) and the rest y4; a bracket at
                ' width m(3) joins all three apexes, and m(4) is the value.
                y3 = ll * (m(3) / m(0)) : y4 = ll - y1 - y2
                DrawW(g, x0 - Xh, y0 + ll / 2, FloatToStr(m(4), 0))
                Nline(g, x0, y0, x0 - y4 / 2, y0 + y4 / 2, 0, 0, 1)
                Nline(g, x0 - y4 / 2, y0 + y4 / 2, x0, y0 + y4, 0, 0, 1)
                Nline(g, x0, y0 + y4, x0 - y2 / 2, y0 + y4 + y2 / 2, 0, 0, 1)
                Nline(g, x0 - y2 / 2, y0 + y4 + y2 / 2, x0, y0 + y4 + y2, 0, 0, 1)
                Nline(g, x0, y0 + y4 + y2, x0 - y1 / 2, y0 + y4 + y2 + y1 / 2, 0, 0, 1)
                Nline(g, x0 - y1 / 2, y0 + y4 + y2 + y1 / 2, x0, y0 + y4 + y2 + y1, 0, 0, 1)
                Nline(g, x0 - y3, y0 + y4 / 2, x0 - y4 / 2, y0 + y4 / 2, 0, 0, 1)
                Nline(g, x0 - y3, y0 + y4 + y2 / 2, x0 - y2 / 2, y0 + y4 + y2 / 2, 0, 0, 1)
                Nline(g, x0 - y3, y0 + y4 + y2 + y1 / 2, x0 - y1 / 2, y0 + y4 + y2 + y1 / 2, 0, 0, 1)
                Nline(g, x0 - y3, y0 + y4 / 2, x0 - y3, y0 + y4 + y2 + y1 / 2, 0, 0, 1)
                DrawGuide(g, 3, x0, y0 + y4 + y2, x0, y0 + y4 + y2 + y1, FloatToStr(m(1), 0))
                DrawGuide(g, 3, x0, y0 + y4, x0, y0 + y4 + y2, FloatToStr(m(2), 0))
                DrawGuide(g, 1, x0 - y3, y0 + ll, x0, y0 + ll, FloatToStr(m(3), 0))
        End Select
        ' The member line is drawn last, over the load outline, with a final argument of 2 where
        ' the other lines pass 1.
        Nline(g, x0, y0, x0, y0 + ll, 0, 0, 2)
        f.Dispose() : g.Dispose()
    End Sub

    ''' <summary>
    ''' nOpt 0 draws a downward arrow whose tip is 2 pixels above (x, y), with a 14-pixel shaft and
    ''' text beside its tail; any other value draws a rightward arrow whose tip is 1 pixel left of
    ''' x. DrawShape always passes 1.
    ''' </summary>
    Private Sub DrawArrow(ByRef g As Graphics, ByVal x As Single, ByVal y As Single, _
                               ByVal st As String, Optional ByVal nOpt As Integer = 0)
        '------------------------------------------------------
        '矢印と文字を描く、
        '   nOpt=0の場合は鉛直矢印、1の場合は水平矢印
        '------------------------------------------------------

        If nOpt = 0 Then
            '下向き矢印
            Nprint(g, x + 4, y - 16 - chryg / 2, st, 0, 0)
            Nline(g, x, y - 2, x, y - 16, 4, 0, 1)
            Nline(g, x, y - 2, x - 4, y - 5, 4, 0, 1)
            Nline(g, x + 4, y - 5, x, y - 2, 4, 0, 1)
        Else
            '水平矢印
            Nprint(g, x - 15 - (st.Length + 1) * chrxg, y - 1 / 2 * chryg, st, 0, 0)
            Nline(g, x - 15, y, x - 1, y, 4, 0, 1)
            Nline(g, x - 4, y - 3, x - 1, y, 4, 0, 1)
            Nline(g, x - 4, y + 3, x - 1, y, 4, 0, 1)
        End If
    End Sub

    ''' <summary>
    ''' Width is estimated as Len(st) * chrxg, so the centring is only approximate.
    ''' </summary>
    Private Sub DrawW(ByRef g As Graphics, ByVal x As Single, ByVal y As Single, _
                        ByVal st As String)
        '----------------------------------------------------
        '荷重の大きさを表す文字をx,yを中心に書く
        '----------------------------------------------------
        Nprint(g, x - chrxg * Len(st) / 2, y - chryg / 2, st, 0, 0)
    End Sub

    ''' <summary>
    ''' tp 1 is horizontal below, 2 vertical on the left, 3 vertical on the right and 4 horizontal
    ''' above; any other tp draws nothing. Each line is offset 8 pixels from the measured points,
    ''' with end ticks reaching back to 4 pixels.
    ''' </summary>
    Private Sub DrawGuide(ByRef g As Graphics, ByVal tp As Integer, ByVal x1 As Single, ByVal y1 As Single, _
                           ByVal x2 As Single, ByVal y2 As Single, _
                           ByVal st As String)
        '---------------------------------------------------
        'タイプ=tpの寸法線をx1,y1からx2,y2まで引く
        '---------------------------------------------------
        Dim ns As Integer
        Dim x As Single
        '----長さがゼロの場合は何も表示しない。
        If Math.Abs(x1 - x2) + Math.Abs(y1 - y2) < 0.001 Then
            Exit Sub
        End If
        ns = Len(st)
        Select Case tp
            Case 1  '水平寸法
                Nprint(g, (x1 + x2) / 2 - chrxg * ns / 2, y1 + 12, st, 0, 0)
                Nline(g, x1, y1 + 8, x2, y2 + 8, 2, 0, 1)
                Nline(g, x1, y1 + 8, x1, y1 + 4, 2, 0, 1)
                Nline(g, x2, y2 + 8, x2, y2 + 4, 2, 0, 1)
            Case 2  '鉛直寸法(左)
                ' The label is moved left by its estimated width and clamped at 0 so it does not
                ' start left of the picture box.
                x = x1 - 12 - chrxg * ns : If x < 0 Then x = 0
                Nprint(g, x, (y1 + y2) / 2 - chryg / 2, st, 0, 0)
                Nline(g, x1 - 8, y1, x1 - 8, y2, 2, 0, 1)
                Nline(g, x1 - 8, y1, x1 - 4, y1, 2, 0, 1)
                Nline(g, x1 - 8, y2, x1 - 4, y2, 2, 0, 1)
            Case 3  '鉛直寸法(右)
                Nprint(g, x1 + 12, (y1 + y2) / 2 - chryg / 2, st, 0, 0)
                Nline(g, x1 + 8, y1, x1 + 8, y2, 2, 0, 1)
                Nline(g, x1 + 4, y1, x1 + 8, y1, 2, 0, 1)
                Nline(g, x1 + 4, y2, x1 + 8, y2, 2, 0, 1)
            Case 4
                ' This label is not centred; it starts just right of x2, which DrawShape always
                ' places on the member line.
                Nprint(g, x2 + 4, y1 - 8, st, 0, 0)
                Nline(g, x1, y1 - 8, x2, y2 - 8, 2, 0, 1)
                Nline(g, x1, y1 - 8, x1, y1 - 4, 2, 0, 1)
                Nline(g, x2, y2 - 8, x2, y2 - 4, 2, 0, 1)
        End Select
    End Sub

    Private Sub LinkEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit.LinkClicked
        'パラメータを設定する
        If lstLoad.SelectedItems.Count = 0 Then Exit Sub
        SetParam(1)
    End Sub

    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked
        'Cmqモデルを書く
        If fSpan > 0.001 Then
            DrawShape()
        Else
            ShowError(6)
        End If
    End Sub

    Private Sub chkShowAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAll.CheckedChanged
        '----------------------------------------------
        '荷重形をすべて表示するフラグをセットする
        '----------------------------------------------
        If chkShowAll.Checked = True Then
            ' cybebex_view is not a member of this form. Load reads it back, so the choice carries to
            ' the next time the dialog loads.
            cybebex_view = 1
        Else
            cybebex_view = 0
        End If
        ' Applies the new flag at once, switching between the stored height and the expanded one.
        SetDlgHeight()
    End Sub
End Class
