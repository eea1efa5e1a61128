''' <summary>
''' Draws an axial-force versus moment capacity diagram into picGraph, with the load points marked
''' on it, for one direction and one load case. The two fields pick which direction and load case
''' DrawGraph reads. They start at X and short-term when the form loads, and are re-read from the
''' radio buttons only when LinkDraw is clicked, which then forces a repaint. The paint handler
''' draws on screen, and LinkCopy runs the same DrawGraph onto a white bitmap of the picture box's
''' size and puts it on the clipboard.
''' </summary>
Public Class frmShowGraph
    Dim disp_dir As Integer          '表示方向 0=X, 1=Y
    Dim disp_load As Integer         '荷重種別 0=長期, 1=短期

    Private Sub frmShowGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        radDir0.Checked = True
        radLoad1.Checked = True
        disp_dir = 0
        disp_load = 1

        ' DrawGraph divides the font height by pic_scale, so it is set here before the first
        ' paint.
        pic_scale = 0.77F

    End Sub

    Private Sub DrawGraph(ByRef g As Graphics)
        Dim fp As New Font("Tahoma", 8)
        Dim Font_H, Font_W1, pic_w As Single
        Dim Mu_max, n_y, n_yt, n_M As Double
        Dim M_tate, N_tate, QA, M_mati, N_ld, N_mati As Double
        Dim p(3, 1) As Single
        Dim buf As String
        Dim si(6) As Double
        Dim i As Integer
        Dim x1, y1, x2, y2, y3 As Single   'ｶｰｿﾙ座標

        ' Text height is converted into drawing units, and half of it serves as an estimated
        ' character width for right-aligning the axis labels.
        Font_H = fp.Height / pic_scale
        fp.Dispose()
        Font_W1 = Font_H / 2

        ' The origin is at (70,170), and both capacities are scaled so their largest value spans
        ' pic_w = 100 units.
        x1 = 70
        y1 = 170
        pic_w = 100

        'プロット範囲の大きさを求める
        If disp_load = 0 Then
            '長期
            N_tate = 0.1 * resf(34) * resf(45)            '曲げ終局時の最大軸力
            QA = 0.1 * resf(35) * resf(45)                '終局時のせん断力

            ' Adding disp_dir to the index lets the same expressions serve both X (0) and Y (1).
            Mu_max = 0.001 * resf(34) * resf(46 + disp_dir)
            n_y = 0.001 * resf(37 + disp_dir) * resf(46 + disp_dir)
            If dati(10) = 1 Then
                '支圧を考慮する場合
                N_tate = 1.5 * N_tate
                Mu_max = 1.5 * Mu_max
            End If
        Else
            '短期
            N_tate = 0.15 * resf(34) * resf(45)           '曲げ終局時の最大軸力
            QA = 0.1 * resf(36) * resf(45)                '終局時のせん断力
            Mu_max = 0.0015 * resf(34) * resf(46 + disp_dir)
            n_y = 0.001 * resf(39 + disp_dir) * resf(46 + disp_dir)
        End If

        ' The stepped capacity line is used only when dati(0) is 4 or 5, dati(2) is 1 and
        ' datf1(19) exceeds 0.1; otherwise the simple four-point outline below is used.
        If (dati(0) = 4 Or dati(0) = 5) And dati(2) = 1 And datf1(19) > 0.1 Then
            If dati(0) = 4 Then
                MembBox(datf2, si)
            Else
                MembPipe(datf2, si)
            End If
            n_yt = datf1(19)        '引張降伏軸力設定
            M_tate = 0.1 * n_yt / 3 * si(5)
            If disp_load = 1 Or dati(10) = 1 Then
                M_tate = 2 * M_tate                '短期許容せん断力
            End If
            QA = QA + M_tate
            ' QA, now including M_tate, maps to the full pic_w above the axis. For example, QA =
            ' 200 and M_tate = 50 give M_mati = 0.5, which puts p(2) 25 units above y1.
            M_mati = pic_w / QA
            n_M = pic_w / Mu_max
            p(0, 0) = x1
            p(0, 1) = y1 + M_mati * N_tate
            p(1, 0) = x1 + pic_w
            p(1, 1) = y1
            p(2, 0) = x1 + pic_w
            p(2, 1) = y1 - M_mati * M_tate
            p(3, 0) = x1
            p(3, 1) = y1 - pic_w
        Else
            ' N_tate maps to the full pic_w below the axis, while QA is scaled by the same factor
            ' above it.
            M_mati = pic_w / N_tate
            n_M = pic_w / Mu_max
            p(0, 0) = x1
            p(0, 1) = y1 + pic_w
            p(1, 0) = x1 + pic_w
            p(1, 1) = y1
            p(2, 0) = x1 + n_M * n_y
            p(2, 1) = y1
            p(3, 0) = x1
            p(3, 1) = y1 - M_mati * QA
        End If


        '軸と目盛を描く
        Nline(g, x1 - 20, y1, x1 + pic_w + 60, y1, 0, 0, 1)
        Nline(g, x1, y1 - pic_w - 20, x1, y1 + pic_w + 20, 0, 0, 1)
        Nprint(g, x1 + pic_w + 30, y1 + 4, "M (kN.m)", 8, 0)
        Nprint(g, x1 + 4, y1 - pic_w - 30, "N (kN)", 8, 0)
        Nprint(g, x1 - 2 * Font_W1, y1 + 4, "0", 8, 0)
        '縦軸の目盛（Ｘ方向）
        buf = N_tate.ToString("#####0")
        Nprint(g, x1 - (Len(buf) + 1) * Font_W1, p(0, 1) - Font_H / 2, buf, 0, 0)
        buf = QA.ToString("#####0")
        Nprint(g, x1 - (Len(buf) + 1) * Font_W1, p(3, 1) - Font_H / 2, buf, 0, 0)
        '横軸の目盛（Y方向）
        Nprint(g, p(1, 0), y1 - Font_H, Mu_max.ToString("#####0"), 0, 0)

        '――― 耐力線の描画 ―――
        Nline(g, p(0, 0), p(0, 1), p(1, 0), p(1, 1), 9, 0, 1)
        Nline(g, p(2, 0), p(2, 1), p(3, 0), p(3, 1), 9, 0, 1)
        ' Only the first branch can leave p(1) and p(2) at different heights, so only then are the
        ' middle step, its label and its horizontal line drawn.
        If Math.Abs(p(1, 1) - p(2, 1)) > 0.1 Then
            '２段の場合の描画
            buf = M_tate.ToString("#####0")
            Nprint(g, x1 - (Len(buf) + 1) * Font_W1, p(2, 1) - Font_H / 2, buf, 0, 0)
            Nline(g, p(1, 0), p(1, 1), p(2, 0), p(2, 1), 9, 0, 1)
            Nline(g, x1, p(2, 1), p(2, 0), p(2, 1), 15, 0, 1)
        End If

        If disp_load = 0 Then
            '長期の場合
            For i = 0 To 1
                M_tate = datf1(7 + 2 * i + disp_dir)
                N_ld = datf1(3 + disp_dir)
                x2 = n_M * M_tate
                y2 = M_mati * N_ld
                ' The empty Then skips any point whose moment is zero or negative or lies beyond
                ' 120 units, whose axial force rounds to zero, or whose axial force lies outside
                ' ±120 units. Because screen y grows downward, y2 is subtracted from y1.
                If x2 <= 0 Or x2 > 120 Or Math.Abs(y2) < 0.1 Or y2 > 120 Or y2 < -120 Then
                Else
                    x2 = x2 + x1
                    y2 = y1 - y2
                    Nline(g, x2, y2, x2, y1, 12, 0, 1)
                    Nline(g, x2, y2, x1, y2, 12, 0, 1)
                End If
            Next
        Else
            '短期の場合
            For i = 0 To 1
                ' For short-term loading the moment adds the absolute value of a second term, and
                ' the axial force gives two values, a sum and a difference, drawn at the same
                ' moment.
                M_tate = datf1(7 + 2 * i + disp_dir) + Math.Abs(datf1(11 + 2 * i + disp_dir))
                N_ld = datf1(3 + disp_dir) + datf1(5 + disp_dir)
                N_mati = datf1(3 + disp_dir) - datf1(5 + disp_dir)
                x2 = n_M * M_tate
                y2 = M_mati * N_ld
                y3 = M_mati * N_mati
                ' A point is skipped when both axial values are near zero, or when either one is
                ' out of range.
                If x2 <= 0 Or x2 > 120 Or (Math.Abs(y2) < 0.1 And Math.Abs(y3) < 0.1) Or y2 > 120 Or y2 < -120 Or y3 > 120 Or y3 < -120 Then
                Else
                    x2 = x2 + x1
                    y2 = y1 - y2
                    y3 = y1 - y3
                    Nline(g, x2, y2, x2, y3, 12, 0, 1)
                    Nline(g, x2, y2, x1, y2, 12, 0, 1)
                    Nline(g, x2, y3, x1, y3, 12, 0, 1)
                End If
            Next
        End If

    End Sub

    Private Sub picGraph_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        DrawGraph(e.Graphics)
    End Sub

    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked
        If radDir0.Checked = True Then
            disp_dir = 0
        Else
            disp_dir = 1
        End If

        If radLoad0.Checked = True Then
            disp_load = 0
        Else
            disp_load = 1
        End If

        ' Refresh raises Paint, so the graph is redrawn with the new field values.
        picGraph.Refresh()
    End Sub

    Private Sub LinkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        Dim gr As Graphics
        Dim dataO As DataObject

        ' Bitmapオブジェクト作成
        Dim b As New Bitmap(picGraph.Width, picGraph.Height)
        gr = Graphics.FromImage(b)

        '印刷する図を描く
        gr.Clear(Color.White)
        DrawGraph(gr)
        gr.Dispose()

        'コピー      
        dataO = New DataObject()
        dataO.SetData(b)

        ' Passing True keeps the bitmap on the clipboard after the application exits.
        Clipboard.SetDataObject(dataO, True)
    End Sub



End Class
