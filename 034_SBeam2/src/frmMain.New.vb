Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim CurData As Integer = 1
    ''' <summary>
    ''' VB array bounds are upper indices, so (3) gives four slots, 0 to 3, one per load case.
    ''' </summary>
    Dim picLoad(3) As PictureBox                    '[n]
    Dim lblInp1(3, 4), lblInp2(3, 4) As Label       '[n][m]
    Dim lblName(3) As Label                         '[n]
    Dim lblBoth(3) As Label                         '[n]
    ''' <summary>
    ''' Upper bound 15 gives sixteen result labels.
    ''' </summary>
    Dim lblResf(15) As Label                        '[n]
    Dim lblDelete(3) As LinkLabel                   '[n]
    Dim txtDatf3(3) As TextBox                      '[n]

    Dim m_dsp(15) As String                         '[n]
    Dim dsp_flag(15) As Integer                     '[n]

    ''' <summary>
    ''' Same 4-by-5 shape as lblInp1 and lblInp2.
    ''' </summary>
    Dim __datf2(3, 4) As Double
    Dim __dati1(9) As Integer
    Dim __dat_i2(3) As Integer
    Dim __dat_name(3) As String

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
            ' Runs in Finally, so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
