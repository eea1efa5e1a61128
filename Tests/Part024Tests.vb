Option Strict Off

' 024_Drabetra (有孔梁(RC)の設計): the window as My.Application starts it. The part has only its layout.
Public Class Part024Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        Dim f As Drabetra.frmMain = StartMainForm(New Drabetra.My.MyApplication)
        ' Try/Finally closes and disposes the window even when an assert fails, since this class
        ' keeps no list of opened forms.
        Try
            f.Show()
            ' DoEvents lets the newly shown window handle pending messages before its state is
            ' read.
            Application.DoEvents()
            Assert.Equal("有孔梁(RC)の設計", f.Text)
            Assert.Equal("ファイル(&F)", f.mnuFile.Text)
            ' The menu item for the older save format hangs directly under the File menu.
            Assert.Same(f.mnuFile, f.mnuNameOld.OwnerItem)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            ' the input given stays in the boxes of Panel2
            f.txtTitle.Text = "G1 開孔"
            f.txtDatf10.Text = "400" : f.txtDatf11.Text = "800" : f.txtDatf15.Text = "70"
            f.txtDatf13.Text = "6.0" : f.txtDatf12.Text = "250"
            f.txtDati0.Value = 4 : f.txtDati3.Value = 3 : f.txtDati4.Value = 4
            f.txtDati5.Value = 2 : f.txtDati6.Value = 2
            f.cboMesh.SelectedIndex = 2
            f.txtDatf17.Text = "28.3" : f.txtDatf18.Text = "100" : f.txtDatf19.Text = "295"
            f.txtDatf14.Text = "120" : f.txtDatf20.Text = "80" : f.txtDatf16.Text = "1.1"
            f.chkQd.Checked = False : f.txtFc.Text = "24"
            Application.DoEvents()
            ' The controls checked include ones never set above, such as txtDati1, cboBar0 and the
            ' chkBar boxes. Each must sit directly in Panel2 and be visible.
            For Each c As Control In {f.txtTitle, f.txtDatf10, f.txtDatf11, f.txtDatf12, f.txtDatf13, f.txtDatf15,
                                      f.txtDati0, f.txtDati1, f.txtDati2, f.txtDati3, f.txtDati4, f.cboBar0, f.cboBar1,
                                      f.chkBar1, f.chkBar2, f.chkBar3, f.txtDati5, f.txtDati6, f.cboBar2, f.cboBar3,
                                      f.cboMesh, f.txtDatf17, f.txtDatf18, f.txtDatf19, f.txtDatf14, f.txtDatf20,
                                      f.txtDatf16, f.chkQd, f.txtFc, f.LinkBarMat}
                Assert.Same(f.Panel2, c.Parent)
                Assert.True(c.Visible)
            Next
            Assert.Equal({"G1 開孔", "400", "800", "250", "6.0", "70", "24"},
                         {f.txtTitle.Text, f.txtDatf10.Text, f.txtDatf11.Text, f.txtDatf12.Text, f.txtDatf13.Text, f.txtDatf15.Text, f.txtFc.Text})
            ' txtDati1 and txtDati2 read 2 without being set, so that is their value as the form
            ' opens.
            Assert.Equal({4D, 2D, 2D, 3D, 4D}, {f.txtDati0.Value, f.txtDati1.Value, f.txtDati2.Value, f.txtDati3.Value, f.txtDati4.Value})
            ' cboMesh offers three choices. Index 2 is the last one, which the Text check then
            ' confirms.
            Assert.Equal({"6φ", "D6", "右の断面積"}, f.cboMesh.Items.Cast(Of String)())
            Assert.Equal("右の断面積", f.cboMesh.Text)
            Assert.True(f.chkBar1.Checked)
            Assert.False(f.chkQd.Checked)
            ' the result panel shows its layout only: nothing calculates
            Dim res = {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5, f.lblResf6,
                       f.lblResf7, f.lblResf8, f.lblResf9, f.lblResf10}
            ' Each result label still shows its own index, 0 to 10, as text, so nothing has been
            ' written to it.
            For i As Integer = 0 To 10
                Assert.Same(f.PanelResult, res(i).Parent)
                Assert.Equal(CStr(i), res(i).Text)
            Next
            Assert.Equal({"Q", "Qsuo", "Qsuo/Q", "kN", "kN･m", "補強筋の有効範囲"},
                         {f.Label34.Text, f.Label38.Text, f.Label39.Text, f.Label23.Text, f.Label27.Text, f.Label33.Text})
        Finally
            f.Close()
            f.Dispose()
        End Try
        ' The disposed state is checked after Finally, so it also covers the path where Close and
        ' Dispose ran.
        Assert.True(f.IsDisposed)
    End Sub

End Class
