Option Strict Off

' 036_Wall5 (耐震壁のせん断強度) driven from its start: My.Application's main form.
Public Class Part036Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndResultPanel()
        ' Built straight from Wall5's application object; the Finally block closes and disposes
        ' the form even when an assertion fails.
        Dim f As Wall5.frmMain = StartMainForm(New Wall5.My.MyApplication)
        Try
            f.Show()
            Assert.Equal("耐震壁のせん断強度", f.Text)
            Assert.Equal({"ファイル(&F)", "編集(&E)", "実行(&R)"}, f.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(m) m.Text))
            Assert.Equal("新しいデータ", f.btnNewData.ToolTipText)
            Assert.Equal("1 / 0", f.lblDataNum.Text)
            Assert.True(f.ToolStrip1.Visible And f.Panel2.Visible And f.PanelResult.Visible)

            ' The input panel takes the wall, its side columns, the conditions and Fc.
            For Each c As Control In {f.txtTitle, f.txtDatf0, f.txtDatf1, f.txtDatf2, f.txtDatf3, f.txtDatf4,
                                      f.txtDatf5, f.txtDatf6, f.txtDatf7, f.txtDatf8, f.txtFc, f.cboBar1, f.cboBar2,
                                      f.cboBar3, f.txtDati0, f.txtDati1, f.txtDati2, f.ChkDelta, f.ChkShinrai,
                                      f.LinkBarMat, f.LinkHiBar}
                ' The parent must be Panel2 itself, not a container nested in it.
                Assert.Same(f.Panel2, c.Parent)
                Assert.True(c.Visible, c.Name)
            Next
            ' The dati boxes' Value is Decimal, hence the D suffixes; the defaults are 200, 2 and
            ' 100.
            Assert.Equal({200D, 2D, 100D}, {f.txtDati0.Value, f.txtDati1.Value, f.txtDati2.Value})
            f.txtTitle.Text = "EW1" : f.txtDatf0.Text = "180" : f.txtFc.Text = "24"
            f.txtDati0.Value = 150 : f.ChkDelta.Checked = True : f.ChkShinrai.Checked = True
            Assert.Equal({"EW1", "180", "24"}, {f.txtTitle.Text, f.txtDatf0.Text, f.txtFc.Text})
            Assert.Equal(150D, f.txtDati0.Value)
            Assert.Equal(999D, f.txtDati2.Maximum)
            Assert.Equal({"⊿lwa および ⊿lwb の値を考慮する", "鉄筋の信頼強度を 1.1 σy とする", "高強度筋の詳細", "鉄筋材料の指定"},
                         {f.ChkDelta.Text, f.ChkShinrai.Text, f.LinkHiBar.Text, f.LinkBarMat.Text})

            ' The result panel holds Vu, Vu/Q, lwa .. β and the side-column check, not yet computed.
            Dim res = {f.lblResf0, f.lblResf1, f.lblResf2, f.lblResf3, f.lblResf4, f.lblResf5, f.lblResf6,
                       f.lblResf7, f.lblResf8, f.lblResf9, f.lblResf10, f.lblResf11, f.lblResf12}
            ' Before any calculation, each label still shows its own index, 0 to 12.
            Assert.Equal(Enumerable.Range(0, 13).Select(Function(i) i.ToString()), res.Select(Function(l) l.Text))
            ' Contains also accepts labels nested at any depth inside PanelResult.
            Assert.All(res, Sub(l) Assert.True(f.PanelResult.Contains(l)))
            ' The warning label sits on the form itself, outside both panels.
            Assert.Same(f, f.lblWarning.Parent)
        Finally
            f.Close() : f.Dispose()
        End Try
    End Sub

End Class
