Option Strict Off

' 014_PBeam1 (梁の振動): the window as My.Application starts it. The part has only its layout.
Public Class Part014Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        ' StartMainForm builds the window from a new application object, so the form is set up the
        ' way the application sets it up; Show and one DoEvents then let pending layout work
        ' finish before any property is read.
        Dim f As PBeam1.frmMain = StartMainForm(New PBeam1.My.MyApplication)
        Try
            f.Show()
            Application.DoEvents()
            Assert.Equal("梁の振動", f.Text)
            Assert.Equal("ファイル(&F)", f.mnuFile.Text)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal(New Rectangle(12, 84, 336, 336), f.picGraph.Bounds)
            ' The graph box must end at or left of Panel2's left edge, so a layout change that
            ' makes them overlap fails here even when the box keeps its own bounds.
            Assert.True(f.picGraph.Right <= f.Panel2.Left)
            Assert.Null(f.picGraph.Image)
            Assert.Equal({"RC造", "鉄骨造"}, {f.radDati00.Text, f.radDati01.Text})
            Assert.Equal(3, f.cboMethod.Items.Count)
            Assert.Equal(2, f.cboGuide.Items.Count)
            Assert.Equal(4, f.cboLevel1.Items.Count)
            For Each c As Control In {f.txtTitle, f.txtDatf17, f.txtDatf18, f.txtFc, f.txtGamma, f.txtDatf113, f.txtDatf114, f.chkTeigen}
                Assert.True(c.Visible)
            Next
            For Each l In {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3}
                ' Each result label must sit directly in PanelResult, not in a nested container.
                Assert.Same(f.PanelResult, l.Parent)
            Next
        Finally
            ' Close and Dispose sit in Finally, so a failed assertion still removes the window
            ' before the next test.
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
