Option Strict Off

Imports System.Drawing.Printing
Imports Microsoft.Win32

''' <summary>
''' Checks the shared RCS8 helpers that the parts call: text and number conversion, the command
''' line, start state and bar settings kept in the registry, concrete stresses, and the selection,
''' sort, print-style and preview dialogs. Registry tests write a value, call the getter that reads
''' it, and delete their keys afterwards. Dialog tests queue an answer with WhenShown before
''' ShowDialog, because ShowDialog blocks until that queued answer closes the form, and Messages
''' then holds the message box texts shown on the way.
''' </summary>
Public Class RCS8Tests

    <Fact>
    Public Sub NumbersReadAndWriteAsThePartsUseThem()
        ' Blank or non-numeric text reads as zero instead of failing, and StrToInt rounds 12.7 up
        ' to 13.
        Assert.Equal(0.0, StrToFloat(""))
        Assert.Equal(0.0, StrToFloat("abc"))
        Assert.Equal(12.5, StrToFloat(" 12.5 "))
        Assert.Equal(13, StrToInt("12.7"))
        Assert.Equal(0, StrToInt(""))
        ' With 0 digits FloatToStr gives 0.75 and 6.5 as they are and an empty string for 0.0001;
        ' with 2 digits it rounds 3.14159 to 3.14.
        Assert.Equal("0.75", FloatToStr(0.75, 0))
        Assert.Equal("6.5", FloatToStr(6.5, 0))
        Assert.Equal("", FloatToStr(0.0001, 0))
        Assert.Equal("3.14", FloatToStr(3.14159, 2))
        Assert.Equal(1, BoolToInt(True))
        Assert.Equal(0, BoolToInt(False))
        ' A value of 2 counts as True, not only 1.
        Assert.True(IntToBool(2))
        Assert.False(IntToBool(0))
    End Sub

    <Fact>
    Public Sub CmdLineIsTheFirstArgument()
        ' The runner is started with the test assembly as its first argument.
        Assert.EndsWith("Tests.dll", GetCmdLine())
    End Sub

    <Fact>
    Public Sub StartStateAndUserInfo()
        Assert.True(MAX_SHAPE_LIST >= NUM_H_LIST1 + 20)
        Assert.True(NUM_W_LIST1 < NUM_C_LIST1 AndAlso NUM_C_LIST1 < NUM_L_LIST1)
        Assert.NotEqual(Color.Black.ToArgb(), GetBackColor().ToArgb())

        ' Mono drops a change made through a key that another user of the same key has closed,
        ' so each change goes through a key of its own.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
            ' Written before SetUserInfo so that it picks them up.
            key.SetValue("CybebexView", 1)
            key.SetValue("UserFolder", "/tmp/folder")
        End Using
        ' UserFileName is the folder joined with "\RCS8.tbl" by a backslash, even after a "/tmp"
        ' path.
        Assert.True(SetUserInfo(1, 12))
        Assert.Equal(1, cybebex_view)
        Assert.Equal("/tmp/folder\RCS8.tbl", UserFileName)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_STARTUP)
            key.DeleteValue("UserFolder")
        End Using
        ' With UserFolder gone, the file falls back to RC-S-Chart under the Personal folder.
        SetUserInfo(1, 12)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\RC-S-Chart\RCS8.tbl", UserFileName)
        cybebex_view = 0
        ' Stores the global back, so the next SetUserInfo reads 0 instead of the 1 written above.
        PutCybebexView()
        SetUserInfo(1, 12)
        Assert.Equal(0, cybebex_view)
    End Sub

    <Fact>
    Public Sub BarMaterialsAndDefaultBarsKeptInTheRegistry()
        Dim kei_mat(10) As Integer
        Dim def_bar() As Integer = {0, 11, 0, 11}

        ' Starts from no stored defaults, so GetBarDef leaves the array as the caller filled it.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARDEF, False)
        GetBarDef(99, 3, def_bar)
        Assert.Equal(New Integer() {0, 11, 0, 11}, def_bar)
        PutBarDef(99, 3, New Integer() {2, 5, 3, 4})
        GetBarDef(99, 3, def_bar)
        Assert.Equal(New Integer() {2, 5, 3, 4}, def_bar)

        GetBarMat(kei_mat)
        ' Changed, stored, cleared locally and read again, so the 3 can only come from the
        ' registry.
        kei_mat(4) = 3
        PutBarMat(kei_mat)
        kei_mat(4) = 0
        GetBarMat(kei_mat)
        Assert.Equal(3, kei_mat(4))
        Registry.CurrentUser.DeleteSubKeyTree(KEY_BARMAT, False)
    End Sub

    <Fact>
    Public Sub ConcreteAllowableStresses()
        ' The second argument 1 scales the stress by 0.9: 0.73 × 0.9 = 0.657.
        Assert.Equal(0.73, ConcreteFs(24, 0), 3)
        Assert.Equal(0.657, ConcreteFs(24, 1), 3)
        Assert.Equal(0.5, ConcreteFs(15, 0), 3)
        Assert.Equal(1.0, ConcreteFa(24, 0), 3)
        Assert.InRange(ConcreteE(24, 24), 24600, 24700)
    End Sub

    <Fact>
    Public Sub SelectDataReturnsCheckedAndRefusesNoneOrAll()
        Dim f As New frmSelectData
        f.m_Title = New String() {"A", "B", "C"}
        ReDim f.m_Select(2)
        f.m_Count = 3
        f.m_Job = 1
        ' OK with nothing checked and again with all three checked must leave the dialog open and
        ' show a message; only the third click, with B and C checked, closes it.
        WhenShown(Of frmSelectData)(Sub(d)
                                        d.btnOk.PerformClick()
                                        Assert.Equal(DialogResult.None, d.DialogResult)
                                        For i As Integer = 0 To 2 : d.lstTitle.SetItemChecked(i, True) : Next
                                        d.btnOk.PerformClick()
                                        Assert.Equal(DialogResult.None, d.DialogResult)
                                        d.lstTitle.SetItemChecked(0, False)
                                        d.btnOk.PerformClick()
                                    End Sub)
        Assert.Equal(DialogResult.OK, f.ShowDialog())
        Assert.Equal(New Integer() {0, 1, 1}, f.m_Select)
        ' The two refusals in the order they were shown: nothing selected, then not all data may
        ' be deleted.
        Assert.Equal(New String() {"データが選択されていません", "すべてのデータを削除することはできません"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub SortDataReturnsTheNewOrder()
        Dim f As New frmSortData
        f.m_Title = New String() {"A", "B", "C"}
        ' One entry more than m_Count: slots 1 to 3 hold the item numbers, so moving C (index 2)
        ' up puts 3 in slot 2 and 2 in slot 3.
        ReDim f.m_Sort(3)
        f.m_Count = 3
        WhenShown(Of frmSortData)(Sub(d)
                                      d.lstTitle.SelectedIndex = 2
                                      d.btnUp.PerformClick()
                                      d.btnOK.PerformClick()
                                  End Sub)
        Assert.Equal(DialogResult.OK, f.ShowDialog())
        Assert.Equal(New Integer() {0, 1, 3, 2}, f.m_Sort)
    End Sub

    <Fact>
    Public Sub PrnStyleIsStoredAndReadBack()
        Dim v(14) As Integer
        Dim f As New frmPrnStyle
        WhenShown(Of frmPrnStyle)(Sub(d)
                                      d.txtDati0.Value = 17
                                      d.chkCentering.Checked = False
                                      d.btnOK.PerformClick()
                                  End Sub)
        f.ShowDialog()
        ' GetPrnStyle fills fifteen values by reference; the text box lands in v(3) and the
        ' centering check box in v(7).
        GetPrnStyle(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14))
        Assert.Equal(17, v(3))
        Assert.Equal(0, v(7))
    End Sub

    <Fact>
    Public Sub PreviewShowsThePagesOneByOne()
        Dim doc As New PrintDocument
        Dim pages As Integer = 0
        AddHandler doc.PrintPage, Sub(s, e)
                                      pages += 1
                                      e.Graphics.DrawString("page " & pages, SystemFonts.DefaultFont, Brushes.Black, 100, 100)
                                      ' The document has exactly two pages.
                                      e.HasMorePages = pages < 2
                                  End Sub
        Dim f As New frmPreview
        f.PrintPreviewControl1.Document = doc
        WhenShown(Of frmPreview)(Sub(d)
                                     ' Lets the preview render before the page is turned.
                                     Application.DoEvents()
                                     d.btnNext.PerformClick()
                                     Assert.Contains("2", d.lblPage.Text)
                                     d.Close()
                                 End Sub)
        f.ShowDialog()
        ' Two pages in all shows that the document was rendered once, not again when the page was
        ' turned.
        Assert.Equal(2, pages)
    End Sub

End Class
