Module modMain
    Public Const JOB_ID1 As Integer = 3
    Public Const JOB_ID2 As Integer = 1
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
    Public bar_ft(3, 2) As Double
    Public blt_c() As String = {"M12", "M16", "M20", "M22", "M24"}
    Public ShapeGroup() As Integer = {0, 1, 2, -1, 6}
    Public datf1(41), datf2(2, 7) As Double
    Public dati1(17), dati2(19), opt(19) As Integer
    Public resf(4, 28) As Double
    Public kei_mat(10) As Integer
    Public title, l_name, r_name As String
    Public err_num As Integer = -1
    Public shape_index(6, 2) As Integer
    Public shape_list(RCS8.MAX_SHAPE_LIST, 4) As Double
    Public user_shape_list(RCS8.MAX_USER_SHAPE, 10) As Integer
    Sub Main()
        If RCS8.SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Exit Sub
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub
    Function DoCalc() As Integer
    End Function
    Public Sub PrintData(ByVal g As System.Drawing.Graphics)
    End Sub
    Public Sub WriteXml(ByVal sw As System.IO.StreamWriter)
    End Sub
    Public Function ReadXml(ByVal reader As System.Xml.XmlTextReader) As Integer
    End Function
End Module
