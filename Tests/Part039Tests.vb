Option Strict Off

Public Class Part039Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        ' StartMainForm receives a fresh Evrilix application object and returns its main form. The
        ' Try/Finally closes and disposes the form even when an assertion fails, so no window
        ' stays open for later tests.
        Dim f As Evrilix.frmMain = StartMainForm(New Evrilix.My.MyApplication)
        Try
            f.Show()
            Assert.Equal("有孔梁(SRC)の設計", f.Text)
            ' At start the counter reads position 1 of 0 stored cases, so the form shows an
            ' unstored slot.
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal({"中央断面は端部に同じ", "孔の縁にフランジを設ける", "縦補強筋を使用", "斜め補強筋を使用", "ワイヤメッシュ筋を使用", "両端降伏状態から設計せん断力をもとめる"},
                         {f.chkSame.Text, f.chkFlange.Text, f.chkBar1.Text, f.chkBar2.Text, f.chkBar3.Text, f.chkQd.Text})
            ' The order matches the six labels checked just above, so each option's default state
            ' is checked against its own label.
            Assert.Equal({False, True, True, False, False, True},
                         {f.chkSame.Checked, f.chkFlange.Checked, f.chkBar1.Checked, f.chkBar2.Checked, f.chkBar3.Checked, f.chkQd.Checked})
            Assert.Equal({"SS400", "SN400", "SM490", "SN490", "SM520", "SA440"}, f.cboSteelMat0.Items.Cast(Of String)())
            ' Both steel material boxes must offer the same list, compared item by item in order.
            Assert.Equal(f.cboSteelMat0.Items.Cast(Of String)(), f.cboSteelMat1.Items.Cast(Of String)())
            Assert.Equal({"6φ", "D6", "右の断面積"}, f.cboMesh.Items.Cast(Of String)())
            Assert.Equal("20", f.txtDatf30.Text)
            For Each t In {f.txtTitle, f.txtDatf10, f.txtDatf11, f.txtDatf12, f.txtDatf13, f.txtDatf15, f.txtDati0, f.txtDati4,
                           f.txtDatf20, f.txtDatf24, f.txtDatf25, f.txtDatf29, f.txtDatf14, f.txtDatf16, f.txtDatf30, f.txtFc}
                Assert.True(t.Visible)
            Next
            For Each l In {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5, f.lblResf6, f.lblResf7,
                           f.lblResf8, f.lblResf9, f.lblResf10, f.lblResf11, f.lblResf12, f.lblResf13, f.lblResf14}
                Assert.True(l.Visible)
                ' Contains looks at any depth, so a label may sit inside a nested container of
                ' PanelResult rather than be its direct child.
                Assert.True(f.PanelResult.Contains(l))
            Next
            Assert.True(f.LinkBarMat.Visible)
        Finally
            f.Close()
            f.Dispose()
        End Try
    End Sub

End Class
