' Carries out the allowable-stress check of a reinforced concrete column in two directions, index
' 0 for X and 1 for Y, entirely through the shared module arrays: datf and dati hold inputs and
' flags, resf receives results, and err_num reports why a run stopped. DoCalc is the entry point:
' it validates and normalises the inputs, picks allowable stresses, lets SetBar size any bar
' counts left at zero, then calls the SetNa_0/GetMa_0 or SetNa_1/GetMa_1 pair for bending capacity
' and GetQa for shear, for rectangular or circular sections. Each GetMa call needs the thresholds
' produced by the matching SetNa call for the same section, steel ratio and stresses, and
' CalcPt_0/CalcPt_1 repeat that pair while bisecting on the steel ratio. PrintData and WriteXml
' only read the arrays and rely on DoCalc having stored the direction states in dati(21) and
' dati(22), while ReadXml fills the inputs from an XML record before a calculation.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.IO

''' <summary>
''' All state lives in public module-level arrays, so every routine here and any form that edits
''' them share one set of inputs and results, and a calculation overwrites the previous one in
''' place.
''' </summary>
Public Module modMain

    Public Const JOB_NAME As String = "柱の設計"
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 3

    ''' <summary>
    ''' These are upper bounds, not lengths: VB declares datf(A_DATF) with indices 0 to 49, so each
    ''' array holds one more element than its constant.
    ''' </summary>
    Public Const A_DATF As Integer = 49
    Public Const A_DATI As Integer = 28
    Public Const A_RESF As Integer = 49
    Public Const A_KEI_MAT As Integer = 10
    Public Const A_HI_BAR As Integer = 7 '2005.6.21 (追加)
    Public Const MAX_BAR_LIST As Integer = 10

    ''' <summary>
    ''' Material names, indexed through kei_mat(bar size index) so the main bar material is
    ''' bar_m_c(kei_mat(dati(12))) and the hoop material is bar_m_c(kei_mat(dati(13))).
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}
    ''' <summary>
    ''' Has one entry per bar size name in bar_d_c; DoCalc reads only entry 6, as the long-term main
    ''' bar stress for size indices 6 and above.
    ''' </summary>
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' Bar size names with indices 0 to 10; dati(12) selects the main bar and dati(13) the hoop,
    ''' and a hoop index above 10 switches to the hi_bar data instead of this table.
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    ''' <summary>
    ''' Per-bar value that DoCalc and SetBar multiply by bar counts and divide by section area to
    ''' get steel ratios, so its order must match bar_d_c.
    ''' </summary>
    Public bar_at() As Double = {71, 127, 199, 287, 387, 507, 642, 794, 957, 1140, 1340}
    ''' <summary>
    ''' Rows are material indices from kei_mat; column 0 is used as the long-term steel stress and
    ''' column 1 as the short-term one throughout DoCalc and SetBar.
    ''' </summary>
    Public bar_ft(3, 2) As Double
    ''' <summary>
    ''' Per-direction inputs sit in blocks of 14 at j*14: +0 B, +1 D, +2 dt, +3 NL, +4 NE, +5 ML, +6
    ''' MEd, +7 QL, +8 input QS, +9/+10 beam My top/bottom, +11 hd, +12 n, +13 axial increase;
    ''' shared slots are 28 concrete strength, 29 cover, 30-31 ME, 32-33 QE, 34-35 Lf, 36-37 n for
    ''' method 2, 44-45 computed QS.
    ''' </summary>
    Public datf(A_DATF) As Double
    ''' <summary>
    ''' Per-direction integers in blocks of 6 at j*6: +0 main bar count, +1 hoop count, +2 hoop
    ''' spacing, +3 shear method, +4/+5 beam-yield flags; shared slots are 12 main size, 13 hoop
    ''' size, 14 concrete type, 15 shape, 17-18 X-bar counts, 19 short-term flag, 20 high-strength
    ''' hoop flag, 21-22 direction states.
    ''' </summary>
    Public dati(A_DATI) As Integer
    ''' <summary>
    ''' Results in blocks of 16 at j*16: +0/+1 NS+/NS-, +2 MS, +3..+5 moment capacities, +6..+8
    ''' moment ratios, +9 pw, +10/+11 QL/QS capacities, +12/+13 shear ratios, +14 alpha, +15 column
    ''' My; shared 32-43 hold X-bar angle, gamma, dQa, required pw, alpha S and dt per direction,
    ''' and 44 holds pg.
    ''' </summary>
    Public resf(A_RESF) As Double
    Public kei_mat(A_KEI_MAT) As Integer
    ''' <summary>
    ''' Record name, written as the Name element and printed as the page title.
    ''' </summary>
    Public title As String

    ''' <summary>
    ''' Name of the high-strength hoop; an empty value makes DoCalc stop with err_num 8 whenever the
    ''' hoop index is above 10.
    ''' </summary>
    Public hi_bar_name As String
    ''' <summary>
    ''' High-strength hoop properties read by index only: 0 replaces the hoop diameter in GetDt, 1
    ''' the hoop area, 3 the hoop stress, 4 the minimum pw and 5 the pw cap in percent.
    ''' </summary>
    Public hi_bar(A_HI_BAR) As Double

    ''' <summary>
    ''' Stays -1 until the first DoCalc, which resets it to 0 and then sets 1 to 9 to name the
    ''' failed check; DoCalc returns 0 in every error case, so callers read this value for the
    ''' reason.
    ''' </summary>
    Public err_num As Integer = -1

    <STAThread()>
    Public Sub Main()

        ' The main form runs only when RCS8.SetUserInfo accepts the two job IDs; otherwise the
        ' application exits without showing a window.
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) Then
            Application.EnableVisualStyles()
            Application.Run(New frmMain)
        Else
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 after a full run and 0 on any validation failure; results go to resf, the computed
    ''' QS to datf(44..45), sized bars and hoops back into dati, and the state of each direction to
    ''' dati(21..22) (-1 skipped, -2 not designed, 0 rectangle, 1 circle).
    ''' </summary>
    Public Function DoCalc() As Integer

        Dim a, b, c, d As Double
        Dim i, j As Integer
        Dim x, dyt, e, f, g, r As Double
        Dim kf(1) As Integer
        Dim af(1) As Double
        Dim mm As Double
        Dim m_flg As Integer
        Dim pw(1) As Double
        Dim wk(1, 3) As Double
        Dim dqa(1) As Integer
        Dim rnc, rnt, tmp, aw As Double

        '２．短期応力度の検討

        DoCalc = 0
        ' Clearing resf first means every slot not written for a skipped or failed direction reads
        ' 0, which PrintData and WriteXml then show as is.
        err_num = 0
        For j = 0 To A_RESF
            resf(j) = 0.0#
        Next

        ' With dati(16) = 0 the Y inputs are derived from X: a rectangle is turned by swapping B
        ' and D (600 x 800 in X becomes 800 x 600 in Y), a circle keeps its diameter, and NL is
        ' copied in the line after.
        If dati(16) = 0 Then
            If dati(15) = 0 Then
                '長方形
                datf(14) = datf(1)
                datf(15) = datf(0)
            Else
                '円形
                datf(0) = 0.0#
                datf(14) = 0.0#
                datf(15) = datf(1)
            End If
            datf(17) = datf(3)
        End If

        ' If every width and depth is below 0.1 there is no section at all, so the run stops with
        ' err_num 1.
        If datf(0) + datf(1) + datf(14) + datf(15) < 0.1# Then
            err_num = 1
            Exit Function
        End If

        ' Shears, ME, QE and face lengths are stored as magnitudes, so a negative input value
        ' behaves like the same positive value in every later formula.
        For i = 7 To 8
            If datf(i) < -0.001# Then datf(i) = -datf(i)
        Next
        For i = 21 To 22
            If datf(i) < -0.001# Then datf(i) = -datf(i)
        Next
        For i = 30 To 35
            If datf(i) < -0.001# Then datf(i) = -datf(i)
        Next
        ' The seismic moment at the column face is ME reduced by QE times the face length; ME =
        ' 300, QE = 100, Lf = 0.5 gives MEd = 250, written into the MEd slot of each direction.
        datf(6) = Math.Abs(datf(30) - datf(32) * datf(34))
        datf(20) = Math.Abs(datf(31) - datf(33) * datf(35))

        ' b doubles as the shear span factor alpha later on; it starts at 1 so directions that
        ' never set it use alpha = 1.
        b = 1.0#
        For j = 0 To 1
            kf(j) = 0
            ' wk(j, 0..3) carries B, D, dt and the steel ratio of each direction into SetBar and
            ' the capacity routines.
            wk(j, 0) = datf(14 * j)
            wk(j, 1) = datf(14 * j + 1)
            ' VB gives And priority over Or, so a direction is skipped when both B and D are zero,
            ' or when NE, ML and MEd are all zero.
            If datf(j * 14) < 0.001# And datf(j * 14 + 1) < 0.001# _
                Or datf(j * 14 + 4) < 0.001# And _
                      datf(j * 14 + 5) < 0.001# And _
                      datf(j * 14 + 6) < 0.001# _
                        Then
                kf(j) = -1
            Else
                ' A near-zero width with a positive depth is read as a circle of diameter D, and
                ' kf = 1 selects the circular formulas from here on.
                If datf(j * 14) < 0.1# And datf(j * 14 + 1) > 0.1# Then
                    kf(j) = 1
                End If
                ' dt is derived from bar sizes, the main bar count and the cover in datf(29); the
                ' second-layer count passed is 0, so GetDt returns the single-layer value here.
                wk(j, 2) = GetDt(dati(12), dati(13), dati(6 * j), 0, datf(29))
                ' The following checks run only for directions still in play: D below 10, no room
                ' left after two dt, or no concrete strength each end the run with codes 1 to 3.
                If wk(j, 1) < 10.0# Then
                    err_num = 1
                    GoTo err
                End If
                If wk(j, 1) - 2.0# * wk(j, 2) < 0.001# Then
                    err_num = 2
                    GoTo err
                End If
                If datf(28) < 0.1# Then
                    err_num = 3
                    GoTo err
                End If
                '保有水平耐力の検討による手法のチェック

                If dati(j * 6 + 3) = 2 And datf(36 + j) < 0.99 Then
                    ' Method 2 builds QS as QL + n x QE and requires n of at least 0.99.
                    err_num = 4
                    GoTo err
                End If
                ' Method 1 divides the sum of end moments by hd, so hd must be given.
                If dati(j * 6 + 3) = 1 And datf(j * 14 + 11) < 0.001# Then
                    err_num = 5
                    GoTo err
                End If

                ' A hoop spacing of zero would later divide by zero in the pw formula, so it ends
                ' the run with code 9.
                If dati(j * 6 + 2) = 0 Then
                    err_num = 9
                    GoTo err
                End If

            End If

            ' Short-term forces are built only when seismic axial force or moment exists: NL =
            ' 1000 and NE = 200 give NS+ = 1200 and NS- = 800, and MS = ML + MEd.
            If Not (datf(14 * j + 4) < 0.001 And datf(14 * j + 6) < 0.001#) Then
                resf(16 * j) = datf(14 * j + 3) + datf(14 * j + 4)
                resf(16 * j + 1) = datf(14 * j + 3) - datf(14 * j + 4)
                resf(16 * j + 2) = datf(14 * j + 5) + datf(14 * j + 6)
            End If
            ' dt is kept per direction for the printed and written reports.
            resf(42 + j) = wk(j, 2)

        Next

        Dim fc(1), ft(1), fs(1) As Double

        ' Index 0 holds long-term and index 1 short-term allowable stresses; a strength of 24
        ' gives fc = 8 and 16.
        fc(0) = datf(28) / 3.0#

        ft(0) = bar_ft(kei_mat(dati(12)), 0)
        ' For main bar size indices 6 and above the long-term steel stress is taken from bar_si(6)
        ' instead of the material table.
        If dati(12) >= 6 Then ft(0) = bar_si(6)

        fc(1) = datf(28) * 2.0# / 3.0#
        ft(1) = bar_ft(kei_mat(dati(12)), 1)
        ' The short-term concrete shear stress is taken as 1.5 times the long-term value from
        ' RCS8.ConcreteFs.
        fs(0) = RCS8.ConcreteFs(datf(28), dati(14))
        fs(1) = fs(0) * 1.5#
        ' With dati(19) = 1 the long-term checks use the short-term allowable stresses.
        If dati(19) = 1 Then
            fc(0) = fc(1)
            ft(0) = ft(1)
            fs(0) = fs(1)
        End If

        'ノンブリージッドタイ鉄筋
        If dati(13) > 10 Then
            ' dati(20) records the high-strength hoop choice so SetBar, GetQa, PrintData and the
            ' hoop area step below all switch to hi_bar data.
            dati(20) = 1 'ノンブリージットタイ使用
            If hi_bar_name = "" Then
                err_num = 8
                GoTo err
            End If
        Else
            dati(20) = 0
        End If

        ' SetBar runs after stresses are known and before any capacity is computed, because it
        ' fills zero bar or hoop counts; kf is an array, so SetBar setting an element to -2
        ' changes kf here as well.
        Call SetBar(wk, fc, ft, fs, kf, RCS8.GetN(datf(28)))

        af(0) = 0.0#
        af(1) = 0.0#

        ' X-shaped bars are handled only for rectangular sections; any circular direction with
        ' X-bars present stops the run with code 6.
        If dati(17) + dati(18) > 0 Then
            If kf(0) = 1 Or kf(1) = 1 Then
                err_num = 6
                GoTo err
            End If
            For j = 0 To 1
                If dati(17 + j) > 0 Then
                    ' af is the X-bar steel of the direction, the bar count times the main bar
                    ' value from bar_at.
                    af(j) = dati(17 + j) * bar_at(dati(12))
                    ' The X-bar length needs either datf(38+j) or hd, otherwise the run stops with
                    ' code 7.
                    If datf(j * 14 + 11) < 0.001# And datf(38 + j) < 0.001# Then
                        err_num = 7
                        GoTo err
                    End If
                    ' The length is taken in metres and turned into millimetres, with datf(38+j)
                    ' preferred over hd.
                    If datf(38 + j) > 0.001# Then
                        mm = 1000.0# * datf(38 + j)
                    Else
                        mm = 1000.0# * datf(j * 14 + 11)
                    End If
                    ' r keeps the length before the datf(40+j) allowance is added on both ends; it
                    ' is read again in the required pw step near the end.
                    r = mm
                    mm = mm + 2 * datf(40 + j)
                    ' The X-bar angle comes from the lever D - 2dt over the length: 800 - 2 x 60 =
                    ' 680 over 3000 gives atan(0.2267) = 0.223 rad, about 12.8 degrees.
                    tmp = wk(j, 1) - 2.0# * wk(j, 2)
                    resf(32 + j) = Math.Abs(Math.Atan(tmp / mm))

                    ' Gamma is 1 for method 1; otherwise a value between 0 and 1 in datf(42+j) is
                    ' folded to at least 0.5 and inverted, so 0.3 becomes 0.7 and gamma = 0.5 /
                    ' 0.7 = 0.714, and any other value leaves gamma at 0 from the initial clear.
                    If dati(j * 6 + 3) = 1 Then
                        resf(34 + j) = 1.0#
                    ElseIf datf(42 + j) > 0.001# And datf(42 + j) < 1 Then
                        mm = datf(42 + j)
                        If mm < 0.5 Then mm = 1.0# - mm
                        resf(34 + j) = 0.5# / mm
                    End If

                    ' dQa counts both diagonals: 2 x gamma x af x short-term steel stress x
                    ' sin(theta), divided by 1000 to give kN.
                    resf(36 + j) = 2.0# * resf(34 + j) * af(j) * ft(1) * Math.Sin(resf(32 + j)) / 1000.0#

                End If
            Next
        End If

        Dim t, x1, y1 As Double

        For j = 0 To 1

            ' Skipped directions keep the zeros written at the start for all their results.
            If kf(j) < 0 Then Continue For

            ' c starts as the bars of one face of a rectangle, dati(6j) times the bar value, and
            ' pt is that over B x D.
            c = dati(6 * j) * bar_at(dati(12))

            If kf(j) = 0 Then

                wk(j, 3) = c / (wk(j, 0) * wk(j, 1))

                d = wk(j, 0)
                dyt = wk(j, 1)

                ' For the yield moment the horizontal part of the X-bars, af x cos(theta), is
                ' added to the tension steel.
                If af(j) > 0.001# Then c = c + af(j) * Math.Cos(resf(32 + j))
            Else
                ' A circle uses pg over the full area and an equivalent square of side sqrt(pi D^2
                ' / 4); the tension steel is 2 bars for up to 4 bars, else 2 + (n - 4) / 4, so 12
                ' bars count as 4.
                wk(j, 3) = c / (Math.PI * wk(j, 1) * wk(j, 1) / 4.0#)
                d = Math.Sqrt(Math.PI * wk(j, 1) * wk(j, 1) / 4.0#)
                dyt = d
                If dati(6 * j) <= 4 Then
                    mm = 2.0#
                Else
                    mm = 2.0# + (dati(6 * j) - 4) / 4.0#
                End If
                c = mm * bar_at(dati(12))

            End If

            ' x1 is the axial force in N: NL plus the increase factor times |NE|, both entered in
            ' kN.
            x1 = 1000.0# * (datf(j * 14 + 3) + datf(j * 14 + 13) * Math.Abs(datf(j * 14 + 4)))

            ' The column yield moment switches formula at N = 0.4 x b x D x strength; beyond that
            ' the concrete term is held at 0.12 x b x D^2 x strength.
            If x1 <= 0.4 * d * dyt * datf(28) Then
                resf(j * 16 + 15) = 0.8 * c * ft(1) * dyt + 0.5 * x1 * dyt * _
                        (1.0# - x1 / (d * dyt * datf(28)))
            Else
                resf(j * 16 + 15) = 0.8 * c * ft(1) * dyt + 0.12 * d * dyt * dyt * datf(28)
            End If

            ' The yield moment is computed in N*mm and scaled by 1e-6 to kN*m.
            resf(j * 16 + 15) = resf(j * 16 + 15) * 0.000001#

            ' The design shear QS depends on the method in dati(j*6+3): 0 uses the input QS minus
            ' dQa, never below 0; 1 uses end moments over hd; 2 uses QL + n x QE; 3 uses QL + QE.
            If dati(j * 6 + 3) = 0 Then
                '主筋の付着割裂の検討
                datf(44 + j) = datf(j * 14 + 8) - resf(36 + j)
                If datf(44 + j) < 0.0# Then datf(44 + j) = 0.0#
            ElseIf dati(j * 6 + 3) = 1 And datf(j * 14 + 11) > 0.001# Then
                mm = 0.0#
                tmp = 0.0#
                If dati(j * 6 + 4) = 0 Then
                    mm = resf(j * 16 + 15)
                Else
                    mm = Math.Abs(datf(j * 14 + 9))
                End If
                If dati(j * 6 + 5) = 0 Then
                    tmp = resf(j * 16 + 15)
                Else
                    tmp = Math.Abs(datf(j * 14 + 10))
                End If
                mm = (mm + tmp) / datf(j * 14 + 11)
                ' With X-bars, dQa is deducted only when the demand exceeds it; otherwise
                ' datf(44+j) is left as it was.
                If af(j) < 0.001# Then
                    datf(44 + j) = datf(j * 14 + 12) * mm
                ElseIf mm > resf(36 + j) Then
                    datf(44 + j) = datf(j * 14 + 12) * (mm - resf(36 + j))
                End If
            ElseIf dati(j * 6 + 3) = 2 Then
                ' Method 2 amplifies only the seismic part: QL = 100, QE = 80, n = 1.5 gives QS =
                ' 220 without X-bars.
                If af(j) < 0.001# Then
                    datf(44 + j) = datf(j * 14 + 7) + datf(36 + j) * datf(32 + j)
                ElseIf datf(32 + j) > resf(36 + j) Then
                    datf(44 + j) = datf(j * 14 + 7) + datf(36 + j) * (datf(32 + j) - resf(36 + j))
                End If
            ElseIf dati(j * 6 + 3) = 3 Then
                If af(j) < 0.001# Then
                    datf(44 + j) = datf(j * 14 + 7) + datf(32 + j)
                ElseIf datf(32 + j) > resf(36 + j) Then
                    datf(44 + j) = datf(j * 14 + 7) + datf(32 + j) - resf(36 + j)
                End If
            End If
        Next

        '最大軸方向力
        For j = 0 To 1
            ' Long-term bending check at NL: SetNa_0 or SetNa_1 gives the axial range and the
            ' three region thresholds, and GetMa is called only when NL lies strictly inside that
            ' range.
            If kf(j) < 0 Then Continue For
            x = datf(14 * j + 3)
            t = 0.0#
            If kf(j) = 0 Then
                SetNa_0(wk(j, 0), wk(j, 1), wk(j, 2), fc(0), ft(0), wk(j, 3), _
                        RCS8.GetN(datf(28)), e, f, g, rnc, rnt)
                If x < rnc And x > rnt Then
                    t = GetMa_0(wk(j, 0), wk(j, 1), wk(j, 2), fc(0), ft(0), wk(j, 3), _
                          RCS8.GetN(datf(28)), x, e, f, g)
                End If
            Else
                SetNa_1(wk(j, 1), wk(j, 2), fc(0), ft(0), wk(j, 3), RCS8.GetN(datf(28)), _
                        e, f, g, rnc, rnt, a)
                If x < rnc And x > rnt Then
                    t = GetMa_1(wk(j, 1), wk(j, 2), fc(0), ft(0), wk(j, 3), RCS8.GetN(datf(28)), _
                        x, e, f, g, a)
                End If
            End If
            ' The ratio is |ML| over the capacity; 99.999 marks an axial force outside the range
            ' or a capacity of 0.001 or less.
            If t > 0.001# Then
                resf(16 * j + 3) = t
                resf(16 * j + 6) = Math.Abs(datf(14 * j + 5)) / t
            Else
                resf(16 * j + 6) = 99.999
            End If
        Next

        '最小軸方向力
        For j = 0 To 1
            If kf(j) < 0 Then Continue For
            ' Short-term bending is checked twice, at NS+ (i = 0) and NS- (i = 1), against the
            ' same MS, with the short-term allowable stresses.
            For i = 0 To 1
                x = resf(16 * j + i)
                t = 0.0#
                If kf(j) = 0 Then
                    ' For a rectangle the horizontal X-bar part is added to the steel ratio as af
                    ' x cos(theta) / (B x D).
                    y1 = wk(j, 3)
                    If af(j) > 0.001# Then y1 = y1 + Math.Cos(resf(32 + j)) * af(j) / (wk(j, 0) * wk(j, 1))
                    SetNa_0(wk(j, 0), wk(j, 1), wk(j, 2), fc(1), ft(1), y1, RCS8.GetN(datf(28)), _
                            e, f, g, rnc, rnt)
                    If x < rnc And x > rnt Then
                        t = GetMa_0(wk(j, 0), wk(j, 1), wk(j, 2), fc(1), ft(1), y1, RCS8.GetN(datf(28)), _
                                x, e, f, g)

                    End If
                Else
                    SetNa_1(wk(j, 1), wk(j, 2), fc(1), ft(1), wk(j, 3), RCS8.GetN(datf(28)), _
                               e, f, g, rnc, rnt, a)
                    If x < rnc And x > rnt Then
                        t = GetMa_1(wk(j, 1), wk(j, 2), fc(1), ft(1), wk(j, 3), RCS8.GetN(datf(28)), _
                                x, e, f, g, a)
                    End If
                End If
                ' Capacities go to +4/+5 and ratios |MS| / capacity to +7/+8, with 99.999 when no
                ' capacity could be computed.
                If t > 0.001# Then
                    resf(16 * j + 4 + i) = t
                    resf(16 * j + 7 + i) = Math.Abs(resf(16 * j + 2)) / t
                Else
                    resf(16 * j + 7 + i) = 99.999
                End If
            Next i
        Next j

        '帯筋断面積の計算


        If dati(20) > 0 Then
            ' The hoop value is 100 times hi_bar(1) for high-strength hoops, else the hoop size
            ' value from bar_at.
            aw = 100.0# * hi_bar(1)
        Else
            aw = bar_at(dati(13))
        End If
        For j = 0 To 1
            dqa(j) = 0
            ' A direction without hoop count or spacing gets kf = -2, which removes it from both
            ' shear checks and is later stored in dati(21..22).
            If dati(6 * j + 1) = 0 Or dati(6 * j + 2) = 0 Then
                kf(j) = -2
            End If
            If kf(j) >= 0 Then
                If kf(j) = 0 Then
                    ' pw = legs x hoop value / (B x spacing): 2 legs of 71 at 100 on B = 600 give
                    ' 142 / 60000 = 0.00237; a circle uses the equivalent square side as B.
                    resf(16 * j + 9) = dati(6 * j + 1) * aw / (wk(j, 0) * dati(6 * j + 2))
                Else
                    dyt = Math.Sqrt(Math.PI * wk(j, 1) * wk(j, 1) / 4.0#)
                    resf(16 * j + 9) = dati(6 * j + 1) * aw / (dyt * dati(6 * j + 2))
                End If
                If resf(16 * j + 9) < 0.0019# Then
                    dqa(j) = 1
                End If
            End If
        Next
        '帯筋の負担するせん断耐力

        For j = 0 To 1
            ' Long-term shear capacity = b x (d - dt) x 7/8 x alpha x fs / 1000 in kN, where a
            ' circle uses the equivalent square side for both b and d.
            If kf(j) >= 0 Then
                If kf(j) = 0 Then
                    c = wk(j, 0)
                    a = wk(j, 1)
                Else
                    a = Math.Sqrt(Math.PI * wk(j, 1) * wk(j, 1) / 4.0#)
                    c = a
                End If
                d = wk(j, 2)
                ' Alpha = 4 / (M / (Q d) + 1) limited to 1..1.5; ML = 100, QL = 50, d - dt = 740
                ' mm gives 100 / 37 = 2.70 and alpha = 1.08; with QL zero b keeps its current
                ' value.
                If datf(14 * j + 7) > 0.001# Then
                    b = datf(14 * j + 5) / (datf(14 * j + 7) * 0.001# * (a - d))
                    b = 4.0# / (b + 1.0#)
                    If b < 1.0# Then
                        b = 1.0#
                    ElseIf b > 1.5 Then
                        b = 1.5
                    End If
                End If
                resf(16 * j + 10) = 0.001# * c * (a - d) * 0.875# * b * fs(0)
                ' The QL ratio is written only for a positive capacity, otherwise the slot stays
                ' 0.
                If resf(16 * j + 10) > 0.001# Then
                    resf(16 * j + 12) = Math.Abs(datf(14 * j + 7)) / resf(16 * j + 10)
                End If
                ' The alpha actually used is stored for PrintData and the α element of WriteXml.
                resf(16 * j + 14) = b

            End If
        Next

        ' The short-term hoop stress fed into GetQa comes from hi_bar(3) for high-strength hoops,
        ' else from the hoop material table.
        If dati(20) = 1 Then
            pw(1) = hi_bar(3)
        Else
            pw(1) = bar_ft(kei_mat(dati(13)), 1)
        End If
        For j = 0 To 1
            If kf(j) >= 0 Then
                If kf(j) = 0 Then
                    c = wk(j, 0)
                    a = wk(j, 1)
                Else
                    a = Math.Sqrt(Math.PI * wk(j, 1) * wk(j, 1) / 4.0#)
                    c = a
                End If
                d = wk(j, 2)
                ' Only method 3 (QL + QE) passes m_flg = 1 so GetQa scales the concrete term by
                ' 0.667 x alpha; alpha here uses MS over (QL + QE) x (d - dt), limited to 1..1.5.
                m_flg = 0
                b = 1.0#
                If dati(j * 6 + 3) = 3 Then
                    m_flg = 1
                    mm = resf(16 * j + 2)
                    x = datf(j * 14 + 7) + datf(32 + j)
                    If x > 0.001# Then
                        b = mm / (x * 0.001# * (a - d))
                        b = 4.0# / (b + 1.0#)
                        If b < 1.0# Then
                            b = 1.0#
                        ElseIf b > 1.5# Then
                            b = 1.5#
                        End If
                    End If
                End If

                ' Short-term shear capacity from GetQa; the ratio divides the QS built earlier by
                ' it, and both stay 0 if the capacity is not positive.
                x = GetQa(c, a, d, fs(1), pw(1), resf(16 * j + 9), b, m_flg)
                If x > 0.001# Then
                    resf(16 * j + 11) = x
                    resf(16 * j + 13) = datf(44 + j) / resf(16 * j + 11)
                End If
                resf(40 + j) = b
            End If
        Next

        ' Required hoop ratio for X-bar directions: twice the main steel area times the short-term
        ' steel stress over B x mm x r, at least 0.002; mm and r are the values left by the
        ' earlier steps.
        For j = 0 To 1
            If kf(j) >= 0 Then
                If af(j) > 0.001# Then
                    c = wk(j, 3) * wk(j, 0) * wk(j, 1)
                    resf(38 + j) = 2.0# * c * ft(1) / (wk(j, 0) * mm * r)
                    If resf(38 + j) < 0.002# Then resf(38 + j) = 0.002#
                End If
            End If
        Next

        ' For a rectangle pg counts perimeter bars once at the corners: 5 bars on X and 4 on Y
        ' give 2 x (5 + 4) - 4 = 14 bars, plus 2 x count x cos(theta) per X-bar direction.
        If dati(15) = 0 Then
            b = (2 * (dati(0) + dati(6)) - 4) * bar_at(dati(12))
            If dati(17) > 0 Then
                b = b + 2.0# * dati(17) * bar_at(dati(12)) * Math.Cos(resf(32))
            End If
            If dati(18) > 0 Then
                b = b + 2.0# * dati(18) * bar_at(dati(12)) * Math.Cos(resf(33))
            End If
            resf(44) = b / (datf(0) * datf(1))
        Else
            ' For a circle all main bars are divided by the circle area of the X diameter.
            b = dati(0) * bar_at(dati(12))
            resf(44) = b / (Math.PI * datf(1) * datf(1) / 4.0#)
        End If
        ' Direction states are handed to PrintData and WriteXml through dati, since kf is local.
        dati(21) = kf(0)
        dati(22) = kf(1)

        ' The return value becomes 1 only here; every GoTo err jumps past it and leaves 0.
        DoCalc = 1

' Error exit: results written before the failing check stay in resf.
err:

    End Function

    ''' <summary>
    ''' Fills main bar counts left at 0 from the required steel ratio and hoop counts left at 0 from
    ''' the design shear; directions with ud below 0 or counts already given are not touched.
    ''' </summary>
    Private Sub SetBar(ByVal wk1(,) As Double, ByVal fc() As Double, _
                ByVal ft() As Double, ByVal fs() As Double, _
                ByVal ud() As Integer, ByVal n As Double)
        Dim a, b, c As Double
        Dim i, j As Integer
        Dim d, e, f, g As Double
        Dim mm(2) As Double
        Dim pw(1) As Double

        '主筋及びフープ筋

        For j = 0 To 1
            ' Main bars are sized only when the count is 0; the three load cases are NL with |ML|
            ' at long-term stresses and NS+ and NS- with MS at short-term stresses.
            If dati(j * 6) > 0 Or ud(j) < 0 Then Continue For
            For i = 0 To 2
                mm(i) = 0.0#
            Next
            If ud(j) = 0 Then
                '長方形
                i = CalcPt_0(wk1(j, 0), wk1(j, 1), wk1(j, 2), fc(0), ft(0), _
                        n, datf(j * 14 + 3), Math.Abs(datf(j * 14 + 5)), c)
                ' A case CalcPt cannot satisfy marks the direction -2; DoCalc sees this through
                ' its kf array and later skips the direction.
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(0) = c
                End If
                i = CalcPt_0(wk1(j, 0), wk1(j, 1), wk1(j, 2), fc(1), ft(1), _
                    n, resf(j * 16), resf(j * 16 + 2), c)
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(1) = c
                End If

                i = CalcPt_0(wk1(j, 0), wk1(j, 1), wk1(j, 2), fc(1), ft(1), _
                    n, resf(j * 16 + 1), resf(j * 16 + 2), c)
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(2) = c
                End If
            Else
                '丸の場合 D. 7. 3. Surgeyの計算による
                i = CalcPt_1(wk1(j, 1), wk1(j, 2), fc(0), ft(0), _
                            n, datf(j * 14 + 3), Math.Abs(datf(j * 14 + 5)), c)
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(0) = c
                End If
                i = CalcPt_1(wk1(j, 1), wk1(j, 2), fc(1), ft(1), _
                             n, resf(j * 16), resf(j * 16 + 2), c)
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(1) = c
                End If

                i = CalcPt_1(wk1(j, 1), wk1(j, 2), fc(1), ft(1), _
                             n, resf(j * 16 + 1), resf(j * 16 + 2), c)
                If i = 0 Then
                    ud(j) = -2
                Else
                    mm(2) = c
                End If

            End If
            ' A failed direction gets 999 main bars and jumps to the Next, skipping the count
            ' calculation.
            If ud(j) = -2 Then
                dati(j * 6) = 999
                GoTo term
            End If
            ' The largest ratio of the three cases governs.
            c = mm(0)
            For i = 1 To 2
                If mm(i) > c Then
                    c = mm(i)
                End If
            Next
            If ud(j) = 0 Then
                '長方形
                d = c * datf(j * 14) * datf(j * 14 + 1)
            Else
                '円形
                If c < 0.008# Then c = 0.008#
                ' Circles use at least 0.008 of the circle area.
                d = c * Math.PI * datf(j * 14 + 1) * datf(j * 14 + 1) / 4.0#
            End If
            ' Bars are always rounded up by one more: pt 0.008 on 600 x 800 needs 3840, and with
            ' 507 per bar 7.57 becomes 7 + 1 = 8 bars.
            dati(j * 6) = Fix(d / bar_at(dati(12))) + 1
term:
        Next


        ' c is the hoop value, pw(1) the short-term hoop stress and g the minimum pw, from hi_bar
        ' for high-strength hoops or from the tables with g = 0.002.
        If dati(20) > 0 Then
            c = hi_bar(1)
            pw(1) = hi_bar(3)
            g = hi_bar(4)
        Else
            c = bar_at(dati(13))
            pw(1) = bar_ft(kei_mat(dati(13)), 1)
            g = 0.002
        End If

        For j = 0 To 1
            ' Hoops are sized only for active directions whose count is still 0.
            If ud(j) < 0 Or dati(j * 6 + 1) > 0 Then Continue For
            If ud(j) = 0 Then
                d = wk1(j, 0)
                ' e is the lever arm (D - dt) x 7/8; a circle uses the equivalent square side as
                ' both width and depth.
                e = (wk1(j, 1) - wk1(j, 2)) * 7.0# / 8.0#
            Else
                d = Math.Sqrt(Math.PI * wk1(j, 1) * wk1(j, 1) / 4.0#)
                e = (d - wk1(j, 2)) * 7.0# / 8.0#
            End If
            If datf(j * 14 + 8) > 0.001# Then
                ' Required pw = 2 x (QS - b j fs) / (b j ft) + g, not less than g: QS = 300 kN, b
                ' = 600, j = 647.5 and fs = 1.1 make the first term negative, so pw = 0.002.
                a = 2.0# * (1000.0# * datf(j * 14 + 8) - d * e * fs(1))
                a = a / (d * e * pw(1)) + g
                If a < g Then a = g
                ' Hoop count = pw x b x spacing / hoop value, rounded up by one: 0.002 x 600 x 100
                ' / 71 = 1.69 gives 2.
                b = a * d * dati(j * 6 + 2) / c
                f = Fix(b) + 1
                dati(j * 6 + 1) = f
            End If

            ' At least two legs are always kept, also when no input QS was given.
            If dati(j * 6 + 1) < 2 Then dati(j * 6 + 1) = 2

        Next

    End Sub

    ''' <summary>
    ''' Returns dt as cover plus the hoop diameter plus half the main bar diameter, with diameters
    ''' looked up in d1 by size index or hi_bar(0) for a high-strength hoop.
    ''' </summary>
    Private Function GetDt(ByVal kei1 As Integer, ByVal kei2 As Integer, ByVal n1 As Integer, ByVal n2 As Integer, _
                    ByVal dt_s As Double) As Double

        ' 引数  kei1  :主筋径のID
        '      kei2  :帯筋径のID
        '      n1    :主筋段数
        '      n2    :帯筋段数
        Dim a, b, c As Double
        Dim d1() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47} 'dt
        Dim d2() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        ' Hoop indices above 10 stand for the high-strength hoop, which is not in d1.
        If kei2 > 10 Then 'ノンブリージット筋がセットされら時
            a = hi_bar(0)
        Else
            a = d1(kei2)
        End If
        b = dt_s + a + 0.5 * d1(kei1)
        ' With a second layer, its centre lies a further max(1.5 x bar size, 31.25) plus one bar
        ' diameter in, and dt becomes the count-weighted mean of both layers.
        If n2 > 0 Then
            c = 1.5 * d2(kei1)
            If c < 31.25 Then c = 31.25
            c = b + c + d1(kei1) '89.04.12 変更
            b = (n1 * b + n2 * c) / (n1 + n2)
        End If
        GetDt = b

    End Function

    ''' <summary>
    ''' Computes, for a rectangle with steel ratio pt each face, the axial limits rnc and rnt and
    ''' three axial thresholds bn1 &gt; bn2 &gt; bn3 that GetMa_0 uses to choose its formula; all
    ''' outputs are converted from N to kN at the end.
    ''' </summary>
    Public Sub SetNa_0(ByVal b As Double, ByVal d As Double, _
                    ByVal dt As Double, ByVal fc As Double, ByVal ft As Double, _
                    ByVal pt As Double, ByVal n As Double, ByRef bn1 As Double, _
                    ByRef bn2 As Double, ByRef bn3 As Double, _
                    ByRef rnc As Double, ByRef rnt As Double)

        Dim p, dsi, dd As Double

        '長方形断面の式、全塑性モーメント近似式

        p = b * d * (2.0# * n * pt + 1.0#)
        ' dd is the neutral axis depth ratio at which concrete and steel reach their allowable
        ' stresses together, (1 - dt/D) x n fc / (ft + n fc).
        dsi = dt / d
        dd = (1.0# - dsi) * n * fc / (ft + n * fc)

        ' The compression limit is the smaller of the transformed area p times fc and p times ft /
        ' n.
        If p * fc < (p * ft / n) Then
            rnc = p * fc
        Else
            rnc = p * ft / n
        End If

        ' The tension limit takes all steel on both faces, 2 pt b d, at the allowable steel
        ' stress.
        rnt = -2 * ft * b * d * pt

        '   ＮＨ・Ｆｃ細長式（Kenei.5H)
        'メモ　帯筋の耐力としては　σｙでチェックしている。
        dsi = dt / d
        ' bn1 marks the start of the fully compressed region, bn2 the balanced state at dd, and
        ' bn3 the state where the compression face reaches zero stress.
        bn1 = fc * b * d * (0.5# + n * pt)
        bn2 = fc * b * d * (0.5 * dd * dd + n * pt * (2.0# * dd - 1.0#)) / dd
        bn3 = -ft * pt * b * d / (1.0# - dsi)

        rnc = rnc * 0.001
        rnt = rnt * 0.001
        bn1 = bn1 * 0.001
        bn2 = bn2 * 0.001
        bn3 = bn3 * 0.001


    End Sub

    ''' <summary>
    ''' Circular counterpart of SetNa_0 with total ratio pg; it also returns ttb, the half-angle of
    ''' the compression zone at the balanced state, which GetMa_1 uses as its bisection limit.
    ''' </summary>
    Public Sub SetNa_1(ByVal d As Double, ByVal dt As Double, ByVal fc As Double, _
            ByVal ft As Double, ByVal pg As Double, ByVal n As Double, _
            ByRef bn1 As Double, ByRef bn2 As Double, ByRef bn3 As Double, _
            ByRef rnc As Double, ByRef rnt As Double, ByRef ttb As Double)

        ' The locals are Single, so these intermediate values carry single precision only.
        Dim dr As Single
        Dim dsi As Single
        Dim dd As Single
        Dim f1 As Single
        Dim rw As Single
        Dim dra As Single

        '   Ｎc, Ｎt
        dr = d / 2.0#
        ' dsi is the radius of the bar ring over the section radius.
        dsi = (dr - dt) / dr
        rnc = Math.PI * dr * dr * (fc + pg * ft)
        rnt = -Math.PI * dr * dr * pg * ft

        '   Ｘn
        dd = (dr - (1.0# - dt / d) * n * fc * d / (ft + n * fc))  ' ｄn
        ' f1 is half the chord cut by the balanced neutral axis at distance dd from the centre.
        f1 = Math.Sqrt(dr * dr - dd * dd)  '  f1
        ' When the neutral axis lies past the centre, dd is negative and the angle is taken from
        ' the other side plus pi/2.
        If dd > 0.0# Then   '(4) 式 Ｘn
            ttb = Math.Atan(f1 / dd)
        Else
            ttb = Math.Atan(-f1 / dd) + Math.PI / 2.0#
        End If
        rw = Math.Cos(ttb)  '  ＲＷ
        dra = Math.Sin(ttb)  ' ＲＳＴＨＥＴＡ

        ' bn1, bn2 and bn3 play the same roles as in SetNa_0 for the circle, all in kN after
        ' scaling.
        bn1 = 0.5# * fc * Math.PI * dr * dr * (n * pg + 1.0#)
        bn2 = fc * dr * dr / (1.0# - rw) * (0.33 * dra * (2.0# + rw * rw) - ttb * rw - _
                n * pg * Math.PI * rw)
        bn3 = -Math.PI * dr * dr * ft * pg / (dsi + 1.0#)

        rnc = rnc * 0.001
        rnt = rnt * 0.001
        bn1 = bn1 * 0.001
        bn2 = bn2 * 0.001
        bn3 = bn3 * 0.001


    End Sub

    ''' <summary>
    ''' Allowable moment in kN*m of a rectangle at axial force d1 in kN, with b1..b3 the thresholds
    ''' from SetNa_0 for the same section, steel ratio and stresses.
    ''' </summary>
    Public Function GetMa_0(ByVal b As Double, ByVal d As Double, ByVal dt As Double, _
                ByVal fc As Double, ByVal ft As Double, _
                ByVal pt As Double, ByVal n As Double, _
                ByVal d1 As Double, ByVal b1 As Double, ByVal b2 As Double, _
                ByVal b3 As Double) As Double
        Dim dsi As Double
        Dim p As Double
        Dim dd As Double
        Dim m1 As Double
        Dim m2 As Double
        Dim m3 As Double

        Dim c, xd As Double

        ' Inputs arrive in kN and are turned into N so all formulas work in N and mm.
        c = d1 * 1000.0#
        m1 = b1 * 1000.0#
        m2 = b2 * 1000.0#
        m3 = b3 * 1000.0#

        dsi = dt / d
        p = b * d
        dd = b * d * d

        ' The region follows the axial force: above bn1 the whole section is in compression, above
        ' bn2 concrete governs, above bn3 tension steel governs, and below that a full plastic
        ' approximation is used.
        If c > m1 Then
            '長方形断面の式、全塑性モーメント近似式（ＲＣ柱終局強度算定規準・同解説による）

            xd = (0.5# + n * pt) / (1.0# + 2.0# * n * pt - c / (p * fc))
            ' xd is the neutral axis depth over D, and the moment is taken about the section
            ' centre, hence the (0.5 - xd) x N x D term.
            m1 = fc * dd * (xd * xd - xd + 0.33# + (2.0# * xd * xd - 2 * xd + 2 * dsi * dsi - 2 * dsi + 1.0#) * _
                    n * pt) / xd + (0.5# - xd) * c * d

        ElseIf c > m2 Then

            ' xd comes from the root of a quadratic; values under the root below 0.001 are raised
            ' to 0.001 so Sqrt never sees a negative number.
            xd = 2.0# * n * pt - c / (p * fc)
            xd = xd * xd + 2.0# * n * pt
            If xd < 0.001# Then xd = 0.001#
            xd = c / (p * fc) - 2.0# * n * pt + Math.Sqrt(xd)

            m1 = fc * dd * (0.33 * xd * xd * xd + (2.0# * xd * xd - 2.0# * xd + _
                    2.0# * dsi * dsi - 2.0# * dsi + 1.0#) * n * pt) / xd + _
                    (0.5 - xd) * c * d
        ElseIf c > m3 Then
            xd = 2.0# * n * pt + n * c / (p * ft)
            xd = xd * xd + 2.0# * (n * pt + 0.9# * n * c / (p * ft))
            If xd < 0.001# Then xd = 0.001#
            xd = -n * c / (p * ft) - 2.0# * n * pt + Math.Sqrt(xd)
            m1 = ft * dd * (0.33 * xd * xd * xd + (2.0# * xd * xd - 2.0# * xd + _
                    2.0# * dsi * dsi - 2.0# * dsi + 1.0#) * n * pt) / _
                    (n * (1.0# - xd - dsi)) + _
                    (0.5 - xd) * c * d
        Else
            ' Lowest region: both steel faces at ft with the lever (1 - 2 dt/D) x D.
            m1 = (1.0# - 2.0# * dsi) * dd * (pt * ft + 0.5# * c / p)
        End If
        ' Scaling by 1e-6 turns N*mm into kN*m.
        GetMa_0 = 0.000001# * m1
    End Function

    ''' <summary>
    ''' Allowable moment in kN*m of a circle at axial force d1, using the thresholds and balanced
    ''' angle ttb from SetNa_1; the middle regions bisect on the compression zone angle.
    ''' </summary>
    Public Function GetMa_1(ByVal d As Double, ByVal dt As Double, _
                ByVal fc As Double, ByVal ft As Double, _
                ByVal pg As Double, ByVal n As Double, _
                ByVal d1 As Double, ByVal b1 As Double, ByVal b2 As Double, _
                ByVal b3 As Double, ByVal ttb As Double) As Double
        Dim a As Double           '中間変数
        Dim m1 As Double    '計算結果
        Dim c, m2, m3, dr As Double
        Dim dsi As Double
        Dim rw, rst As Double
        Dim rx1, rx2, rx As Double '中間変数

        c = d1 * 1000.0#
        m1 = b1 * 1000.0#
        m2 = b2 * 1000.0#
        m3 = b3 * 1000.0#

        ' dr is the radius and dsi the ratio of the bar ring radius to it.
        dr = d / 2.0#
        dsi = (dr - dt) / dr 'ＤＳＩ
        ' Above bn1 the section is fully compressed and a closed form is used with a as the
        ' neutral axis factor.
        If c > m1 Then        '大偏心2号のとき
            a = -(1.0# + n * pg) / (c / (fc * Math.PI * dr * dr) - n * pg - 1.0#)
            m1 = fc * dr * dr * dr / a * (Math.PI * 0.25 * (1.0# + 2.0# * n * pg * dsi * dsi) + _
                   Math.PI * (1.0# + n * pg) * (a - 1.0#) * (a - 1.0#)) - _
                    dr * c * (a - 1.0#)

        ElseIf c > m2 Then     '小偏心2号
            ' Concrete-governed region: the angle lies between ttb and pi, and the axial force for
            ' a trial angle is compared with the target.
            rx1 = ttb
            rx2 = Math.PI
            Do
                rx = (rx1 + rx2) / 2.0#
                rw = Math.Cos(rx)
                rst = Math.Sin(rx)
                a = fc * dr * dr / (1.0# - rw) * (0.33 * rst * (2.0# + rw * rw) - _
                       rx * rw - n * pg * Math.PI * rw)
                ' The bracket moves while the force differs by more than 100 N and the bracket is
                ' wider than 1e-5 rad; otherwise the moment is evaluated at the current angle and
                ' the loop ends.
                If (c - a) > 100.0# And (rx2 - rx1) > 0.00001 Then
                    rx1 = rx
                ElseIf (c - a) < -100.0# And (rx2 - rx1) > 0.00001 Then
                    rx2 = rx
                Else
                    m1 = fc * dr * dr * dr / (1.0# - rw) * (rx * _
                            (0.25# + rw * rw) - _
                            rst * rw * (1.08# + 0.17# * rw * rw) + _
                            n * Math.PI * pg * (0.5# * dsi * dsi + rw * rw)) _
                            + c * dr * rw
                    Exit Do
                End If
            Loop

        ElseIf c > m3 Then
            ' Steel-governed region: the angle lies between 0 and ttb, and the loop ends only once
            ' the axial force is within 100 N of the target.
            rx1 = (0.0#)
            rx2 = ttb
            Do
                rx = (rx1 + rx2) / 2.0#  ' Ｘn
                rw = Math.Cos(rx)
                rst = Math.Sin(rx)
                a = ft * dr * dr / (n * (dsi + rw)) * (0.33 * rst * _
                        (2.0# + rw * rw) - rx * rw - n * pg * Math.PI * rw)
                If (c - a) > 100.0# Then
                    rx1 = rx
                ElseIf (c - a) < -100.0# Then
                    rx2 = rx
                Else
                    m1 = (ft * dr * dr * dr / (n * (dsi + rw))) * (rx * (0.25 + _
                              rw * rw) - rst * rw * (1.08 + 0.17 * rw * rw) + _
                              n * Math.PI * pg * (0.5 * dsi * dsi + rw * rw)) + _
                              c * dr * rw
                    Exit Do
                End If
            Loop
        Else                          '全塑性モーメント近似式
            ' Below bn3 the full plastic approximation with the bar ring at dsi x dr is used.
            m1 = Math.PI / 2.0# * dr * dr * dr * dsi * (ft * pg + c / (Math.PI * dr * dr))
        End If
        GetMa_1 = 0.000001# * m1
    End Function

    ''' <summary>
    ''' Short-term shear capacity in kN = b (d - dt) 7/8 (mu fs + 0.5 ft (pw - pw_min)); b, d and dt
    ''' in mm, stresses in N/mm^2.
    ''' </summary>
    Public Function GetQa(ByVal b As Double, ByVal d As Double, ByVal dt As Double, _
                ByVal fs As Double, ByVal ft As Double, ByVal pw As Double, _
                ByVal alp As Double, ByVal opt1 As Integer) As Double

        Dim sita_max As Double = 0.012
        Dim pw_min As Double = 0.002
        Dim mu As Double

        ' High-strength hoops take pw_min from hi_bar(4) and the pw cap from hi_bar(5) in percent;
        ' normal hoops use 0.002 and 0.012 and limit ft to 390.
        If dati(20) > 0 Then
            pw_min = hi_bar(4)
            sita_max = 0.01 * hi_bar(5)
        Else
            pw_min = 0.002
            sita_max = 0.012
            If ft > 390.0# Then ft = 390.0#
        End If
        ' opt1 = 1 scales the concrete term by 0.667 x alp, as DoCalc does for method 3.
        If opt1 = 0 Then
            mu = 1.0#
        Else
            mu = 0.667 * alp
        End If
        If pw > sita_max Then pw = sita_max
        ' With pw = 0.004, ft = 295, fs = 1.1 and 600 x 740 x 0.875 = 388500, the result is 388500
        ' x (1.1 + 0.295) x 0.001 = 542 kN.
        GetQa = 0.001 * b * (d - dt) * 0.875 * (mu * fs + 0.5 * ft * (pw - pw_min))


    End Function

    ''' <summary>
    ''' Finds by bisection the smallest steel ratio pt in 0..0.02 whose GetMa_0 capacity at axial
    ''' force nd exceeds md; returns 1 with pt set, or 0 when no ratio in the range works.
    ''' </summary>
    Public Function CalcPt_0(ByVal b As Double, ByVal d As Double, ByVal dt As Double, _
               ByVal fc As Double, ByVal ft As Double, _
               ByVal n As Double, ByVal nd As Double, ByVal md As Double, _
               ByRef pt As Double) As Integer


        Dim md1 As Double
        Dim pt1, pt2, a, c, e, eps, pt3 As Double
        Dim nu1, nu2 As Double

        ' The bracket is 0 to 0.02 with tolerance 0.0001, so the loop runs about eight halvings.
        pt1 = 0.0#
        pt2 = 0.02
        eps = 0.0001
        pt = 0.0#

        ' If the section without steel already carries md at nd, the result is 1 with pt = 0.
        Call SetNa_0(b, d, dt, fc, ft, pt1, n, a, c, e, nu1, nu2)
        If nd < nu1 And nd > nu2 Then
            pt3 = GetMa_0(b, d, dt, fc, ft, pt1, n, nd, a, c, e)
            If pt3 > md Then
                CalcPt_0 = 1
                Exit Function
            End If
        End If

        ' The upper end must put nd inside the axial range and give enough capacity, else no ratio
        ' in the bracket works and 0 is returned.
        Call SetNa_0(b, d, dt, fc, ft, pt2, n, a, c, e, nu1, nu2)
        If nd > nu1 Or nd < nu2 Then
            CalcPt_0 = 0
            Exit Function
        End If
        pt3 = GetMa_0(b, d, dt, fc, ft, pt2, n, nd, a, c, e)
        If pt3 < md Then
            CalcPt_0 = 0
            Exit Function
        End If
        Do
            md1 = (pt1 + pt2) / 2.0#
            Call SetNa_0(b, d, dt, fc, ft, md1, n, a, c, e, nu1, nu2)
            ' A midpoint where nd falls outside the axial range is treated like one with too
            ' little capacity, so the lower bound rises.
            If nd > nu1 Or nd < nu2 Then
                pt1 = md1
            Else
                pt3 = GetMa_0(b, d, dt, fc, ft, md1, n, nd, a, c, e)
                If pt3 > md Then
                    pt2 = md1
                Else
                    pt1 = md1
                End If
            End If
        Loop While pt2 - pt1 > eps
        ' The upper bound is returned, so the ratio given never has less capacity than md.
        pt = pt2
        CalcPt_0 = 1
    End Function

    ''' <summary>
    ''' Circular counterpart of CalcPt_0, bisecting on the total ratio pg with SetNa_1 and GetMa_1.
    ''' </summary>
    Public Function CalcPt_1(ByVal d As Double, ByVal dt As Double, _
            ByVal fc As Double, ByVal ft As Double, _
            ByVal n As Double, ByVal nd As Double, ByVal md As Double, _
            ByRef pg As Double) As Integer

        Dim md1 As Double
        Dim pg1, pg2, a, b, c, eps, pg3 As Double
        Dim nu1, nu2, nu3 As Double
        '   丸柱
        pg1 = 0.0#
        ' Circles search a wider bracket, 0 to 0.04, with the same 0.0001 tolerance.
        pg2 = 0.04
        eps = 0.0001
        pg = 0.0#

        Call SetNa_1(d, dt, fc, ft, pg1, n, a, b, c, nu1, nu2, nu3)
        If nd < nu1 And nd > nu2 Then
            pg3 = GetMa_1(d, dt, fc, ft, pg1, n, nd, a, b, c, nu3)
            If pg3 > md Then
                CalcPt_1 = 1
                Exit Function
            End If
        End If

        Call SetNa_1(d, dt, fc, ft, pg2, n, a, b, c, nu1, nu2, nu3)
        If nd > nu1 Or nd < nu2 Then
            CalcPt_1 = 0
            Exit Function
        End If
        pg3 = GetMa_1(d, dt, fc, ft, pg2, n, nd, a, b, c, nu3)
        If pg3 < md Then
            CalcPt_1 = 0
            Exit Function
        End If
        Do
            md1 = (pg1 + pg2) / 2.0#
            Call SetNa_1(d, dt, fc, ft, md1, n, a, b, c, nu1, nu2, nu3)
            If nd > nu1 Or nd < nu2 Then
                pg1 = md1
            Else
                pg3 = GetMa_1(d, dt, fc, ft, md1, n, nd, a, b, c, nu3)
                If pg3 > md Then
                    pg2 = md1
                Else
                    pg1 = md1
                End If
            End If
        Loop While pg2 - pg1 > eps
        ' As in CalcPt_0 the upper bound is returned.
        pg = pg2
        CalcPt_1 = 1
    End Function

#Region "印刷サブルーチン"
    '印刷サブルーチン
    Public Sub PrintData(ByVal g As Graphics)

        ' v holds up to three text columns per row, usually X in v(0) and Y in v(1).
        Dim v(2) As String
        Dim pf As Font
        Dim i, j As Integer
        Dim k As Single
        Dim resf_w(1, 3) As Single
        Dim i_kf(1) As Integer

        ' The font is created here and released at the end of the routine.
        pf = New Font(RCS8.pr_font_name, RCS8.pr_font_size1)
        RCS8.pr_scale_x = 1.0#
        RCS8.pr_scale_y = 1.0#
        ' Scales are reset to 1 before drawing so the layout is not affected by earlier printing.
        RCS8.PrintTitle(g, title, 0)

        RCS8.PrintBox(g, 0.0!, RCS8.line_h, RCS8.chrx * RCS8.pr_xw, RCS8.line_h * (RCS8.pr_yw - 1), 1)
        ' Row labels are drawn first in the left column, each row through RCS8.Inc(k).
        k = 0.0!
        RCS8.Print_2(g, pf, RCS8.Inc(k), 16, "X方向", 29, "Y方向")
        If dati(15) = 0 Then
            v(0) = "B x D"
        Else
            v(0) = "直径"
        End If
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, v(0), 8, "mm")
        RCS8.Print_1(g, pf, RCS8.Inc(k), 1, "主筋")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "dt,", 6, "pg %")

        RCS8.Print_1(g, pf, RCS8.Inc(k), 1, "HOOP")

        RCS8.Print_1(g, pf, RCS8.Inc(k), 6, "pw %")

        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "NL,", 6, "NE")


        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "ML", 5, "(検定)")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "NS+,", 6, "NS-")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "ME,", 6, "ME'")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "MS+", 5, "(検定)")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "MS-", 5, "(検定)")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "QL", 5, "(検定)")
        RCS8.Print_1(g, pf, RCS8.Inc(k), 1, "QE")
        RCS8.Print_2(g, pf, RCS8.Inc(k), 1, "QS", 5, "(検定)")
        RCS8.Print_1(g, pf, RCS8.Inc(k), 1, "αL, αS")
        ' Direction states come from dati(21..22), so DoCalc must have run before printing;
        ' negative states print blank cells.
        i_kf(0) = dati(21)
        i_kf(1) = dati(22)
        ' k restarts at 1 so the value rows pass through the same RCS8.Inc sequence as the labels
        ' and line up with them.
        k = 1.0!
        For j = 0 To 1
            If i_kf(j) >= 0 Then
                If dati(15) = 0 Then
                    v(j) = RCS8.FloatToStr(datf(j * 14), 0)
                    If v(j) <> "" Then
                        v(j) = v(j) & " x " & RCS8.FloatToStr(datf(j * 14 + 1), 0)
                    End If
                Else
                    v(j) = "   " & RCS8.FloatToStr(datf(j * 14 + 1), 0) & "φ"
                End If
            Else
                v(j) = ""
            End If
        Next
        ' Values for X are drawn from column 13 and for Y from column 26.
        RCS8.Print_2(g, pf, RCS8.Inc(k), 13, v(0), 26, v(1))

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                i = dati(j * 6)
                v(j) = CStr(i) & "-" & bar_d_c(dati(12))
                v(j) = RCS8.AddSpace(v(j), 10)
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 13, v(0), 26, v(1)) '2015.4.9(耐震)
        v(0) = ""
        v(1) = ""
        ' dt is shown for every state except -1, so a -2 direction still shows it; pg is
        ' section-wide.
        If dati(15) = 0 Then
            If i_kf(0) <> -1 Then
                v(0) = RCS8.Form_60(resf(42), 0)
            End If
            If i_kf(1) <> -1 Then
                v(1) = RCS8.Form_60(resf(43), 0)
            End If
            ' With Y derived from X a single dt and pg pair serves both directions, so v(0) is
            ' copied to v(1).
            If dati(16) = 0 Then
                v(0) = v(0) & "," & RCS8.Form_22(100 * resf(44))
                v(1) = v(0)
            End If
        Else
            For j = 0 To 1
                If i_kf(j) <> -1 Then
                    v(j) = RCS8.Form_60(resf(42 + j), 0)
                    v(j) = v(j) & "," & RCS8.Form_22(100 * resf(44))
                End If
            Next
        End If
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        ' The hoop row uses hi_bar_name when the high-strength flag is set, else the hoop size
        ' name.
        For j = 0 To 1
            If i_kf(j) >= 0 Then
                v(j) = CStr(dati(j * 6 + 1)) & "-"
                If dati(20) = 0 Then
                    v(j) = v(j) & bar_d_c(dati(13))
                Else
                    v(j) = v(j) & hi_bar_name
                End If
                v(j) = v(j) & "@" & dati(j * 6 + 2)
                v(j) = RCS8.AddSpace(v(j), 10)
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 13, v(0), 26, v(1)) '2015.4.9(耐震)

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                ' pw is shown in percent with two decimals.
                v(j) = (100 * resf(9 + j * 16)).ToString("##0.00") '2012.2.23
                v(j) = RCS8.AddSpace(v(j), 10)
            Else
                v(j) = ""
            End If
        Next j
        RCS8.Print_2(g, pf, RCS8.Inc(k), 13, v(0), 26, v(1))

        '柱反力

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                v(j) = RCS8.Form_60(datf(j * 14 + 3), 0)
                v(j) = v(j) & "," & RCS8.Form_50(datf(j * 14 + 4), 0)
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))


        For j = 0 To 1
            ' Form_Stress gives "force(ratio)" for active directions and an empty cell otherwise.
            v(j) = Form_Stress(datf(j * 14 + 5), resf(j * 16 + 6), i_kf(j))
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                v(j) = RCS8.Form_60(resf(j * 16), 0)
                v(j) = v(j) & "," & RCS8.Form_50(resf(j * 16 + 1), 0)
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        v(0) = ""
        v(1) = ""
        ' This row shows ME and the face moment MEd derived in DoCalc.
        If i_kf(0) >= 0 Then
            v(0) = RCS8.Form_60(datf(30), 0)
            v(0) = v(0) & "," & RCS8.Form_50(datf(6), 0)
        End If
        If i_kf(1) >= 0 Then
            v(1) = RCS8.Form_60(datf(31), 0)
            v(1) = v(1) & "," & RCS8.Form_50(datf(20), 0)
        End If
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        For j = 0 To 1
            v(j) = Form_Stress(resf(j * 16 + 2), resf(j * 16 + 7), i_kf(j))
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))


        For j = 0 To 1
            v(j) = Form_Stress(resf(j * 16 + 2), resf(j * 16 + 8), i_kf(j))
        Next j
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        'ＱＬ
        For j = 0 To 1
            ' QL is paired with its long-term ratio, QS further down with its short-term ratio.
            v(j) = Form_Stress(datf(j * 14 + 7), resf(j * 16 + 12), i_kf(j))
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1)) '01.7.26 

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                v(j) = RCS8.Form_60(datf(32 + j), 0)
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))


        For j = 0 To 1
            v(j) = Form_Stress(datf(44 + j), resf(j * 16 + 13), i_kf(j))
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        For j = 0 To 1
            If i_kf(j) >= 0 Then
                ' alpha for QL and alpha S for QS are printed together.
                v(j) = RCS8.Form_32(resf(j * 16 + 14))
                v(j) = v(j) & "," & RCS8.Form_22(resf(40 + j))
            Else
                v(j) = ""
            End If
        Next
        RCS8.Print_2(g, pf, RCS8.Inc(k), 11, v(0), 24, v(1))

        Dim n_flg As Integer
        Dim xx1 As Single

        ' Notes are printed from column 39, right of the table, starting again at row 1.
        xx1 = 39.0
        k = 1.0!
        For j = 0 To 1
            ' resf_w gathers per direction the method-1 inputs (beam My top and bottom, hd and n)
            ' or, for methods 2 and 3, only n from datf(36+j); other cases are zeroed.
            If dati(j * 6 + 3) = 0 Or i_kf(j) < 0 Then
                For i = 0 To 3
                    resf_w(j, i) = 0.0#
                Next
            ElseIf dati(j * 6 + 3) = 1 Then
                For i = 0 To 3
                    resf_w(j, i) = datf(9 + j * 14 + i)
                Next
            Else
                '保有耐力の検討
                For i = 0 To 2
                    resf_w(j, i) = 0.0#
                Next
                resf_w(j, 3) = datf(36 + j)
            End If
        Next

        ' Face lengths are printed only when at least one direction has one.
        If datf(34) > 0.001# Or datf(35) > 0.001# Then
            v(0) = "フェイス長 X方向 " & Format(datf(34), "#0.00") & "m"
            v(0) = v(0) & ", Y方向 " & Format(datf(35), "#0.00") & "m"
            RCS8.Print_1(g, pf, RCS8.Inc(k), xx1, v(0))
        End If

        ' resf_w(j, 2) holds hd, printed as the clear length only for directions using method 1.
        If resf_w(0, 2) > 0.001# Or resf_w(1, 2) > 0.001# Then
            v(0) = ""
            v(1) = ""
            If resf_w(0, 2) > 0.001# Then
                v(0) = " X方向 " & Format(resf_w(0, 2), "#0.00") & "m"
            End If
            If resf_w(1, 2) > 0.001# Then
                v(1) = " Y方向 " & Format(resf_w(1, 2), "#0.00") & "m"
            End If
            If v(0) <> "" And v(1) <> "" Then v(0) = v(0) & ","
            RCS8.Print_1(g, pf, RCS8.Inc(k), xx1, "内のり長" & v(0) & v(1))
        End If

        'ｎ値
        For j = 0 To 1
            If i_kf(j) >= 0 Then
                n_flg = dati(j * 6 + 3)
                If j = 0 Then
                    v(0) = "X方向"
                Else
                    v(0) = "Y方向"
                End If
                v(0) = v(0) & "短期荷重時のせん断力の検討"
                ' Method 0 prints no suffix, methods 1 and 2 one heading, method 3 another.
                If n_flg = 0 Then
                    v(1) = ""
                ElseIf n_flg < 3 Then
                    v(1) = "：安全性の確保"
                Else
                    v(1) = "：損傷制御"
                End If
                RCS8.Print_1(g, pf, RCS8.Inc(k), xx1, v(0) & v(1))
                If n_flg = 0 Then
                    RCS8.Print_1(g, pf, RCS8.Inc(k), xx1 + 2.0!, "設計せん断力QSの直接入力による")
                ElseIf n_flg = 1 Then
                    v(0) = "QS = " & Format(datf(j * 14 + 12), "#0.00") & "ΣMy/h'"
                    For i = 0 To 1
                        If i = 0 Then
                            v(i + 1) = "柱頭："
                        Else
                            v(i + 1) = "柱脚："
                        End If
                        ' Each end shows the column yield moment when its flag is 0, else the beam
                        ' yield moment entered.
                        If dati(j * 6 + 4 + i) = 0 Then
                            v(i + 1) = v(i + 1) & "柱降伏 My = " & resf(j * 16 + 15).ToString("####0")
                        Else
                            v(i + 1) = v(i + 1) & "梁降伏 My = " & resf_w(j, i).ToString("####0")
                        End If
                    Next
                    RCS8.Print_2(g, pf, RCS8.Inc(k), xx1 + 2.0!, v(0), xx1 + 20.0!, v(1))
                    RCS8.Print_1(g, pf, RCS8.Inc(k), xx1 + 20.0!, v(2))
                ElseIf n_flg = 2 Then
                    v(0) = "QS = QL + " & Format(resf_w(j, 3), "#0.00") & "QE"
                    RCS8.Print_1(g, pf, RCS8.Inc(k), xx1 + 2.0!, v(0))
                Else
                    v(0) = "QS = QL + QE"
                    RCS8.Print_1(g, pf, RCS8.Inc(k), xx1 + 2.0!, v(0))
                End If
            End If
        Next j

        ' The X-bar note appears only for rectangular directions that have X-bars.
        For j = 0 To 1
            If i_kf(j) = 0 And dati(17 + j) > 0 Then
                If j = 0 Then
                    v(0) = "X"
                Else
                    v(0) = "Y"
                End If
                v(0) = v(0) & "方向のX形筋"
                v(1) = CStr(dati(17 + j)) & "-" & bar_d_c(dati(12))
                ' The angle is shown in degrees, converted with 3.14159.
                v(1) = v(1) & " (勾配角θ= " & (resf(32) * 180 / 3.14159).ToString("#0.0") & "゜)"
                v(2) = "dQa = " & resf(36 + j).ToString("####0")
                v(2) = v(2) & " (耐力低減係数γ= " & resf(34).ToString("#0.00") & " )"
                Call RCS8.Print_2(g, pf, RCS8.Inc(k), xx1, v(0), xx1 + 14.0!, v(1))
                Call RCS8.Print_1(g, pf, RCS8.Inc(k), xx1 + 14.0!, v(2))
            End If
        Next j

        ' The concrete label is Fc or Lc by dati(14), followed by the strength with no decimals.
        If dati(14) = 0 Then
            v(0) = "Fc"
        Else
            v(0) = "Lc"
        End If
        v(0) = v(0) & (datf(28)).ToString("##0")
        v(1) = bar_m_c(kei_mat(dati(12))) & "(主筋)"
        If dati(20) > 0 Then
            v(2) = "高強度筋"
        Else
            v(2) = bar_m_c(kei_mat(dati(13)))
        End If
        v(2) = ", " & v(2) & "(HOOP)"
        Call RCS8.Print_1(g, pf, RCS8.Inc(k), xx1, "使用コンクリート " & v(0))
        Call RCS8.Print_2(g, pf, RCS8.Inc(k), xx1, "使用鉄筋", xx1 + 9, v(1) & v(2))
        ' A note marks runs where long-term checks used short-term stresses.
        If dati(19) = 1 Then
            Call RCS8.Print_1(g, pf, RCS8.Inc(k), xx1, "(短期の許容応力度を使用)")
        End If
        ' The units note is pinned two rows above the bottom of the page.
        Call RCS8.Print_1(g, pf, RCS8.pr_yw - 2, xx1, "力の単位  N：kN, M：kN･m, Q：kN")
        ' Horizontal rules under rows 2, 7 and 13, and vertical rules at columns 12, 25 and 38
        ' split the table into the label, X and Y columns.
        RCS8.PrintLine(g, 0.0!, 2 * RCS8.line_h, RCS8.chrx * 38.0, 2 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0.0!, 7 * RCS8.line_h, RCS8.chrx * 38.0, 7 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, 0.0#, 13 * RCS8.line_h, RCS8.chrx * 38.0, 13 * RCS8.line_h, 0, 1)
        RCS8.PrintLine(g, RCS8.chrx * 12.0, RCS8.line_h, RCS8.chrx * 12, RCS8.line_h * (RCS8.pr_yw - 1), 0, 1)
        RCS8.PrintLine(g, RCS8.chrx * 25.0, RCS8.line_h, RCS8.chrx * 25, RCS8.line_h * (RCS8.pr_yw - 1), 0, 1)
        RCS8.PrintLine(g, RCS8.chrx * 38.0, RCS8.line_h, RCS8.chrx * 38, RCS8.line_h * (RCS8.pr_yw - 1), 0, 1)
        pf.Dispose()

    End Sub

    ''' <summary>
    ''' Returns "" for inactive directions or when v1 formats to an empty string, else the value
    ''' followed by the ratio in parentheses.
    ''' </summary>
    Private Function Form_Stress(ByVal v1 As Double, ByVal v2 As Double, ByVal id As Integer) As String

        Form_Stress = ""
        If id < 0 Then Exit Function
        Form_Stress = RCS8.Form_60(v1, 0)
        If Form_Stress = "" Then Exit Function
        Form_Stress = Form_Stress & "(" & RCS8.Form_22(v2) & ")"
    End Function

    ''' <summary>
    ''' Writes the record body from the current arrays, one Place element per direction with the
    ''' inputs and all results; values are rounded by their format strings, so reading back gives
    ''' the rounded numbers.
    ''' </summary>
    Public Sub WriteXml(ByVal sw As StreamWriter)
        Dim s0, str As String
        Dim i, kei2 As Integer

        ' The last two arguments of PutElement are the indent level and a flag passed as 0
        ' throughout.
        Call XmlMod.PutElement(sw, "Name", "", title, 1, 0)

        If dati(15) = 0 Then
            s0 = XmlMod.MakeStrProp("ID", "0")
            str = "長方形"
        Else
            s0 = XmlMod.MakeStrProp("ID", "1")
            str = "円形"
        End If
        Call XmlMod.PutElement(sw, "形状", s0, str, 1, 0)

        ' pg is written only when Y is derived from X and the X section has an area above 0.1.
        If dati(16) = 0 Then
            kei2 = 2 * (dati(0) + dati(6)) - 4
            If datf(0) * datf(1) > 0.1 Then
                Call XmlMod.PutElement(sw, "pg", "", (100 * resf(44)).ToString("#0.00"), 1, 0)
            End If
        End If

        s0 = XmlMod.MakeStrProp("ID", CStr(dati(19)))
        Call XmlMod.PutElement(sw, "短期扱い", s0, "", 1, 0)

        s0 = XmlMod.MakeStrProp("ID", CStr(dati(14)))
        If dati(14) = 0 Then
            str = "Fc"
        Else
            str = "Lc"
        End If
        str = str & (datf(28)).ToString("###0")
        Call XmlMod.PutElement(sw, "コンクリート材料", s0, str, 1, 0)

        s0 = XmlMod.MakeStrProp("ID", CStr(kei_mat(dati(12))))
        Call XmlMod.PutElement(sw, "主筋材料", s0, bar_m_c(kei_mat(dati(12))), 1, 0)
        ' A high-strength hoop is written with material ID 3 and its own name, otherwise with the
        ' table material.
        If dati(13) > 10 Then
            kei2 = 3
            str = hi_bar_name
        Else
            kei2 = kei_mat(dati(13))
            str = bar_m_c(kei_mat(dati(13)))
        End If
        s0 = XmlMod.MakeStrProp("ID", CStr(kei2))
        s0 = s0 & XmlMod.MakeStrProp("かぶり厚", datf(29).ToString("###0"))
        Call XmlMod.PutElement(sw, "フープ筋材料", s0, str, 1, 0)

        ' Status 1 marks directions whose state is 0 or 1; for states -1 and -2 only an empty
        ' Place element is written.
        For i = 0 To 1
            If dati(21 + i) >= 0 Then
                kei2 = 1
            Else
                kei2 = 0
            End If
            s0 = XmlMod.MakeStrProp("Status", CStr(kei2))
            If i = 0 Then
                s0 = s0 & XmlMod.MakeStrProp("Name", "X")
            Else
                s0 = s0 & XmlMod.MakeStrProp("Name", "Y")
            End If
            Call XmlMod.PutTagOpen(sw, "Place", s0, 1)

            If dati(21 + i) >= 0 Then
                ' B is written only for rectangles, so circles carry D alone.
                If dati(15) = 0 Then
                    Call XmlMod.PutElement(sw, "B", "", (datf(i)).ToString("#####0"), 2, 0)
                End If
                Call XmlMod.PutElement(sw, "D", "", (datf(i * 14 + 1)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "dt", "", (datf(i * 14 + 2)).ToString("#####0"), 2, 0)

                Call XmlMod.PutElement(sw, "Lf", "", (datf(34 + i)).ToString("##0.00"), 2, 0)

                Call XmlMod.PutElement(sw, "NL", "", (datf(i * 14 + 3)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "NE", "", (datf(i * 14 + 4)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "ML", "", (datf(i * 14 + 5)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "ME", "", (datf(30 + i)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "MEd", "", (datf(i * 14 + 6)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "NS1", "", (resf(i * 16)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "NS2", "", (resf(i * 16 + 1)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "MS", "", (resf(i * 16 + 2)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "QL", "", (datf(i * 14 + 7)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "QE", "", (datf(32 + i)).ToString("#####0"), 2, 0)
                str = CStr(dati(6 * i)) & "-" & bar_d_c(dati(12))

                Call XmlMod.PutElement(sw, "主筋", "", str, 2, 0)

                If dati(17 + i) > 0 Then
                    ' The X-bar element reuses s0 and so carries the same Status and Name
                    ' attributes as its Place.
                    Call XmlMod.PutTagOpen(sw, "X形配筋", s0, 2)
                    str = CStr(dati(17 + i)) & "-" & bar_d_c(dati(12))
                    Call XmlMod.PutElement(sw, "主筋", "", str, 3, 0)
                    Call XmlMod.PutElement(sw, "θ", "", (resf(32 + i) * 180 / 3.14159).ToString("#0.0"), 3, 0)
                    Call XmlMod.PutElement(sw, "dQA", "", resf(36 + i).ToString("#####0"), 3, 0)
                    Call XmlMod.PutElement(sw, "γ", "", resf(34 + i).ToString("#0.00"), 3, 0)
                    Call XmlMod.PutElement(sw, "必要pw", "", (100 * resf(38 + i)).ToString("#0.00"), 3, 0)
                    Call XmlMod.PutTagClose(sw, "X形配筋", 2)

                End If

                ' The hoop text is count-size@spacing; ReadXml parses it back through
                ' XmlMod.SetBarData2.
                str = CStr(dati(i * 6 + 1)) & "-" & bar_d_c(dati(13))
                str = str & "@" & dati(6 * i + 2).ToString("###")
                Call XmlMod.PutElement(sw, "HOOP", "", str, 2, 0)

                str = (100 * resf(9 + i * 16)).ToString("#0.00")
                Call XmlMod.PutElement(sw, "pw", "", str, 2, 0)

                Call XmlMod.PutElement(sw, "耐力ML", "", (resf(i * 16 + 3)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "耐力MS1", "", (resf(i * 16 + 4)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "耐力MS2", "", (resf(i * 16 + 5)).ToString("#####0"), 2, 0)

                Call XmlMod.PutElement(sw, "検定比ML", "", (resf(i * 16 + 6)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "検定比MS1", "", (resf(i * 16 + 7)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "検定比MS2", "", (resf(i * 16 + 8)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "耐力QL", "", (resf(i * 16 + 10)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "α", "", (resf(i * 16 + 14)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "耐力QS", "", (resf(i * 16 + 11)).ToString("#####0"), 2, 0)
                Call XmlMod.PutElement(sw, "検定比QL", "", (resf(i * 16 + 12)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "検定比QS", "", (resf(i * 16 + 13)).ToString("#0.00"), 2, 0)
                Call XmlMod.PutElement(sw, "柱My", "", (resf(i * 16 + 15)).ToString("#####0"), 2, 0)

                ' Methods above 0 write a container with their own inputs; method 0 writes the
                ' input QS directly as the element text.
                s0 = XmlMod.MakeStrProp("Method", CStr(dati(i * 6 + 3)))
                If dati(i * 6 + 3) > 0 Then
                    Call XmlMod.PutTagOpen(sw, "短期設計せん断力", s0, 2)
                    If dati(i * 6 + 3) = 1 Then
                        If dati(i * 6 + 4) = 1 Then
                            Call XmlMod.PutElement(sw, "梁My上", "", (datf(i * 14 + 9)).ToString("#####0"), 3, 0)
                        End If
                        If dati(i * 6 + 5) = 1 Then
                            Call XmlMod.PutElement(sw, "梁My下", "", (datf(i * 14 + 10)).ToString("#####0"), 3, 0)
                        End If
                        Call XmlMod.PutElement(sw, "hd", "", (datf(i * 14 + 11)).ToString("#0.00"), 3, 0)
                        Call XmlMod.PutElement(sw, "n", "", (datf(i * 14 + 12)).ToString("#0.00"), 3, 0)
                        Call XmlMod.PutElement(sw, "軸力割増し", "", (datf(i * 14 + 13)).ToString("#0.00"), 3, 0)
                    ElseIf dati(i * 6 + 3) = 2 Then
                        Call XmlMod.PutElement(sw, "n", "", (datf(36 + i)).ToString("#0.00"), 3, 0)
                    End If
                    Call XmlMod.PutTagClose(sw, "短期設計せん断力", 2)
                Else
                    Call XmlMod.PutElement(sw, "短期設計せん断力", s0, (datf(i * 14 + 8)).ToString("#####0"), 2, 0)
                End If
                ' The computed QS is written for every active direction.
                Call XmlMod.PutElement(sw, "QS", "", (datf(44 + i)).ToString("#####0"), 2, 0)
            End If

            Call XmlMod.PutTagClose(sw, "Place", 1)
        Next

    End Sub

    ''' <summary>
    ''' Streams through the reader and fills datf, dati and title until the end of a Record element;
    ''' returns 1 only when that end tag is reached and 0 if the stream ends first or any exception
    ''' occurs.
    ''' </summary>
    Public Function ReadXml(ByVal reader As XmlTextReader) As Integer

        Dim ss As String
        Dim ss1, tag As String
        Dim id As Integer = 0
        Dim pp As Integer
        Dim ff As Integer
        Dim j As Integer = -1

        ' tag keeps the name of the last element opened, so each text node is routed by the
        ' element that contains it.
        tag = ""
        Try
            Do While (reader.Read())

                If reader.NodeType = XmlNodeType.Element Then
                    tag = reader.Name
                    ' Inside an X-bar element id is 1, which sends the 主筋 text to the X-bar count
                    ' instead of the main bar count.
                    If tag = "X形配筋" Then
                        id = 1
                    End If
                    Select Case tag
                        Case "形状"
                            dati(15) = XmlMod.GetIntAttr(reader, "ID")
                        Case "短期扱い"
                            dati(19) = XmlMod.GetIntAttr(reader, "ID")
                        Case "フープ筋材料"
                            datf(29) = XmlMod.GetFloatAttr(reader, "かぶり厚")
                        ' j is the direction of the current Place, and text outside a recognised
                        ' Place (j = -1) is ignored.
                        Case "Place"
                            ss = XmlMod.GetStrAttr(reader, "Name")
                            If ss = "X" Then
                                j = 0
                            ElseIf ss = "Y" Then
                                j = 1
                            Else
                                j = -1
                            End If
                        ' The method attribute is read when the element opens, before its child n
                        ' is seen, so n can be routed by it.
                        Case "短期設計せん断力"
                            If j <> -1 Then
                                dati(j * 6 + 3) = XmlMod.GetIntAttr(reader, "Method")
                            End If

                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    ss1 = reader.Value
                    Select Case tag
                        Case "Name"
                            title = ss1
                        Case "コンクリート材料"
                            ' The concrete text sets both the concrete type and the strength.
                            Call XmlMod.SetConcreteData(ss1, dati(14), datf(28))
                        Case "B"
                            If j <> -1 Then
                                datf(j * 14) = RCS8.StrToFloat(ss1)
                            End If
                        Case "D"
                            If j <> -1 Then
                                datf(j * 14 + 1) = RCS8.StrToFloat(ss1)
                            End If
                        Case "Lf"
                            If j <> -1 Then
                                datf(34 + j) = RCS8.StrToFloat(ss1)
                            End If
                        Case "NL"
                            If j <> -1 Then
                                datf(j * 14 + 3) = RCS8.StrToFloat(ss1)
                            End If
                        Case "NE"
                            If j <> -1 Then
                                datf(j * 14 + 4) = RCS8.StrToFloat(ss1)
                            End If
                        Case "ML"
                            If j <> -1 Then
                                datf(j * 14 + 5) = RCS8.StrToFloat(ss1)
                            End If
                        Case "ME"
                            If j <> -1 Then
                                datf(30 + j) = RCS8.StrToFloat(ss1)
                            End If
                        Case "MEd"
                            If j <> -1 Then
                                datf(j * 14 + 6) = RCS8.StrToFloat(ss1)
                            End If
                        Case "QL"
                            If j <> -1 Then
                                datf(j * 14 + 7) = RCS8.StrToFloat(ss1)
                            End If
                        Case "QE"
                            If j <> -1 Then
                                datf(32 + j) = RCS8.StrToFloat(ss1)
                            End If
                        ' The main bar text also sets the shared main bar size dati(12), from
                        ' either the main or the X-bar element.
                        Case "主筋"
                            If j <> -1 Then
                                If id = 0 Then
                                    XmlMod.SetBarData1(ss1, bar_d_c, 11, dati(j * 6), pp, dati(12))
                                Else
                                    XmlMod.SetBarData1(ss1, bar_d_c, 11, dati(17 + j), pp, dati(12))
                                End If
                            End If
                        Case "HOOP"
                            If j <> -1 Then
                                XmlMod.SetBarData2(ss1, bar_d_c, 11, dati(j * 6 + 1), dati(13), dati(j * 6 + 2))
                            End If
                        Case "梁My上"
                            If j <> -1 Then
                                datf(j * 14 + 9) = RCS8.StrToFloat(ss1)
                                ' Beam-yield flags are set only for values above 0.001 and are
                                ' never cleared here.
                                If datf(j * 14 + 9) > 0.001 Then
                                    dati(j * 6 + 4) = 1
                                End If
                            End If
                        Case "梁My下"
                            If j <> -1 Then
                                datf(j * 14 + 10) = RCS8.StrToFloat(ss1)
                                If datf(j * 14 + 10) > 0.001 Then
                                    dati(j * 6 + 5) = 1
                                End If
                            End If
                        Case "hd"
                            If j <> -1 Then
                                datf(j * 14 + 11) = RCS8.StrToFloat(ss1)
                            End If
                        Case "n"
                            ' n goes to datf(36+j) for method 2 and to the method-1 slot
                            ' otherwise.
                            If j <> -1 AndAlso dati(j * 6 + 3) = 2 Then
                                datf(36 + j) = RCS8.StrToFloat(ss1)
                            ElseIf j <> -1 Then
                                datf(j * 14 + 12) = RCS8.StrToFloat(ss1)
                            End If

                        Case "軸力割増し"
                            If j <> -1 Then
                                datf(j * 14 + 13) = RCS8.StrToFloat(ss1)
                            End If
                        ' Only method 0 writes text into this element, giving the input QS.
                        Case "短期設計せん断力"
                            If j <> -1 Then
                                datf(j * 14 + 8) = RCS8.StrToFloat(ss1)
                            End If
                        ' The QS read here is overwritten by DoCalc on the next calculation.
                        Case "QS"
                            If j <> -1 Then
                                datf(44 + j) = RCS8.StrToFloat(ss1)
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ' Leaving an X-bar or Place element resets id or j, so later text cannot fall
                    ' into the wrong slot.
                    If reader.Name = "X形配筋" Then
                        id = 0
                    ElseIf reader.Name = "Place" Then
                        j = -1
                    ElseIf reader.Name = "Record" Then
                        ' The end of Record is the only way to return 1.
                        ff = 1
                        Exit Do
                    End If
                End If


            Loop
        Catch ex As Exception
            ' Any exception from the reader or the XmlMod helpers returns 0, with the arrays
            ' partly filled.
            ff = 0
        End Try

        ReadXml = ff

    End Function

#End Region


End Module
