''' <summary>
''' Keeps btnSelect disabled from load until lvResult has at least one selected item, and updates it
''' on each selection change.
''' </summary>
Public Class frmShowAllMemb

    Private Sub ShowAllMemb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSelect.Enabled = False
    End Sub


    Private Sub lvResult_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvResult.SelectedIndexChanged
        btnSelect.Enabled = lvResult.SelectedItems.Count > 0
    End Sub
End Class
