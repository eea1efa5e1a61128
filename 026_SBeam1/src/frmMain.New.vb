' Holds a form's working state, control arrays and data arrays sized by named constants, with a
' constructor that builds the designer layout and a Dispose that frees designer components before
' the base form.
Imports SBcom2

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

  'Windows フォーム デザイナーで必要です。

  Dim CurData As Integer = 1            ' 表示中のデータインデックス

  '   コントロール配列
  Dim picLoad(2) As PictureBox
  ''' <summary>
  ''' VB bounds are upper indices, so (2, 4) makes 3 by 5 labels.
  ''' </summary>
  Dim lblInp1(2, 4) As Label
  Dim lblInp2(2, 4) As Label
  Dim lblName(2) As Label
  Dim lblBoth(2) As Label
  Dim lblResf(A_LBL_RESF) As Label
  Dim lblDelete(2) As LinkLabel
  Dim txtDatf3(3) As TextBox

  Dim m_dsp(A_LBL_RESF) As String       ' フレーム図
  Dim dsp_flag(A_LBL_RESF) As Integer

  ' データ配列
  Dim __datf2(MAX_LOAD, A_DATF2) As Double
  Dim __dati1(A_DATI1) As Integer
  Dim __dati2(MAX_LOAD) As Integer
  Dim __dat_name(MAX_LOAD) As String

  Public Sub New()
    InitializeComponent()
  End Sub

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Finally lets the base form dispose even if freeing components throws.
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
