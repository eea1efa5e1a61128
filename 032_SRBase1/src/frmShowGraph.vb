''' <summary>
''' Draws a chart onto any Graphics surface for one of two directions, chosen by dsp_dir, from
''' values in the shared arrays svf0 and resf. The Load handler sets dsp_dir from opt and checks the
''' matching radio button. Painting picGraph calls DrawGraph. The redraw link copies the radio
''' choice into dsp_dir and repaints. The copy link renders the same drawing onto a white bitmap and
''' puts it on the clipboard. conv_x and conv_y turn values into pixels by dividing by a per-axis
''' scale and offsetting from the origin m0/n0, with conv_y subtracting so larger values go up.
''' </summary>
Public Class frmShowGraph

    ''' <summary>
    ''' Row (0 or 1) of svf0 and resf that DrawGraph reads.
    ''' </summary>
    Private dsp_dir As Integer  '表示方向

    Private Sub DrawGraph(ByRef g As Graphics)
        Dim tn As String    'メッセージ文字列
        Dim f1 As New Font("Tahoma", 8)
        Dim x As Single, vx As Single, vy As Single, vl As Single
        Dim d0, b0, t0, p, e, c, d1, t1, b2, d2, t2, Q1, Ma, Na As Single
        Dim m As Single
        Dim k1 As Single
        Dim xx As Integer, yy As Integer
        Dim xv(7, 1) As Integer
        Dim i As Integer
        Dim Dt As Single
        Dim x0 As Integer, y0 As Integer
        Dim m0 As Integer, n0 As Integer

        pic_scale = 0.74!

        'ポイント数から実長さに変換
        With f1
            ' Dt is the font height divided by pic_scale. Half of it, vl, is used as one
            ' character's width when right-aligning labels left of the axis.
            Dt = .Height / pic_scale   '実寸長さ
        End With
        f1.Dispose()
        vl = Dt / 2

        i = dsp_dir
        c = svf0(i, 0)
        Q1 = svf0(i, 1)
        d1 = svf0(i, 2)
        t1 = svf0(i, 3)
        b0 = resf(i, 17)
        b2 = resf(i, 18)
        t0 = resf(i, 19)
        t2 = resf(i, 20)
        p = resf(i, 21)
        d0 = resf(i, 22)
        d2 = resf(i, 23)
        e = resf(i, 24)

        '座標開始位置
        m0 = 80
        'vx:X軸方向のポイント数／実長さ
        vx = (d2 + e + d0 + 0.000001 * svf0(i, 4) * d1 * t1 * t1 / 12) / 200
        'vy:Y軸方向のポイント数／実長さ(mm単位)
        vy = (t0 + b0 + t2 + t0 + b2) / 272
        ' The origin row is chosen so the lowest value -(t0+b0) lands near pixel 306. For example,
        ' with t0+b0=100 and vy=1, n0=206 and conv_y gives 206+100=306.
        n0 = 306 - (t0 + b0) / vy
        'Y軸
        Nline(g, 0, n0, 340, n0, 0, 0, 1)
        'X軸
        Nline(g, m0, 0, m0, 340, 0, 0, 1)

        Nprint(g, m0 + 130, n0 - Dt, "M(kN.m)", 8, 0)

        Nprint(g, m0 - 6 * vl, Dt / 4, "N(kN)", 8, 0)

        ' Eight outline vertices are drawn as four separate segments (0-1, 2-3, 4-5, 6-7). Points
        ' 4 to 7 reuse the x of points 3, 2, 1 and 0, and the three loops below fill the gaps 1-2,
        ' 3-4 and 5-6.
        xv(0, 0) = m0
        xv(0, 1) = conv_y(n0, vy, -b0 - t0)
        xv(1, 0) = conv_x(m0, vx, d2)
        xv(1, 1) = conv_y(n0, vy, -b0)
        xv(2, 0) = conv_x(m0, vx, d2 + e)
        xv(2, 1) = conv_y(n0, vy, p - b0)
        xv(3, 0) = conv_x(m0, vx, d2 + e + d0)
        xv(3, 1) = conv_y(n0, vy, p - b0 / 2)
        xv(4, 0) = xv(3, 0)
        xv(4, 1) = conv_y(n0, vy, p + b2 - b0 / 2)
        xv(5, 0) = xv(2, 0)
        xv(5, 1) = conv_y(n0, vy, p + b2)
        xv(6, 0) = xv(1, 0)
        xv(6, 1) = conv_y(n0, vy, t2 + b2)
        xv(7, 0) = m0
        xv(7, 1) = conv_y(n0, vy, t2 + b2 + t0)

        Nline(g, xv(0, 0), xv(0, 1), xv(1, 0), xv(1, 1), 2, 0, 1)
        Nline(g, xv(2, 0), xv(2, 1), xv(3, 0), xv(3, 1), 2, 0, 1)
        Nline(g, xv(4, 0), xv(4, 1), xv(5, 0), xv(5, 1), 2, 0, 1)
        Nline(g, xv(6, 0), xv(6, 1), xv(7, 0), xv(7, 1), 2, 0, 1)

        ' m and Na are passed to SetNa once and then to every GetMa call in the first two loops.
        SetNa(c, Q1, d1, t1, svf0(i, 5), m, Na)
        x = 0
        x0 = xv(1, 0)
        y0 = xv(1, 1)
        ' Steps x by 5*vy, about five pixels of height, plotting GetMa offset from d2. When x
        ' passes p the curve closes onto point 2.
        Do
            x = x + 5 * vy
            If x > p Then
                xx = xv(2, 0)
                yy = xv(2, 1)
                Nline(g, x0, y0, xx, yy, 2, 0, 1)
                Exit Do
            End If
            Ma = GetMa(c, Q1, d1, t1, svf0(i, 5), m, Na, t2, x)
            xx = conv_x(m0, vx, d2 + Ma)
            yy = conv_y(n0, vy, -b0 + x)
            Nline(g, x0, y0, xx, yy, 2, 0, 1)
            x0 = xx
            y0 = yy
        Loop
        ' Continues from point 5 with x running from p up to t2, closing onto point 6.
        x = p
        x0 = xv(5, 0)
        y0 = xv(5, 1)
        Do
            x = x + 5 * vy
            If x > t2 Then
                xx = xv(6, 0)
                yy = xv(6, 1)
                Nline(g, x0, y0, xx, yy, 2, 0, 1)
                Exit Do
            End If
            Ma = GetMa(c, Q1, d1, t1, svf0(i, 5), m, Na, t2, x)
            xx = conv_x(m0, vx, d2 + Ma)
            yy = conv_y(n0, vy, b2 + x)
            Nline(g, x0, y0, xx, yy, 2, 0, 1)
            x0 = xx
            y0 = yy
        Loop

        ' Third curve, from point 3 to point 4 over height b2, uses a piecewise formula in
        ' k1=x/b2. Both branches give d1*t1*t1*svf0(i,4)/12 at k1=0.5, the same term scaled into
        ' vx, so the curve is continuous there.
        x = 0
        x0 = xv(3, 0)
        y0 = xv(3, 1)
        Do
            x = x + 5 * vy
            If x > b2 Then
                xx = xv(4, 0)
                yy = xv(4, 1)
                Nline(g, x0, y0, xx, yy, 2, 0, 1)
                Exit Do
            End If
            k1 = x / b2
            If k1 < 0.5 Then
                Ma = k1 * (0.75 - k1) * 2 * d1 * t1 * t1 * svf0(i, 4) / 3
            Else
                Ma = (1 - k1) * d1 * t1 * t1 * svf0(i, 4) / 6
            End If
            Ma = Ma * 0.000001
            xx = conv_x(m0, vx, d2 + e + d0 + Ma)
            yy = conv_y(n0, vy, p - b0 / 2 + x)
            Nline(g, x0, y0, xx, yy, 2, 0, 1)
            x0 = xx
            y0 = yy
        Loop

        ' Horizontal lines from the axis to points 2 and 5. Their labels p-b0 and p+b2 (resf
        ' 21-17, 21+18) are exactly those points' y values.
        Nline(g, m0, xv(2, 1), xv(2, 0), xv(2, 1), 7, 0, 1)
        Nline(g, m0, xv(5, 1), xv(5, 0), xv(5, 1), 7, 0, 1)

        ' "#####0" prints the value rounded to a whole number.
        tn = (resf(i, 21) - resf(i, 17)).ToString("#####0")
        ' Right-aligned left of the axis: (Len+1)*vl characters wide and raised half a text
        ' height.
        Nprint(g, m0 - (Len(tn) + 1) * vl, xv(2, 1) - Dt / 2, tn, 0, 0)
        Nprint(g, xv(2, 0), xv(2, 1), "cN1+aNt", 0, 0)

        tn = (resf(i, 21) + resf(i, 18)).ToString("#####0")
        Nprint(g, m0 - (Len(tn) + 1) * vl, xv(5, 1) - Dt / 2, tn, 0, 0)
        Nprint(g, xv(5, 0), xv(5, 1), "cN1+bNc", 0, 0)

        ' Marks x=resf(i,4) at heights resf(i,1) and resf(i,2) with lines from the n0 line and
        ' from the axis.
        x0 = conv_x(m0, vx, resf(i, 4))
        y0 = conv_y(n0, vy, resf(i, 1))
        yy = conv_y(n0, vy, resf(i, 2))
        Nline(g, x0, n0, x0, y0, 12, 0, 1)
        Nline(g, x0, n0, x0, yy, 12, 0, 1)
        Nline(g, m0, y0, x0, y0, 12, 0, 1)
        Nline(g, m0, yy, x0, yy, 12, 0, 1)

    End Sub

    '変換後の座標値を返す :数値を得るX軸　    :数値を得るX軸　    :受渡し数値
    Private Function conv_x(ByVal n0 As Integer, ByVal unt As Single, ByVal d As Single) As Integer
        '変換後の座標値を返す :数値を得るX軸　    :数値を得るX軸　    :受渡し数値
        conv_x = n0 + CInt(d / unt)
    End Function

    '変換後の座標値を返す :数値を得るY軸　    :数値を得るY軸　    :受渡し数値
    Private Function conv_y(ByVal n0 As Integer, ByVal unt As Single, ByVal d As Single) As Integer
        '変換後の座標値を返す :数値を得るY軸　    :数値を得るY軸　    :受渡し数値
        conv_y = n0 - CInt(d / unt)
    End Function

    ''' <summary>
    ''' If opt(1) is 0, direction 0 is disabled and dsp_dir starts at 1. If both opts are 0, radDir1
    ''' is still checked although disabled.
    ''' </summary>
    Private Sub frmShowGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dsp_dir = 0
        If opt(1) = 0 Then
            radDir0.Enabled = False
            dsp_dir = 1
        End If
        If opt(2) = 0 Then
            radDir1.Enabled = False
        End If

        If dsp_dir = 0 Then
            radDir0.Checked = True
        Else
            radDir1.Checked = True
        End If

    End Sub

    Private Sub picGraph_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        Call DrawGraph(e.Graphics)
    End Sub

    '再表示リンク
    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked

        If radDir0.Checked = True Then
            dsp_dir = 0
        Else
            dsp_dir = 1
        End If
        ' Refresh repaints at once, so picGraph_Paint redraws with the new dsp_dir.
        picGraph.Refresh()

    End Sub

    'コピーリンク
    Private Sub LinkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        Dim bmp As New Bitmap(picGraph.Width, picGraph.Height)
        Dim dobj As DataObject

        Dim g As Graphics = Graphics.FromImage(bmp)
        ' A new Bitmap starts transparent, so it is filled white first.
        g.Clear(Color.White)

        Call DrawGraph(g)
        ' The Graphics is released before the bitmap goes to the clipboard. Passing True keeps the
        ' data there after the program exits.
        g.Dispose()
        dobj = New DataObject
        'データの設定
        dobj.SetData(bmp)
        'クリップボードにコピー
        Clipboard.SetDataObject(dobj, True)
    End Sub

End Class
