' Declares fields for a partial form class, builds its designer controls in the constructor, and
' releases them on disposal.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''''''な謳・鄙俚ノ広ノ広オ Private Data (2003/12/8) 謳・鄙俚ノ広ノ広オな謳・鄙俚ノ広ノ広オ'の謳・鄙俚ノ広ノ広ナ
    Dim CurData As Integer = 1

    ''' <summary>
    ''' Each array is declared by upper bound, so it holds that constant plus one elements.
    ''' </summary>
    Dim lblResf(A_LBL_RESF) As Label
    Dim txtDatf(MAX_DATF) As TextBox
    Dim txtDati(MAX_DATI) As NumericUpDown
    Dim m_dsp(A_LBL_RESF) As String
    Dim dsp_flag(A_LBL_RESF) As Integer
    Dim datf_ind() As Integer = {0, 1, 10, 11, 20, 21, 3, 13, 23, 7, 17, 27, 5, 25, 6, 8, 9, 29}

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Sitting in Finally, the base disposal still runs if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub


End Class
