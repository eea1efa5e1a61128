Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーに必要です。

    Dim CurData As Integer = 1 '現在のデータID
    '-------------------------------------------------------------------------------
    '定数宣言

    ''' <summary>
    ''' VB bounds are upper limits, so this holds 28 labels.
    ''' </summary>
    Private lblResf(A_LBL_RESF) As Label '実数結果ラベル配列(0:A_LBL_RESF)
    Private txtDatf(MAX_DATF) As TextBox

    Private txtDati(MAX_DATI) As NumericUpDown
    Private txtDatf2(1, 3) As TextBox
    Private txtDatf3(5) As TextBox
    Private txtQs(7) As TextBox

    Private cboOpt(5) As ComboBox
    Private cboShape(1) As ComboBox
    Private cboMemb(1) As ComboBox

    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer

    ''' <summary>
    ''' Holds 18 entries, one for each txtDatf element (0 to MAX_DATF), so its length must follow
    ''' MAX_DATF.
    ''' </summary>
    Private datf_ind() As Integer = {0, 1, 14, 15, 3, 17, 4, 18, 5, 19, 6, 20, 7, 21, 8, 22, 13, 27}

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
