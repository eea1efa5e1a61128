' Shows a dialog where the user picks a bar series (系) and pitch for each design location. For the
' location selected in cboID, it fills a grid of check ratios, one cell per series and pitch.
' Before showing the form, the caller fills svf1, svf2, atf, atp and svi1, and may set JobFlag or
' m_Name. Load binds the designer labels into arrays and fills the combo box. Every redraw then
' goes through cboID_SelectedIndexChanged, including those caused by a cell click or the
' previous/next links. A cell click writes the choice back into svi1, which the caller reads after
' OK returns DialogResult.OK.
Imports System.Math
Imports System.ComponentModel

Partial Public Class frmSelectBar
    Inherits System.Windows.Forms.Form

    Private Const MAX_KEI As Integer = 8            '系の数+1(0から始まる)  ※X方向6、 Y方向3
    Private Const MAX_PITCH As Integer = 10         'ピッチの数+1(0から始まる)  ※X方向80、 Y方向113
    Private Const RESF_WIDTH As Integer = 40        'X方向 スパン幅
    Private Const RESF_HEIGHT As Integer = 20       'Y方向幅
    Private Const MAX_POS As Integer = 3            'スラブの枚数(0から始まる)

    Private lblResf(MAX_KEI, MAX_PITCH) As Label    'メンバーラベル配列
    Private lblPitch(MAX_PITCH) As Label
    Private lblKei(MAX_KEI) As Label

    Private id As Integer
    Private sel_row As Integer
    Private sel_col As Integer
    Private temp(23) As Integer         '一時保存用配列
    Private ft(7) As Double              '押され剛性一時保存用配列

    ''' <summary>
    ''' Public, so code outside the form can read and write these values. Holds 8 slots, indices 0
    ''' to 7, as do svf2 and svf3.
    ''' </summary>
    Public svf1(7) As Double             'スラブ剛性用配列
    Public svf2(7) As Double             'スラブ剛性用配列
    Public svf3(7) As Double             'スラブ剛性用配列
    ''' <summary>
    ''' Holds three slots per location: a flag that a click sets to 1, then the series row, then the
    ''' pitch column. The 24 slots cover 8 locations.
    ''' </summary>
    Public svi1(23) As Integer
    ''' <summary>
    ''' Indexes the stair table in Load, so only 0 to 5 pick a row there.
    ''' </summary>
    Public JobFlag As Integer = -1       '階段の計算ケース（-1:スラブの4箇所）
    Public load_case As Integer
    ''' <summary>
    ''' Every cell divides by atf(k, p), so this array must reach (MAX_KEI, MAX_PITCH), and so must
    ''' atp.
    ''' </summary>
    Public atf(,) As Double              '鉄筋断面積（系,ピッチ）呼出側で設定
    Public atp(,) As Double              '鉄筋周長（系,ピッチ）呼出側で設定
    Public m_Name() As String            '設計箇所の名前（呼出側で設定、その数だけ）

    Private Sub frmSelectBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k, p As Integer

        For k = 0 To MAX_KEI
            lblKei(k) = Me.Controls("lblKei" & k)
            For p = 0 To MAX_PITCH
                lblPitch(p) = Me.Controls("lblPitch" & p)
                ' The designer numbers the cell labels row by row, 11 per series: k=1, p=3 gives
                ' Label15.
                lblResf(k, p) = PanelResf.Controls("Label" & ((MAX_PITCH + 1) * k + p + 1))
                ' 見出しの位置に合わせる（設計時は RESF_WIDTH * p, RESF_HEIGHT * k）
                lblResf(k, p).SetBounds(lblPitch(p).Left - PanelResf.Left, lblKei(k).Top - PanelResf.Top, lblPitch(p).Width, lblKei(k).Height)
                lblResf(k, p).TextAlign = ContentAlignment.MiddleRight
                AddHandler lblResf(k, p).Click, AddressOf lblResf_Click
            Next p
        Next k
        ' 階段（017）: 計算ケースごとの設計箇所
        If JobFlag >= 0 Then
            Dim pos() As String = {"段床X方向上端筋", "段床X方向下端筋", "段床Y方向上端筋", "段床Y方向下端筋", "踊場X方向上端筋", "踊場X方向下端筋", "踊場Y方向上端筋", "踊場Y方向下端筋"}
            ' Each row lists the pos indices offered for one JobFlag case; case 3 gives the upper
            ' and lower X-direction bars of the step floor and the landing.
            Dim stair()() As Integer = {New Integer() {4, 5, 6, 7}, New Integer() {4, 5, 6, 7}, New Integer() {0, 1, 2, 3, 4, 5, 6, 7}, New Integer() {0, 1, 4, 5}, New Integer() {0, 1, 4, 5}, New Integer() {6}}
            cboID.Items.Clear()
            For Each k In stair(JobFlag)
                cboID.Items.Add(pos(k))
            Next
        End If
        ' When m_Name is given, it replaces any stair list built above.
        If m_Name IsNot Nothing Then
            cboID.Items.Clear()
            cboID.Items.AddRange(m_Name)
        End If
        ' Changing the index raises SelectedIndexChanged, and that handler draws the grid for the
        ' first location.
        cboID.SelectedIndex = id
    End Sub

    Private Sub cboID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboID.SelectedIndexChanged
        '検定比一覧の表示（断面積と周長の大きい方）
        Dim k, p As Integer
        Dim r As Double

        id = cboID.SelectedIndex
        For k = 0 To MAX_KEI
            For p = 0 To MAX_PITCH
                ' Takes the larger of the two ratios. With svf1=300, atf=400 and svf2=50, atp=40,
                ' r = Max(0.75, 1.25) = 1.25, shown in orange-red. svf1 and svf2 are read by combo
                ' position, so they must follow the item order.
                r = Max(svf1(id) / atf(k, p), svf2(id) / atp(k, p))
                lblResf(k, p).Text = r.ToString("0.00")
                If r > 1.0 Then
                    lblResf(k, p).ForeColor = Color.OrangeRed
                Else
                    lblResf(k, p).ForeColor = Color.Black
                End If
                ' Highlights the cell whose series and pitch match what svi1 stores for this
                ' location.
                If k = svi1(3 * id + 1) And p = svi1(3 * id + 2) Then
                    lblResf(k, p).BackColor = Color.LightBlue
                Else
                    lblResf(k, p).BackColor = PanelResf.BackColor
                End If
            Next p
        Next k
    End Sub

    Private Sub lblResf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '配筋の選択 Label(11k+p+1) = (系k, ピッチp)
        Dim n As Integer = CInt(sender.Name.Substring(5)) - 1

        svi1(3 * id) = 1
        svi1(3 * id + 1) = n \ (MAX_PITCH + 1)
        svi1(3 * id + 2) = n Mod (MAX_PITCH + 1)
        ' Redraws at once so the highlight moves to the clicked cell.
        cboID_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub LinkBefore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBefore.LinkClicked
        ' Setting SelectedIndex raises the redraw, and the guard stops at the first location.
        If id > 0 Then cboID.SelectedIndex = id - 1
    End Sub

    Private Sub LinkNext_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkNext.LinkClicked
        ' Stops at the last item, so the index never passes the combo's range.
        If id < cboID.Items.Count - 1 Then cboID.SelectedIndex = id + 1
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Sets OK so the caller knows to read svi1 back.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds only designer-created components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents cboID As System.Windows.Forms.ComboBox
    Friend WithEvents lblPitch0 As System.Windows.Forms.Label
    Friend WithEvents lblPitch1 As System.Windows.Forms.Label
    Friend WithEvents lblPitch2 As System.Windows.Forms.Label
    Friend WithEvents lblPitch3 As System.Windows.Forms.Label
    Friend WithEvents lblPitch4 As System.Windows.Forms.Label
    Friend WithEvents lblPitch5 As System.Windows.Forms.Label
    Friend WithEvents lblPitch6 As System.Windows.Forms.Label
    Friend WithEvents lblPitch7 As System.Windows.Forms.Label
    Friend WithEvents lblPitch8 As System.Windows.Forms.Label
    Friend WithEvents lblPitch9 As System.Windows.Forms.Label
    Friend WithEvents lblPitch10 As System.Windows.Forms.Label
    Friend WithEvents lblKei0 As System.Windows.Forms.Label
    Friend WithEvents lblKei1 As System.Windows.Forms.Label
    Friend WithEvents lblKei2 As System.Windows.Forms.Label
    Friend WithEvents lblKei3 As System.Windows.Forms.Label
    Friend WithEvents lblKei4 As System.Windows.Forms.Label
    Friend WithEvents lblKei5 As System.Windows.Forms.Label
    Friend WithEvents lblKei6 As System.Windows.Forms.Label
    Friend WithEvents lblKei7 As System.Windows.Forms.Label
    Friend WithEvents lblKei8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
