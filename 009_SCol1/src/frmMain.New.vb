' Holds the main form's state: a current-data index starting at 1, arrays of controls and parallel
' arrays of values; the constructor runs designer setup and Dispose frees the designer components.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	Dim CurData As Integer = 1
	
	''' <summary>
	''' VB array sizes give the upper index, so each (2) array holds three elements, 0 through 2.
	''' </summary>
	Dim picLoad(2) As PictureBox
	Dim lblInp1(2, 4) As Label
	Dim lblInp2(2, 4) As Label
	Dim lblName(2) As Label
	Dim lblBoth(2) As Label
	Dim lblResf(A_LBL_RESF) As Label
	Dim lblDelete(2) As LinkLabel

	Dim txtDatf3(3) As TextBox

	Dim m_dsp(A_LBL_RESF) As String
	Dim dsp_flag(A_LBL_RESF) As Integer
	Dim __datf2(2, 4) As Double
	Dim __dati1(9) As Integer
	Dim __dat_i2(2) As Integer
	Dim __dat_name(2) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base disposal runs even if freeing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
	
End Class
