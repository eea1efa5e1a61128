Option Strict Off

' The section catalogue that SetShapeData builds for every steel part (GetShapeOriginal).
Public Class ShapeTests

    Private shape_index(6, 2) As Integer
    Private shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    Private user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    Private sp(4) As Double
    Private ai(7) As Double

    Private Function TempTable() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(dir)
        Return IO.Path.Combine(dir, "RCS8.tbl")
    End Function

    <Fact>
    Public Sub StandardSectionsFillEveryList()
        RCS8.UserFileName = TempTable()
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        For k As Integer = 0 To 5
            For j As Integer = shape_index(k, 0) To shape_index(k, 1)
                Assert.True(shape_list(j, 0) > 0 And shape_list(j, 2) > 0, "row " & j)
            Next
        Next
        ' H-200x100x5.5x8 (narrow): JIS A = 26.67 cm2, Ix = 1810 cm4
        Dim n As Integer = 0
        For j As Integer = 1 To 73
            If shape_list(j, 0) = 200 And shape_list(j, 1) = 100 And shape_list(j, 2) = 5.5 And shape_list(j, 3) = 8 Then n = j
        Next
        Assert.InRange(n, 1, 23)
        RCS8.GetShapeData(0, n, sp, ai, user_shape_list)
        Assert.Equal(8.0, sp(4))
        Assert.Equal(26.67, ai(0), 2)
        Assert.InRange(ai(1), 1800, 1820)
        Assert.InRange(ai(3), 180, 182)
        ' [-100x50x5x7.5: A = 11.92, Cy = 1.54; C-100x50x20x2.3: Ix = 80.7, Zy = 6.06;
        ' L-50x50x6: A = 5.644, Iu = 20.0, Iv = 5.22, Cx = 1.44
        RCS8.GetShapeData(3, 75, sp, ai, user_shape_list)
        Assert.Equal({100.0, 50, 5, 7.5, 11.92, 1.54}, {sp(0), sp(1), sp(2), sp(3), ai(0), ai(7)})
        RCS8.GetShapeData(4, 111, sp, ai, user_shape_list)
        Assert.Equal({100.0, 50, 20, 2.3, 80.7, 6.06}, {sp(0), sp(1), sp(2), sp(3), ai(1), ai(4)})
        RCS8.GetShapeData(5, 149, sp, ai, user_shape_list)
        Assert.Equal({50.0, 50, 6, 5.644, 20.0, 5.22, 1.44}, {sp(0), sp(1), sp(2), ai(0), ai(2), ai(3), ai(5)})
    End Sub

    <Fact>
    Public Sub UserSectionFollowsTheStandardRowsOfItsKind()
        ' RCS8.tbl written by 003_UserShape's own 完了: [-120x60x5x8, A 15.84, Ix 348, Iy 55.6, Zx 58, Zy 13.2, Cy 1.9
        Dim row() As Single = {120, 60, 5, 8, 15.84, 348, 55.6, 58, 13.2, 1.9}
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.SetValue("UserFolder", IO.Path.GetDirectoryName(TempTable())) : End Using
        Dim f As New UserShape.frmMain
        f.Show()
        For j As Integer = 0 To 9 : UserShape.ListW(0, j) = row(j) : Next
        UserShape.NumW = 1
        UserShape.ChangedW = 1
        f.btnOK.PerformClick()
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_STARTUP) : key.DeleteValue("UserFolder") : End Using

        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)

        Assert.Equal(RCS8.NUM_W_LIST2 + 1, shape_index(3, 1))
        Assert.Equal(380.0, shape_list(RCS8.NUM_W_LIST2, 0))
        Assert.Equal({120.0, 60, 5, 8}, {shape_list(86, 0), shape_list(86, 1), shape_list(86, 2), shape_list(86, 3)})
        RCS8.GetShapeData(3, 86, sp, ai, user_shape_list)
        Assert.Equal({15.84, 348, 55.6, 58, 13.2, 1.9}, {ai(0), ai(1), ai(2), ai(3), ai(4), ai(7)})
        ' A number that is neither standard nor user gives zeros (the parts' err_num 4).
        RCS8.GetShapeData(3, 87, sp, ai, user_shape_list)
        Assert.Equal(0.0, sp(0))
    End Sub

    ' A data file's user sections go through CheckUserShape when it opens (009, 016, 034, 041): a
    ' second case with the same channel gets the row the first one added, and an angle's row holds
    ' leg, leg and thickness as SetShapeData stores them.
    <Fact>
    Public Sub CheckUserShapeReusesItsRowAndStoresLikeTheTable()
        RCS8.UserFileName = TempTable()
        RCS8.SetShapeData(shape_index, shape_list, user_shape_list)
        Dim c() As Integer = {120, 60, 50, 80, 1584, 348, 556, 58, 132, 19}
        Dim row As Integer = RCS8.CheckUserShape(0, c, shape_index, user_shape_list, shape_list)
        Assert.Equal(RCS8.NUM_W_LIST2 + 1, row)
        Assert.Equal(row, RCS8.CheckUserShape(0, c, shape_index, user_shape_list, shape_list))
        Assert.Equal(row, shape_index(3, 1))
        Dim a() As Integer = {65, 65, 6, 7527, 291, 291, 0, 0, 0, 0}
        row = RCS8.CheckUserShape(RCS8.NUM_L_LIST1, a, shape_index, user_shape_list, shape_list)
        Assert.Equal({CDbl(RCS8.NUM_L_LIST2 + 1), 65, 65, 6}, {row, shape_list(row, 0), shape_list(row, 1), shape_list(row, 2)})
    End Sub

End Class
