' Plots up to ten points from the shared two-column array mnval, using column 1 as the horizontal
' M value and column 0 as the vertical N value. DrawGraph fits points 0–5 into the picture box,
' draws the axes and two blue paths from point 0 to point 3, and adds red guide lines and labels
' for points 6–9. The same drawing goes to the screen on Paint and into a bitmap for the
' clipboard.
Imports System.Math
Imports vb = Microsoft.VisualBasic

Public Class frmShowGraph

    Private Sub DrawGraph(ByRef g As Graphics)
        Dim fnt As Font
        Dim brs As SolidBrush
        Dim pn As Pen
        Dim i, h, h2, mg, cx, cy As Integer
        Dim sx, sy, mn, mx, [me], mm As Single
        Dim xmn, ymn, xmx, ymx As Integer
        Dim px(9, 1) As Integer
        Dim s As String

        mn = mnval(0, 0)
        mm = mnval(0, 1)
        mx = mnval(3, 0)
        [me] = mnval(3, 1)

        ' Swap so that mm starts at the smaller and [me] at the larger of the two M values.
        If [me] < mm Then
            mm = mnval(3, 1)
            [me] = mnval(0, 1)
        End If

        ' Only points 0–5 set the ranges, so points 6–9 may fall outside the plot margins.
        For i = 1 To 2
            If mnval(i, 0) < mn Then mn = mnval(i, 0)
            If mnval(i, 1) < mm Then mm = mnval(i, 1)
            If mnval(i, 0) > mx Then mx = mnval(i, 0)
            If mnval(i, 1) > [me] Then [me] = mnval(i, 1)
        Next

        For i = 4 To 5
            If mnval(i, 0) < mn Then mn = mnval(i, 0)
            If mnval(i, 1) < mm Then mm = mnval(i, 1)
            If mnval(i, 0) > mx Then mx = mnval(i, 0)
            If mnval(i, 1) > [me] Then [me] = mnval(i, 1)
        Next

        ' The margin is 15% of the width on all four sides. For a width of 400, mg is 60 and x
        ' runs from 60 to 340.
        mg = 0.15 * picGraph.Width

        xmn = mg
        xmx = picGraph.Width - mg
        ymx = mg
        ymn = picGraph.Height - mg

        sx = (xmx - xmn) / ([me] - mm)
        sy = (ymn - ymx) / (mx - mn)
        ' cx and cy are the pixel positions of M=0 and N=0. For example, with M from -100 to 300
        ' and a width of 400, sx is 0.7 and cx is 340-210=130.
        cx = xmx - sx * [me]   ' M=0
        cy = ymn + sy * mn    ' N=0

        For i = 0 To 9
            px(i, 0) = cx + Int(sx * mnval(i, 1))
            ' N is subtracted because screen y grows downward.
            px(i, 1) = cy - Int(sy * mnval(i, 0))
        Next

        pn = New Pen(Color.Black, 1)

        ' At a third of the margin, the axes extend 20 pixels past the plot area when the width is
        ' 400.
        mg \= 3
        g.DrawLine(pn, cx, ymx - mg, cx, ymn + mg)
        g.DrawLine(pn, xmn - mg, cy, xmx + mg, cy)

        pn.Color = Color.Blue
        ' Two paths join points 0 and 3, one through points 1 and 2 and the other through points 4
        ' and 5.
        g.DrawLine(pn, px(0, 0), px(0, 1), px(1, 0), px(1, 1))
        g.DrawLine(pn, px(1, 0), px(1, 1), px(2, 0), px(2, 1))
        g.DrawLine(pn, px(2, 0), px(2, 1), px(3, 0), px(3, 1))

        g.DrawLine(pn, px(0, 0), px(0, 1), px(4, 0), px(4, 1))
        g.DrawLine(pn, px(4, 0), px(4, 1), px(5, 0), px(5, 1))
        g.DrawLine(pn, px(5, 0), px(5, 1), px(3, 0), px(3, 1))

        fnt = New Font("Tahoma", 8)
        brs = New SolidBrush(Color.Gray)

        h = fnt.Height
        h2 = h \ 2

        g.DrawString("M", fnt, brs, xmx + mg + h2, cy - h2)
        g.DrawString("N", fnt, brs, cx - h2, ymx - mg - h2 - h)

        s = "( " & mnval(0, 1).ToString("######0") & ", "
        s &= mnval(0, 0).ToString("######0") & " )"
        ' A point left of the N axis gets its label to its right. Otherwise the label is shifted
        ' left by about half a font height per character.
        If px(0, 0) < cx Then
            i = px(0, 0) + 2
        Else
            i = px(0, 0) - h2 * s.Length
        End If
        g.DrawString(s, fnt, brs, i, px(0, 1))

        s = "( " & mnval(3, 1).ToString("######0") & ", "
        s &= mnval(3, 0).ToString("######0") & " )"
        If px(3, 0) < cx Then
            i = px(3, 0) + 2
        Else
            i = px(3, 0) - h2 * s.Length
        End If
        g.DrawString(s, fnt, brs, i, px(3, 1))

        pn.Color = Color.Red
        ' Red lines join the point to both axes, and the M value is written below the M axis.
        ' Near-zero values are skipped.
        If Abs(mnval(6, 1)) > 0.1 Then
            g.DrawLine(pn, cx, px(6, 1), px(6, 0), px(6, 1))
            g.DrawLine(pn, px(6, 0), cy, px(6, 0), px(6, 1))
            s = mnval(6, 1).ToString("######0")
            g.DrawString(s, fnt, brs, px(6, 0) - 3 * h2, cy + 2)
        End If

        If Abs(mnval(7, 1)) > 0.1 Then
            g.DrawLine(pn, cx, px(7, 1), px(7, 0), px(7, 1))
            g.DrawLine(pn, px(7, 0), cy, px(7, 0), px(7, 1))
            s = mnval(7, 1).ToString("######0")
            g.DrawString(s, fnt, brs, px(7, 0) - 3 * h2, cy + 2)
        End If

        ' N values are labelled beside the N axis only when positive.
        If mnval(8, 0) > 0.1 Then
            s = mnval(8, 0).ToString("######0")
            g.DrawString(s, fnt, brs, cx + 2, px(8, 1) - h \ 2)
        End If

        If mnval(9, 0) > 0.1 Then
            s = mnval(9, 0).ToString("######0")
            g.DrawString(s, fnt, brs, cx + 2, px(9, 1) - h \ 2)
        End If

        pn.Dispose()
        fnt.Dispose()
        brs.Dispose()

    End Sub

    Private Sub LinkCopy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        Dim bm As Bitmap
        Dim gr As Graphics
        Dim imgdat As DataObject

        bm = New Bitmap(picGraph.Width, picGraph.Height)
        gr = Graphics.FromImage(bm)
        ' A new bitmap is transparent, so it is cleared to white before drawing.
        gr.Clear(Color.White)

        DrawGraph(gr)
        gr.Dispose()

        imgdat = New DataObject()
        imgdat.SetData(bm)
        ' True keeps the image on the clipboard after the program exits.
        Clipboard.SetDataObject(imgdat, True)

    End Sub

    Private Sub picGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint

        DrawGraph(e.Graphics)

    End Sub

End Class
