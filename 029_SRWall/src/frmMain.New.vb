Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#Const UseEAS = True
Partial Public Class frmMain
#Region "Variables"
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts at 1, the first data set.
    ''' </summary>
    Dim CurData As Integer = 1

#Region "Labels"
    Private lblResf(A_LBL_RESF) As System.Windows.Forms.Label
#End Region

#Region "TextBooxes"
    Private txtDatf(MAX_DATF) As System.Windows.Forms.TextBox
    Private txtDatf2(MAX_DATF2) As System.Windows.Forms.TextBox
    Private txtDati(MAX_DATI) As System.Windows.Forms.NumericUpDown
#End Region

#Region "ComboBoxes"
    Private cboBar2(4) As System.Windows.Forms.ComboBox
#End Region

    ''' <summary>
    ''' Bound 22 gives 23 entries, as for lblResf; each text pairs with the same-index flag.
    ''' </summary>
    Public m_dsp(A_LBL_RESF) As String
    Public dsp_flag(A_LBL_RESF) As Integer
#End Region

#Region "Form Routines"
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from a finalizer.
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(Disposing)
        End Try
    End Sub
#End Region


End Class
