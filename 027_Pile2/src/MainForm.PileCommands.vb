' Handles the pile links and lists. Each action picks its list or routine from GetPileGroup:
' clearing one of three lists after confirmation, showing frmPileLd modally, or running the
' matching UpdateData routine on double-click.
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region "Form Events"	
	Private Sub LinkClearData_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkClearData.LinkClicked
		' Only a result of 1 goes on to clear a list.
		If RCS8.ShowConfirm(6) <> 1 Then Exit Sub
		
        ' An index outside 0 to 2 matches no case, so nothing is cleared.
        Select Case GetPileGroup()
            Case 0 : lvPile1.Items.Clear()
            Case 1 : lvPile2.Items.Clear()
            Case 2 : lvPile3.Items.Clear()
        End Select
    End Sub
	
	Private Sub LinkLD_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLD.LinkClicked
        Dim f1 As New frmPileLd
		f1.ShowDialog()
		' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is freed
		' here.
		f1.Dispose()
	End Sub
	
	''' <summary>
	''' This one handler serves all three lists and picks the routine from GetPileGroup rather than
	''' sender.
	''' </summary>
	Private Sub lvPile1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvPile1.DoubleClick, lvPile2.DoubleClick, lvPile3.DoubleClick
        Select Case GetPileGroup()
            Case 0 : UpdateData1()
            Case 1 : UpdateData2()
            Case 2 : UpdateData3()
        End Select
    End Sub
#End Region

End Class
