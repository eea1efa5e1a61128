''' <summary>
''' L / d 低減値の登録: the user's 5 x 14 L/d table (rows for L/d 9 to 5, columns for
''' the shaft diameter 700 to 2000 mm) that SetUserLd reads when cboOpt4 is 登録値. OK writes it as
''' section CONTENTS_ID of the user file, in the header-and-block layout of 003_UserShape's RCS8.tbl.
''' </summary>
Public Class frmPileLd
    ' DoCalc's built-in table, shown times 10 until the user registers one: DoCalc1 scales the
    ' built-in table by 10 but a registered one not.
    Private ReadOnly l_d0() As Integer = {40, 50, 65, 80, 95, 110, 130, 150, 175, 200, 225, 255, 280, 310,
        80, 100, 130, 160, 190, 220, 260, 300, 350, 400, 450, 510, 560, 620,
        120, 150, 195, 240, 285, 330, 390, 450, 525, 600, 675, 765, 840, 930,
        160, 200, 260, 320, 380, 440, 520, 600, 700, 800, 900, 1020, 1120, 1240,
        200, 250, 325, 400, 475, 550, 650, 750, 875, 1000, 1125, 1275, 1400, 1550}

    Private Sub frmPileLd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer

        If SetUserLd() = 0 Then Array.ConvertAll(l_d0, Function(v) 10 * v).CopyTo(l_d, 0)
        For j = 0 To 13
            dgvLd.Columns.Add("d" & j, CStr(700 + 100 * j))
            dgvLd.Columns(j).Width = 44
        Next j
        For i = 0 To 4
            dgvLd.Rows.Add()
            dgvLd.Rows(i).HeaderCell.Value = CStr(9 - i)
            For j = 0 To 13
                dgvLd.Rows(i).Cells(j).Value = CStr(l_d(14 * i + j))
            Next j
        Next i
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim i, j, nInt As Integer
        Dim nPos As Long = 132

        For i = 0 To 4
            For j = 0 To 13
                l_d(14 * i + j) = StrToInt(CStr(dgvLd.Rows(i).Cells(j).Value))
            Next j
        Next i

        ' The table is read again so that the other sections stay; a file of another kind is
        ' written anew, as 003_UserShape does.
        ReDim UserContents(15, 1)
        If System.IO.File.Exists(UserFileName) Then
            FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Read)
            FileGet(1, nInt)
            If nInt = &H32A Then
                For i = 0 To 15
                    For j = 0 To 1
                        FileGet(1, UserContents(i, j))
                    Next j
                Next i
                nPos = Math.Max(nPos, LOF(1))
            End If
            FileClose(1)
            If nInt <> &H32A Then System.IO.File.Delete(UserFileName)
        Else
            System.IO.Directory.CreateDirectory(UserFileName.Substring(0, UserFileName.LastIndexOf("\"c)))
        End If
        ' A block never written goes at the end of the file.
        If UserContents(CONTENTS_ID, 0) = 0 Then UserContents(CONTENTS_ID, 0) = CInt(nPos + 1)
        UserContents(CONTENTS_ID, 1) = A_LD + 1

        FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Write)
        FilePut(1, &H32A)
        For i = 0 To 15
            For j = 0 To 1
                FilePut(1, UserContents(i, j))
            Next j
        Next i
        Seek(1, UserContents(CONTENTS_ID, 0))
        For i = 0 To A_LD
            FilePut(1, l_d(i))
        Next i
        FileClose(1)

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
