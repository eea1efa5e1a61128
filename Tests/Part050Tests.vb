Option Strict Off

Imports System.IO
Imports ValnedexMain = Valnedex.frmMain

' Dialog answers only record what they see; the asserts run after the dialog has closed.
Public Class Part050Tests
    Implements IDisposable

    ''' <summary>
    ''' Holds the one window in use; tests dispose it before calling StartMain again, because
    ''' StartMain overwrites the field.
    ''' </summary>
    Private f As ValnedexMain

    ' Sub Main's setup, then the real main window.
    Private Sub StartMain()
        UiTestHelper.Start()
        ' Yes is the default answer to any question the part asks during a test.
        MessageAnswer = DialogResult.Yes
        SetUserInfo(2, 4)
        f = New ValnedexMain
        f.Show()
        ' DoEvents handles the messages that showing the window posted before the test reads it.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the last window is left here; earlier ones were disposed by the test.
        If f IsNot Nothing Then f.Dispose()
    End Sub

    ' A 5 m girt at 1.5 m spacing, wall 0.5 kN/m2, wind 1.0 kN/m2, on the [ list.
    Private Sub Fill(ByVal title As String)
        f.txtTitle.Text = title : f.txtDatf10.Text = "5" : f.txtDatf12.Text = "1.5"
        f.txtDatf13.Text = "0.5" : f.txtDatf14.Text = "1"
        ' Index 3 is the section whose members start with "[" (checked at 365).
        f.cboShape.SelectedIndex = 3
    End Sub

    Private Function Titles() As String
        Return String.Join(",", f.cboTitle.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartFillsListsAndSectionsChangeTheMemberList()
        StartMain()
        ' The caption, 9 shapes, 5 bolts and the placeholder title, joined into one string.
        Assert.Equal("無題 - 胴縁の設計 9 5 新しいデータ", String.Join(" ", f.Text, f.cboShape.Items.Count, f.cboBolt.Items.Count, Titles()))
        Assert.Contains("S04", f.OpenFileDialog1.Filter)
        Assert.Single(Messages)
        f.cboShape.SelectedIndex = 3
        ' Member item 0 comes before the sizes, so item 1 is the first "[" size.
        Assert.True(f.cboMemb.Items.Count > 5)
        Assert.StartsWith("[", f.cboMemb.Items(1).ToString())
        f.cboShape.SelectedIndex = 7
        ' Shape 7 takes a diameter and a thickness: only txtDatf21 opens, and the member list
        ' keeps one item.
        Assert.Equal("直径 x 板厚 True False 1", String.Join(" ", f.lblSection.Text, f.txtDatf21.Enabled, f.txtDatf22.Enabled, f.cboMemb.Items.Count))
    End Sub

    <Fact>
    Public Sub CalculateShowsResultsAndErrors()
        StartMain()
        ' Before Fill, L is blank and is the first check to fail.
        f.btnCalc.PerformClick()
        Assert.Equal("Lの値に誤りがある", f.lblWarning.Text)
        Fill("")
        f.txtDatf13.Text = "" : f.txtDatf14.Text = ""
        f.mnuCalc.PerformClick()
        Assert.Equal("荷重が指定されていない", f.lblWarning.Text)
        Fill("") : f.txtDatf12.Text = ""
        f.btnCalc.PerformClick()
        Assert.Equal("胴縁間隔の指定に誤りがある", f.lblWarning.Text)
        ' Shape 6 fails on its member dimensions, which are left empty.
        f.cboShape.SelectedIndex = 6 : f.txtDatf12.Text = "1.5"
        f.btnCalc.PerformClick()
        Assert.Equal("部材寸法の指定に誤りがある", f.lblWarning.Text)
        f.cboShape.SelectedIndex = 0 : f.cboSteelMat.SelectedIndex = 8
        f.btnCalc.PerformClick()
        Assert.Equal("使用鋼材に誤りがある", f.lblWarning.Text)
        Fill("") : f.cboSteelMat.SelectedIndex = 0
        f.btnCalc.PerformClick()
        ' Find with True searches nested containers for the twelve result labels.
        Dim shown As String = String.Join(" ", Enumerable.Range(0, 12).Select(Function(i) f.Controls.Find("lblResf" & i, True)(0).Text))
        ' The warning is empty, so the string starts directly with lblResf0.
        Assert.Equal("2.9 0.83 31.6 1/158 4.7 0.17 0.55 0.73 32.4 1/154 0.03 156.7", f.lblWarning.Text & shown)
        ' Calculating with no member chosen leaves one selected.
        Assert.True(f.cboMemb.SelectedIndex > 0)
    End Sub

    <Fact>
    Public Sub AllSectionsCasesFilesAndPreview()
        Dim xml As String = Path.Combine(Path.GetTempPath(), "p050.xml"), bin As String = Path.Combine(Path.GetTempPath(), "p050.s04")
        ' Deleting first means each save below starts from no file.
        File.Delete(xml) : File.Delete(bin)
        StartMain()
        Fill("")
        Dim seen As String = ""
        WhenShown(Of SBeam1.frmShowAllMemb)(Sub(d)
                                                ' The list has one row per member, leaving out
                                                ' cboMemb's first item, and column 2 holds a "1 / "
                                                ' ratio.
                                                seen = (d.lvResult.Items.Count = f.cboMemb.Items.Count - 1) & " " & d.lvResult.Items(0).SubItems(2).Text.Contains("1 / ")
                                                ' Row 2 maps to member index 3, one more than the
                                                ' row, because cboMemb's item 0 is not listed.
                                                d.lvResult.Items(2).Selected = True
                                                d.btnSelect.PerformClick()
                                            End Sub)
        ClickLink(f.LinkAllMemb)
        Assert.Equal("True True 3", seen & " " & f.cboMemb.SelectedIndex)
        Fill("A") : f.btnPutData.PerformClick()
        Fill("B") : f.txtDatf10.Text = "4" : f.mnuPutData.PerformClick()
        ' Going back from the blank slot shows B (L 4) at position 2 of 2.
        f.btnBefore.PerformClick()
        Assert.Equal("A,B,新しいデータ B 4 2 / 2", String.Join(" ", Titles(), f.txtTitle.Text, f.txtDatf10.Text, f.lblDataNum.Text))
        f.mnuBeforeData.PerformClick()
        Assert.Equal("A 5 1.31", String.Join(" ", f.txtTitle.Text, f.txtDatf10.Text, f.lblResf1.Text))
        ' A broken XML file keeps the cases, still unsaved: the next open asks before discarding them.
        Dim bad As String = Path.Combine(Path.GetTempPath(), "p050bad.xml")
        File.WriteAllText(bad, "<?xml version=""1.0""?><胴縁の設計><Record><Name>Z</Name></Record><X a=1/></胴縁の設計>")
        FileDialog(f.OpenFileDialog1, bad, f.mnuOpen)
        ' The second open still asks before discarding, which shows the failed open left the cases
        ' unsaved; No stops it, and Yes is restored.
        MessageAnswer = DialogResult.No : FileDialog(f.OpenFileDialog1, bad, f.btnOpen) : MessageAnswer = DialogResult.Yes
        Assert.Equal("現在のデータを破棄してもよろしいですか？ A,B,新しいデータ", Messages.Last() & " " & Titles())
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        Assert.Contains("<Name>B</Name>", File.ReadAllText(xml))
        ' The same menu item saving to .s04 changes the caption to the file's name.
        FileDialog(f.SaveFileDialog1, bin, f.mnuName)
        Assert.Equal("p050 - 胴縁の設計", f.Text)
        For Each p In {xml, bin}
            ' A fresh window for each format, so nothing shown comes from the saving window.
            f.Dispose() : StartMain()
            FileDialog(f.OpenFileDialog1, p, f.btnOpen)
            Assert.Equal("A,B,新しいデータ A 5 1.5", String.Join(" ", Titles(), f.txtTitle.Text, f.txtDatf10.Text, f.txtDatf12.Text))
        Next
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        WhenShown(Of frmPreview)(Sub(d)
                                     Application.DoEvents()
                                     d.btnPrint.PerformClick()
                                 End Sub)
        Messages.Clear()
        f.btnPreview.PerformClick()
        Assert.True(pages >= 1)
        ' Four refusals: the preview's Print button and these three.
        f.mnuPrint.PerformClick() : f.mnuPrintData.PerformClick() : f.btnPrint.PerformClick()
        Assert.Equal(Enumerable.Repeat("体験版では印刷は行えません", 4), Messages)
    End Sub

    ' lb comes back from the XML file, and the fb it gives with it.
    <Fact>
    Public Sub XmlKeepsTheUnbracedLength()
        Dim xml As String = Path.Combine(Path.GetTempPath(), "p050lb.xml")
        StartMain()
        Fill("A") : f.txtDatf11.Text = "2.5"
        f.btnCalc.PerformClick()
        ' lb and lblResf11 are read after calculating, and compared after reopening and
        ' calculating again.
        Dim before As String = f.txtDatf11.Text & " " & f.lblResf11.Text
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        f.Dispose() : StartMain()
        FileDialog(f.OpenFileDialog1, xml, f.btnOpen)
        f.btnCalc.PerformClick()
        Assert.Equal(before, f.txtDatf11.Text & " " & f.lblResf11.Text)
    End Sub

    ' A case saved without the self-weight comes back without it.
    <Fact>
    Public Sub XmlKeepsTheSelfWeightChoice()
        Dim xml As String = Path.Combine(Path.GetTempPath(), "p050jiju.xml")
        StartMain()
        Fill("A") : f.chkJiju.Checked = False
        f.btnPutData.PerformClick()
        FileDialog(f.SaveFileDialog1, xml, f.mnuName)
        f.Dispose() : StartMain()
        FileDialog(f.OpenFileDialog1, xml, f.btnOpen)
        ' The unticked chkJiju comes back from the file.
        Assert.False(f.chkJiju.Checked)
    End Sub
End Class
