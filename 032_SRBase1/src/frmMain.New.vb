Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Starts at 1; sorting a case list or loading a case file sets it to Counter + 1, one past the
	''' last saved case.
	''' </summary>
	Dim CurData As Int32 = 1
	''' <summary>
	''' Holds no labels until MainForm_Load fills slots 0 to A_LBL_RESF, which InitControl then
	''' clears in one loop.
	''' </summary>
	Dim lblResf(A_LBL_RESF) As System.Windows.Forms.Label
	
	''' <summary>
	''' MainForm_Load fills these slots from txtDatf10 to txtDatf117 in order, and InitControl
	''' clears 0 to MAX_DATF.
	''' </summary>
	Dim txtDatf(MAX_DATF) As System.Windows.Forms.TextBox
	Dim txtDati(MAX_DATI) As System.Windows.Forms.NumericUpDown
	Dim txtDatf2(1, 3) As System.Windows.Forms.TextBox
	Dim txtDatf3(5) As System.Windows.Forms.TextBox
	Dim txtSvf(3) As System.Windows.Forms.TextBox
	Dim cboShape(1) As System.Windows.Forms.ComboBox
	Dim cboMemb(1) As System.Windows.Forms.ComboBox
	
	Dim m_dsp(A_LBL_RESF) As String
	Dim dsp_flag(A_LBL_RESF) As Integer
	
	'data files to be set
	Dim datf_ind() As Integer = {0, 1, 14, 15, 3, 17, 4, 18, 5, 19, 6, 20, 7, 21, 8, 22, 13, 27}
	
	Public Sub New()
		InitializeComponent()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' Sits in Finally so the base form is disposed even if components.Dispose throws.
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
