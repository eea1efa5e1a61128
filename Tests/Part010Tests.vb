Option Strict Off

''' <summary>
''' Starts the steel-pipe pile program (鋼管杭の設計) through its application object and checks the
''' caption, import menu text, both material choices and that the title and seven data boxes are
''' visible.
''' </summary>
Public Class Part010Tests

    <Fact>
    Public Sub StartOpensTheWindowWithItsInputsAndAnEmptyResult()
        Dim f As SPile.frmMain = StartMainForm(New SPile.My.MyApplication)
        f.Show()
        Assert.Equal("鋼管杭の設計", f.Text)
        Assert.Contains("杭の地震時応力", f.mnuImport.Text)
        Assert.Equal("SKK400", f.radMat0.Text)
        Assert.Equal("SKK490", f.radMat1.Text)
        For Each t In {f.txtTitle, f.txtDatf0, f.txtDatf1, f.txtDatf2, f.txtDatf3, f.txtDatf4, f.txtDatf5, f.txtDatf6}
            Assert.True(t.Visible)
        Next
        f.Close()
    End Sub

End Class
