Option Strict Off

Public Class Part001Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        Dim f As SRPanel.frmMain = StartMainForm(New SRPanel.My.MyApplication)
        Try
            f.Show()
            Assert.Equal("柱梁接合部の設計", f.Text)
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal({"上部に柱がある", "左側に梁がある", "右側に梁がある", "純鉄骨梁", "終局時の検討を行う"},
                         {f.chkOpt0.Text, f.chkOpt1.Text, f.chkOpt2.Text, f.chkSbeam.Text, f.chkMu.Text})
            Assert.Equal({"H-細幅", "H-中幅", "H-広幅", "BH", "H-特殊"}, f.cboShape0.Items.Cast(Of String)())
            Assert.Equal({"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}, f.cboSteelMat0.Items.Cast(Of String)())
            Assert.Equal({"柱のウェブ厚に同じ", "右の値"}, f.cboPanel.Items.Cast(Of String)())
            Assert.Equal(100D, f.txtHoop.Value)
            For Each c As Control In {f.txtTitle, f.txtDatf110, f.txtDatf10, f.txtDatf13, f.txtDatf16, f.txtDatf115, f.txtDatf112, f.txtFc, f.cboPanel, f.chkMu}
                Assert.Same(f.Panel2, c.Parent)
                Assert.True(c.Visible)
            Next
            For Each l In {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5}
                Assert.Same(f.PanelResult, l.Parent)
            Next
            Assert.Same(f, f.lblWarning.Parent)
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
