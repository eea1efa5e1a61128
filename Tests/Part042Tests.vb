Option Strict Off

''' <summary>
''' Starts RPanel through its application object and checks the main window in one test. It checks
''' the caption, the data counter, and the nine shape radio buttons, each tied to one image of
''' ImgPanel. It also checks the shear and option labels, and which container holds each input and
''' result label. Finally closes and disposes the form, so a failed assertion still releases it.
''' </summary>
Public Class Part042Tests

    <Fact>
    Public Sub StartOpensTheWindowWithTheNineShapeButtonsAndItsInputs()
        Dim f As RPanel.frmMain = StartMainForm(New RPanel.My.MyApplication)
        Try
            f.Show()
            Assert.Equal("柱梁接合部の設計", f.Text)
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal(9, f.ImgPanel.Images.Count)
            Dim shapes = {f.radPanel0, f.radPanel1, f.radPanel2, f.radPanel3, f.radPanel4, f.radPanel5, f.radPanel6, f.radPanel7, f.radPanel8}
            ' Button i must show image i, so the order of the shapes array matters: radPanel3 must
            ' have ImageIndex 3.
            For i = 0 To 8
                Assert.Same(f.Panel4, shapes(i).Parent)
                Assert.Equal(i, shapes(i).ImageIndex)
                Assert.NotNull(shapes(i).Image)
            Next
            Assert.Equal({"梁の My による", "柱の設計せん断力による"}, {f.radQd0.Text, f.radQd1.Text})
            Assert.Same(f.Panel3, f.radQd0.Parent)
            Assert.Equal({"終局時の検討を行う", "両側に直交梁がある", "軽量コンクリート", "鉄筋材料の指定"},
                         {f.chkQu.Text, f.chkBoth.Text, f.chkGamma.Text, f.LinkBarMat.Text})
            For Each c As Control In {f.txtTitle, f.txtDatf10, f.txtDatf11, f.txtDatf12, f.txtDatf13, f.txtDatf9, f.txtDatf14,
                                      f.txtDatf24, f.txtDatf25, f.txtDati1, f.txtDati6, f.cboBar0, f.cboBar3, f.txtFc, f.chkQu, f.Panel3, f.Panel4}
                Assert.Same(f.Panel2, c.Parent)
                Assert.True(c.Visible)
            Next
            For Each l In {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5, f.lblResf6}
                Assert.Same(f.PanelResult, l.Parent)
            Next
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
