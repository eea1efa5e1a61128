''' <summary>
''' Shows results for one of two sections and one of two load cases. The data comes from the shared
''' arrays dati, datf and resf. Labels show the longitudinal bar ratio, area and bar count, plus
''' shear capacities for two to five hoop legs, and picGraph draws curves of N against M, one per
''' steel ratio. The Load handler wires up the label arrays, combo boxes and radio defaults, then
''' calls ShowM and ShowQ. btnShow_Click stores the user's choices in the fields and in dati(12),
''' dati(13) and dati(20), then repeats those calls and repaints. Painting and the copy link both
''' pick ShowGraph_0 or ShowGraph_1 by dati(15), and those routines plot through ConvX, ConvY and
''' DrawMd.
''' </summary>
Public Class frmShowBar
    ''' <summary>
    ''' Nine result labels in three rows of three (ratio in percent, area, count with bar text);
    ''' rows 0 and 1 follow the two axial forces, and row 2 (indexes 6 to 8) uses the fixed 0.8%
    ''' ratio.
    ''' </summary>
    Private lblResm(8) As Label '柱moment
    ''' <summary>
    ''' One shear result per hoop count; index i goes with the count i + 2 shown in lblHp(i).
    ''' </summary>
    Private lblResq(3) As Label
    ''' <summary>
    ''' Axial force shown beside each of the first two rows of lblResm; in load case 0 only index 0
    ''' is filled.
    ''' </summary>
    Private lblNd(1) As Label
    Private lblHp(3) As Label
    ''' <summary>
    ''' Per-section flag copied from dati(21) and dati(22): zero selects the rectangular area
    ''' formulas, any other value the circular ones, and a negative value disables that section's
    ''' radio button.
    ''' </summary>
    Private ud(1) As Integer
    ''' <summary>
    ''' section offsets datf reads by 14 and resf reads by 16; load_case is 0 or 1; pitch is the
    ''' spacing divisor in ShowQ's shear ratio, 100 until btnShow_Click reads txtPitch.
    ''' </summary>
    Private load_case, section, pitch As Integer
    ''' <summary>
    ''' IMAX is the last bar index.
    ''' </summary>
    Private Const IMAX As Integer = 10

    ''' <summary>
    ''' Order matters here: the label arrays and ud must be filled before ShowM and ShowQ run at the
    ''' end, because both index them.
    ''' </summary>
    Private Sub frmShowBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        lblResm(0) = lblResm0
        lblResm(1) = lblResm1
        lblResm(2) = lblResm2
        lblResm(3) = lblResm3
        lblResm(4) = lblResm4
        lblResm(5) = lblResm5
        lblResm(6) = lblResm6
        lblResm(7) = lblResm7
        lblResm(8) = lblResm8
        lblResq(0) = lblResq0
        lblResq(1) = lblResq1
        lblResq(2) = lblResq2
        lblResq(3) = lblResq3
        lblHp(0) = lblHp0
        lblHp(1) = lblHp1
        lblHp(2) = lblHp2
        lblHp(3) = lblHp3
        lblNd(0) = lblNd0
        lblNd(1) = lblNd1
        ' Blank every result label so rows that ShowM or ShowQ skip do not show designer text.
        For i = 0 To 8
            lblResm(i).Text = ""
        Next
        For i = 0 To 3
            lblResq(i).Text = ""
        Next
        For i = 0 To 3
            lblHp(i).Text = ""
        Next
        For i = 0 To 1
            lblNd(i).Text = ""
        Next
        For i = 0 To 1
            ud(i) = dati(21 + i)
        Next
        ' IMAX = 10 gives eleven bar sizes (indexes 0 to 10) in both lists; the extra cboBar2
        ' item, when added, sits at index 11, which btnShow_Click detects with dati(13) > 10.
        For i = 0 To IMAX
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        If dati(20) > 0 Then cboBar2.Items.Add("高強度")
        ' The stored indexes must lie within the item counts just built, or the assignment throws.
        cboBar1.SelectedIndex = dati(12)
        cboBar2.SelectedIndex = dati(13)

        pitch = 100
        section = 0
        ' If section 0 is disabled by a negative flag, start on section 1 so a usable section is
        ' checked.
        If (ud(0) < 0) Then
            radSection0.Enabled = False
            section = 1
        End If
        If (ud(1) < 0) Then
            radSection1.Enabled = False
        End If
        If (section = 0) Then
            radSection0.Checked = True
        Else
            radSection1.Checked = True
        End If

        load_case = 1
        radLoad1.Checked = True
        ShowM()
        ShowQ()
        ' pic_scale converts font heights into drawing units in both graph routines, so it must be
        ' set before the first paint.
        pic_scale = 0.765!
    End Sub

    ''' <summary>
    ''' Finds the required longitudinal ratio ps for each axial force through CalcPt_0 (rectangular)
    ''' or CalcPt_1 (circular), then turns it into an area and a bar count.
    ''' </summary>
    Private Sub ShowM()
        Dim at, ps As Double
        Dim sps As String
        Dim ud As Integer
        Dim M2, M3, F2, D2, N2, f, Md As Double
        Dim jud, i, np As Integer

        ud = Me.ud(section)
        M2 = datf(section * 14)
        M3 = datf(section * 14 + 1)
        F2 = resf(42 + section)
        ' dati(19) = 1 forces the second stress set whatever the load case. Example: datf(28) = 24
        ' gives D2 = 8 when jud is 0 and 16 otherwise.
        If (dati(19) = 1) Then
            jud = 1
        Else
            jud = load_case
        End If
        If jud = 0 Then
            D2 = datf(28) / 3.0#
        Else
            D2 = 2.0# * datf(28) / 3.0#
        End If
        ' Bar indexes 6 and above take bar_si(6) instead of the table value when jud is 0.
        f = bar_ft(kei_mat(dati(12)), jud)
        If (dati(12) >= 6 And jud = 0) Then f = bar_si(6)

        If load_case = 0 Then
            Md = datf(section * 14 + 5)
        Else
            Md = resf(section * 16 + 2)
        End If

        For i = 0 To 8
            lblResm(i).Text = ""
            lblResm(i).ForeColor = Color.Black
        Next
        lblMd.Text = Md.ToString("####0")
        sps = "-" & bar_d_c(dati(12))

        ' Row i fills labels 3i to 3i+2. Load case 0 uses only row 0, with datf(3); load case 1
        ' reads resf(section*16 + i), so section 1 uses resf(16) and resf(17).
        For i = 0 To 1
            If i = 1 And load_case = 0 Then
                lblNd(i).Text = ""
            Else
                If load_case = 0 Then
                    N2 = datf(3)
                Else
                    N2 = resf(section * 16 + i)
                End If
                lblNd(i).Text = N2.ToString("####0")
                If (ud = 0) Then
                    np = CalcPt_0(M2, M3, F2, D2, f, GetN(datf(28)), N2, Md, ps)
                Else
                    np = CalcPt_1(M3, F2, D2, f, GetN(datf(28)), N2, Md, ps)
                End If
                ' CalcPt returning 0 means no ratio was found, so the row shows only the limit
                ' text in red and leaves area and count blank.
                If (np = 0) Then
                    lblResm(3 * i).ForeColor = Color.Red
                    If ud = 0 Then
                        lblResm(3 * i).Text = "> 2.0"
                    Else
                        lblResm(3 * i).Text = "> 4.0"
                    End If
                Else
                    If ud = 0 Then
                        at = ps * M2 * M3
                    Else
                        at = ps * Math.PI * M3 * M3 / 4.0#
                    End If
                    ' np is reused as the bar count: truncate the area over one bar's area, then
                    ' add one. Example: at = 1000 and bar_at = 200 gives 6, so an exact multiple
                    ' still gains a bar. The count is capped at 999 for the label.
                    np = CInt(Fix(at / bar_at(dati(12))) + 1.0#)
                    If np > 999 Then np = 999
                    lblResm(3 * i).Text = (100.0# * ps).ToString("##0.00")
                    lblResm(3 * i + 1).Text = at.ToString("####0")
                    lblResm(3 * i + 2).Text = np & sps
                End If
            End If
        Next
        ' Row 2 always uses 0.8%. Example: a rectangle of 400 by 500 gives at = 0.008 × 200000 =
        ' 1600.
        ps = 0.008
        If ud = 0 Then
            at = ps * M2 * M3
        Else
            at = ps * Math.PI * M3 * M3 / 4.0#
        End If
        np = CInt(Fix(at / bar_at(dati(12))) + 1.0#)
        If np > 999 Then np = 999
        lblResm(6).Text = (100.0# * ps).ToString("##0.00")
        lblResm(7).Text = at.ToString("####0")
        lblResm(8).Text = np & sps
    End Sub
    ''' <summary>
    ''' Shows the shear capacity from GetQa for 2, 3, 4 and 5 hoop legs at the current pitch, and
    ''' marks in red any capacity below the demand datf(44 + section).
    ''' </summary>
    Private Sub ShowQ()
        Dim Qa, Lp, M3 As Double
        Dim sps As String
        Dim B, F2 As Double
        Dim ud As Integer
        Dim Ft(1) As Double
        Dim Fh As Double
        Dim i As Integer

        ' Load case 0 has no shear check: the shear labels and lblQd are blanked and nothing is
        ' computed.
        If (load_case = 0) Then
            For i = 0 To 3
                lblHp(i).Text = ""
            Next
            For i = 0 To 3
                lblResq(i).Text = ""
            Next
            lblQd.Text = ""
            Exit Sub
        End If
        ud = Me.ud(section)
        ' ShowQ reads the two section dimensions in the opposite order to ShowM's M2 and M3.
        M3 = datf(section * 14)
        B = datf(section * 14 + 1)
        F2 = resf(42 + section)

        ' For a circular section the width and depth become the side of the square of equal area.
        ' Example: B = 500 gives sqrt(π × 250000 / 4) ≈ 443.1 for both.
        If (ud <> 0) Then
            M3 = Math.Sqrt(Math.PI * B * B / 4.0#)
            B = M3
        End If
        Ft(0) = ConcreteFs(datf(28), dati(14))
        Ft(1) = 1.5 * Ft(0)
        If (dati(20) > 0) Then
            Fh = hi_bar(3)
        Else
            Fh = bar_si(8)
        End If
        For i = 0 To 3
            lblResq(i).Text = ""
            lblResq(i).ForeColor = Color.Black
        Next
        lblQd.Text = datf(44 + section).ToString("####0")

        Dim jud As Integer
        Dim pw, Qr, ps As Double
        ' ps is the area of one hoop leg; the high-strength case takes it from hi_bar(1) × 100 and
        ' adds no size suffix to the hoop text.
        If (dati(20) > 0) Then
            ps = 100.0# * hi_bar(1)
            sps = ""
        Else
            ps = bar_at(dati(13))
            sps = "-" & bar_d_c(dati(13))
        End If
        ' Qa starts at 2 legs and rises by one per pass. pw = legs × leg area / (M3 × pitch); for
        ' example 2 × 71 / (400 × 100) = 0.00355, which passes the 0.00199 threshold.
        Lp = pitch
        Qa = 2.0#
        For i = 0 To 3
            lblHp(i).Text = CStr(i + 2) & sps
            pw = Qa * ps / (M3 * Lp)
            ' jud is 1 only when the entry dati(i*6 + 3) equals 3, and it is passed to GetQa.
            If (dati(i * 6 + 3) = 3) Then
                jud = 1
            Else
                jud = 0
            End If
            ' At or below the threshold no capacity is computed and a dash is shown instead.
            If (pw > 0.00199) Then
                Qr = GetQa(M3, B, F2, Ft(1), Fh, pw, 1.0#, jud)
                If datf(44 + section) > Qr Then
                    lblResq(i).ForeColor = Color.Red
                End If
                lblResq(i).Text = Qr.ToString("####0")
            Else
                lblResq(i).Text = "-   "
            End If
            Qa += 1
        Next
    End Sub
    ''' <summary>
    ''' Draws the rectangular-section chart in a 270 by 300 pixel box whose bottom-left corner is at
    ''' (40, 320): gridlines, one curve per steel ratio, and the design point.
    ''' </summary>
    Private Sub ShowGraph_0(ByRef g As Graphics)
        Dim B, Nu, Nb, Nd, D, dload, Nx, u1 As Double
        Dim un1 As Single
        Dim Mus As Double
        Dim ilim As Integer
        Dim Muh As Double
        Dim i, xn1, reg, col As Integer
        Dim Sao, En, sain, S1 As Double
        Dim ustr As String
        Dim flh As New Font("MS UI Gothic", 9)
        Dim sp As Double
        Dim up As Single
        Dim u, Mb, Nc, Nt As Double
        Dim N2(10), N(10) As Single
        Dim un, m As Single
        Dim x0, ix, ix1, ixm As Integer
        Dim l As Single
        Dim xn As Integer
        Dim dm As Single
        Dim xv(30) As Integer
        Dim y0, iy, iy1 As Integer
        Dim a, Dbx As Single
        Dim yn As Integer
        Dim dy As Single
        Dim yv(30) As Integer

        ' The font is created only to read its height and is disposed at once; dm is half of that
        ' height and offsets label text.
        En = GetN(datf(28))
        dy = flh.Height / pic_scale
        flh.Dispose()
        dm = dy / 2.0#
        B = datf(section * 14)
        D = datf(section * 14 + 1)
        u1 = resf(42 + section)
        ' reg follows the same rule as jud in ShowM, picking the stress values Mus and Muh and the
        ' axis layout.
        If (dati(19) = 1) Then
            reg = 1
        Else
            reg = load_case
        End If
        If (reg = 0) Then
            Mus = datf(28) / 3.0#
        Else
            Mus = 2.0# * datf(28) / 3.0#
        End If
        Muh = bar_ft(kei_mat(dati(12)), reg)
        If (dati(12) >= 6 And reg = 0) Then Muh = bar_si(6)
        If load_case = 0 Then
            Sao = datf(section * 14 + 5)
            sain = datf(3)
            S1 = sain
        Else
            Sao = resf(section * 16 + 2)
            sain = resf(section * 16)
            S1 = resf(section * 16 + 1)
        End If
        ' N2 drives the moment ticks and N the axial ticks, both in steps of 1, 2 and 5; each copy
        ' may be rescaled on its own.
        N2(0) = 1.0!
        N2(1) = 2.0!
        N2(2) = 5.0!
        N2(3) = 10.0!
        N2(4) = 20.0!
        N2(5) = 50.0!
        N2(6) = 100.0!
        N2(7) = 200.0!
        N2(8) = 500.0!
        N2(9) = 1000.0!
        For i = 0 To 9
            N(i) = N2(i)
        Next i
        x0 = 40
        y0 = 320
        dload = reg + 1.0#
        ' m is axial units per pixel. With reg 1 the range from Dbx = -0.00001·BD·Mus up to a =
        ' 0.00009·BD·Mus still totals 0.0001·BD·Mus, which is 300 × m and fills the 300-pixel
        ' height.
        m = 0.0001! * B * D * Mus / 300.0#
        If (reg = 0) Then
            Dbx = 0
            a = 0.0001! * B * D * Mus
        Else
            Dbx = -0.00001! * B * D * Mus
            a = 0.00009! * B * D * Mus
        End If

        ' l is the largest moment on the axis, and un is moment per pixel across the 270-pixel
        ' width.
        l = 0.0000003! * B * D * D * Mus
        un = l / 270.0#
        xv(0) = 0
        yv(0) = 0
        xn = 0
        yn = 0
        ' Nothing is drawn when even the largest table step would put gridlines less than 20
        ' pixels apart.
        If (20.0# * un > N2(9) Or 20.0# * m > 10.0# * N(9)) Then
            Exit Sub
        End If
        Nbox(g, x0, y0 - 300, x0 + 270, y0, 0)
        ' The tables top out at 1000, so large scales multiply the first seven entries by powers
        ' of 100 until 20 × un fits below the scaled N2(6).
        If (20.0# * un > N2(6)) Then
            up = 1
            Do While (True)
                up = up * 100.0#
                If (20.0# * un < up * N2(6)) Then
                    For i = 0 To 6
                        N2(i) = N2(i) * up
                    Next
                    Exit Do
                End If
            Loop
        End If
        ' The tick step is the first entry above 20 pixels' worth of moment. Example: un = 3 gives
        ' 60, so the step is 100 and lines fall about 33 pixels apart.
        For i = 0 To 9
            If (20.0# * un < N2(i)) Then Exit For
        Next i
        xn1 = 0
        up = 0
        ' Each vertical gridline's pixel is stored in xv so DrawMd can avoid drawing over it; xn
        ' counts them.
        While (up < 30000.0#)
            up = up + N2(i)
            xn1 = CInt(up)
            If (xn1 > CInt(l)) Then Exit While
            ix = ConvX(x0, un, up)
            Nline(g, ix, y0, ix, y0 - 300, 0, 0, 1)
            If (xn1 < 30000) Then
                ustr = CStr(xn1)
                Nprint(g, ix - 2 * dm, y0 + 2, ustr, 0, 0)
            End If
            xn = xn + 1
            xv(xn) = ix
        End While
        If (20.0# * m > N(6)) Then
            up = 1
            Do While (True)
                up = up * 100.0#
                If (20.0# * un < up * N(6)) Then
                    For i = 0 To 6
                        N(i) = N(i) * up
                    Next
                    Exit Do
                End If
            Loop
        End If
        For i = 0 To 9
            If (20.0# * m < 10.0# * N(i)) Then Exit For
        Next i
        ' With reg 1 the axis extends below zero, so gridlines are stepped downward from 0 until
        ' they pass Dbx.
        If (reg = 1) Then
            xn1 = 0
            Do While (True)
                xn1 = CInt(xn1 - 10.0# * N(i))
                un1 = xn1
                If (xn1 < Int(Dbx)) Then Exit Do
                iy = ConvY(y0, Dbx, m, un1)
                Nline(g, x0, iy, x0 + 270, iy, 0, 0, 1)
                If (xn1 > -10000) Then
                    If xn1 > -1000 Then
                        up = xn1
                        ustr = (10.0# * up).ToString("####0")
                        If (xn1 = 0) Then ustr = "0"
                    Else
                        ustr = xn1.ToString("######")
                    End If
                    Nprint(g, x0 - (Len(ustr) + 0.5) * dm, iy - dy / 2.0#, ustr, 0, 0)
                End If
            Loop
        End If
        ' Positive axial gridlines run up to a; their pixels go into yv and yn counts them, for
        ' DrawMd.
        xn1 = 0
        up = 0
        While (True)
            If (xn1 > Int(a)) Then Exit While
            un1 = xn1
            iy = ConvY(y0, Dbx, m, un1)
            Nline(g, x0, iy, x0 + 270, iy, 0, 0, 1)
            If (xn1 < 30000 And (iy - 4 > y0 - 300)) Then
                If (xn1 < 10000) Then
                    ustr = (10.0# * un1).ToString("#####")
                    If xn1 = 0 Then ustr = "0"
                Else
                    ustr = Format(xn1, "######")
                End If
                Nprint(g, x0 - (Len(ustr) + 0.5) * dm, iy - dy / 2.0#, ustr, 0, 0)
            End If
            up = up + 10.0# * N(i)
            If (up > 30000.0#) Then Exit While
            xn1 = CInt(up)
            yn = yn + 1
            yv(yn) = iy
        End While
        Nprint(g, x0 + 130, y0 - 20, "M(kN.m)", 0, 0)
        Nprint(g, x0 - 5 * dm, 0, "N(kN)", 0, 0)

        ' ixm, the right-edge pixel, is taken before the limits are multiplied by ten, and the
        ' curve code below compares against the multiplied limits.
        ixm = ConvX(x0, un, l)
        l = l * 10.0#
        Dbx = Dbx * 10.0#
        a = a * 10.0#
        m = m * 10.0#

        ' sp runs 0, 0.0025, …, 0.02, nine curves, and the loop stops once it reaches 0.0225. Odd
        ' passes use colour 0 and carry a ratio label; even passes use colour 2.
        sp = 0.0#
        i = 0
        Do While (True)
            u = 0.0#
            i = i + 1
            If i Mod 2 = 1 Then
                col = 0
            Else
                col = 2
            End If

            ' The limits Nu, Nb, Nc and Nt read below are those left by SetNa_0 for this sp.
            SetNa_0(B, D, u1, Mus, Muh, sp, En, Nu, Nb, Nd, Nc, Nt)
            Nx = Nb
            Mb = GetMa_0(B, D, u1, Mus, Muh, sp, En, Nx, Nu, Nb, Nd)
            ' The curve starts on the left edge at Nt when Nt lies above the lower limit;
            ' otherwise it starts on the bottom edge at the moment for Dbx.
            If (Nt > Dbx) Then
                Nx = Nt
                ix = x0
                iy = ConvY(y0, Dbx, m, CSng(Nt))
            Else
                Nx = Dbx
                u = GetMa_0(B, D, u1, Mus, Muh, sp, En, Nx, Nu, Nb, Nd)
                ix = ConvX(x0, un, CSng(u))
                iy = y0
            End If
            ' A straight segment leads to the point (Mb, Nb) when it lies inside the box.
            ' Otherwise, if the bottom moment lies beyond the right edge, Nx is raised one pixel
            ' at a time until the moment fits, and the curve starts on that edge.
            If (Nb > Dbx And Mb < l) Then
                ix1 = ConvX(x0, un, CSng(Mb))
                iy1 = ConvY(y0, Dbx, m, CSng(Nb))
                Nline(g, ix, iy, ix1, iy1, 2, col, 1)
                ix = ix1
                iy = iy1
                Nx = Nb
            ElseIf u > l Then
                Nx = Dbx
                Do While (True)
                    Nx = Nx + m
                    u = GetMa_0(B, D, u1, Mus, Muh, sp, En, Nx, Nu, Nb, Nd)
                    If (u < l) Then Exit Do
                Loop
                ix = ConvX(x0, un, l)
                iy = ConvY(y0, Dbx, m, CSng(Nx))
            End If

            ' Nx climbs ten pixels per step. The first step past Nu or a is clamped and drawn, and
            ' ilim reaching 2 ends the loop, so the clamped point is drawn once.
            ilim = 0
            Do While (True)
                Nx = Nx + 10.0# * m
                If (Nx > Nu) Then
                    Nx = Nu
                    ilim = ilim + 1
                ElseIf (Nx > a) Then
                    Nx = a
                    ilim = ilim + 1
                End If
                If (ilim > 1) Then Exit Do
                u = GetMa_0(B, D, u1, Mus, Muh, sp, En, Nx, Nu, Nb, Nd)
                ix1 = ConvX(x0, un, CSng(u))
                iy1 = ConvY(y0, Dbx, m, CSng(Nx))
                ' Segments beyond ixm are dropped, and a segment crossing it is cut at the edge by
                ' linear interpolation of y.
                If (ix <= ixm And ix1 <= ixm) Then
                    Nline(g, ix, iy, ix1, iy1, 2, col, 1)
                ElseIf (ix < ixm And ix1 > ixm) Then
                    Nline(g, ix, iy, ixm, iy + (iy1 - iy) * (ixm - ix) / (ix1 - ix), 2, col, 1)
                End If
                ix = ix1
                iy = iy1
            Loop
            ' A curve that stopped at Nu below the top is closed: to (0, Nc) when Nc is less than
            ' a + 0.1, otherwise to the moment at a.
            If (Nx < a) Then
                If i Mod 2 = 1 Then
                    ustr = (100.0# * sp).ToString("##0.00")
                    Nprint(g, ix, iy, ustr, 0, 0)
                End If
                If (Nc - a < 0.1) Then
                    Nx = Nc
                    u = 0.0#
                Else
                    u = GetMa_0(B, D, u1, Mus, Muh, sp, En, a, Nu, Nb, Nd)
                    Nx = a
                End If
                ix1 = ConvX(x0, un, CSng(u))
                iy1 = ConvY(y0, Dbx, m, CSng(Nx))
                Nline(g, ix, iy, ix1, iy1, 2, 0, 1)
            End If

            sp = sp + 0.0025
            If (sp > 0.021) Then Exit Do
        Loop
        ' Marks the design point (Sao, sain). In load case 1 a second mark for S1 is drawn when it
        ' differs from sain by more than 0.001.
        DrawMd(g, un, m, CSng(dload), x0, y0, l, a, Dbx, xn, yn, xv, yv, CSng(sain), CSng(Sao), 12)
        If load_case = 1 And Math.Abs(sain - S1) > 0.001 Then
            DrawMd(g, un, m, CSng(dload), x0, y0, l, a, Dbx, xn, yn, xv, yv, CSng(S1), CSng(Sao), 12)
        End If
    End Sub

    ''' <summary>
    ''' Draws the same chart as ShowGraph_0 for a circular section of diameter D, with R = D/2. It
    ''' uses the integer step table N without rescaling and its own sp range.
    ''' </summary>
    Private Sub ShowGraph_1(ByRef g As Graphics)
        Dim Nu, Nb, Nd, D, dload, Nx, u1 As Double
        Dim un As Single
        Dim Mds As Double
        Dim ilim As Integer
        Dim Muh As Double
        Dim i, xn1, reg, col As Integer
        Dim Sao, En, sain, S1 As Double
        Dim ustr As String
        Dim sp As Double
        Dim flh As New Font("Tahoma", 8)
        Dim u, Mb, Nc, Nt, R, Nq As Double
        Dim N(10) As Integer
        Dim untn, dn As Single
        Dim x0, ix, ix1, ixm As Integer
        Dim unt As Single
        Dim xn As Integer
        Dim dm As Single
        Dim xv(30) As Integer
        Dim y0, iy, iy1 As Integer
        Dim up, Dbx As Single
        Dim yn As Integer
        Dim dy As Single
        Dim yv(30) As Integer

        En = GetN(datf(28))
        dy = flh.Height / pic_scale
        flh.Dispose()
        dm = dy / 2.0#
        D = datf(section * 14 + 1)
        u1 = resf(42 + section)
        If (dati(19) = 1) Then
            reg = 1
        Else
            reg = load_case
        End If
        If (reg = 0) Then
            Mds = datf(28) / 3.0#
        Else
            Mds = 2.0# * datf(28) / 3.0#
        End If
        Muh = bar_ft(kei_mat(dati(12)), reg)
        If (dati(12) >= 6 And reg = 0) Then Muh = bar_si(6)
        If load_case = 0 Then
            Sao = datf(section * 14 + 5)
            sain = datf(3)
            S1 = sain
        Else
            Sao = resf(section * 16 + 2)
            sain = resf(section * 16)
            S1 = resf(section * 16 + 1)
        End If
        N(0) = 1
        N(1) = 2
        N(2) = 5
        N(3) = 10
        N(4) = 20
        N(5) = 50
        N(6) = 100
        N(7) = 200
        N(8) = 500
        N(9) = 1000
        x0 = 40
        y0 = 320
        dload = reg + 1.0#
        R = D / 2.0#
        ' 0.00031415926 × R² equals 0.0001 × π R², the circle-area form of the rectangular
        ' 0.0001·BD; dn is axial units per pixel over 300 pixels.
        dn = 0.00031415926! * R * R * Mds / 300.0#
        If (load_case = 0) Then
            Dbx = 0
            up = 0.00031415926! * R * R * Mds
        Else
            Dbx = -0.000031415926! * R * R * Mds
            up = 0.00028274333! * R * R * Mds
        End If

        ' unt is the largest moment on the axis and untn is moment per pixel across 270 pixels.
        unt = 0.000000175! * D * D * D * Mds
        untn = unt / 270.0#
        xv(0) = 0
        yv(0) = 0
        xn = 0
        yn = 0
        ' Since N is never rescaled, this exit also stops drawing whenever the moment step would
        ' need more than 1000.
        If (20.0# * untn > N(9) Or 20.0# * dn > 10.0# * N(9)) Then
            Exit Sub
        End If
        Nbox(g, x0, y0 - 300, x0 + 270, y0, 0)
        ' The moment tick step is the first N entry above 20 pixels' worth of moment.
        For i = 0 To 9
            If (20.0# * untn < N(i)) Then Exit For
        Next i
        xn1 = 0
        Do While (True)
            xn1 = xn1 + N(i)
            un = xn1
            If (un > unt) Then Exit Do
            ix = ConvX(x0, untn, un)
            Nline(g, ix, y0, ix, y0 - 300, 0, 0, 1)
            ustr = un.ToString("####0")
            Nprint(g, ix - 2 * dm, y0 + 2, ustr, 0, 0)
            xn = xn + 1
            xv(xn) = ix
        Loop
        For i = 0 To 9
            If (20.0# * dn < 10.0# * N(i)) Then Exit For
        Next i
        ' The negative gridlines here depend on reg, while Dbx above was chosen by load_case.
        If (reg = 1) Then
            xn1 = 0
            Do While (True)
                xn1 = xn1 - 10 * N(i)
                un = xn1
                If (un < Dbx) Then Exit Do
                iy = ConvY(y0, Dbx, dn, un)
                Nline(g, x0, iy, x0 + 270, iy, 0, 0, 1)
                If (xn1 > -10000) Then
                    If (xn1 > -1000) Then
                        ustr = (10.0# * un).ToString("####0")
                        If xn1 = 0 Then ustr = "0"
                    Else
                        ustr = CStr(xn1)
                    End If
                    Nprint(g, x0 - (Len(ustr) + 0.5) * dm, iy - dy / 2.0#, ustr, 0, 0)
                End If
            Loop
        End If
        xn1 = 0
        Do While (True)
            un = xn1
            If (un > up) Then Exit Do
            iy = ConvY(y0, Dbx, dn, un)
            Nline(g, x0, iy, x0 + 270, iy, 0, 0, 1)
            If (xn1 < 10000) Then
                ustr = (10.0# * un).ToString("####0")
                If xn1 = 0 Then ustr = "0"
            Else
                ustr = CStr(xn1)
            End If
            Nprint(g, x0 - (Len(ustr) + 0.5) * dm, iy - dy / 2.0#, ustr, 0, 0)
            xn1 = xn1 + 10 * N(i)
            yn = yn + 1
            yv(yn) = iy
        Loop

        Nprint(g, x0 + 130, y0 - 20, "M(kN.m)", 0, 0)
        Nprint(g, x0 - 5 * dm, 0, "N(kN)", 0, 0)

        ixm = ConvX(x0, untn, unt)
        unt = unt * 10.0#
        Dbx = Dbx * 10.0#
        up = up * 10.0#
        dn = dn * 10.0#

        ' sp runs 0, 0.005, …, 0.04, nine curves, and labels show one decimal place.
        sp = 0.0#
        i = 0
        Do While True
            u = 0.0#
            i = i + 1
            If i Mod 2 = 1 Then
                col = 0
            Else
                col = 2
            End If
            SetNa_1(D, u1, Mds, Muh, sp, En, Nu, Nb, Nd, Nc, Nt, Nq)
            Nx = Nb
            Mb = GetMa_1(D, u1, Mds, Muh, sp, En, Nx, Nu, Nb, Nd, Nq)
            If Nt > Dbx Then
                Nx = Nt
                ix = x0
                iy = ConvY(y0, Dbx, dn, CSng(Nt))
            Else
                Nx = Dbx
                u = GetMa_1(D, u1, Mds, Muh, sp, En, Nx, Nu, Nb, Nd, Nq)
                ix = ConvX(x0, untn, CSng(u))
                iy = y0
            End If
            If Nb > Dbx And Mb < unt Then
                ix1 = ConvX(x0, untn, CSng(Mb))
                iy1 = ConvY(y0, Dbx, dn, CSng(Nb))
                Nline(g, ix, iy, ix1, iy1, 2, col, 1)
                ix = ix1
                iy = iy1
                Nx = Nb
            ElseIf (u > unt) Then
                Nx = Dbx
                Do While True
                    Nx = Nx + dn
                    u = GetMa_1(D, u1, Mds, Muh, sp, En, Nx, Nu, Nb, Nd, Nq)
                    If u < unt Then Exit Do
                Loop
                ix = ConvX(x0, untn, unt)
                iy = ConvY(y0, Dbx, dn, CSng(Nx))
            End If

            ilim = 0
            Do While True
                Nx = Nx + 10.0# * dn
                If (Nx > Nu) Then
                    Nx = Nu
                    ilim = ilim + 1
                ElseIf (Nx > up) Then
                    Nx = up
                    ilim = ilim + 1
                End If
                If (ilim > 1) Then Exit Do
                u = GetMa_1(D, u1, Mds, Muh, sp, En, Nx, Nu, Nb, Nd, Nq)
                ix1 = ConvX(x0, untn, CSng(u))
                iy1 = ConvY(y0, Dbx, dn, CSng(Nx))
                If (ix <= ixm And ix1 <= ixm) Then
                    Nline(g, ix, iy, ix1, iy1, 2, col, 1)
                ElseIf (ix < ixm And ix1 > ixm) Then
                    Nline(g, ix, iy, ixm, iy + (iy1 - iy) * (ixm - ix) / (ix1 - ix), 2, col, 1)
                End If
                ix = ix1
                iy = iy1
            Loop
            If (Nx < up) Then
                If i Mod 2 = 1 Then
                    ustr = Format(sp * 100.0#, "0.0")
                    Nprint(g, ix, iy, ustr, 0, 0)
                End If
                If Nc - up < 0.1 Then
                    Nx = Nc
                    u = 0.0#
                Else
                    u = GetMa_1(D, u1, Mds, Muh, sp, En, up, Nu, Nb, Nd, Nq)
                    Nx = up
                End If
                ix1 = ConvX(x0, untn, CSng(u))
                iy1 = ConvY(y0, Dbx, dn, CSng(Nx))
                Nline(g, ix, iy, ix1, iy1, 2, col, 1)
            End If

            sp = sp + 0.005
            If sp > 0.041 Then Exit Do
        Loop
        DrawMd(g, untn, dn, CSng(dload), x0, y0, unt, up, Dbx, xn, yn, xv, yv, CSng(sain), CSng(Sao), 12)
        If load_case = 1 And Math.Abs(sain - S1) > 0.001 Then
            DrawMd(g, untn, dn, CSng(dload), x0, y0, unt, up, Dbx, xn, yn, xv, yv, CSng(S1), CSng(Sao), 12)
        End If
    End Sub

    ''' <summary>
    ''' Turns a value into a pixel column: origin plus the value divided by units per pixel,
    ''' rounded. Example: 40 + 150/3 = 90.
    ''' </summary>
    Private Function ConvX(ByVal n0 As Integer, ByVal unt As Single, ByVal d As Single) As Integer
        ConvX = n0 + CInt(d / unt)
    End Function

    ''' <summary>
    ''' Pixel rows grow downward, so the offset from m0 is subtracted and m0 itself maps to n0.
    ''' Example: n0 = 320, m0 = -100, unt = 2, d = 0 gives 270.
    ''' </summary>
    Private Function ConvY(ByVal n0 As Integer, ByVal m0 As Single, ByVal unt As Single, ByVal d As Single) As Integer
        ConvY = n0 - CInt((d - m0) / unt)
    End Function

    ''' <summary>
    ''' Marks a point (md, nd) with two lines, one up from the bottom axis and one across from the
    ''' left axis.
    ''' </summary>
    Private Sub DrawMd(ByRef g As Graphics, ByVal unm As Single, ByVal unn As Single, ByVal dload As Single, ByVal x0 As Integer, ByVal y0 As Integer, ByVal xmax As Single, ByVal ymax As Single, ByVal ymin As Single, ByVal xn As Integer, ByVal yn As Integer, ByVal xv() As Integer, ByVal yv() As Integer, ByVal nd As Single, ByVal md As Single, ByVal col As Integer)
        Dim xx, yy As Integer
        Dim i As Integer

        ' A point outside the plotted range, or with a moment of 0.001 or less, gets no mark.
        If (md > 0.001 And md < xmax And nd > ymin And nd < ymax) Then
            xx = ConvX(x0, unm, md)
            ' A position that lands on a stored gridline pixel moves one pixel so the mark stays
            ' visible. The checks run in order, so the moved value is compared with later
            ' gridlines too.
            For i = 1 To xn
                If (xx = xv(i)) Then xx += 1
            Next
            yy = ConvY(y0, ymin, unn, nd)
            For i = 1 To yn
                If (yy = yv(i)) Then yy += 1
            Next
            Nline(g, xx, y0, xx, yy, col, 0, 1)
            Nline(g, x0, yy, xx, yy, col, 0, 1)
        End If
    End Sub

    ''' <summary>
    ''' dati(15) = 0 selects the rectangular chart; any other value selects the circular one.
    ''' </summary>
    Private Sub picGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        If dati(15) = 0 Then
            ShowGraph_0(e.Graphics)
        Else
            ShowGraph_1(e.Graphics)
        End If
    End Sub

    ''' <summary>
    ''' Renders the chart into a bitmap the size of picGraph on a white background, the same way
    ''' Paint draws it, and puts the bitmap on the clipboard.
    ''' </summary>
    Private Sub LinkCopy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked
        Dim img As New Bitmap(picGraph.Width, picGraph.Height)
        Dim cb_data As DataObject
        Dim g As Graphics = Graphics.FromImage(img)
        g.Clear(Color.White)
        If (dati(15) = 0) Then
            ShowGraph_0(g)
        Else
            ShowGraph_1(g)
        End If
        g.Dispose()
        cb_data = New DataObject
        ' The True argument asks the clipboard to keep the image after the program exits, so img
        ' is not disposed here.
        cb_data.SetData(img)
        Clipboard.SetDataObject(cb_data, True)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        If (radLoad0.Checked) Then
            load_case = 0
        Else
            load_case = 1
        End If
        If (radSection0.Checked) Then
            section = 0
        Else
            section = 1
        End If
        ' CInt rounds the control's value to a whole spacing.
        pitch = CInt(txtPitch.Value)
        ' Writes the chosen bar sizes back into the shared dati before ShowM and ShowQ run,
        ' because both read the sizes from there, with the high-strength flag that DoCalc derives
        ' from dati(13).
        dati(12) = cboBar1.SelectedIndex
        dati(13) = cboBar2.SelectedIndex
        ' Index 11 is the extra high-strength item that the Load handler appends to cboBar2.
        If dati(13) > 10 Then dati(20) = 1 Else dati(20) = 0
        ShowM()
        ShowQ()
        ' The clear only wipes the current screen; Refresh then raises Paint, which redraws using
        ' the new fields.
        Dim g As Graphics = picGraph.CreateGraphics
        g.Clear(Color.White)
        g.Dispose()
        picGraph.Refresh()
    End Sub
End Class
