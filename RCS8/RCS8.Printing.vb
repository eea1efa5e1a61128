' Lays out and draws report pages on a System.Drawing Graphics surface. PrintInit runs first: it
' measures the chosen font, applies the page size and the margins that GetPrnStyle returns, and
' works out how many blocks of pr_xw characters by pr_yw lines fit across (one or two sections)
' and down. The results go into module-level fields (origin_x, origin_y, section_x, line_h, chrx,
' chry, pr_xn, pr_yn). SetPrnInfo then moves the shared cursor cur_x and cur_y to each block, and
' the Print_* and PrintBox, PrintLine and PrintCircle routines draw relative to that cursor,
' skipping the draw whenever _pdf is nonzero. The N* routines ignore the cursor and _pdf; they
' draw at positions scaled by pic_scale, in QBColor colors.
Option Strict Off
Option Explicit On

Partial Module RCS8
#Region "Direct printing "

    '********************************************************************
    '*  Printing interface
    '*
    '*  Functional overview: by the direct printing :It defines, and it Prints.
    '*********************************************************************

    '----- printing position information -----

    '----- origin information -----

    Public pr_xw As Integer
    ''' <summary>
    ''' Block size read by PrintInit and SetPrnInfo: pr_xw characters wide (width pr_xw * chrx) and
    ''' pr_yw lines tall (height pr_yw * line_h). A pr_yw of 0 makes PrintInit allow one block per
    ''' page.
    ''' </summary>
    Public pr_yw As Integer
    ''' <summary>
    ''' Character cell: chry is the font height measured on the Graphics, and chrx is half of it,
    ''' the width of one half-width character used for all column offsets.
    ''' </summary>
    Public chrx As Single
    Public chry As Single

    '----- caption -----

    Public pr_caption As String
    ''' <summary>
    ''' Style sizes offset by +8 and +6 in PrintInit; only pr_font_size1 is used for drawing in this
    ''' module.
    ''' </summary>
    Public pr_font_size1 As Integer
    Public pr_font_size2 As Integer
    Public pr_font_name As String

    ''' <summary>
    ''' Page size exactly as passed to PrintInit, in the units of the Graphics being drawn on.
    ''' </summary>
    Public origin_height As Single
    Public origin_width As Single
    ''' <summary>
    ''' Height of one printed row: chry times 1, 1.25 or 1.5, chosen by the spacing setting.
    ''' </summary>
    Public line_h As Single
    Public origin_x As Single
    Public origin_y As Single
    ''' <summary>
    ''' Set only when PrintInit chooses two sections, but SetPrnInfo jumps to it for any nonzero xn.
    ''' </summary>
    Public section_x As Single ' 2段目のx座標
    Public cur_x As Single
    Public cur_y As Single
    ''' <summary>
    ''' Blocks across (sec) and down (k) computed by PrintInit. They are reset to 0 at its start, so
    ''' an early return leaves them 0.
    ''' </summary>
    Public pr_xn As Integer
    Public pr_yn As Integer

    ''' <summary>
    ''' Pen width multiplier (0.2, 0.5 or 1) applied to the nWidth of PrintBox, PrintLine and
    ''' PrintCircle.
    ''' </summary>
    Public pr_line_width As Single

    ''' <summary>
    ''' Page height minus the bottom margin, rounded by CInt.
    ''' </summary>
    Public output_height As Integer

    ''' <summary>
    ''' Subtracted from the y of every PrintBox and PrintLine, shifting rules upward relative to
    ''' text; PrintInit copies it from pr_gap_def.
    ''' </summary>
    Public pr_gap As Integer

    ''' <summary>
    ''' When nonzero, every cursor-relative Print* routine skips its Graphics call. PrintInit sets
    ''' it back to 0.
    ''' </summary>
    Public _pdf As Integer
#End Region

    '----- printing font information -----

    Public Const MM_TO_INCH As Double = 3.937
    Public Const PR_MINCHO As String = "ＭＳ 明朝"
    Public Const PR_GOTHIC As String = "ＭＳ ゴシック"
    Public Const USE_FONT As String = "Tahoma"

    ''' <summary>
    ''' Base page number; PrintPageNum prints pr_page_num + page_num - 1.
    ''' </summary>
    Public pr_page_num As Integer

    ''' <summary>
    ''' Scale factors from caller units to Graphics units, used by Print_0 and the box, line and
    ''' circle routines; both are applied on top of the cursor.
    ''' </summary>
    Public pr_scale_x As Double
    Public pr_scale_y As Double

    ''' <summary>
    ''' Scale used by the N* routines, which draw without the cursor.
    ''' </summary>
    Public pic_scale As Single

    '******************** it is entered in the section from here. * *
    ' printing initialization
    Public Sub PrintInit(ByRef g As System.Drawing.Graphics, ByVal page_width As Single, ByVal page_height As Single, Optional ByVal opt1 As Integer = 0)
        _pdf = 0

        Dim k, sec As Integer
        Dim font_kind, page_print, page_pos, j, yoko, tate, caption_style, right_mgn, font_size1, font_size2, line_width, top_mgn, left_mgn, bottom_mgn, sec_gap As Integer
        Dim top_margn As Single
        Dim fnt1 As System.Drawing.Font

        ' Zeroing pr_xn and pr_yn first means that any early Return below reports no usable
        ' blocks.
        sec = 0 : k = 0 : pr_xn = 0 : pr_yn = 0

        Call GetPrnStyle(font_kind, font_size1, font_size2, left_mgn, right_mgn, top_mgn, bottom_mgn, tate, yoko, sec_gap, page_print, page_pos, j, caption_style, line_width)

        If font_kind = 0 Then
            pr_font_name = PR_MINCHO
        Else
            pr_font_name = PR_GOTHIC
        End If

        ' Style sizes are stored as offsets. For example, a style size of 4 gives a 12-point font,
        ' which opt1 = 1 then lowers to 11.
        pr_font_size1 = font_size1 + 8
        pr_font_size2 = font_size2 + 6
        If opt1 = 1 And pr_font_size1 > 11 Then
            pr_font_size1 = 11
        End If
        fnt1 = New System.Drawing.Font(pr_font_name, pr_font_size1)

        '--- printing position information
        chry = fnt1.GetHeight(g)
        fnt1.Dispose()
        chrx = chry / 2
        If opt1 = 1 Then
            line_h = 1.25 * chry
        Else
            ' Spacing code j: 0 is single, 1 is 1.25 and anything else is 1.5 times the font
            ' height.
            If j = 0 Then
                line_h = chry
            ElseIf j = 1 Then
                line_h = 1.25 * chry
            Else
                line_h = 1.5 * chry
            End If
        End If

        ' Line width code 0 maps to 0.2, code 1 to 0.5, and any other value to 1.
        If line_width = 0 Then
            pr_line_width = 0.2
        ElseIf line_width = 1 Then
            pr_line_width = 0.5
        Else
            pr_line_width = 1
        End If
        '--- Page origin information (processing by the inch)
        origin_width = page_width : origin_height = page_height
        ' top_margn first holds the gap between the two sections (sec_gap mm). It is reused for
        ' the bottom margin further down.
        top_margn = sec_gap * MM_TO_INCH

        ' For tate = 1 the blocks are centred horizontally. Example: width 827, pr_xw 40, chrx 8
        ' gives a 320 block; two blocks plus a 5 mm gap (19.685) need 659.7, which fits, so sec =
        ' 2 and origin_x = (827 - 659.7) / 2 = 83.65.
        If tate = 1 Then
            If origin_width < (pr_xw * chrx) Then
                ' A single block wider than the page stops the setup here, leaving pr_xn = pr_yn =
                ' 0.
                Call ShowWarning(2)
                Return
            Else
                If yoko = 0 Then
                    sec = 1
                    origin_x = (origin_width - (pr_xw * chrx)) / 2
                ElseIf origin_width < (2 * pr_xw) * chrx + top_margn Then
                    '1 section in the case of the sheet size
                    sec = 1
                    origin_x = (origin_width - (pr_xw * chrx)) / 2
                Else
                    '2 section in the case of the other thing
                    sec = 2
                    origin_x = (origin_width - ((2 * pr_xw) * chrx + top_margn)) / 2
                End If
            End If
        Else
            ' Otherwise blocks start at the left margin. Here a block that does not fit only warns
            ' and setup continues.
            origin_x = MM_TO_INCH * left_mgn
            If origin_width < (pr_xw * chrx + origin_x) Then
                Call ShowWarning(2)
            Else
                If yoko = 0 Then
                    sec = 1
                ElseIf origin_width < ((2 * pr_xw) * chrx + top_margn + origin_x) Then
                    '1 section in the case of the sheet size
                    sec = 1
                Else
                    '2 section in the case of the other thing
                    sec = 2
                End If
            End If
        End If
        '2 sections printing / 1 section printing selected with the radio button
        If yoko = 0 Then
            sec = 1 '  1 section printing
        Else
            If sec = 1 Then
                '1 section printing selected with the radio button
            End If
        End If

        ' The second section starts one block width plus the gap to the right of the first.
        If sec = 2 Then
            '2 section printing
            section_x = origin_x + pr_xw * chrx + top_margn
        End If
        origin_y = MM_TO_INCH * top_mgn
        cur_x = origin_x
        cur_y = origin_y
        ' From here top_margn holds the bottom margin in page units.
        top_margn = MM_TO_INCH * bottom_mgn
        output_height = CInt(origin_height - top_margn) '---output_height(n) printer
        '---description area calculation
        If pr_yw = 0 Then
            k = 1
        Else
            If origin_height < ((pr_yw) * line_h + top_margn) Then
                Call ShowWarning(2)
                Return
            Else
                '1 section calculation
                k = Int((origin_height - origin_y - top_margn - 4 * chry) / (pr_yw * line_h))
                ' Drops one block when the whole page height, less k blocks, leaves under 2 units.
                ' With the example above, 1169 - 1000 = 169, so k stays at 5.
                If Fix(CDbl(origin_height)) - ((k * pr_yw) * line_h) < 2 Then
                    k = k - 1
                End If
            End If
        End If

        pr_xn = sec : pr_yn = k : pr_gap = pr_gap_def
    End Sub

    ' print information setup
    Public Sub SetPrnInfo(ByVal xn As Integer, ByVal yn As Integer)
        ' Both indexes at 0 send cur_x and cur_y back to the first block position.
        If xn = 0 And yn = 0 Then
            cur_x = origin_x
            cur_y = origin_y
        Else
            ' A nonzero yn adds one block height to the current cur_y rather than computing from
            ' the row index. Blocks must therefore be visited in order, each row starting with yn
            ' = 0 or the preceding call.
            If yn = 0 Then
                cur_y = origin_y
            Else
                cur_y = cur_y + ((pr_yw) * line_h)
            End If

            If xn = 0 Then
                cur_x = origin_x
            Else
                cur_x = section_x
            End If
        End If
    End Sub

    ' page no. printing
    Public Sub PrintPageNum(ByRef g As System.Drawing.Graphics, ByVal page_num As Integer)
        ' Draws "(n)" with n = pr_page_num + page_num - 1; for example, pr_page_num 5 and page_num
        ' 3 print "(7)". Position is set by pr_page_pos, and nothing is drawn when pr_page_print
        ' is 0.
        Dim from_x, from_y As Single
        Dim length, top_mgn, left_mgn As Integer
        Dim mes As String
        Dim fnt1 As System.Drawing.Font
        top_mgn = 10 '--- 10 mm from the upper left

        left_mgn = 20 '--- 20 mm from the upper right

        If pr_page_print = 0 Then
            Return
        Else
            fnt1 = New System.Drawing.Font(pr_font_name, 9)
            mes = "(" & CStr(pr_page_num + page_num - 1) & ")"
            If _pdf = 0 Then
                ' Text width is estimated as (characters + 1) half-width cells rather than
                ' measured.
                length = Len(mes) + 1
                ' Positions 0 and 2 put the number 10 mm below the top edge; any other value puts
                ' it 10 mm above the bottom edge, less one character height.
                If pr_page_pos = 0 Or pr_page_pos = 2 Then
                    from_y = top_mgn * MM_TO_INCH
                Else
                    from_y = origin_height - (top_mgn * MM_TO_INCH) - chry
                End If
                ' Positions 0 and 1 end the text 10 mm from the right edge; any other value
                ' centres it.
                If pr_page_pos = 0 Or pr_page_pos = 1 Then
                    from_x = origin_width - (top_mgn * MM_TO_INCH) - (length * chrx)
                Else
                    from_x = (origin_width / 2) - (length * chrx / 2)
                End If
                g.DrawString(mes, fnt1, System.Drawing.Brushes.Black, from_x, from_y)
            End If 'pdf
        End If
        fnt1.Dispose()

    End Sub

    ' caption printing
    Public Sub PrintCaption(ByVal g As Graphics)
        ' A blank or all-space caption draws nothing and does not move the cursor.
        If Trim(pr_caption) = "" Then
            Exit Sub
        End If
        ' Caption style 0 uses the chosen report font; any other style forces the Gothic font at
        ' the same size.
        If pr_caption_style = 0 Then
            Using fnt As New Font(pr_font_name, pr_font_size1)
                Print_1(g, fnt, 0, 0, Trim(pr_caption))
            End Using
        Else
            Using fnt As New Font(PR_GOTHIC, pr_font_size1)
                Print_1(g, fnt, 0, 0, Trim(pr_caption))
            End Using
        End If
        ' Moves the cursor down two character heights so that later rows clear the caption.
        cur_y = cur_y + chry * 2
    End Sub

    ' title printing
    Public Sub PrintTitle(ByVal g As Graphics, ByVal title As String, Optional ByVal y As Integer = 1)
        ' Draws the title on row y (default 1), two half-width cells in, using the same font
        ' choice as PrintCaption; the cursor is not moved.
        If pr_caption_style = 0 Then
            Using fnt As New Font(pr_font_name, pr_font_size1)
                Print_1(g, fnt, y, 2, title)
            End Using
        Else
            Using fnt As New Font(PR_GOTHIC, pr_font_size1)
                Print_1(g, fnt, y, 2, title)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Places text in character units from the cursor: x1 half-width cells across and y rows down.
    ''' For example, with cur_x 80, chrx 8, line_h 20 and cur_y 40, the call (y 2, x1 3) draws at
    ''' (104, 80).
    ''' </summary>
    Public Sub Print_1(ByRef g As Graphics, ByVal fnt As Font, ByVal y As Single, ByVal x1 As Single, ByVal buf As String)
        If _pdf = 0 Then
            g.DrawString(buf, fnt, System.Drawing.Brushes.Black, cur_x + x1 * chrx, cur_y + y * line_h)
        End If
    End Sub

    Public Sub Print_2(ByRef g As Graphics, ByVal fnt As Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, _
                                                        ByVal x2 As Single, ByVal buf2 As String)
        ' Both strings share row y; only the column differs.
        Print_1(g, fnt, y, x1, buf1)
        Print_1(g, fnt, y, x2, buf2)
    End Sub

    Public Sub Print_3(ByRef g As Graphics, ByVal fnt As Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, _
                                                            ByVal x2 As Single, ByVal buf2 As String, _
                                                            ByVal x3 As Single, ByVal buf3 As String)
        ' The three strings share row y; each uses its own column.
        Print_1(g, fnt, y, x1, buf1)
        Print_1(g, fnt, y, x2, buf2)
        Print_1(g, fnt, y, x3, buf3)
    End Sub

    Public Sub Print_4(ByRef g As Graphics, ByVal fnt As Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, _
                                           ByVal x2 As Single, ByVal buf2 As String, _
                                           ByVal x3 As Single, ByVal buf3 As String, _
                                           ByVal x4 As Single, ByVal buf4 As String)
        ' The four strings share row y; each uses its own column.
        Print_1(g, fnt, y, x1, buf1)
        Print_1(g, fnt, y, x2, buf2)
        Print_1(g, fnt, y, x3, buf3)
        Print_1(g, fnt, y, x4, buf4)
    End Sub

    Public Sub Print_5(ByRef g As Graphics, ByVal fnt As Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, _
                                           ByVal x2 As Single, ByVal buf2 As String, _
                                           ByVal x3 As Single, ByVal buf3 As String, _
                                           ByVal x4 As Single, ByVal buf4 As String, _
                                           ByVal x5 As Single, ByVal buf5 As String)

        ' The five strings share row y; each uses its own column.
        Print_1(g, fnt, y, x1, buf1)
        Print_1(g, fnt, y, x2, buf2)
        Print_1(g, fnt, y, x3, buf3)
        Print_1(g, fnt, y, x4, buf4)
        Print_1(g, fnt, y, x5, buf5)
    End Sub

    '2021/05/12 カレンダー帳票 ちらつき対応
    Public Sub Print_0(ByRef g As Graphics, ByVal fnt As Font, ByVal x As Single, ByVal y As Single, ByVal buf As String)
        ' Unlike Print_1, positions are in scaled units (pr_scale_x and pr_scale_y) rather than
        ' character cells and rows.
        If _pdf = 0 Then
            g.DrawString(buf, fnt, System.Drawing.Brushes.Black, cur_x + (pr_scale_x * x), cur_y + (pr_scale_y * y))
        End If
    End Sub

    ''' <summary>
    ''' Draws the outline with its corner at (x1, y1) and size taken from the absolute differences,
    ''' all scaled, rounded to whole units and offset by the cursor. The top is raised by pr_gap.
    ''' </summary>
    Public Sub PrintBox(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, Optional ByVal nWidth As Integer = 1)
        Dim nX As Integer
        Dim nY As Integer
        Dim p As New Pen(Color.Black)

        ' Size is rounded separately from the corner, so edges may differ from the ends of a
        ' PrintLine by up to one unit.
        nX = CInt(pr_scale_x * Math.Abs(x2 - x1)) '--- pr_scale_x :floating point scale x 
        nY = CInt(pr_scale_y * Math.Abs(y2 - y1)) '--- pr_scale_y :floating point scale y
        p.Width = nWidth * pr_line_width '--- A set-up of line width
        If _pdf = 0 Then
            g.DrawRectangle(p, CInt(cur_x + (pr_scale_x * x1)), CInt(cur_y + (pr_scale_y * y1)) - pr_gap, nX, nY)
        End If 'pdf
        p.Dispose()
    End Sub

    ''' <summary>
    ''' nStyle 1 gives a dashed line and 2 a dotted one; any other value stays solid. Both ends are
    ''' scaled, rounded, offset by the cursor and raised by pr_gap.
    ''' </summary>
    Public Sub PrintLine(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, _
                                                        ByVal x2 As Single, ByVal y2 As Single, _
                                                        Optional ByVal nStyle As Integer = 0, Optional ByVal nWidth As Integer = 1)
        Dim p As New Pen(Color.Black)

        If nStyle = 1 Then
            p.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        ElseIf nStyle = 2 Then
            p.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        End If
        '--- A set-up of line width
        p.Width = nWidth * pr_line_width
        If _pdf = 0 Then
            g.DrawLine(p, CInt(cur_x + (pr_scale_x * x1)), CInt(cur_y + (pr_scale_y * y1)) - pr_gap, _
                                             CInt(cur_x + (pr_scale_x * x2)), CInt(cur_y + (pr_scale_y * y2)) - pr_gap)
        End If 'pdf
        p.Dispose()
    End Sub

    ''' <summary>
    ''' (x0, y0) is the centre. The bounding square's corner is (x0 - r, y0 - r), and its side of 2r
    ''' is scaled by pr_scale_x for both axes, keeping the shape round. No pr_gap shift is applied.
    ''' </summary>
    Public Sub PrintCircle(ByRef g As Graphics, ByVal x0 As Single, ByVal y0 As Single, ByVal r As Single, Optional ByVal nWidth As Integer = 1)
        Dim px As Single
        Dim py As Single
        Dim nR As Integer
        Dim nX As Integer
        Dim nY As Integer
        Dim p As New Pen(Color.Black)

        px = pr_scale_x * (x0 - r)
        py = pr_scale_y * (y0 - r)
        nR = CInt(pr_scale_x * 2 * r)
        nX = nR : nY = nR

        p.Width = nWidth * pr_line_width
        If _pdf = 0 Then
            g.DrawEllipse(p, CInt(cur_x + px), CInt(cur_y + py), nX, nY)
        End If 'pdf
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Same geometry as PrintCircle, filled in black; the corner is not rounded to whole units
    ''' here.
    ''' </summary>
    Public Sub PrintCircleFill(ByRef g As Graphics, ByVal x0 As Single, ByVal y0 As Single, ByVal r As Single)
        Dim px As Single
        Dim py As Single
        Dim nR As Integer
        Dim nX As Integer
        Dim nY As Integer
        Dim sb As New SolidBrush(Color.Black)

        px = pr_scale_x * (x0 - r)
        py = pr_scale_y * (y0 - r)
        nR = CInt(pr_scale_x * 2 * r)
        nX = nR : nY = nR
        If _pdf = 0 Then
            g.FillEllipse(sb, cur_x + px, cur_y + py, nX, nY)
        End If 'pdf
        sb.Dispose()

    End Sub

    ''' <summary>
    ''' Draws at absolute positions scaled by pic_scale, without the cursor or the _pdf check.
    ''' QBColor maps nCol to a Win32 color value, and the pen width is nWidth as given, without
    ''' pr_line_width.
    ''' </summary>
    Public Sub Nline(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, _
                                             ByVal x2 As Single, ByVal y2 As Single, _
                                             Optional ByVal nCol As Integer = 0, _
                                             Optional ByVal nStyle As Integer = 0, Optional ByVal nWidth As Integer = 1)
        '---Define the line's color and style ,and so on
        Dim nWin32 As Integer
        nWin32 = QBColor(nCol)
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(nWin32)) '-- category transform 
        If nStyle = 1 Then
            p.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        ElseIf nStyle = 2 Then
            p.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        End If
        p.Width = nWidth
        '-- drawing line
        g.DrawLine(p, pic_scale * x1, pic_scale * y1, pic_scale * x2, pic_scale * y2)
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Outline box at absolute scaled positions; the corner is (x1, y1) and the size is the
    ''' absolute difference. The pen is one unit wide.
    ''' </summary>
    Public Sub Nbox(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, _
                                             ByVal x2 As Single, ByVal y2 As Single, _
                                             Optional ByVal nCol As Integer = 0)
        '---Define box information(line's color,width,hight)
        Dim nWin32 As Integer
        Dim nX As Single
        Dim nY As Single
        nWin32 = QBColor(nCol)
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(nWin32)) '- category tranceform 

        nX = pic_scale * Math.Abs(x2 - x1)
        nY = pic_scale * Math.Abs(y2 - y1)

        '-- drawing box
        g.DrawRectangle(p, pic_scale * x1, pic_scale * y1, nX, nY)
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Filled version of Nbox; the default color index 15 is bright white in the QBColor palette.
    ''' </summary>
    Public Sub NboxFill(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, _
                                             ByVal x2 As Single, ByVal y2 As Single, _
                                             Optional ByVal nCol As Integer = 15)
        '---Define box information(line's color,width,hight)
        Dim nWin32 As Integer
        Dim nX As Single
        Dim nY As Single
        nWin32 = QBColor(nCol)
        Dim sb As New SolidBrush(System.Drawing.ColorTranslator.FromWin32(nWin32)) 'Return category tranceform 

        nX = pic_scale * Math.Abs(x2 - x1)
        nY = pic_scale * Math.Abs(y2 - y1)

        '-- drawing box
        g.FillRectangle(sb, pic_scale * x1, pic_scale * y1, nX, nY)
        sb.Dispose()

    End Sub

    ''' <summary>
    ''' Circle centred at (x0, y0) at absolute scaled positions, inside a square of side 2r *
    ''' pic_scale.
    ''' </summary>
    Public Sub Ncircle(ByRef g As Graphics, ByVal x0 As Single, ByVal y0 As Single, _
                                              ByVal r As Single, Optional ByVal nCol As Integer = 0)
        Dim nWin32 As Integer
        Dim nR As Single
        Dim px As Single
        Dim py As Single
        Dim nX As Single
        Dim nY As Single
        nWin32 = QBColor(nCol)
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(nWin32)) '--category tranceform 

        px = pic_scale * (x0 - r)
        py = pic_scale * (y0 - r)
        nR = pic_scale * 2 * r
        nX = nR : nY = nR

        g.DrawEllipse(p, px, py, nX, nY)
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Filled version of Ncircle with the same bounding square.
    ''' </summary>
    Public Sub NcircleFill(ByRef g As Graphics, ByVal x0 As Single, ByVal y0 As Single, _
                                              ByVal r As Single, Optional ByVal nCol As Integer = 0)
        Dim nWin32 As Integer
        Dim nR As Single
        Dim px As Single
        Dim py As Single
        Dim nX As Single
        Dim nY As Single
        nWin32 = QBColor(nCol)
        Dim sb As New SolidBrush(System.Drawing.ColorTranslator.FromWin32(nWin32)) '- Return category tranceform 

        px = pic_scale * (x0 - r)
        py = pic_scale * (y0 - r)
        nR = pic_scale * 2 * r
        nX = nR : nY = nR

        g.FillEllipse(sb, px, py, nX, nY)
        sb.Dispose()

    End Sub

    ''' <summary>
    ''' Arc of the circle at (x0, y0) with radius r. As with Graphics.DrawArc, angle1 is the start
    ''' angle and angle2 the sweep, both in degrees measured clockwise from the x-axis.
    ''' </summary>
    Public Sub Narc(ByRef g As Graphics, ByVal x0 As Single, ByVal y0 As Single, _
                                                      ByVal r As Single, _
                                                      ByVal angle1 As Single, _
                                                      ByVal angle2 As Single, _
                                                      Optional ByVal nCol As Integer = 0)
        Dim nWin32 As Integer
        Dim nR As Single
        Dim px As Single
        Dim py As Single
        Dim nX As Single
        nWin32 = QBColor(nCol)
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(nWin32))

        px = pic_scale * (x0 - r)
        py = pic_scale * (y0 - r)
        nR = pic_scale * 2 * r
        nX = pic_scale * 2 * r

        g.DrawArc(p, px, py, nR, nX, angle1, angle2)
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Text at absolute scaled positions in a QBColor color. nFont 0 selects 8-point Tahoma; any
    ''' other value selects 9-point MS UI Gothic.
    ''' </summary>
    Public Sub Nprint(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single, _
                                                          ByVal buf As String, _
                                                          Optional ByVal nCol As Integer = 0, Optional ByVal nFont As Integer = 0)
        Dim nWin32 As Integer
        Dim sb As SolidBrush
        nWin32 = QBColor(nCol) '--- category tranceform 
        sb = New SolidBrush(System.Drawing.ColorTranslator.FromWin32(nWin32)) '--- color information setup
        If nFont = 0 Then
            Dim f As New Font(USE_FONT, 8) '- Font information setup
            g.DrawString(buf, f, sb, pic_scale * x1, pic_scale * y1)
            f.Dispose()
        Else
            Dim TheFont As System.Drawing.Font '- font information object
            TheFont = New Font("MS UI Gothic", 9)
            g.DrawString(buf, TheFont, sb, pic_scale * x1, pic_scale * y1)
            TheFont.Dispose()
        End If
        sb.Dispose()

    End Sub

End Module
