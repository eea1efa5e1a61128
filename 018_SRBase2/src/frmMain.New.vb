Option Strict Off
Option Explicit On

Public Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim CurData As Integer = 1
    ''' <summary>
    ''' VB bounds are top indices, so A_LBL_RESF (27) gives 28 slots, 0 to 27.
    ''' </summary>
    Private lblResf(A_LBL_RESF) As Label
    Private txtDatf(MAX_DATF) As TextBox
    Private txtDati(MAX_DATI) As NumericUpDown
    Private txtDatf2(1, 3) As TextBox
    Private txtDatf3(5) As TextBox
    Private txtSvf(4) As TextBox
    Private cboShape(1) As ComboBox
    Private cboMemb(1) As ComboBox
    Private m_dsp(A_LBL_RESF) As String
    Private dsp_flag(A_LBL_RESF) As Integer
    ''' <summary>
    ''' The datf1 index of each box txtDatf(0..MAX_DATF), in box order: ControlToData and ShowData
    ''' map box i to datf1(datf_ind(i)).
    ''' </summary>
    Private datf_ind() As Integer =
                {0, 1,
                14, 15,
                3, 17,
                4, 18,
                5, 19,
                6, 20,
                7, 21,
                8, 22,
                13, 27,
                11, 25}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
