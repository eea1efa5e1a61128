Option Strict Off

Public Class Part040Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        ' Same start and cleanup as the Evrilix test, here for SPanel1's main form.
        Dim f As SPanel1.frmMain = StartMainForm(New SPanel1.My.MyApplication)
        Try
            f.Show()
            Assert.Equal("柱梁耐力比の検討", f.Text)
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal({"梁 2 がある", "梁 1 と同断面", "柱 2 がある", "柱 1 と同断面"},
                         {f.chkRight.Text, f.chkSameBeam.Text, f.chkTop.Text, f.chkSameCol.Text})
            Assert.Equal({"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}, f.cboSteelMat0.Items.Cast(Of String)())
            ' Only index 8 of the second material box is checked, so that list must hold at least
            ' nine items and differs from cboSteelMat0's six.
            Assert.Equal("BCR295", f.cboSteelMat1.Items(8))
            For Each t In {f.txtTitle, f.txtDatf20, f.txtDatf29, f.txtDatf210, f.txtDatf217, f.txtDatf10, f.txtDatf13, f.txtDatf14}
                Assert.True(t.Visible)
            Next
            For Each l In {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5}
                ' Assert.Same on Parent requires each result label to be a direct child of
                ' PanelResult.
                Assert.Same(f.PanelResult, l.Parent)
            Next
            ' chkTop must sit directly in Panel7.
            Assert.Same(f.Panel7, f.chkTop.Parent)
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
