''' <summary>
''' Loads the three default pile values from e_def into text boxes, then on OK saves each entry
''' above 0.001 to the user's registry and e_def before closing with an OK result.
''' </summary>
Public Class frmDefaultE

    Private Sub DefaultE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '現在の値を表示
        txtDatq0.Text = FloatToStr(e_def(0), 0)
        txtDatq1.Text = FloatToStr(e_def(1), 0)
        txtDatq2.Text = FloatToStr(e_def(2), 0)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim e0, e1, e2 As Double

        e0 = StrToFloat(txtDatq0.Text)
        e1 = StrToFloat(txtDatq1.Text)
        e2 = StrToFloat(txtDatq2.Text)

        'レジストリに書き込む
        Try
            Dim key As Microsoft.Win32.RegistryKey
            key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Structure\RCS8\Startup")
            ' Entries at or below 0.001, such as 0, are skipped, so both the registry and e_def
            ' keep their previous value.
            If e0 > 0.001 Then key.SetValue("DefPile1", e0) : e_def(0) = e0
            If e1 > 0.001 Then key.SetValue("DefPile2", e1) : e_def(1) = e1
            If e2 > 0.001 Then key.SetValue("DefPile3", e2) : e_def(2) = e2
            key.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' If a registry error occurs, the dialog stays open, though e_def may already hold
            ' earlier updates.
            Exit Sub
        End Try

        ' btnOK has no DialogResult set, so this closes the dialog once saving succeeded.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
