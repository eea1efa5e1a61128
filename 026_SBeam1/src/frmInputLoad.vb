' A Windows dialog lets the user pick a load shape for a beam or column member, enter up to five
' numeric parameters for it, and preview a small dimensioned sketch of the load. The caller fills
' the public fields (member type, current shape, parameters, name, span and the lookup tables)
' before showing the form. Load wires the designer controls into arrays, Activated trims the shape
' list to the member type and calls SetParam to fill the inputs, and OK copies the inputs back
' into the same public fields. SetParam sets which boxes are enabled; DrawShape and btnOK read
' only the enabled boxes.
Option Strict Off
Option Explicit On
Public Class frmInputLoad
    Inherits System.Windows.Forms.Form
    ' [入力] nType : 部材種別（0:Beam 1:Column)
    ' [入力・出力］ nLoad : 荷重形状
    ' [出力] nBoth : 部材両側荷重の有無 0:無 1:有
    '         Param : 荷重パラメータ
    '        aName : 荷重形の説明
    '       fSpan : スパン  
    Public nType As Integer
    ''' <summary>
    ''' Shape numbers run from 1 to 20: 1–16 are beam shapes and 17–20 column shapes, and 0 means no
    ''' shape is chosen yet.
    ''' </summary>
    Public nLoad As Integer
    Public nBoth As Integer
    ''' <summary>
    ''' Five slots, one per parameter text box; on OK the slots of disabled boxes are set to 0.
    ''' </summary>
    Public Param(4) As Double
    Public aName As String
    Public fSpan As Double
    ''' <summary>
    ''' Row nLoad holds the shape's parameter count in column 0; columns 1 to count hold indices
    ''' into dis_inp1 and dis_inp2.
    ''' </summary>
    Public load_def(,) As Integer
    ''' <summary>
    ''' Indexed by load_def entries; dis_inp1 gives each parameter's caption and dis_inp2 its unit
    ''' text.
    ''' </summary>
    Public dis_inp1() As String
    Public dis_inp2() As String

    Dim chrxg As Single  '英数文字x方向幅
    Dim chryg As Single   '英数文字高さ
    ''' <summary>
    ''' Designer heights of the form and the list, captured in Load so that SetDlgHeight always
    ''' grows from the same base.
    ''' </summary>
    Dim dlg_height As Integer
    Dim lst_height As Integer

    ''' <summary>
    ''' Array views of the five caption, text and unit controls, so SetParam, btnOK and DrawShape
    ''' can loop over them by parameter index.
    ''' </summary>
    Dim lblParam(4) As Label
    Dim txtParam(4) As TextBox
    Dim lblUnit(4) As Label

    Private Sub frmInputLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        lblParam(0) = lblParam0
        lblParam(1) = lblParam1
        lblParam(2) = lblParam2
        lblParam(3) = lblParam3
        lblParam(4) = lblParam4
        txtParam(0) = txtParam0
        txtParam(1) = txtParam1
        txtParam(2) = txtParam2
        txtParam(3) = txtParam3
        txtParam(4) = txtParam4
        lblUnit(0) = lblUnit0
        lblUnit(1) = lblUnit1
        lblUnit(2) = lblUnit2
        lblUnit(3) = lblUnit3
        lblUnit(4) = lblUnit4
        ' 入力欄以外の項目をクリア
        For i = 0 To 4
            lblParam(i).Text = ""
            txtParam(i).Text = ""
            lblUnit(i).Text = ""
        Next i
        ' These must be read before SetDlgHeight runs, or the enlarged height would become the
        ' base and the next enlargement would compound.
        dlg_height = Me.Height
        lst_height = lstLoad.Height

        ' cybebex_view is shared outside the form, so the show-all choice from the last opening is
        ' restored here.
        chkShowAll.Checked = IntToBool(cybebex_view)
        SetDlgHeight()


        ' Integer division centres the form on the primary screen; for example, a 1920-wide screen
        ' and a 600-wide form give Left = 660.
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) \ 2
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) \ 2
    End Sub

    ''' <summary>
    ''' Activated can fire many times, but the list holds 20 items only before its first trim, so
    ''' the trim and the SetParam(0) fill run once per form instance.
    ''' </summary>
    Private Sub frmInputLoad_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim i As Integer

        ' 部材種別に対応するアイコンのみ表示する
        If lstLoad.Items.Count = 20 Then
            If nType = 0 Then
                ' Beamの場合
                For i = 16 To 19
                    ' Removing at index 16 four times deletes the four column shapes, because each
                    ' removal shifts the next item down to 16; 16 beam shapes remain.
                    lstLoad.Items.RemoveAt(16)
                Next
            Else
                ' Columnの場合
                For i = 0 To 15
                    ' Removing at index 0 sixteen times deletes every beam shape and leaves the 4
                    ' column shapes.
                    lstLoad.Items.RemoveAt(0)
                Next
            End If
            ' Mode 0 pushes the caller's nLoad, Param, nBoth and aName into the controls.
            SetParam(0)
        End If
    End Sub

    ''' <summary>
    ''' With the list shown, the form grows by 1.2 list heights; for example, a 400 base and a 100
    ''' list give 520.
    ''' </summary>
    Private Sub SetDlgHeight()
        If cybebex_view = 1 Then
            Me.Height = dlg_height + 1.2 * lst_height
        Else
            Me.Height = dlg_height
        End If
    End Sub

    ''' <summary>
    ''' Only enabled boxes are parsed, so stale text left in a disabled box never reaches Param.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i As Integer

        For i = 0 To 4
            If txtParam(i).Enabled Then
                Param(i) = StrToFloat(txtParam(i).Text)
            Else
                Param(i) = 0
            End If
            nBoth = BoolToInt(chkBoth.Checked)
            aName = txtName.Text
        Next i
        ' Setting DialogResult closes a modal dialog and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' A double-click makes the clicked item the current shape (mode 1).
    ''' </summary>
    Private Sub lstLoad_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLoad.DoubleClick
        SetParam(1)
    End Sub

    ''' <summary>
    ''' Mode 0 loads the controls from the public fields and selects the matching list item; any
    ''' other value reads nLoad from the list selection. Both modes then set the picture, the
    ''' enabled boxes and the captions for that shape.
    ''' </summary>
    Private Sub SetParam(ByVal nFlag As Integer)
        Dim i, n As Integer
        ' Converts between list positions and shape numbers; for a column, list index 1 plus 17
        ' gives shape 18, and for a beam, index 5 plus 1 gives shape 6.
        Dim ofs As Integer = IIf(nType = 0, 1, 17)
        If nFlag = 0 Then
            ' With nLoad = 0 no item is selected, and the picture and captions are left as they
            ' are.
            If nLoad > 0 Then lstLoad.Items(nLoad - ofs).Selected = True
            For i = 0 To 4
                ' The boxes are filled first; the loop below blanks those past the shape's
                ' parameter count.
                txtParam(i).Text = FloatToStr(Param(i), 0)
            Next i
            chkBoth.Checked = IntToBool(nBoth)
            txtName.Text = aName
        Else
            nLoad = lstLoad.SelectedIndices(0) + ofs
        End If
        ' When nLoad is 0, n stays 0, so the loop below disables and clears all five rows.
        If nLoad > 0 Then
            n = load_def(nLoad, 0)
            ' Shapes are grouped four per row: shape 6 gives (5\4+1)=2 and (5 Mod 4+1)=2, that is
            ' "Cybebex22", and shape 20 gives "Cybebex54".
            picParam.Image = My.Resources.ResourceManager.GetObject("Cybebex" & ((nLoad - 1) \ 4 + 1) & ((nLoad - 1) Mod 4 + 1))
        End If
        For i = 0 To 4
            ' Exactly the first n boxes are enabled, which sets what btnOK and DrawShape will
            ' read.
            txtParam(i).Enabled = i < n
            If i < n Then
                lblParam(i).Text = dis_inp1(load_def(nLoad, i + 1))
                lblUnit(i).Text = dis_inp2(load_def(nLoad, i + 1))
            Else
                lblParam(i).Text = "" : txtParam(i).Text = "" : lblUnit(i).Text = ""
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Blanks the sketch box with a temporary Graphics, which is released at once.
    ''' </summary>
    Private Sub ClearShape()
        Dim g As Graphics
        g = picShape.CreateGraphics
        g.Clear(Color.White)
        g.Dispose()
    End Sub


    ''' <summary>
    ''' The sketch is drawn straight onto picShape through CreateGraphics rather than in a Paint
    ''' handler, so the control does not keep it. Each shape case maps its lengths and intensities
    ''' to drawing units relative to the span width wsin.
    ''' </summary>
    Private Sub DrawShape()
        Dim L(5) As Double
        Dim i, nn, n As Integer
        Dim xp As Single, yp As Single
        Dim ix As Single, iy As Single
        Dim st As String
        Dim hp As Single, wp As Single
        Dim wsin As Single
        Dim g As Graphics
        Dim fnt As New System.Drawing.Font("Tahoma", 8.0!)
        Dim scaleValue As Single
        Dim x1, x2 As Single
        ' hp is the baseline y and wp is the left end x; y grows downward, so "hp - h" is drawn
        ' above the member.
        hp = 90 : wp = 35

        g = picShape.CreateGraphics
        g.Clear(Color.White)

        ' 荷重の値を読み込み
        nn = 0
        ' L(0) is the span and L(1)–L(5) are the five parameters, so L(i+1) matches text box i.
        L(0) = fSpan
        For i = 0 To 4
            If txtParam(i).Enabled Then
                L(i + 1) = StrToFloat(txtParam(i).Text)
                ' nn counts parameters larger than 0.01 in absolute value; if none qualify,
                ' nothing is drawn.
                If Math.Abs(L(i + 1)) > 0.01 Then nn = nn + 1
            Else
                L(i + 1) = 0
            End If
        Next i
        ' Both objects are disposed before this early exit because the normal disposal at the end
        ' is skipped.
        If fSpan < 0.001 Or nn = 0 Then g.Dispose() : fnt.Dispose() : Exit Sub

        ' Text height in sketch units is the font height divided by the shared pic_scale; width
        ' per character is taken as half that height.
        chryg = fnt.Height / pic_scale
        chrxg = chryg / 2

        ' scaleValue is the parameter that each shape draws as a height, used below to keep tall
        ' shapes inside the box; unlisted shapes use 0 and are never shrunk.
        Select Case nLoad
            Case 5, 13, 15, 17, 20
                scaleValue = L(1)
            Case 6
                If L(1) > L(2) Then scaleValue = L(1) Else scaleValue = L(2)
            Case 7, 12
                If L(3) > L(4) Then scaleValue = L(3) Else scaleValue = L(4)
            Case 9, 14
                scaleValue = L(2)
            Case 10
                scaleValue = L(4)
            Case 16
                scaleValue = L(3)
            Case Else
                scaleValue = 0
        End Select

        ' Beam sketches are 70 units wide. If the drawn height would pass half the span, the width
        ' shrinks: span 6 with scaleValue 4 gives wsin = 70*3/4 = 52.5, and height = 52.5*4/6 =
        ' 35.
        If nLoad <= 16 Then
            wsin = 70
            If scaleValue > L(0) / 2 Then wsin = wsin * (L(0) / 2 / scaleValue)

        Else
            wsin = 50
            ' Column sketches are 50 units wide, with height capped at 50: span 2 with scaleValue
            ' 4 gives wsin = 25, and height = 25*4/2 = 50.
            If scaleValue > L(0) Then wsin = wsin * (L(0) / scaleValue)
        End If

        Select Case nLoad
            Case 1
                ' 集中荷重（着力点：中央）
                DrawArrow(g, wp + wsin / 2, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp, hp, wp + wsin / 2, hp, "L/2")
            Case 2
                ' ２ヶ所集中荷重（着力点：L/3）
                xp = wsin / 3
                DrawArrow(g, wp + xp, hp, "")
                DrawArrow(g, wp + xp + xp, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp, hp, wp + xp, hp, "L/3")
                DrawGuide(g, 1, wp + xp, hp, wp + xp + xp, hp, "")
            Case 3
                ' ４ヶ所以上集中荷重（着力点：L/(n+1)）
                n = CInt(L(2))
                ' A count of zero or less is drawn as 3 loads.
                If n <= 0 Then n = 3
                ' Loads are equally spaced: with n = 3 and span 6, ix = 1.5, so the arrows sit at
                ' 1/4, 2/4 and 3/4 of wsin.
                ix = L(0) / (n + 1)
                For i = 1 To n
                    xp = wsin * (i * ix / L(0))
                    If i < n Then
                        DrawArrow(g, wp + xp, hp, "")
                    Else
                        DrawArrow(g, wp + xp, hp, FloatToStr(L(1), 0))
                    End If
                Next
                st = "L/" & CStr(n + 1)
                For i = 1 To n
                    xp = wsin * ((i - 1) * ix / L(0))
                    yp = wsin * (i * ix / L(0))
                    If i = 1 Then
                        DrawGuide(g, 1, wp + xp, hp, wp + yp, hp, st)
                    Else
                        DrawGuide(g, 1, wp + xp, hp, wp + yp, hp, "")
                    End If
                Next
            Case 4
                ' 集中荷重と偶力（ここで偶力は左下に正）
                xp = wsin * (L(1) / L(0))
                yp = wsin * (L(2) / L(0))
                DrawArrow(g, wp + xp, hp, FloatToStr(L(3), 0))
                DrawGuide(g, 1, wp, hp, wp + xp, hp, FloatToStr(L(1), 0))
                If Math.Abs(L(4)) > 0.001 Then
                    DrawArrow(g, wp + xp + yp, hp, FloatToStr(L(4), 0))
                    DrawGuide(g, 1, wp + xp, hp, wp + xp + yp, hp, FloatToStr(L(2), 0))
                End If
            Case 5
                ' 等変分布荷重（着力位置は左）
                ix = wsin * (L(1) / L(0))
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(2), 0))
                Nline(g, wp, hp, wp, hp - ix, 0, 0, 1)
                Nline(g, wp, hp - ix, wp + wsin, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin, hp, wp + wsin, hp - ix, 0, 0, 1)
                DrawGuide(g, 2, wp, hp, wp, hp - ix, FloatToStr(L(1), 0))
            Case 6
                ' 等変分布荷重（着力位置は両端）
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(3), 0))
                Nline(g, wp, hp, wp, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin, hp - iy, wp, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin, hp, wp + wsin, hp - iy, 0, 0, 1)
                ' A dimension is added only for a positive end height, so a zero end gets no
                ' guide.
                If L(1) > 0.001 Then DrawGuide(g, 2, wp, hp, wp, hp - ix, FloatToStr(L(1), 0))
                If L(2) > 0.001 Then DrawGuide(g, 3, wp + wsin, hp, wp + wsin, hp - iy, FloatToStr(L(2), 0))
            Case 7
                ' 等変分布荷重（着力位置は任意）
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                x1 = wsin * (L(3) / L(0))
                x2 = wsin * (L(4) / L(0))
                DrawW(g, wp + ix + iy / 2, hp - x1 / 2, FloatToStr(L(5), 0))
                Nline(g, wp + ix, hp, wp + ix, hp - x1, 0, 0, 1)
                Nline(g, wp + ix + iy, hp - x2, wp + ix, hp - x1, 0, 0, 1)
                Nline(g, wp + ix + iy, hp, wp + ix + iy, hp - x2, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp + ix, hp, wp + ix + iy, hp, FloatToStr(L(2), 0))
                If L(3) > 0.001 Then DrawGuide(g, 2, wp, hp, wp, hp - x1, FloatToStr(L(3), 0))
                If L(4) > 0.001 Then DrawGuide(g, 3, wp + wsin, hp, wp + wsin, hp - x2, FloatToStr(L(4), 0))
            Case 8
                ' モーメント荷重（ここで偶力は右下に正）
                DrawW(g, wp + wsin / 2, hp - wsin / 4 + 4, FloatToStr(L(1), 0))
                Nline(g, wp + wsin / 2, hp - wsin / 2, wp, hp, 0, 0, 1)
                Nline(g, wp + wsin / 2, hp - wsin / 2, wp + wsin, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + wsin / 2, hp, "L/2")
                DrawGuide(g, 2, wp, hp, wp, hp - wsin / 2, "L/2")
            Case 9
                ' モーメント荷重（着力位置は左）
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                DrawW(g, wp + wsin / 2, hp - iy / 2 + chryg / 2, FloatToStr(L(3), 0))
                Nline(g, wp + ix, hp - iy, wp, hp, 0, 0, 1)
                Nline(g, wp + ix, hp - iy, wp + wsin, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - iy, FloatToStr(L(2), 0))
            Case 10
                ' モーメント荷重（着力位置は任意）
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                x1 = wsin * (L(3) / L(0))
                x2 = wsin * (L(4) / L(0))
                DrawW(g, wp + ix + iy, hp - x2 / 2 + chryg / 2, FloatToStr(L(5), 0))
                Nline(g, wp + ix + iy, hp - x2, wp + ix, hp, 0, 0, 1)
                Nline(g, wp + ix + iy, hp - x2, wp + ix + iy + x1, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp + ix, hp, wp + ix + iy, hp, FloatToStr(L(2), 0))
                DrawGuide(g, 1, wp + ix + iy, hp, wp + ix + iy + x1, hp, FloatToStr(L(3), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - x2, FloatToStr(L(4), 0))
            Case 11
                ' 三角分布荷重（着力位置は左）
                ix = wsin * (L(1) / L(0))
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(2), 0))
                ' ix is used as both the run and the height, so the sloped edges are drawn at 45
                ' degrees.
                Nline(g, wp + ix, hp - ix, wp, hp, 0, 0, 1)
                Nline(g, wp + ix, hp - ix, wp + wsin - ix, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin - ix, hp - ix, wp + wsin, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - ix, FloatToStr(L(1), 0))
            Case 12
                ' 三角分布荷重（着力位置は任意）
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                x1 = wsin * (L(3) / L(0))
                x2 = wsin * (L(4) / L(0))
                DrawW(g, wp + wsin / 2, hp - x1 / 2, FloatToStr(L(5), 0))
                Nline(g, wp, hp, wp + ix, hp - x1, 0, 0, 1)
                Nline(g, wp + wsin - iy, hp - x2, wp + ix, hp - x1, 0, 0, 1)
                Nline(g, wp + wsin - iy, hp - x2, wp + wsin, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp + wsin - iy, hp, wp + wsin, hp, FloatToStr(L(2), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - x1, FloatToStr(L(3), 0))
                DrawGuide(g, 3, wp + wsin, hp, wp + wsin, hp - x2, FloatToStr(L(4), 0))
            Case 13
                ' 単山形分布荷重
                ix = wsin * (L(1) / L(0))
                ' The peak offset is fixed at a quarter of the width, independent of the
                ' parameters.
                iy = wsin / 4
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(2), 0))
                Nline(g, wp + iy, hp - iy, wp, hp, 0, 0, 1)
                Nline(g, wp + iy, hp - iy, wp + iy, hp - ix, 0, 0, 1)
                Nline(g, wp + iy, hp - ix, wp + wsin - iy, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin - iy, hp - ix, wp + wsin - iy, hp - iy, 0, 0, 1)
                Nline(g, wp + wsin - iy, hp - iy, wp + wsin, hp, 0, 0, 1)
                Nline(g, wp + iy, hp - iy, wp + 2 * iy, hp, 0, 0, 1)
                Nline(g, wp + wsin - iy, hp - iy, wp + 2 * iy, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + wsin / 2, hp, "L/2")
                DrawGuide(g, 2, wp, hp, wp, hp - ix, FloatToStr(L(1), 0))
            Case 14
                ' 台形分布荷重
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                ' x1 is the width to the right of the first break point, and its half marks where
                ' the right slope starts.
                x1 = wsin - ix
                DrawW(g, wp + wsin / 2, hp - iy / 2, FloatToStr(L(3), 0))
                Nline(g, wp + ix / 2, hp - ix / 2, wp, hp, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - ix / 2, wp + ix / 2, hp - iy, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - iy, wp + wsin - x1 / 2, hp - iy, 0, 0, 1)
                Nline(g, wp + wsin - x1 / 2, hp - iy, wp + wsin - x1 / 2, hp - x1 / 2, 0, 0, 1)
                Nline(g, wp + wsin - x1 / 2, hp - x1 / 2, wp + wsin, hp, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - ix / 2, wp + ix, hp, 0, 0, 1)
                Nline(g, wp + wsin - x1 / 2, hp - x1 / 2, wp + ix, hp, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - iy, FloatToStr(L(2), 0))
            Case 15
                ' 複山形分布荷重
                ix = wsin * (L(1) / L(0))
                ' The width is cut into six equal steps, giving two peaks whose plateau ends sit
                ' at steps 1, 3 and 5.
                iy = wsin / 6
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(2), 0))
                Nline(g, wp + iy, hp - iy, wp, hp, 0, 0, 1)
                Nline(g, wp + iy, hp - iy, wp + iy, hp - ix, 0, 0, 1)
                Nline(g, wp + iy, hp - ix, wp + 5 * iy, hp - ix, 0, 0, 1)
                Nline(g, wp + 5 * iy, hp - ix, wp + 5 * iy, hp - iy, 0, 0, 1)
                Nline(g, wp + 5 * iy, hp - iy, wp + 6 * iy, hp, 0, 0, 1)
                Nline(g, wp + iy, hp - iy, wp + 2 * iy, hp, 0, 0, 1)
                Nline(g, wp + 3 * iy, hp - iy, wp + 4 * iy, hp, 0, 0, 1)
                Nline(g, wp + 3 * iy, hp - iy, wp + 2 * iy, hp, 0, 0, 1)
                Nline(g, wp + 5 * iy, hp - iy, wp + 4 * iy, hp, 0, 0, 1)
                Nline(g, wp + 3 * iy, hp - iy, wp + 3 * iy, hp - ix, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + wsin / 3, hp, "L/3")
                DrawGuide(g, 2, wp, hp, wp, hp - ix, FloatToStr(L(1), 0))
            Case 16
                ' 複台形分布荷重
                ix = wsin * (L(1) / L(0))
                iy = wsin * (L(2) / L(0))
                x1 = wsin * (L(3) / L(0))
                ' x2 is the width left after the first two segments, used for the right-hand
                ' slope.
                x2 = wsin - ix - iy
                DrawW(g, wp + wsin / 2, hp - x1 / 2, FloatToStr(L(4), 0))
                Nline(g, wp + ix / 2, hp - ix / 2, wp, hp, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - ix / 2, wp + ix / 2, hp - x1, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - x1, wp + wsin - x2 / 2, hp - x1, 0, 0, 1)
                Nline(g, wp + wsin - x2 / 2, hp - x1, wp + wsin - x2 / 2, hp - x2 / 2, 0, 0, 1)
                Nline(g, wp + wsin - x2 / 2, hp - x2 / 2, wp + wsin, hp, 0, 0, 1)
                Nline(g, wp + ix / 2, hp - ix / 2, wp + ix, hp, 0, 0, 1)
                Nline(g, wp + ix + iy / 2, hp - iy / 2, wp + ix, hp, 0, 0, 1)
                Nline(g, wp + ix + iy / 2, hp - iy / 2, wp + ix + iy, hp, 0, 0, 1)
                Nline(g, wp + wsin - x2 / 2, hp - x2 / 2, wp + ix + iy, hp, 0, 0, 1)
                Nline(g, wp + ix + iy / 2, hp - iy / 2, wp + ix + iy / 2, hp - x1, 0, 0, 1)
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
                DrawGuide(g, 1, wp + ix, hp, wp + ix + iy, hp, FloatToStr(L(2), 0))
                DrawGuide(g, 2, wp, hp, wp, hp - x1, FloatToStr(L(3), 0))
            Case 17
                ' 根太梁
                ix = wsin * (L(1) / L(0))
                DrawW(g, wp + wsin / 2, hp - ix / 2, FloatToStr(L(2), 0))
                Nline(g, wp, hp - ix, wp, hp, 0, 0, 1)
                Nline(g, wp + wsin, hp - ix, wp + wsin, hp, 0, 0, 1)
                Nline(g, wp, hp - ix, wp + wsin, hp - ix, 0, 0, 1)
                DrawGuide(g, 3, wp + wsin, hp, wp + wsin, hp - ix, FloatToStr(L(1), 0))
            Case 18
                ' モーメント荷重（根太梁）
                DrawArrow(g, wp + wsin, hp, FloatToStr(L(1), 0))
            Case 19
                ' 風圧力荷重
                ix = wsin * (L(1) / L(0))
                DrawArrow(g, wp + ix, hp, FloatToStr(L(2), 0))
                DrawGuide(g, 1, wp, hp, wp + ix, hp, FloatToStr(L(1), 0))
            Case 20
                ' 遊離荷重（ここで偶力は右下に正）
                ix = wsin * (L(1) / L(0))
                DrawW(g, wp + wsin / 2, hp - wsin / 4, FloatToStr(L(2), 0))
                Nline(g, wp + wsin / 2, hp - wsin / 2, wp, hp, 0, 0, 1)
                Nline(g, wp + wsin / 2, hp - wsin / 2, wp + wsin, hp, 0, 0, 1)
                Nline(g, wp + wsin / 2, hp - wsin / 2, wp + wsin / 2, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin / 2, hp - ix, wp + wsin, hp - ix, 0, 0, 1)
                Nline(g, wp + wsin, hp - ix, wp + wsin, hp, 0, 0, 1)
                DrawGuide(g, 3, wp + wsin, hp, wp + wsin, hp - ix, FloatToStr(L(1), 0))
        End Select

        ' The member baseline is drawn last, over the load shape, with style 2 instead of 1.
        Nline(g, wp, hp, wp + wsin, hp, 0, 0, 2)
        If nLoad > 16 Then
            ' Column shapes get a short vertical mark across the left end of the baseline.
            Nline(g, wp, hp - 8, wp, hp + 8, 0, 0, 2)
        End If
        g.Dispose()
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' Mode 0 draws a downward arrow whose tip is 2 units above y, with the label to the right of
    ''' its top. Any other mode draws a rightward arrow ending at x-1, with the label placed to its
    ''' left. Every call in this form uses the default mode.
    ''' </summary>
    Private Sub DrawArrow(ByRef g As Graphics, ByVal x As Single, ByVal y As Single, ByVal st As String, Optional ByVal nOpt As Integer = 0)
        If nOpt = 0 Then
            Nprint(g, x + 4, y - 16 - chryg / 2, st, 0, 0)
            Nline(g, x, y - 2, x, y - 16, 4, 0, 1)
            Nline(g, x, y - 2, x - 4, y - 5, 4, 0, 1)
            Nline(g, x + 4, y - 5, x, y - 2, 4, 0, 1)
        Else
            ' The label is shifted left by one character more than its length, so it ends clear of
            ' the arrow tail at x-15.
            Nprint(g, x - 15 - (st.Length + 1) * chrxg, y - 0.5 * chryg, st, 0, 0)
            Nline(g, x - 15, y, x - 1, y, 4, 0, 1)
            Nline(g, x - 4, y - 3, x - 1, y, 4, 0, 1)
            Nline(g, x - 4, y + 3, x - 1, y, 4, 0, 1)
        End If

    End Sub

    ''' <summary>
    ''' Centres the text on (x, y) using the estimated character size from DrawShape.
    ''' </summary>
    Private Sub DrawW(ByRef g As Graphics, ByVal x As Single, ByVal y As Single, ByVal st As String)
        Nprint(g, x - chrxg * Len(st) / 2, y - chryg / 2, st, 0, 0)
    End Sub


    ''' <summary>
    ''' Draws a dimension line with end ticks and a label. Type 1 goes below the points, 2 to the
    ''' left, 3 to the right and 4 above. An unknown type draws nothing.
    ''' </summary>
    Private Sub DrawGuide(ByRef g As Graphics, ByVal tp As Integer, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal st As String)
        Dim i As Integer
        Dim dx As Single
        ' Coincident end points mean a zero-length dimension, so nothing is drawn.
        If Math.Abs(x1 - x2) + Math.Abs(y1 - y2) < 0.001 Then Exit Sub
        i = Len(st)
        Select Case tp
            Case 1
                ' The label sits 12 units below, centred on the midpoint; the line is 8 below,
                ' with ticks from 4 to 8.
                Nprint(g, (x1 + x2) / 2 - chrxg * i / 2, y1 + 12, st, 0, 0)
                Nline(g, x1, y1 + 8, x2, y2 + 8, 2, 0, 1)
                Nline(g, x1, y1 + 8, x1, y1 + 4, 2, 0, 1)
                Nline(g, x2, y2 + 8, x2, y2 + 4, 2, 0, 1)
            Case 2
                dx = x1 - 12 - chrxg * i
                ' Long labels on a left-side guide are clamped at x = 0 so they start inside the
                ' box.
                If dx < 0 Then dx = 0
                Nprint(g, dx, (y1 + y2) / 2 - chryg / 2, st, 0, 0)
                Nline(g, x1 - 8, y1, x1 - 8, y2, 2, 0, 1)
                Nline(g, x1 - 8, y1, x1 - 4, y1, 2, 0, 1)
                Nline(g, x1 - 8, y2, x1 - 4, y2, 2, 0, 1)
            Case 3
                Nprint(g, x1 + 12, (y1 + y2) / 2 - chryg / 2, st, 0, 0)
                Nline(g, x1 + 8, y1, x1 + 8, y2, 2, 0, 1)
                Nline(g, x1 + 4, y1, x1 + 8, y1, 2, 0, 1)
                Nline(g, x1 + 4, y2, x1 + 8, y2, 2, 0, 1)
            Case 4
                ' The label starts just past the second point instead of being centred.
                Nprint(g, x2 + 4, y1 - 8, st, 0, 0)
                Nline(g, x1, y1 - 8, x2, y2 - 8, 2, 0, 1)
                Nline(g, x1, y1 - 8, x1, y1 - 4, 2, 0, 1)
                Nline(g, x2, y2 - 8, x2, y2 - 4, 2, 0, 1)
        End Select
    End Sub

    Private Sub chkShowAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowAll.CheckedChanged
        If chkShowAll.Checked Then
            ' cybebex_view is read back by SetDlgHeight and by the next Load, so the list-size choice
            ' carries across openings of this dialog.
            cybebex_view = 1
        Else
            cybebex_view = 0
        End If
        ' The height changes at once, not only on the next opening.
        SetDlgHeight()
    End Sub

    Private Sub LinkEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEdit.LinkClicked
        ' The guard keeps SetParam(1) from reading SelectedIndices(0) on an empty selection.
        If lstLoad.SelectedItems.Count = 0 Then Exit Sub
        SetParam(1)
    End Sub

    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked
        ' Drawing needs a positive span because DrawShape divides by it; otherwise error 6 is
        ' reported and nothing is drawn.
        If fSpan > 0.001 Then
            DrawShape()
        Else
            ShowError(6)
        End If
    End Sub
End Class
