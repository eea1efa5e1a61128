' Shows, for one chosen beam section and load case, a table of pt values and bar counts, a table
' of stirrup shear capacities, and a graph of moment against pt. Load and btnShow_Click both set
' section, load_case and the bar selections, then call ShowM and ShowQ, which fill label arrays
' row by row. ShowGraph draws the graph from the paint handler and again into a bitmap for the
' clipboard. All three routines derive sizes, allowable stresses and design forces from the shared
' dati, datf and resf arrays, so they must run with the same section and load_case values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class frmShowBar

    ''' <summary>
    ''' Designer labels are gathered into arrays in Load so ShowM and ShowQ can address them by
    ''' index; each array holds 20 cells, four per row for five rows.
    ''' </summary>
    Dim lblResm(19) As Windows.Forms.Label
    Dim lblResq(19) As Windows.Forms.Label
    ''' <summary>
    ''' lblPitch labels the five pitch rows of the shear table, and lblSt holds its four column
    ''' headings.
    ''' </summary>
    Dim lblPitch(4) As Windows.Forms.Label
    Dim lblSt(3) As Windows.Forms.Label
    ''' <summary>
    ''' Copied from dati(26) to dati(28), one entry per section. A negative entry disables that
    ''' section's button. Otherwise ud(section) offsets the resf moment index and picks which
    ''' bar-count cell receives each count.
    ''' </summary>
    Dim ud(2) As Integer

    ''' <summary>
    ''' load_case and section select the data every Show routine reads; pitch is the spacing step
    ''' between rows of the shear table.
    ''' </summary>
    Dim load_case, section, pitch As Integer

    Private Sub frmShowBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        lblResm(9) = lblResm9
        lblResm(10) = lblResm10
        lblResm(11) = lblResm11
        lblResm(12) = lblResm12
        lblResm(13) = lblResm13
        lblResm(14) = lblResm14
        lblResm(15) = lblResm15
        lblResm(16) = lblResm16
        lblResm(17) = lblResm17
        lblResm(18) = lblResm18
        lblResm(19) = lblResm19


        lblResq(0) = lblResq0
        lblResq(1) = lblResq1
        lblResq(2) = lblResq2
        lblResq(3) = lblResq3
        lblResq(4) = lblResq4
        lblResq(5) = lblResq5
        lblResq(6) = lblResq6
        lblResq(7) = lblResq7
        lblResq(8) = lblResq8
        lblResq(9) = lblResq9
        lblResq(10) = lblResq10
        lblResq(11) = lblResq11
        lblResq(12) = lblResq12
        lblResq(13) = lblResq13
        lblResq(14) = lblResq14
        lblResq(15) = lblResq15
        lblResq(16) = lblResq16
        lblResq(17) = lblResq17
        lblResq(18) = lblResq18
        lblResq(19) = lblResq19

        lblPitch(0) = lblPitch0
        lblPitch(1) = lblPitch1
        lblPitch(2) = lblPitch2
        lblPitch(3) = lblPitch3
        lblPitch(4) = lblPitch4

        lblSt(0) = lblSt0
        lblSt(1) = lblSt1
        lblSt(2) = lblSt2
        lblSt(3) = lblSt3

        For i = 0 To 19
            lblResm(i).Text = ""
            lblResq(i).Text = ""
        Next

        For i = 0 To 4
            lblPitch(i).Text = ""
        Next

        For i = 0 To 3
            lblSt(i).Text = ""
        Next

        For i = 0 To 2
            ud(i) = dati(26 + i)
        Next

        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next
        ' Index 11 is only valid for cboBar2 when this extra item exists; btnShow_Click maps that
        ' index back to dati(29).
        If dati(29) = 1 Then
            cboBar2.Items.Add("高強度")
        End If

        cboBar1.SelectedIndex = dati(18)
        cboBar2.SelectedIndex = dati(19)

        '断面位置
        pitch = 50
        section = 0
        radSection0.Checked = True

        ' Sections whose ud entry is negative cannot be chosen.
        If ud(1) < 0 Then radSection1.Enabled = False

        If ud(2) < 0 Then radSection2.Enabled = False

        ' When opt(7) is 1, only load case 0 is offered.
        If opt(7) = 1 Then
            load_case = 0
            radLoad0.Checked = True
            radLoad1.Enabled = False
        Else
            load_case = 1
            radLoad1.Checked = True
        End If

        ShowM()
        ShowQ()

        ' ShowGraph divides the font height by this value to size its text offsets.
        RCS8.pic_scale = 0.765

    End Sub

    ''' <summary>
    ''' Fills the moment table. For b from 0.2 to 1.0 in steps of 0.2, GetPt is asked for pt under
    ''' the design moment, and row j receives four cells: pt as a percentage, the area pt·bw·(dt−d),
    ''' and bar counts for that area and for b times it. ng is 1 whenever dati(24) is 1 and
    ''' otherwise follows load_case; it selects one third or two thirds of datf(30) and the ft
    ''' column.
    ''' </summary>
    Private Sub ShowM()

        Dim i, j, ns, ng As Integer
        Dim b As Double
        Dim at_s As String
        Dim sa As Double

        Dim bw As Double = datf(10 * section)
        Dim dt As Double = datf(10 * section + 1)
        Dim ft As Double
        Dim d As Double = resf(67 + section)
        Dim dc As Double = d
        Dim z, ma, pt, sigma_t As Double
        Dim km As Integer

        If dati(24) = 1 Then
            ng = 1
        Else
            ng = load_case
        End If

        If ng = 0 Then
            z = datf(30) / 3.0#
        Else
            z = datf(30) * 2 / 3.0#
        End If

        ft = bar_ft(kei_mat(dati(18)), ng)
        ' Bar indices 6 and above use bar_si(6) instead when ng is 0.
        If (dati(18) >= 6 And ng = 0) Then
            ft = bar_si(6)
        End If

        ' Load case 0 uses the magnitude of the stored moment; otherwise the resf value at offset
        ' ud(section) within the section's 21-entry block is used.
        If load_case = 0 Then
            ma = System.Math.Abs(datf(section * 10 + 3))
        Else
            ma = resf(section * 21 + ud(section))
        End If

        For i = 0 To 19
            lblResm(i).Text = ""
            lblResm(i).ForeColor = Color.Black
        Next

        lblMd.Text = ma.ToString("####0")
        at_s = "-" & bar_d_c(dati(18))

        b = 0
        For j = 1 To 5
            b = b + 0.2
            ns = 4 * (j - 1)
            km = GetPt(ma, bw, dt, d, dc, z, ft, GetN(datf(30)), b, pt)
            ' A zero return from GetPt means no pt was found, and it is shown as a red "> 2.0".
            If km = 0 Then
                lblResm(ns).ForeColor = Color.Red
                lblResm(ns).Text = "> 2.0"
            Else
                lblResm(ns).Text = Format(100.0# * pt, "#0.00")
                sigma_t = pt * bw * (dt - d)
                sa = b * sigma_t

                lblResm(ns + 1).Text = Format(sigma_t, "#####0")

                ' Counts are truncated and then raised by one, so an exact multiple still gets an
                ' extra bar: an area of 774 over a bar area of 387 gives 3. The cap of 99 keeps
                ' the count to two digits.
                Dim ns1 As Integer = System.Math.Truncate(sigma_t / bar_at(dati(18))) + 1.0#
                Dim ns2 As Integer = System.Math.Truncate(sa / bar_at(dati(18))) + 1.0#

                If (ns1 > 99) Then
                    ns1 = 99
                End If
                If (ns2 > 99) Then
                    ns2 = 99
                End If

                ' With ud(section) 0, the count for sigma_t goes to the third cell and the
                ' b-scaled count to the fourth; with 1 they swap, since (1+1) Mod 2 is 0.
                lblResm(ns + 2 + ud(section)).Text = ns1 & at_s
                lblResm(ns + 2 + (ud(section) + 1) Mod 2).Text = ns2 & at_s

            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the shear table: five rows of stirrup pitch starting at 100 and growing by pitch,
    ''' against four columns of 2 to 5 legs. Each cell shows the GetQa capacity for the resulting
    ''' web ratio and turns red when Qd exceeds it.
    ''' </summary>
    Private Sub ShowQ()
        Dim bw, dt, d, fs, ft, sigma_t, Qd As Double
        Dim dc As Double = d
        Dim At As Double
        Dim at_s As String
        Dim j, i, k, st, pitch_s As Integer
        Dim ss, ng As Integer
        Dim Qa, n As Double

        bw = datf(section * 10)
        dt = datf(section * 10 + 1)
        d = resf(67 + section)
        dc = d

        If dati(24) = 1 Then
            ng = 1
        Else
            ng = load_case
        End If

        fs = RCS8.ConcreteFs(datf(30), 0)

        ' fs is raised by half when ng is 1.
        If ng = 1 Then
            fs = 1.5 * fs
        End If

        ' High-strength stirrups take ft from hi_bar by ng. Otherwise ng 0 uses bar_si(7), and ng
        ' 1 uses the table value for the dati(19) bar.
        If dati(29) = 1 Then
            ft = hi_bar(2 + ng)
        Else
            If ng = 0 Then
                ft = bar_si(7)
            Else
                ft = bar_ft(kei_mat(dati(19)), 1)
            End If
        End If

        If load_case = 0 Then
            Qd = datf(section * 10 + 5)
        Else
            Qd = resf(section * 21 + 19)
            ' A load-case-1 shear below 0.001 is treated as absent and rebuilt from
            ' datf(section*10+5) plus datf(32)·datf(6).
            If Qd < 0.001 Then
                Qd = datf(section * 10 + 5) + datf(32) * datf(6)
            End If
        End If

        ' Offset 14 or 15 in the section's resf block, chosen by load_case.
        sigma_t = resf(section * 21 + 14 + load_case)

        For i = 0 To 19
            lblResq(i).Text = ""
            lblResq(i).ForeColor = Color.Black
        Next

        lblQd.Text = Qd.ToString("####0")

        ' High-strength stirrups use 100·hi_bar(1) as the area and show no bar name in the column
        ' headings.
        If dati(29) > 0 Then
            At = 100.0# * hi_bar(1)
            at_s = ""
        Else
            At = bar_at(dati(19))
            at_s = "-" & bar_d_c(dati(19))
        End If


        st = 100
        pitch_s = 100
        j = 0
        ' ss is 1 only when opt(0) is 4 and is passed as GetQa's last argument.
        If opt(0) = 4 Then
            ss = 1
        Else
            ss = 0
        End If

        For i = 0 To 4
            If st > 999 Then Exit For

            ' st and pitch_s advance together, so each row label matches the pitch used in pt.
            lblPitch(i).Text = "@" & st

            n = 1

            For k = 0 To 3
                n = n + 1
                ' Example: n 2, At 100, bw 400 and pitch_s 250 give 200/100000 = 0.002, just above
                ' 0.00199, so Qa is computed; anything below the threshold shows a dash.
                Dim pt As Double = n * At / (bw * pitch_s)
                If pt > 0.00199 Then
                    Qa = GetQa(bw, dt, d, fs, ft, sigma_t, pt, ng, 0, ss)
                    If Qd > Qa Then lblResq(j).ForeColor = Color.Red
                    lblResq(j).Text = Qa.ToString("####0")
                Else
                    lblResq(j).Text = "-  "
                End If

                ' Column headings depend only on k, so they are written on the first row only.
                If i = 0 Then
                    lblSt(k).Text = Format(2 + k, "#") & at_s
                End If
                j = j + 1
            Next

            st = st + pitch
            pitch_s = pitch_s + pitch
        Next

    End Sub

    ''' <summary>
    ''' Plots moment curves inside a 270 by 300 pixel box whose bottom-left corner is (40, 320). pt
    ''' runs from 0.2 to 2.0 percent at 15 pixels per 0.1 percent, with one curve for each r from
    ''' 0.2 to 1.0, followed by a line at Ma. ft, ft_c, ng and Ma are derived as in ShowM, so the
    ''' graph matches the table.
    ''' </summary>
    Private Sub ShowGraph(ByRef g As System.Drawing.Graphics)

        Dim tick(5) As Single
        Dim r As Double
        Dim ft, n As Double
        Dim bw As Double = datf(section * 10)
        Dim dta As Double = datf(section * 10 + 1)
        Dim d, dc As Double
        Dim p1, sa, Ma As Double
        Dim gm, ft_c, utm As Double
        Dim d1, d2, scale, x0, y0, y_pitch As Single
        Dim i, j, k, l, ng As Integer
        Dim ns As String
        Dim fnt As New System.Drawing.Font("Tahoma", 8)

        d = resf(67 + section)
        dc = d
        If dati(24) = 1 Then
            ng = 1
        Else
            ng = load_case
        End If

        If ng = 0 Then
            ft_c = datf(30) / 3.0#
        Else
            ft_c = datf(30) * 2 / 3.0#
        End If

        ft = bar_ft(kei_mat(dati(18)), ng)
        If (dati(18) >= 6 And ng = 0) Then
            ft = bar_si(6)
        End If

        If load_case = 0 Then
            Ma = System.Math.Abs(datf(section * 10 + 3))
        Else
            Ma = resf(section * 21 + ud(section))
        End If

        tick(0) = 2
        tick(1) = 5
        tick(2) = 10
        tick(3) = 20
        tick(4) = 50
        tick(5) = 100

        i = 1
        k = 0
        Dim x As Single = 40
        Dim y As Single = 320
        scale = fnt.Height / RCS8.pic_scale
        y_pitch = scale / 2.0#
        n = ng + 1.0#
        ' utm sets the vertical scale: a value v is drawn 10·v/utm pixels above the base, which
        ' both the gridline labels (0.1·j at j/utm) and the Ma line follow.
        utm = bw * (dta - d) * (dta - d) * 0.0000001 * n

        '横軸
        RCS8.Nbox(g, x, y - 300, x + 270, y, 0)

        r = 0
        x0 = 0
        For k = 0 To 9
            r = r + 0.2
            If k > 0 And k < 9 Then
                RCS8.Nline(g, x + x0, y, x + x0, y - 300, 0, 0, 1)
            End If
            RCS8.Nprint(g, x + x0 - y_pitch / 2.0#, y + 2, r.ToString("#0.0"), 0, 0)
            x0 = x0 + 30
        Next

        ' If 20 pixels span more than the largest tick, all ticks are multiplied by 100, then
        ' 10000 and so on, until the largest tick exceeds that span.
        If 20.0# * utm > tick(5) Then
            r = 1
            Do Until i = 0
                r = r * 100
                If 20.0# * utm < r * tick(5) Then
                    For k = 0 To 5
                        tick(k) = tick(k) * r
                    Next
                    Exit Do
                End If
            Loop
        End If

        k = 0
        ' The step is the first tick wider than 20 pixels. With utm 0.3, 20·utm is 6, so the step
        ' is 10, gridlines sit 33.3 pixels apart, and they are labelled 1, 2, 3.
        For k = 0 To 5
            If 20.0# * utm < tick(k) Then Exit For
        Next

        RCS8.Nprint(g, x - 2 * y_pitch, y - scale / 2.0#, "0", 0, 0)

        y0 = 0
        j = 0
        ' i stays 1, so this loop ends only through Exit Do, once a gridline would rise above the
        ' box.
        Do Until i = 0
            j = j + tick(k)
            y0 = j / utm
            If y0 > 300 Then Exit Do
            RCS8.Nline(g, x, y - y0, x + 270, y - y0, 0, 0, 1)
            If j < 10000 Then
                ns = (0.1 * j).ToString("###0")
                RCS8.Nprint(g, x - y_pitch * (Len(ns) + 1), y - y0 - scale / 2.0#, ns, 0, 0)
            End If
        Loop

        RCS8.Nprint(g, x + 130, y - 20, "pt (%)", 0, 0)
        RCS8.Nprint(g, x - 5 * y_pitch, 0, "M (kN･m)", 0, 0)

        r = 0
        For k = 1 To 5
            r = r + 0.2
            p1 = 0.1
            For l = 1 To 19
                p1 = p1 + 0.1
                ' The gm left after GetMa sets the point's height; pt is passed as a fraction.
                sa = GetMa(bw, datf(section * 10 + 1), d, dc, 0.01 * p1, r, ft_c, ft, GetN(datf(30)), gm)
                d1 = x + 15 * (l - 1)
                d2 = y - gm * 100.0# / (n)
                ' A curve stops at its first point above the box, and its label is then clamped to
                ' the top edge.
                If d2 < y - 300 Then Exit For
                ' The first point of each curve only sets the start, so a curve is not joined to
                ' the end of the previous one.
                If l > 1 Then RCS8.Nline(g, x0, y0, d1, d2, 2, 0, 1)
                x0 = d1
                y0 = d2
            Next
            ns = r.ToString("#0.0")
            If y0 - 4 >= y - 300 Then
                RCS8.Nprint(g, x0 + 2, y0 - 4, ns, 0, 0)
            Else
                RCS8.Nprint(g, x0 + 2, y - 300, ns, 0, 0)
            End If
        Next

        ' The design-moment line is drawn only for a positive Ma whose height, 10·Ma/utm, stays
        ' under 300 pixels.
        If Ma > 0.001 And Ma < utm * 30.0# Then
            y0 = 10.0# * Ma / utm
            RCS8.Nline(g, x, y - y0, x + 270, y - y0, 12, 0, 1)
        End If

        fnt.Dispose()

    End Sub

    Private Sub picGraph_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picGraph.Paint
        ShowGraph(e.Graphics)
    End Sub

    ''' <summary>
    ''' Renders the same graph onto a white bitmap of picGraph's size and places it on the
    ''' clipboard, where it is kept after the program exits.
    ''' </summary>
    Private Sub LinkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCopy.LinkClicked

        Dim bmp As New Bitmap(picGraph.Width, picGraph.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(Color.White)
        ShowGraph(g)
        g.Dispose()
        Dim d As IDataObject = New DataObject()
        d.SetData(bmp)
        Clipboard.SetDataObject(d, True)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim g As Graphics
        If radLoad0.Checked = True Then
            load_case = 0
        Else
            load_case = 1
        End If

        ' Anything other than sections 0 and 1 falls through to section 2.
        If radSection0.Checked = True Then
            section = 0
        ElseIf radSection1.Checked = True Then
            section = 1
        Else
            section = 2
        End If

        ' ShowM and ShowQ read bar sizes from dati(18) and dati(19), so the selections are stored
        ' there before they run, with the high-strength flag that DoCalc derives from dati(19).
        dati(18) = cboBar1.SelectedIndex
        dati(19) = cboBar2.SelectedIndex
        If dati(19) > 10 Then dati(29) = 1 Else dati(29) = 0

        ShowM()
        ShowQ()

        ' Clearing and then calling Refresh makes picGraph repaint, so ShowGraph redraws with the
        ' new section, load case and bar.
        g = picGraph.CreateGraphics()
        g.Clear(Color.White)
        g.Dispose()
        picGraph.Refresh()
    End Sub
End Class
