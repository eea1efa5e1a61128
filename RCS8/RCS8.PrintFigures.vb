' Draws beam load diagrams onto a GDI+ Graphics for printing and builds the short text labels used
' in printed output. PrintLoadShape picks a figure from the load type, scales it to the span in
' parf(0) and draws it through PrintArrow, PrintGuide and PrintW, which in turn call Print_0 and
' PrintLine. CybebexVal and PrintW read pr_cybebex_form, so one switch decides whether labels show
' letters or numbers. PrintLoadShape also reads the module's font names, font sizes and character
' metrics. The module also keeps a recent-file list in the current user's registry and turns
' rgb_1..rgb_3 into a background colour.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft
Imports System.IO
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms

Partial Module RCS8
    ''' <summary>
    ''' Red, green and blue parts read by GetBackColor; as Integer fields they start at 0 (black)
    ''' until something assigns them.
    ''' </summary>
    Public rgb_1, rgb_2, rgb_3 As Integer
    ''' <summary>
    ''' Registry path under HKEY_CURRENT_USER where PutRecentFile keeps values File1 to File15.
    ''' </summary>
    Public Const KEY_FILES = "Software\Structure\RCS8\RecentFiles"
    ''' <summary>
    ''' parf(0) is the span that every other length in parf is divided by, so the figure keeps its
    ''' proportions at any drawing length l. (x, y) is the left end of the baseline. GDI+ y grows
    ''' downward, so load heights are drawn at y minus a value.
    ''' </summary>
    Sub PrintLoadShape(ByRef g As Graphics, ByVal nLoad As Integer, ByVal parf() As Double, ByVal l As Single, ByVal x As Single, Optional ByVal y As Single = 70)
        ' The font is disposed at End Using, after the last Print_0 call at the bottom of the
        ' method.
        Using fnt As New Font(pr_font_name, pr_font_size2)
        Dim xs, xs1, xe, ys, ye, chrxg, chryg As Single
        Dim buf As String
        Dim i, j As Integer
        ' Character width and height are scaled from the base font size to the smaller diagram
        ' font. Example: chrx 8, sizes 10 and 8 give chrxg 6.4.
        chrxg = chrx * pr_font_size2 / pr_font_size1
        chryg = chry * pr_font_size2 / pr_font_size1
        ' xe becomes the largest load ordinate, in span units, for each load type. Types not
        ' listed get 0, which leaves l unchanged below.
        Select Case nLoad
            Case 5, 13, 15, 17, 20
                xe = parf(1)
            Case 6
                If parf(1) > parf(2) Then
                    xe = parf(1)
                Else
                    xe = parf(2)
                End If
            Case 7, 12
                If parf(3) > parf(4) Then
                    xe = parf(3)
                Else
                    xe = parf(4)
                End If
            Case 9, 14
                xe = parf(2)
            Case 10
                xe = parf(4)
            Case 16
                xe = parf(3)
            Case Else
                xe = 0
        End Select
        ' The scaling keeps the tallest ordinate no higher than half the requested length.
        ' Example: l 200, span 6, A 4 gives l = 200 * 3 / 4 = 150, and the height l * 4 / 6 = 100
        ' equals 200 / 2. Because l is ByVal, the caller keeps its own value.
        If nLoad <= 16 Then
            If xe > (parf(0) / 2) Then l = l * (parf(0) / 2 / xe)
        Else
            ' Types above 16 always use a 50-unit figure, shrunk further if an ordinate is longer
            ' than the span.
            l = 50
            If xe > parf(0) Then l = l * (parf(0) / xe)
        End If
        Select Case nLoad
            Case 1
                ' One point load at midspan, with a dimension from the left end to the arrow.
                PrintArrow(g, fnt, x + l / 2, y, CybebexVal(parf(1), "P"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x, y, x + l / 2, y, "L/2", chrxg, chryg)
            Case 2
                ' Two loads at the third points. Only the second arrow carries the label.
                xs = l / 3
                PrintArrow(g, fnt, x + xs, y, "", chrxg, chryg)
                PrintArrow(g, fnt, x + xs + xs, y, CybebexVal(parf(1), "P"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, "L/3", chrxg, chryg)
                PrintGuide(g, fnt, 1, x + xs, y, x + xs + xs, y, "", chrxg, chryg)
            Case 3
                ' parf(2) is the number of equal loads, and 3 is used when it is zero or negative.
                ' Example: j 3, span 8 gives spacing 2 and arrows at l/4, l/2 and 3l/4.
                j = CInt(parf(2))
                If j <= 0 Then j = 3
                xe = parf(0) / (j + 1)
                For i = 1 To j
                    xs = l * (i * xe / parf(0))
                    If i < j Then
                        PrintArrow(g, fnt, x + xs, y, "", chrxg, chryg)
                    Else
                        PrintArrow(g, fnt, x + xs, y, CybebexVal(parf(1), "P"), chrxg, chryg)
                    End If
                Next i
                ' Only the first of the j spacing guides is labelled, for example "L/4" when j is
                ' 3.
                buf = "L/" & CStr(j + 1)
                For i = 1 To j
                    xs = l * ((i - 1) * xe / parf(0))
                    xs1 = l * (i * xe / parf(0))
                    If i = 1 Then
                        PrintGuide(g, fnt, 1, x + xs, y, x + xs1, y, buf, chrxg, chryg)
                    Else
                        PrintGuide(g, fnt, 1, x + xs, y, x + xs1, y, "", chrxg, chryg)
                    End If
                Next i
            Case 4
                ' Loads sit at A and at A + B from the left. The second arrow and its guide are
                ' skipped when P2 is practically zero.
                xs = l * (parf(1) / parf(0))
                xe = l * (parf(2) / parf(0))
                PrintArrow(g, fnt, x + xs, y, CybebexVal(parf(3), "P1"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                If Abs(parf(4)) > 0.001 Then
                    PrintArrow(g, fnt, x + xs + xe, y, CybebexVal(parf(4), "P2"), chrxg, chryg)
                    PrintGuide(g, fnt, 1, x + xs, y, x + xs + xe, y, CybebexVal(parf(2), "B"), chrxg, chryg)
                End If
            Case 5
                ' A rectangle spans the whole length, with height parf(1) scaled by span. The
                ' guide on the left (type 2) labels that height.
                xs = l * (parf(1) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x, y, x, y - xs, 0, 1)
                PrintLine(g, x, y - xs, x + l, y - xs, 0, 1)
                PrintLine(g, x + l, y, x + l, y - xs, 0, 1)
                PrintGuide(g, fnt, 2, x, y, x, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 6
                ' A trapezoid has left height A and right height B. A guide is drawn only for a
                ' side whose height is above 0.001.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(3), "w"), chrxg, chryg)
                PrintLine(g, x, y, x, y - xs, 0, 1)
                PrintLine(g, x + l, y - xs1, x, y - xs, 0, 1)
                PrintLine(g, x + l, y, x + l, y - xs1, 0, 1)
                If parf(1) > 0.001 Then
                    PrintGuide(g, fnt, 2, x, y, x, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
                End If
                If parf(2) > 0.001 Then
                    PrintGuide(g, fnt, 3, x + l, y, x + l, y - xs1, CybebexVal(parf(2), "B"), chrxg, chryg)
                End If
            Case 7
                ' A trapezoid starts at A and runs for length B, with heights C and D. The D guide
                ' is drawn at the right end of the whole figure, not at the end of the load.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                xe = l * (parf(3) / parf(0))
                ye = l * (parf(4) / parf(0))
                PrintW(g, fnt, x + xs + xs1 / 2, y - xe / 2, CybebexVal(parf(5), "w"), chrxg, chryg)
                PrintLine(g, x + xs, y, x + xs, y - xe, 0, 1)
                PrintLine(g, x + xs + xs1, y - ye, x + xs, y - xe, 0, 1)
                PrintLine(g, x + xs + xs1, y, x + xs + xs1, y - ye, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x + xs, y, x + xs + xs1, y, CybebexVal(parf(2), "B"), chrxg, chryg)
                If parf(3) > 0.001 Then
                    PrintGuide(g, fnt, 2, x, y, x, y - xe, CybebexVal(parf(3), "C"), chrxg, chryg)
                End If
                If parf(4) > 0.001 Then
                    PrintGuide(g, fnt, 3, x + l, y, x + l, y - ye, CybebexVal(parf(4), "D"), chrxg, chryg)
                End If
            Case 8
                ' A triangle peaks at midspan with a fixed height of l/2. The w label is moved
                ' down 4 units inside it.
                PrintW(g, fnt, x + l / 2, y - l / 4 + 4, CybebexVal(parf(1), "w"), chrxg, chryg)
                PrintLine(g, x + l / 2, y - l / 2, x, y, 0, 1)
                PrintLine(g, x + l / 2, y - l / 2, x + l, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + l / 2, y, "L/2", chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - l / 2, "L/2", chrxg, chryg)
            Case 9
                ' A triangle peaks at distance A with height B. The label is lowered half a text
                ' line so it sits inside the triangle.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xs1 / 2 + chryg / 2.0, CybebexVal(parf(3), "w"), chrxg, chryg)
                PrintLine(g, x + xs, y - xs1, x, y, 0, 1)
                PrintLine(g, x + xs, y - xs1, x + l, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xs1, CybebexVal(parf(2), "B"), chrxg, chryg)
            Case 10
                ' A triangle rises from A to its peak at A + B with height D, then falls to zero
                ' over C.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                xe = l * (parf(3) / parf(0))
                ye = l * (parf(4) / parf(0))
                PrintW(g, fnt, x + xs + xs1, y - ye / 2 + chryg / 2.0, CybebexVal(parf(5), "w"), chrxg, chryg)
                PrintLine(g, x + xs + xs1, y - ye, x + xs, y, 0, 1)
                PrintLine(g, x + xs + xs1, y - ye, x + xs + xs1 + xe, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x + xs, y, x + xs + xs1, y, CybebexVal(parf(2), "B"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x + xs + xs1, y, x + xs + xs1 + xe, y, CybebexVal(parf(3), "C"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - ye, CybebexVal(parf(4), "D"), chrxg, chryg)
            Case 11
                ' A trapezoid with 45-degree ends: the height and both end lengths are the same
                ' value A.
                xs = l * (parf(1) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x + xs, y - xs, x, y, 0, 1)
                PrintLine(g, x + xs, y - xs, x + l - xs, y - xs, 0, 1)
                PrintLine(g, x + l - xs, y - xs, x + l, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 12
                ' A trapezoid with sloped end lengths A and B and heights C (left) and D (right).
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                xe = l * (parf(3) / parf(0))
                ye = l * (parf(4) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xe / 2, CybebexVal(parf(5), "w"), chrxg, chryg)
                PrintLine(g, x, y, x + xs, y - xe, 0, 1)
                PrintLine(g, x + l - xs1, y - ye, x + xs, y - xe, 0, 1)
                PrintLine(g, x + l - xs1, y - ye, x + l, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x + l - xs1, y, x + l, y, CybebexVal(parf(2), "B"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xe, CybebexVal(parf(3), "C"), chrxg, chryg)
                PrintGuide(g, fnt, 3, x + l, y, x + l, y - ye, CybebexVal(parf(4), "D"), chrxg, chryg)
            Case 13
                xs = l * (parf(1) / parf(0))
                ' A flat-topped figure of height A, with 45-degree corners at l/4 and 3l/4. Two
                ' extra diagonals run from those corners down to midspan.
                xs1 = l / 4
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x + xs1, y - xs1, x, y, 0, 1)
                PrintLine(g, x + xs1, y - xs1, x + xs1, y - xs, 0, 1)
                PrintLine(g, x + xs1, y - xs, x + l - xs1, y - xs, 0, 1)
                PrintLine(g, x + l - xs1, y - xs, x + l - xs1, y - xs1, 0, 1)
                PrintLine(g, x + l - xs1, y - xs1, x + l, y, 0, 1)
                PrintLine(g, x + xs1, y - xs1, x + xs1 * 2, y, 0, 1)
                PrintLine(g, x + l - xs1, y - xs1, x + xs1 * 2, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + l / 2, y, "L/2", chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 14
                ' xe is the part of the length to the right of A. Each corner sits at half the
                ' width of its part and at that same height, so the slopes are 45 degrees.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                xe = l - xs
                PrintW(g, fnt, x + l / 2, y - xs1 / 2, CybebexVal(parf(3), "w"), chrxg, chryg)
                PrintLine(g, x + xs / 2, y - xs / 2, x, y, 0, 1)
                PrintLine(g, x + xs / 2, y - xs / 2, x + xs / 2, y - xs1, 0, 1)
                PrintLine(g, x + xs / 2, y - xs1, x + l - xe / 2, y - xs1, 0, 1)
                PrintLine(g, x + l - xe / 2, y - xs1, x + l - xe / 2, y - xe / 2, 0, 1)
                PrintLine(g, x + l - xe / 2, y - xe / 2, x + l, y, 0, 1)
                PrintLine(g, x + xs / 2, y - xs / 2, x + xs, y, 0, 1)
                PrintLine(g, x + l - xe / 2, y - xe / 2, x + xs, y, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xs1, CybebexVal(parf(2), "B"), chrxg, chryg)
            Case 15
                xs = l * (parf(1) / parf(0))
                ' Like the type 13 figure but in sixths. Verticals are at l/6, l/2 and 5l/6, with
                ' diagonals down to 2l/6 and 4l/6.
                xs1 = l / 6
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x + xs1, y - xs1, x, y, 0, 1)
                PrintLine(g, x + xs1, y - xs1, x + xs1, y - xs, 0, 1)
                PrintLine(g, x + xs1, y - xs, x + xs1 * 5, y - xs, 0, 1)
                PrintLine(g, x + xs1 * 5, y - xs, x + xs1 * 5, y - xs1, 0, 1)
                PrintLine(g, x + xs1 * 5, y - xs1, x + xs1 * 6, y, 0, 1)
                PrintLine(g, x + xs1, y - xs1, x + xs1 * 2, y, 0, 1)
                PrintLine(g, x + xs1 * 3, y - xs1, x + xs1 * 4, y, 0, 1)
                PrintLine(g, x + xs1 * 3, y - xs1, x + xs1 * 2, y, 0, 1)
                PrintLine(g, x + xs1 * 5, y - xs1, x + xs1 * 4, y, 0, 1)
                PrintLine(g, x + xs1 * 3, y - xs1, x + xs1 * 3, y - xs, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + l / 3, y, "L/3", chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 16
                ' Three panels of widths A, B and the remainder ye. Each panel has a 45-degree
                ' peak at its middle, and the top is at height C.
                xs = l * (parf(1) / parf(0))
                xs1 = l * (parf(2) / parf(0))
                xe = l * (parf(3) / parf(0))
                ye = l - xs - xs1
                PrintW(g, fnt, x + l / 2, y - xe / 2, CybebexVal(parf(4), "w"), chrxg, chryg)
                PrintLine(g, x + xs / 2, y - xs / 2, x, y, 0, 1)
                PrintLine(g, x + xs / 2, y - xs / 2, x + xs / 2, y - xe, 0, 1)
                PrintLine(g, x + xs / 2, y - xe, x + l - ye / 2, y - xe, 0, 1)
                PrintLine(g, x + l - ye / 2, y - xe, x + l - ye / 2, y - ye / 2, 0, 1)
                PrintLine(g, x + l - ye / 2, y - ye / 2, x + l, y, 0, 1)
                PrintLine(g, x + xs / 2, y - xs / 2, x + xs, y, 0, 1)
                PrintLine(g, x + xs + xs1 / 2, y - xs1 / 2, x + xs, y, 0, 1)
                PrintLine(g, x + xs + xs1 / 2, y - xs1 / 2, x + xs + xs1, y, 0, 1)
                PrintLine(g, x + l - ye / 2, y - ye / 2, x + xs + xs1, y, 0, 1)
                PrintLine(g, x + xs + xs1 / 2, y - xs1 / 2, x + xs + xs1 / 2, y - xe, 0, 1)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x + xs, y, x + xs + xs1, y, CybebexVal(parf(2), "B"), chrxg, chryg)
                PrintGuide(g, fnt, 2, x, y, x, y - xe, CybebexVal(parf(3), "C"), chrxg, chryg)
            Case 17
                ' A rectangle of height A, with its height dimensioned on the right side (type 3).
                xs = l * (parf(1) / parf(0))
                PrintW(g, fnt, x + l / 2, y - xs / 2, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x, y - xs, x, y, 0, 1)
                PrintLine(g, x + l, y - xs, x + l, y, 0, 1)
                PrintLine(g, x, y - xs, x + l, y - xs, 0, 1)
                PrintGuide(g, fnt, 3, x + l, y, x + l, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 18
                ' Type 18 draws only one arrow, at the right end of the figure.
                PrintArrow(g, fnt, x + l, y, CybebexVal(parf(1), "P"), chrxg, chryg)
            Case 19
                ' A single point load at distance A from the left end.
                xs = l * (parf(1) / parf(0))
                PrintArrow(g, fnt, x + xs, y, CybebexVal(parf(2), "P"), chrxg, chryg)
                PrintGuide(g, fnt, 1, x, y, x + xs, y, CybebexVal(parf(1), "A"), chrxg, chryg)
            Case 20
                ' A triangle of fixed height l/2 plus a rectangle of height A over the right half.
                ' The two meet on a vertical at midspan.
                xs = l * (parf(1) / parf(0))
                PrintW(g, fnt, x + l / 2, y - l / 4, CybebexVal(parf(2), "w"), chrxg, chryg)
                PrintLine(g, x + l / 2, y - l / 2, x, y, 0, 1)
                PrintLine(g, x + l / 2, y - l / 2, x + l, y, 0, 1)
                PrintLine(g, x + l / 2, y - l / 2, x + l / 2, y - xs, 0, 1)
                PrintLine(g, x + l / 2, y - xs, x + l, y - xs, 0, 1)
                PrintLine(g, x + l, y - xs, x + l, y, 0, 1)
                PrintGuide(g, fnt, 3, x + l, y, x + l, y - xs, CybebexVal(parf(1), "A"), chrxg, chryg)
        End Select
        ' The baseline is drawn last in style 2, so it lies on top of the load outlines that touch
        ' it.
        PrintLine(g, x, y, x + l, y, 0, 2)
        If nLoad > 16 Then
            ' Types above 16 also get a short vertical mark through the left end of the baseline.
            PrintLine(g, x, y - 8, x, y + 8, 0, 2)
        End If
        ' In symbol mode the drawing shows only letters (see CybebexVal), so the numbers are listed
        ' under it. Example: 12.345 prints as "12.3" and a distance of 1.5 prints as "1.50".
        If pr_cybebex_form = 1 Then
            ' Each pass clears one entry and then refills every entry the load type uses. Entries
            ' the type does not use end up as empty strings.
            Dim buff(2) As String
            For i = 0 To 2
                buff(i) = ""
                Select Case nLoad
                    Case 1, 2, 3, 18
                        buff(0) = "P " & parf(1).ToString("###0.0")
                    Case 4
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(1) = "P1 " & parf(3).ToString("###0.0")
                        If Abs(parf(4)) > 0.001 Then
                            buff(0) = buff(0) & ", B " & parf(2).ToString("###0.00")
                            buff(1) = buff(1) & ", P2 " & parf(4).ToString("###0.0")
                        End If
                    Case 5, 11, 13, 15, 17, 20
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(0) = buff(0) & ", w " & parf(2).ToString("###0.0")
                    Case 6, 9, 14
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(0) = buff(0) & ", B " & parf(2).ToString("###0.00")
                        buff(1) = "w " & parf(3).ToString("###0.0")
                    Case 7, 10, 12
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(0) = buff(0) & ", B " & parf(2).ToString("###0.00")
                        buff(1) = "C " & parf(3).ToString("###0.00")
                        buff(1) = buff(1) & ", D " & parf(4).ToString("###0.00")
                        buff(2) = "w " & parf(5).ToString("###0.0")
                    Case 8
                        buff(0) = "w " & parf(1).ToString("###0.0")
                    Case 16
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(0) = buff(0) & ", B " & parf(2).ToString("###0.00")
                        buff(1) = "C " & parf(3).ToString("###0.00")
                        buff(1) = buff(1) & ", w " & parf(4).ToString("###0.0")
                    Case 19
                        buff(0) = "A " & parf(1).ToString("###0.00")
                        buff(0) = buff(0) & ", P " & parf(2).ToString("###0.0")
                End Select
            Next i
            ' The listing starts two text lines plus 8 units below the baseline. All three lines
            ' are printed, so empty ones still take up space.
            y = y + 8 + chryg * 2
            For i = 0 To 2
                Print_0(g, fnt, 4.0, y, buff(i))
                y = y + chryg + 4
            Next i
        End If
        End Using
    End Sub
    ''' <summary>
    ''' Returns the letter s in symbol mode (pr_cybebex_form = 1). Any other mode returns v
    ''' formatted by FloatToStr.
    ''' </summary>
    Public Function CybebexVal(ByVal v As Double, ByVal s As String) As String
        Dim buff As String
        If pr_cybebex_form = 1 Then
            buff = s
        Else
            buff = FloatToStr(v, 0)
        End If
        CybebexVal = buff
    End Function
    ''' <summary>
    ''' nOpt 0 draws a downward arrow with its tip 2 units above (x, y), a 14-unit shaft and the
    ''' label beside its top. Any other nOpt draws a rightward arrow ending at x - 1, with the label
    ''' placed to its left.
    ''' </summary>
    Sub PrintArrow(ByRef g As Graphics, ByVal fnt As Font, ByVal x As Single, ByVal y As Single, ByVal st As String, ByVal chrxg As Single, ByVal chryg As Single, Optional ByVal nOpt As Integer = 0)
        If nOpt = 0 Then
            Print_0(g, fnt, x + 4, y - 16 - chryg / 2, st)
            PrintLine(g, x, y - 2, x, y - 16, 0, 2)
            PrintLine(g, x, y - 2, x - 4, y - 5, 0, 2)
            PrintLine(g, x + 4, y - 5, x, y - 2, 0, 2)
        Else
            ' The label is pushed left by its estimated width plus one character, so its right
            ' edge clears the 15-unit shaft.
            Print_0(g, fnt, x - 19 - (Len(st) + 1) * chrxg, y - 0.5 * chryg, st)
            PrintLine(g, x - 15, y, x - 1, y, 0, 2)
            PrintLine(g, x - 4, y - 3, x - 1, y, 0, 2)
            PrintLine(g, x - 4, y + 3, x - 1, y, 0, 2)
        End If
    End Sub
    ''' <summary>
    ''' Draws a dimension line between two points, with end ticks and a label. Types 1 and 4 are
    ''' horizontal, below or above the points. Types 2 and 3 are vertical, left or right of x1, and
    ''' ignore x2. Any other type draws nothing.
    ''' </summary>
    Sub PrintGuide(ByRef g As Graphics, ByVal fnt As Font, ByVal tp As Integer, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal st As String, ByVal chrxg As Single, ByVal chryg As Single, Optional ByVal nOpt As Integer = 0)
        Dim xs As Single
        Dim i As Integer
        ' Guides whose ends are almost the same point are skipped. This is how zero-length spans,
        ' such as A = 0, vanish without a stray label.
        If Abs(x1 - x2) + Abs(y1 - y2) < 0.001 Then Exit Sub
        i = st.Length
        Select Case tp
            Case 1
                If nOpt = 0 Then
                    ' The label is centred under the guide using the estimated width: string
                    ' length times chrxg.
                    Print_0(g, fnt, (x1 + x2) / 2 - chrxg * i / 2, y1 + 12, st)
                Else
                    If x1 > x2 Then xs = x1 Else xs = x2
                    Print_0(g, fnt, xs + 4, y1 + 4, st)
                End If
                PrintLine(g, x1, y1 + 8, x2, y2 + 8, 0, 0)
                PrintLine(g, x1, y1 + 8, x1, y1 + 4, 0, 0)
                PrintLine(g, x2, y2 + 8, x2, y2 + 4, 0, 0)
            Case 2
                ' The label goes left of the vertical line. It is held at x = 0 so it does not
                ' start off the page.
                xs = x1 - 16 - chrxg * i
                If xs < 0 Then xs = 0
                Print_0(g, fnt, xs, (y1 + y2) / 2 - chryg / 2, st)
                PrintLine(g, x1 - 8, y1, x1 - 8, y2, 0, 0)
                PrintLine(g, x1 - 8, y1, x1 - 4, y1, 0, 0)
                PrintLine(g, x1 - 8, y2, x1 - 4, y2, 0, 0)
            Case 3
                Print_0(g, fnt, x1 + 12, (y1 + y2) / 2 - chryg / 2, st)
                PrintLine(g, x1 + 8, y1, x1 + 8, y2, 0, 0)
                PrintLine(g, x1 + 4, y1, x1 + 8, y1, 0, 0)
                PrintLine(g, x1 + 4, y2, x1 + 8, y2, 0, 0)
            Case 4
                Print_0(g, fnt, x2 + 4, y1 - 8, st)
                PrintLine(g, x1, y1 - 8, x2, y2 - 8, 0, 0)
                PrintLine(g, x1, y1 - 8, x1, y1 - 4, 0, 0)
                PrintLine(g, x2, y2 - 8, x2, y2 - 4, 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' In numeric mode the value gets a "w = " prefix. nOpt 0 centres the text on x, and other
    ''' values end it one character before x.
    ''' </summary>
    Sub PrintW(ByRef g As Graphics, ByVal fnt As Font, ByVal x As Single, ByVal y As Single, ByVal st As String, ByVal chrxg As Single, ByVal chryg As Single, Optional ByVal nOpt As Integer = 0)
        If pr_cybebex_form = 0 Then st = "w = " & st
        If nOpt = 0 Then
            Print_0(g, fnt, x - chrxg * st.Length / 2, y - chryg / 2, st)
        Else
            Print_0(g, fnt, x - chrxg * (st.Length + 1), y - chryg / 2, st)
        End If
    End Sub
    ''' <summary>
    ''' Builds a steel section name: a shape prefix, its dimensions joined by "x", and optionally
    ''' the material in brackets. nMemb values not listed get no prefix.
    ''' </summary>
    Function PrintSteelMemb(ByVal nMemb As Integer, ByRef sp1() As Double, ByVal nMat As Integer, ByVal aMat As String) As String
        Dim st As String
        Dim buff As String = ""
        Dim i As Integer
        Dim sp(4) As Double
        Select Case nMemb
            Case 0, 1, 2, 15
                buff = "H-"
            Case 3
                buff = "BH-"
            Case 4
                buff = "[-"
            Case 5
                buff = "C-"
            Case 6
                buff = "L-"
            Case 7
                buff = "CT-"
            Case 8
                buff = "2[-"
            Case 9
                buff = "2C-"
            Case 10
                buff = "2L-"
            Case 11
                buff = "2CT-"
            Case 12
                buff = "PL-"
            Case 13
                buff = "□-"
            Case 14
                buff = "○-"
            Case 16
                buff = " BT-"
        End Select
        ' nMemb 3, 7 and 11 or above read sp1(0..3). All other values read sp1(4..7), so for them
        ' sp1 needs at least eight elements. sp1 itself is never changed.
        If nMemb <> 3 And nMemb <> 7 And nMemb < 11 Then
            For i = 0 To 3
                sp(i) = sp1(i + 4)
            Next i
        Else
            For i = 0 To 3
                sp(i) = sp1(i)
            Next i
        End If
        ' Type 13 always prints two dimensions. A third is added only if it is above 0.001, and a
        ' fourth only if the third was printed and it is also above 0.001.
        If nMemb = 13 Or nMemb = 14 Then
            st = FloatToStr(sp(0), 0)
            buff = buff & st & "x"
            If nMemb = 14 Then
                buff = buff & FloatToStr(sp(1), 0)
            Else
                buff = buff & FloatToStr(sp(1), 0)
                If sp(2) > 0.001 Then
                    buff = buff & "x" & FloatToStr(sp(2), 0)
                    If sp(3) > 0.001 Then buff = buff & "x" & FloatToStr(sp(3), 0)
                End If
            End If
        ElseIf nMemb = 12 Then
            buff = buff & FloatToStr(sp(0), 0) & "x"
            buff = buff & FloatToStr(sp(1), 0)
        Else
            ' Most shapes print three dimensions. A fourth is added except for types 6 and 10.
            For i = 0 To 1
                buff = buff & FloatToStr(sp(i), 0) & "x"
            Next i
            buff = buff & FloatToStr(sp(2), 0)
            If nMemb <> 6 And nMemb <> 10 Then buff = buff & "x" & FloatToStr(sp(3), 0)
        End If
        ' A negative nMat leaves the material off. For types 13 and 14, nMat 0 or 2 replaces aMat
        ' with a fixed grade name, and any other nMat keeps the caller's aMat.
        If nMat >= 0 Then
            If nMemb = 13 Then
                If nMat = 0 Then
                    aMat = "STKR400"
                ElseIf nMat = 2 Then
                    aMat = "STKR490"
                End If
            ElseIf nMemb = 14 Then
                If nMat = 0 Then
                    aMat = "STK400"
                ElseIf nMat = 2 Then
                    aMat = "STK490"
                End If
            End If
            buff = buff & " (" & aMat & ")"
        End If
        PrintSteelMemb = buff
    End Function
    ''' <summary>
    ''' Maps a check index to the left-hand side of a stress-ratio expression. Any id outside 0 to 9
    ''' gives an empty string.
    ''' </summary>
    Function PrintArg(ByVal id As Integer) As String
        Dim buff As String = ""
        Select Case id
            Case 0
                buff = "σb/fb ="
            Case 1
                buff = "σb/fb+σc/fc ="
            Case 2
                buff = "σb/ft-σc/ft ="
            Case 3
                buff = "σb/ft+σt/ft ="
            Case 4
                buff = "σb/fb-σt/fb ="
            Case 5
                buff = "σc/fc ="
            Case 6
                buff = "σt/ft ="
            Case 7
                buff = "(σu+σv)/ft ="
            Case 8
                buff = "(σu+σv)/fb+σc/fc ="
            Case 9
                buff = "(σu+σv)/ft+σt/ft ="
        End Select
        PrintArg = buff
    End Function
    ''' <summary>
    ''' Formats a section property with a unit: area (cm2) for 0, second moment (cm4) for 1, modulus
    ''' (cm3) for 2. Any other flag gives an empty string.
    ''' </summary>
    Function PrintMembValue(ByVal nFlag As Integer, ByVal v As Double) As String
        Dim buff As String = ""
        ' t is ten times v rounded to an Integer, and t Mod 10 = 0 means v shows no tenths.
        ' Example: 12.04 gives t 120 and prints "12cm2"; 12.34 gives 123 and prints "12.3cm2".
        ' CInt throws OverflowException once 10 * v is beyond the Integer range.
        Dim t As Integer = CInt(10.0 * v)
        If nFlag = 0 Then
            ' Very large values also drop the decimal, with a different limit for each unit.
            If v > 100000 Or (t Mod 10) = 0 Then
                buff = v.ToString("##########0")
            Else
                buff = v.ToString("#####0.0")
            End If
            buff = buff & "cm2"
        ElseIf nFlag = 1 Then
            If v > 10000000 Or (t Mod 10) = 0 Then
                buff = v.ToString("##########0")
            Else
                buff = v.ToString("#######0.0")
            End If
            buff = buff & "cm4"
        ElseIf nFlag = 2 Then
            If v > 1000000 Or (t Mod 10) = 0 Then
                buff = v.ToString("##########0")
            Else
                buff = v.ToString("#######0.0")
            End If
            buff = buff & "cm3"
        End If
        PrintMembValue = buff
    End Function
    ''' <summary>
    ''' Adds one to the caller's variable and returns the new value. This lets a running line
    ''' position be advanced inside an argument list.
    ''' </summary>
    Function Inc(ByRef y As Single) As Single
        y = y + 1
        Return y
    End Function
    ''' <summary>
    ''' Puts mark in front of the left-trimmed text, then pads with leading spaces back to the
    ''' original length, so right-aligned columns stay aligned. Example: "   12.5" with "*" gives "
    ''' *12.5". A result longer than buf is not cut.
    ''' </summary>
    Function AddMark(ByVal buf As String, ByVal mark As String) As String
        Dim buff As String = mark + VB.LTrim(buf)
        Dim i, j, k As Integer
        i = buf.Length
        j = buff.Length
        If i > j Then
            For k = 1 To i - j
                buff = " " + buff
            Next k
        End If
        AddMark = buff
    End Function
    ''' <summary>
    ''' Trims the text, then right-aligns it in nLen characters by adding leading spaces. Longer
    ''' text is returned trimmed but not cut.
    ''' </summary>
    Function AddSpace(ByVal buf As String, ByVal nLen As Integer) As String
        Dim buff As String = Trim(buf)
        Dim i, j As Integer
        i = buff.Length
        If i < nLen Then
            For j = 1 To nLen - i
                buff = " " + buff
            Next j
        End If
        AddSpace = buff
    End Function
    ''' <summary>
    ''' Keeps up to 15 paths in values File1 to File15, with the newest path written last. A path
    ''' that is already listed is moved to the end instead of being repeated.
    ''' </summary>
    Sub PutRecentFile(ByVal strPath As String)
        Dim strFile As String
        Dim buff(16) As String
        Dim fileNum, i As Integer
        Dim reg1, reg2 As RegistryKey
        Try
            reg1 = Registry.CurrentUser.OpenSubKey(KEY_FILES, True)
            fileNum = 0
            ' Reading stops at the first empty or missing value. Entries equal to strPath are
            ' skipped, and buff is used from index 1 to match the value names.
            For i = 1 To 15
                strFile = reg1.GetValue("File" + CStr(i), "")
                If strFile = "" Then Exit For
                If strPath <> strFile Then
                    fileNum = fileNum + 1
                    buff(fileNum) = strFile
                End If
            Next i
            ' With 15 other paths, the first one is dropped and the rest move down, so the new
            ' path goes into slot 15. Example: for a list a, b, c, adding b writes a, c, b.
            If fileNum = 15 Then
                For i = 1 To fileNum - 1
                    buff(i) = buff(i + 1)
                Next i
            Else
                fileNum = fileNum + 1
            End If
            buff(fileNum) = strPath
            For i = 1 To fileNum
                reg1.SetValue("File" + CStr(i), buff(i))
            Next i
            reg1.Close()
        Catch
            reg2 = Registry.CurrentUser.CreateSubKey(KEY_FILES)
            reg2.SetValue("File1", strPath)
            reg2.Close()
        End Try
        buff = Nothing
    End Sub

    ''' <summary>
    ''' RGB packs red into the low byte, which is the OLE colour layout that ColorTranslator.FromOle
    ''' expects.
    ''' </summary>
    Function GetBackColor() As Color
        Return ColorTranslator.FromOle(RGB(rgb_1, rgb_2, rgb_3))
    End Function
End Module
