''' <summary>
''' Draws a strength diagram for one direction of a section into picGraph, with axial force N on the
''' vertical axis and moment M (kN.m) on the horizontal axis, and lets the user switch direction or
''' copy the picture. The Paint handler calls DrawGraph. DrawGraph reads the shared arrays opt,
''' svf1, svf3 and resf at the row chosen by dsp_dir, picks one of four drawing branches from opt(4)
''' and GetMethod, and places every point through conv_x and conv_y. The load handler sets dsp_dir
''' and the radio buttons from opt(1) and opt(2), and the draw link copies the radio choice into
''' dsp_dir before Refresh. The copy link runs DrawGraph again onto a white bitmap and puts that
''' bitmap on the clipboard.
''' </summary>
Public Class frmShowGraph

    ''' <summary>
    ''' Also the first index into svf1, svf3 and resf in DrawGraph; it changes only in the load
    ''' handler and the draw link, so a plain repaint reuses the last chosen direction.
    ''' </summary>
    Dim dsp_dir As Integer  '耐力線の表示方向(0:X方向,1:Y方向)

    ''' <summary>
    ''' Each branch draws its curve as a polyline. It walks N upward in steps of 5*uny (five
    ''' pixels), asks the section routines for the moment at that N, and joins each point whose
    ''' moment exceeds 0.1 to the last joined point. Samples with near-zero moment are therefore
    ''' skipped rather than pulled to the axis. Number labels are right-aligned left of the N axis
    ''' by treating each character as dex wide.
    ''' </summary>
    Private Sub DrawGraph(ByRef g As Graphics)
        '耐力線の描画
        Dim n0, mz, Md, Nc, Nt, Nb, nd0 As Double
        Dim pyx, pyy, Mmax As Double
        Dim pyx2, pyy2 As Double
        Dim unx, uny As Single
        Dim unt As Double
        Dim wx0, wy0, wx1, wy1 As Integer
        Dim s As String
        Dim f As New Font("Tahoma", 8)
        'Base_scale=0.85,pic_scale=0.85:を1/0.85=1.176470で割る=0.74
        Dim ukt, rnt, Ms As Double
        Dim ru, rt, rd, rb As Double
        Dim nsgn As Integer
        Dim tn0, tnd0, tmz, tny As Double
        Dim tnc, tnt As Single
        Dim k0 As Integer
        Dim ny0, nx0 As Integer
        Dim nht As Single
        Dim dex As Single
        Dim idr As Integer

        nsgn = 0
        k0 = 1
        n0 = GetN(datf1(28))
        pic_scale = 0.74

        ' opt(4) of 5 or 6 gives nsgn 1, and 7 or 8 gives nsgn 2; 5 and 7 also clear k0. Any other
        ' value leaves nsgn 0 and k0 1, so the two k0 branches below are reached only for 5 to 8.
        If opt(4) = 5 Or opt(4) = 6 Then
            nsgn = 1
            If opt(4) = 5 Then
                k0 = 0
            End If
        ElseIf opt(4) = 7 Or opt(4) = 8 Then
            nsgn = 2
            If opt(4) = 7 Then
                k0 = 0
            End If
        End If

        ' The font is used only for its height and is disposed at once. For example, a height of
        ' 13 gives nht ≈ 17.6 and dex ≈ 8.8.
        nht = f.Height / pic_scale
        f.Dispose()
        dex = nht / 2
        idr = dsp_dir
        rb = svf1(idr, 0)
        rd = svf1(idr, 1)
        rt = svf1(idr, 2)
        ru = svf1(idr, 3)
        ukt = svf1(idr, 4)
        rnt = svf1(idr, 5)

        nx0 = 80
        mz = resf(idr, 9)

        pyx = resf(idr, 18)
        pyy = resf(idr, 19)
        unt = resf(idr, 11)
        Mmax = resf(idr, 35)


        ' The span from -mz-pyx to mz+pyy is fitted into 272 pixels. For example, mz=100, pyx=200
        ' and pyy=500 give uny = 900/272 ≈ 3.309 and ny0 = 306-30.2, stored as 276.
        uny = (2 * mz + pyy + pyx) / 272
        ny0 = 306 - mz / uny

        If opt(0) = 0 Then
            ' unx is moment per pixel: unt plus a section term, divided by 2700. opt(0) chooses
            ' between the two forms, the same switch that selects the _0 or _1 section routines
            ' below.
            unx = (unt + 0.000003 * rb * rd * rd * ukt) / 2700
        Else
            unx = (unt + 0.00000175 * rd * rd * rd * ukt) / 2700
        End If

        'X座標軸
        Nline(g, 0, ny0, 340, ny0, 0, 0, 1)
        'Y座標軸
        Nline(g, nx0, 0, nx0, 340, 0, 0, 1)

        'Y軸注記
        Nprint(g, nx0 + 130, ny0 - nht, "M(kN.m)", 8, 0)
        Nprint(g, nx0 - nht / 2 * 6, nht / 4, "N(kN)", 8, 0)

        '----------------------------------------------------
        '長期 許容応力度計算
        If nsgn = 0 And GetMethod(idr, opt(4)) = 0 Then
            '------------------------------------------------------
            '塑性応力度による設計
            wx0 = nx0
            ' Two straight lines run from the N axis at -mz-pyx and at mz+pyy to the points
            ' (unt,-pyx) and (unt,pyy), and their end values are labelled as whole numbers.
            wy0 = conv_y(ny0, uny, -mz - pyx)
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, -pyx)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = (-resf(idr, 9) - resf(idr, 18)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)
            s = CStr(-CDbl(resf(idr, 18).ToString("#####0")))
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)


            wy1 = conv_y(ny0, uny, pyy)
            wx0 = nx0
            wy0 = conv_y(ny0, uny, mz + pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = resf(idr, 19).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)
            s = (resf(idr, 9) + resf(idr, 19)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)

            '描画座標の格納
            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            ' The curve is drawn shifted right by unt. Sampling starts one step above -pyx and
            ' stops once tnd0 passes pyy; the segment after the loop joins the last kept point to
            ' (unt,pyy).
            tnd0 = -pyx + 5.0 * uny
            '耐力線の描画
            If opt(0) = 0 Then
                Call SetNa_0(rb, rd, rt, ukt, rnt, ru, n0, tn0, nd0, Nb, tnc, tnt)
            Else
                Call SetNa_1(rd, rt, ukt, rnt, ru, n0, tn0, nd0, Nb, tnc, tnt, tny)
            End If

            Do While tnd0 <= pyy
                If opt(0) = 0 Then
                    Md = GetMa_0(rb, rd, rt, ukt, rnt, ru, n0, tnd0, tn0, nd0, Nb)
                Else
                    Md = GetMa_1(rd, rt, ukt, rnt, ru, n0, tnd0, tn0, nd0, Nb, tny)
                End If

                If Md > 0.1 Then
                    wx1 = conv_x(nx0, unx, unt + Md)
                    wy1 = conv_y(ny0, uny, tnd0)
                    Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)

                    wx0 = wx1
                    wy0 = wy1
                End If
                tnd0 = tnd0 + 5.0 * uny
            Loop
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            '頂点部
            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            wy1 = conv_y(ny0, uny, pyy)
            ' Reference lines from the N axis out to unt at -pyx and at pyy.
            Nline(g, nx0, wy0, wx0, wy0, 7, 0, 1)
            Nline(g, nx0, wy1, wx0, wy1, 7, 0, 1)

            '----------------------------------------------------
            '短期 許容応力度の計算
        ElseIf nsgn = 0 Then    '短期
            If opt(0) = 0 Then
                Call SetNa_0(rb, rd, rt, ukt, rnt, ru, n0, tn0, nd0, Nb, tnc, tnt)
                ' nd0 is passed both as the sampled N and as its own argument, so Ms is the moment
                ' at the nd0 value after SetNa. Ms sets the x of the vertical segment from -mz to
                ' mz, which is also the start of the curve.
                Ms = GetMa_0(rb, rd, rt, ukt, rnt, ru, n0, nd0, tn0, nd0, Nb)
            Else
                Call SetNa_1(rd, rt, ukt, rnt, ru, n0, tn0, nd0, Nb, tnc, tnt, tny)
                Ms = GetMa_1(rd, rt, ukt, rnt, ru, n0, nd0, tn0, nd0, Nb, tny)
            End If
            wx0 = conv_x(nx0, unx, Ms)
            wy0 = conv_y(ny0, uny, -mz)
            wy1 = conv_y(ny0, uny, -mz - pyx)
            Nline(g, nx0, wy1, wx0, wy0, 2, 0, 1)
            s = (-resf(idr, 9) - resf(idr, 18)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)
            s = CStr(-CDbl(resf(idr, 9).ToString("#####0")))
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)

            wy1 = conv_y(ny0, uny, mz)
            Nline(g, wx0, wy0, wx0, wy1, 2, 0, 1)
            s = resf(idr, 9).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)
            wy1 = conv_y(ny0, uny, mz + pyy)
            s = (resf(idr, 9) + resf(idr, 19)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)

            wy0 = conv_y(ny0, uny, mz)
            ' Here the curve is shifted up by mz instead of right by unt. Each sample tnd0 is
            ' plotted at tnd0+mz, and the curve closes on the N axis at pyy+mz.
            tnd0 = nd0 + 5.0 * uny

            Do While tnd0 <= pyy
                If opt(0) = 0 Then
                    Md = GetMa_0(rb, rd, rt, ukt, rnt, ru, n0, tnd0, tn0, nd0, Nb)
                Else
                    Md = GetMa_1(rd, rt, ukt, rnt, ru, n0, tnd0, tn0, nd0, Nb, tny)
                End If
                If Md > 0.1 Then
                    wx1 = conv_x(nx0, unx, Md)
                    wy1 = conv_y(ny0, uny, tnd0 + mz)
                    Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
                    wx0 = wx1
                    wy0 = wy1
                End If
                tnd0 = tnd0 + 5.0 * uny
            Loop
            wx1 = nx0
            wy1 = conv_y(ny0, uny, pyy + mz)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)

            '短期頂点
            wx0 = conv_x(nx0, unx, Ms)
            wy0 = conv_y(ny0, uny, -mz)
            wy1 = conv_y(ny0, uny, mz)

            Nline(g, nx0, wy0, wx0, wy0, 7, 0, 1)
            Nline(g, nx0, wy1, wx0, wy1, 7, 0, 1)

            '最大応力度
            wx0 = conv_x(nx0, unx, Mmax)
            s = resf(idr, 35).ToString("#####0")
            Nprint(g, wx0 - 2 * dex, ny0 + 0.5 * nht, s, 0, 0)

            '塑性時
        ElseIf k0 = 0 Then
            ' Used for opt(4) of 5 or 7. The outer lines are the same as in the long-term branch,
            ' but the curve comes from SetNa_T and SetMa_T with the svf3 values pyx2 and pyy2, and
            ' Md is read after each SetMa_T call as its result.
            pyx2 = svf3(idr, 0) : pyy2 = svf3(idr, 1)
            wx0 = nx0
            wy0 = conv_y(ny0, uny, -mz - pyx)
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, -pyx)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = (-resf(idr, 9) - resf(idr, 18)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)
            s = CStr(-CDbl(resf(idr, 18).ToString("#####0")))
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)

            wy1 = conv_y(ny0, uny, pyy)
            wx0 = nx0
            wy0 = conv_y(ny0, uny, mz + pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = resf(idr, 19).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)
            s = (resf(idr, 9) + resf(idr, 19)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)

            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            tnd0 = -pyx + 5.0 * uny
            Call SetNa_T(nsgn, rb, rd, rt, ukt, rnt, ru, pyx2, pyy2, n0, _
                            tn0, nd0, Nb, Nc, tmz, tnc, tnt)
            Do While tnd0 <= pyy
                SetMa_T(nsgn, rb, rd, rt, ukt, rnt, ru, tnd0, _
                                pyx2, pyy2, n0, tn0, nd0, Nb, Nc, tmz, Md)
                If Md > 0.1 Then
                    wx1 = conv_x(nx0, unx, unt + Md)
                    wy1 = conv_y(ny0, uny, tnd0)
                    Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
                    wx0 = wx1
                    wy0 = wy1
                End If
                tnd0 = tnd0 + 5.0 * uny
            Loop
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            wy1 = conv_y(ny0, uny, pyy)
            Nline(g, nx0, wy0, wx0, wy0, 7, 0, 1)
            Nline(g, nx0, wy1, wx0, wy1, 7, 0, 1)


        ElseIf k0 = 1 Then
            pyx2 = svf3(idr, 0) : pyy2 = svf3(idr, 1)
            ' Used for opt(4) of 6 or 8. The curve stops at tmz, taken from SetNa_T; a vertical
            ' segment at unt+Mmax spans tmz to tmz+Nt, and above it the same function is sampled
            ' at tnd0-Nt. For example, with tmz=100 and Nt=50, tnd0=180 is evaluated at 130.
            Nt = resf(idr, 31)

            wx0 = nx0
            wy0 = conv_y(ny0, uny, -mz - pyx)
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, -pyx)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = (-resf(idr, 9) - resf(idr, 18)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)
            s = CStr(-CDbl(resf(idr, 18).ToString("#####0")))
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)


            wy1 = conv_y(ny0, uny, pyy)
            wx0 = nx0
            wy0 = conv_y(ny0, uny, mz + pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            s = resf(idr, 19).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy1 - nht / 2, s, 0, 0)
            s = (resf(idr, 9) + resf(idr, 19)).ToString("#####0")
            Nprint(g, nx0 - (Len(s) + 1) * dex, wy0 - nht / 2, s, 0, 0)

            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            tnd0 = -pyx + 5.0 * uny
            Call SetNa_T(nsgn, rb, rd, rt, ukt, rnt, ru, pyx2, pyy2, n0, _
                                 tn0, nd0, Nb, Nc, tmz, tnc, tnt)
            Do While tnd0 <= tmz
                SetMa_T(nsgn, rb, rd, rt, ukt, rnt, ru, tnd0, _
                                 pyx2, pyy2, n0, tn0, nd0, Nb, Nc, tmz, Md)
                If Md > 0.1 Then
                    wx1 = conv_x(nx0, unx, unt + Md)
                    wy1 = conv_y(ny0, uny, tnd0)
                    Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
                    wx0 = wx1
                    wy0 = wy1
                End If
                tnd0 = tnd0 + 5.0 * uny
            Loop
            wx1 = conv_x(nx0, unx, unt + Mmax)
            wy1 = conv_y(ny0, uny, tmz)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)

            wx0 = conv_x(nx0, unx, unt + Mmax)
            wy0 = conv_y(ny0, uny, tmz)
            wx1 = wx0
            ' wy1 still holds tmz, so the vertical piece runs from tmz+Nt down to tmz, and wx0/wy0
            ' stay at its top for the next loop.
            wy0 = conv_y(ny0, uny, tmz + Nt)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            tnd0 = tmz + Nt + 5.0 * uny
            Do While tnd0 <= pyy
                SetMa_T(nsgn, rb, rd, rt, ukt, rnt, ru, tnd0 - Nt, _
                                    pyx2, pyy2, n0, tn0, nd0, Nb, Nc, tmz, Md)
                If Md > 0.1 Then
                    wx1 = conv_x(nx0, unx, unt + Md)
                    wy1 = conv_y(ny0, uny, tnd0)
                    Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
                    wx0 = wx1
                    wy0 = wy1
                End If
                tnd0 = tnd0 + 5.0 * uny
            Loop
            wx1 = conv_x(nx0, unx, unt)
            wy1 = conv_y(ny0, uny, pyy)
            Nline(g, wx0, wy0, wx1, wy1, 2, 0, 1)
            wx0 = conv_x(nx0, unx, unt)
            wy0 = conv_y(ny0, uny, -pyx)
            wy1 = conv_y(ny0, uny, pyy)
            Nline(g, nx0, wy0, wx0, wy0, 7, 0, 1)
            Nline(g, nx0, wy1, wx0, wy1, 7, 0, 1)

            wx0 = conv_x(nx0, unx, unt + Mmax)
            ' resf(idr,11) is the unt shift, so the label shows the plotted x value unt+Mmax.
            s = (resf(idr, 11) + resf(idr, 35)).ToString("#####0")
            Nprint(g, wx0 - 2 * dex, ny0 + 0.5 * nht, s, 0, 0)
        End If

        ' Drawn for every branch: guide lines from the M axis up to the N values resf(idr,1) and
        ' resf(idr,2) at M = resf(idr,4), then across to the N axis, without the unt shift.
        wx0 = conv_x(nx0, unx, resf(idr, 4))
        wy0 = conv_y(ny0, uny, resf(idr, 1))
        wy1 = conv_y(ny0, uny, resf(idr, 2))

        Nline(g, wx0, ny0, wx0, wy0, 12, 0, 1)
        Nline(g, wx0, ny0, wx0, wy1, 12, 0, 1)
        Nline(g, nx0, wy0, wx0, wy0, 12, 0, 1)
        Nline(g, nx0, wy1, wx0, wy1, 12, 0, 1)

    End Sub

    ''' <summary>
    ''' Divides by units-per-pixel and adds to the origin. CInt rounds half to even, so 7.5 becomes
    ''' 8 and 6.5 becomes 6. The parameters are Single, so Double inputs are narrowed first, and a
    ''' zero unit gives an infinite quotient that CInt rejects with an overflow.
    ''' </summary>
    Private Function conv_x(ByVal n0 As Integer, ByVal unt As Single, ByVal d As Single) As Integer
        Return n0 + CInt(d / unt)
    End Function

    ''' <summary>
    ''' Same as conv_x but subtracts, because screen y grows downward. For example, ny0=276,
    ''' unt=3.309 and d=100 give 276-30=246.
    ''' </summary>
    Private Function conv_y(ByVal n0 As Integer, ByVal unt As Single, ByVal d As Single) As Integer
        Return n0 - CInt(d / unt)
    End Function

    ''' <summary>
    ''' If opt(1) is 0 the X choice is disabled and Y is shown; if opt(2) is 0 the Y choice is
    ''' disabled. With both 0, dsp_dir ends at 1 and the disabled Y button is still checked.
    ''' </summary>
    Private Sub frmShowGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

    Private Sub picGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        ' Each repaint recomputes the whole graph from the shared arrays; nothing drawn is cached
        ' between paints.
        Me.DrawGraph(e.Graphics)
    End Sub

    Private Sub LinkDraw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDraw.LinkClicked
        If radDir0.Checked Then
            dsp_dir = 0
        Else
            dsp_dir = 1
        End If
        ' Refresh repaints at once, so the new dsp_dir is drawn through the Paint handler.
        picGraph.Refresh()
    End Sub

    Private Sub LinkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        ' The bitmap has the picture box's size, so the fixed pixel layout fits as it does on
        ' screen. The white fill is needed because a new bitmap starts transparent.
        Dim tmpPict As New Bitmap(picGraph.Width, picGraph.Height)
        Dim obj As DataObject
        Dim g As Graphics = Graphics.FromImage(tmpPict)

        g.Clear(Color.White)
        DrawGraph(g)
        g.Dispose()

        obj = New DataObject
        obj.SetData(tmpPict)
        ' True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(obj, True)
    End Sub

End Class
