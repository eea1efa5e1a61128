' Holds the form's working state: arrays of labels, text boxes, numeric inputs and combo boxes,
' parallel display strings and flags, and an index table; disposal releases designer components
' before the base form.
Partial Public Class frmMain
    Inherits Form

    Dim CurData As Integer = 1

    ''' <summary>
    ''' VB array bounds are inclusive, so each array here has one more slot than its declared bound.
    ''' </summary>
    Dim lblResf(A_LBL_RESF) As Label
    Dim txtDatf(MAX_DATF) As TextBox
    Dim txtDati(MAX_DATI) As NumericUpDown
    Dim txtDatf2(2, 3) As TextBox
    Dim cboShape(2) As ComboBox
    Dim cboMemb(2) As ComboBox
    Dim m_dsp(A_LBL_RESF) As String
    Dim dsp_flag(A_LBL_RESF) As Integer
    Dim datf_ind() As Integer = {0, 1, 10, 11, 20, 21, 3, 13, 23, 4, 14, 24, 5, 25, 6, 7, 8, _
            28, 9, 29}

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
