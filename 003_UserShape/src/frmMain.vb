' Manages a table file of user-defined section shapes kept in four lists (H, W, C and L), and
' shows each list in its own list box. On load, the form finds the user folder from the registry,
' or falls back to an RC-S-Chart folder under My Documents. It then reads RCS8.tbl into the shared
' ListH/ListW/ListC/ListL arrays, or creates the file with an empty header if it is missing or
' unreadable. Add, edit and delete go through the shared shape buffer and the frmShape dialogs,
' and each change bumps a per-kind Changed counter. OK rewrites only the changed blocks and then
' the header that locates them.
Imports Microsoft.Win32

Public Class frmMain

    ''' <summary>
    ''' The file starts with an Integer marker followed by a 16×2 Integer table: UserContents(i, 0)
    ''' is the 1-based position of block i and UserContents(i, 1) is its row count. Blocks 0 to 3
    ''' hold H, W, C and L. Only those four entries are read or written here.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        Dim nFirst As Integer = 0
        Dim nVal As Single
        Dim nInt As Integer
        Dim strFolder As String
        Dim regkey As RegistryKey
        Dim regkey2 As RegistryKey

        '起動時のフォルダを調べる
        Try
            ' If the key does not exist, OpenSubKey returns Nothing and GetValue throws, so the
            ' Catch creates the key and leaves the folder empty. If the value is missing, GetValue
            ' returns the "" default instead.
            regkey = Registry.CurrentUser.OpenSubKey _
                    ("Software\Structure\RCS8\Startup", True)
            strFolder = regkey.GetValue("UserFolder", "")
            regkey.Close()   'キーを閉じる
        Catch
            regkey2 = Registry.CurrentUser.CreateSubKey("Software\Structure\RCS8\Startup")   'キーを作成する
            regkey2.Close()      'キーを閉じる
            strFolder = ""
        End Try

        ' A folder taken from the registry is used as it stands. Only the My Documents fallback is
        ' checked for a trailing separator and created when absent.
        If strFolder = "" Then
            'マイ ドキュメント
            strFolder = Environment.GetFolderPath( _
                                             Environment.SpecialFolder.Personal)
            '末尾が区切り記号かどうかを調べる
            If Microsoft.VisualBasic.Right(strFolder, 1) <> "\" Then
                strFolder += "\"
            End If
            strFolder += "RC-S-Chart"
            'フォルダがなければ作る
            If Not System.IO.Directory.Exists(strFolder) Then
                System.IO.Directory.CreateDirectory(strFolder)
            End If
        End If

        '初期化
        For i = 0 To MAX_H
            ' Rows run from 0 to MAX_H inclusive, one more than the MAX_H rows SaveData writes.
            ' This lets DeleteData copy row i + 1 at the last saved index without going out of
            ' range.
            For j = 0 To NUM_H_LIST
                ListH(i, j) = 0
            Next
        Next
        For i = 0 To MAX_OTHER
            For j = 0 To NUM_OTHER_LIST
                ListW(i, j) = 0
                ListC(i, j) = 0
                ListL(i, j) = 0
            Next
        Next
        NumH = 0
        NumW = 0
        NumC = 0
        NumL = 0

        'データファイル
        RCS8.UserFileName = strFolder + "\RCS8.tbl"
        ' nFirst stays 0 unless the marker matches. A wrong marker, a read error or a missing file
        ' all lead to the fresh-header write below.
        If System.IO.File.Exists(RCS8.UserFileName) = True Then
            Try
                FileOpen(1, RCS8.UserFileName, OpenMode.Binary, OpenAccess.Read, OpenShare.Default, -1)
                FileGet(1, nInt, -1)
                ' On a mismatch the file is closed here and nothing is read. The FileClose after
                ' the End If runs on this path as well.
                If nInt <> &H32A Then   '810
                    FileClose(1)
                Else
                    'バージョン
                    nFirst = 1
                    ' Table entries are read with pairs inside each index: position then count for
                    ' index 0, then index 1, and so on. This is the same order btnOK_Click writes
                    ' them.
                    For i = 0 To 15
                        For j = 0 To 1
                            FileGet(1, RCS8.UserContents(i, j), -1)
                        Next
                    Next
                    'H形鋼
                    If RCS8.UserContents(0, 1) > 0 Then
                        ' H rows are read as raw Singles, NUM_H_LIST + 1 values per row, starting
                        ' at the block position. Only the stored count is read, although the block
                        ' holds MAX_H rows.
                        NumH = RCS8.UserContents(0, 1)
                        Seek(1, RCS8.UserContents(0, 0))
                        For i = 0 To NumH - 1
                            For j = 0 To NUM_H_LIST
                                FileGet(1, nVal, -1)
                                ListH(i, j) = nVal
                            Next
                        Next
                    End If
                    '溝形鋼
                    If RCS8.UserContents(1, 1) > 0 Then
                        NumW = RCS8.UserContents(1, 1)
                        Seek(1, RCS8.UserContents(1, 0))
                        For i = 0 To NumW - 1
                            For j = 0 To NUM_OTHER_LIST
                                FileGet(1, nInt, -1)
                                ' W values are stored as scaled Integers. Columns 0 and 1 are raw,
                                ' 2 and 3 are tenths, 4 and 9 are hundredths. In columns 5 to 8 a
                                ' negative number marks hundredths. For example, 12.34 is saved as
                                ' -1234 and read back as 1234 / 100. A value of 250 is saved and
                                ' read as 250.
                                Select Case j
                                    Case 0, 1
                                        nVal = CSng(nInt)
                                    Case 2, 3
                                        nVal = CSng(nInt / 10)
                                    Case 4
                                        nVal = CSng(nInt / 100)
                                    Case 5, 6, 7, 8
                                        If nInt < 0 Then
                                            nVal = CSng(nInt * (-1) / 100)
                                        Else
                                            nVal = CSng(nInt)
                                        End If
                                    Case 9
                                        nVal = CSng(nInt / 100)
                                End Select
                                ListW(i, j) = nVal
                            Next
                        Next
                    End If
                    'リップ溝形鋼
                    If RCS8.UserContents(2, 1) > 0 Then
                        ' The C block uses exactly the same column scaling as W, mirrored in
                        ' SaveData. Both sides must change together.
                        NumC = RCS8.UserContents(2, 1)
                        Seek(1, RCS8.UserContents(2, 0))
                        For i = 0 To NumC - 1
                            For j = 0 To NUM_OTHER_LIST
                                FileGet(1, nInt, -1)
                                Select Case j
                                    Case 0, 1
                                        nVal = CSng(nInt)
                                    Case 2, 3
                                        nVal = CSng(nInt / 10)
                                    Case 4
                                        nVal = CSng(nInt / 100)
                                    Case 5, 6, 7, 8
                                        If nInt < 0 Then
                                            nVal = CSng(nInt * (-1) / 100)
                                        Else
                                            nVal = CSng(nInt)
                                        End If
                                    Case 9
                                        nVal = CSng(nInt / 100)
                                End Select
                                ListC(i, j) = nVal
                            Next
                        Next
                    End If
                    '山形鋼
                    If RCS8.UserContents(3, 1) > 0 Then
                        NumL = RCS8.UserContents(3, 1)
                        Seek(1, RCS8.UserContents(3, 0))
                        For i = 0 To NumL - 1
                            For j = 0 To NUM_OTHER_LIST
                                FileGet(1, nInt, -1)
                                ' The L block uses its own scaling. Columns 0 to 3 are raw. In
                                ' column 4, positive means thousandths and negative means
                                ' hundredths: 2.5 becomes 2500, and 12.3 becomes -1230. In columns
                                ' 5 and 6 negative means tenths, so 123.4 becomes -1234. Columns 7
                                ' and 8 work like W's columns 5 to 8.
                                Select Case j
                                    Case 0, 1, 2, 3
                                        nVal = CSng(nInt)
                                    Case 4
                                        If nInt < 0 Then
                                            nVal = CSng(nInt * (-1) / 100)
                                        Else
                                            nVal = CSng(nInt / 1000)
                                        End If
                                    Case 5, 6
                                        If nInt < 0 Then
                                            nVal = CSng(nInt * (-1) / 10)
                                        Else
                                            nVal = CSng(nInt)
                                        End If
                                    Case 7, 8
                                        If nInt < 0 Then
                                            nVal = CSng(nInt * (-1) / 100)
                                        Else
                                            nVal = CSng(nInt)
                                        End If
                                    Case 9
                                        nVal = CSng(nInt / 100)
                                End Select
                                ListL(i, j) = nVal
                            Next
                        Next
                    End If
                End If
                ' This close also runs after the early close on a marker mismatch.
                FileClose(1)
            Catch
                FileClose(1)
                ' A failed read counts as no file: the lists are cleared, and a fresh
                ' empty table is written below.
                nFirst = 0
                Array.Clear(ListH, 0, ListH.Length)
                Array.Clear(ListW, 0, ListW.Length)
                Array.Clear(ListC, 0, ListC.Length)
                Array.Clear(ListL, 0, ListL.Length)
                NumH = 0
                NumW = 0
                NumC = 0
                NumL = 0
            End Try
        End If

        'ファイルが無い場合
        If nFirst = 0 Then
            '新規作成
            FileOpen(1, RCS8.UserFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default, -1)
            ' The fresh file is the marker plus 32 zero Integers, which is 132 bytes. Because
            ' every position is 0, SaveData will later append each block at the file's end,
            ' starting at position 133.
            nInt = &H32A    '810
            FilePut(1, nInt, -1)
            nInt = 0
            'データ位置
            For i = 0 To 15
                For j = 0 To 1
                    FilePut(1, nInt, -1)
                    RCS8.UserContents(i, j) = 0
                Next
            Next
            FileClose(1)
        End If

        'リスト表示
        For i = 0 To 3
            ' Filling all four lists clears their selections and disables Edit and Delete. The
            ' Changed counters are then reset so that loading itself does not count as an edit.
            ShowMembList(i)
        Next
        ChangedH = 0
        ChangedW = 0
        ChangedC = 0
        ChangedL = 0

    End Sub

    'メンバリストに表示
    Private Sub ShowMembList(ByVal nFlag As Integer)
        ' Rebuilds one kind's list box from its array. For each row it copies columns 0 to 3 into
        ' the shared shape buffer and takes the item text from GetListItem. List index i therefore
        ' always matches array row i, which EditData and DeleteData rely on.
        Dim i As Integer
        Dim j As Integer

        ' nFlag 0 to 3 selects H, W, C or L. Any other value does nothing.
        Select Case nFlag
            Case 0
                ListBoxH.Items.Clear()
                For i = 0 To NumH - 1
                    For j = 0 To 3
                        shape(j) = ListH(i, j)
                    Next j
                    ListBoxH.Items.Add(GetListItem(nFlag))
                Next i
                lblSumH.Text = CStr(NumH)
                LinkEditH.Enabled = False
                LinkDeleteH.Enabled = False
            Case 1
                ListBoxW.Items.Clear()
                For i = 0 To NumW - 1
                    For j = 0 To 3
                        shape(j) = ListW(i, j)
                    Next j
                    ListBoxW.Items.Add(GetListItem(nFlag))
                Next i
                lblSumW.Text = CStr(NumW)
                LinkEditW.Enabled = False
                LinkDeleteW.Enabled = False
            Case 2
                ListBoxC.Items.Clear()
                For i = 0 To NumC - 1
                    For j = 0 To 3
                        shape(j) = ListC(i, j)
                    Next j
                    ListBoxC.Items.Add(GetListItem(nFlag))
                Next i
                lblSumC.Text = CStr(NumC)
                LinkEditC.Enabled = False
                LinkDeleteC.Enabled = False
            Case 3
                ListBoxL.Items.Clear()
                For i = 0 To NumL - 1
                    For j = 0 To 3
                        shape(j) = ListL(i, j)
                    Next j
                    ListBoxL.Items.Add(GetListItem(nFlag))
                Next i
                lblSumL.Text = CStr(NumL)
                LinkEditL.Enabled = False
                LinkDeleteL.Enabled = False
        End Select

    End Sub

    '追加用
    Private Sub AddData(ByVal nFlag As Integer)
        ' Opens the kind's dialog in mode 0 with a cleared shape buffer. Any storing of the new
        ' row is done by the dialog, not here, since nothing is copied back or marked changed in
        ' this method.
        Dim k As Integer

        'クリア
        For k = 0 To NUM_OTHER_LIST
            shape(k) = 0
        Next k

        ' A list already holding MAX_H (or MAX_OTHER) rows is refused with warning 3 before any
        ' dialog opens.
        If nFlag = 0 Then
            If NumH = MAX_H Then
                Call RCS8.ShowWarning(3)
                Exit Sub
            End If
            Dim frmShape As New frmShapeH
            frmShape.nMode = 0
            frmShape.ShowDialog(Me)
            frmShape.Dispose()
        ElseIf nFlag = 1 Then
            If NumW = MAX_OTHER Then
                Call RCS8.ShowWarning(3)
                Exit Sub
            End If
            Dim frmShape As New frmShapeW
            frmShape.nMode = 0
            frmShape.ShowDialog(Me)
            frmShape.Dispose()
        ElseIf nFlag = 2 Then
            If NumC = MAX_OTHER Then
                Call RCS8.ShowWarning(3)
                Exit Sub
            End If
            Dim frmShape As New frmShapeC
            frmShape.nMode = 0
            frmShape.ShowDialog(Me)
            frmShape.Dispose()
        ElseIf nFlag = 3 Then
            If NumL = MAX_OTHER Then
                Call RCS8.ShowWarning(3)
                Exit Sub
            End If
            Dim frmShape As New frmShapeL
            frmShape.nMode = 0
            frmShape.ShowDialog(Me)
            frmShape.Dispose()
        End If

    End Sub

    '追加ボタン
    Private Sub LinkAdd_LinkClicked(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAddH.LinkClicked, LinkAddW.LinkClicked, LinkAddC.LinkClicked, LinkAddL.LinkClicked
        ' Every Add link shares this handler, so each link's Tag must hold its kind number, 0 to
        ' 3.
        Call AddData(CInt(sender.Tag))
    End Sub

    '中止
    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without writing, so in-memory edits and deletions that btnOK_Click would have
        ' saved are dropped.
        Me.Close()
    End Sub


    '完了ボタン
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnOK.Click
        ' Order matters here. Each changed block's count is set and SaveData runs first, because
        ' SaveData may assign a new position in UserContents. The header written afterwards must
        ' carry that position, or the block could not be found on the next load.
        Dim nInt As Integer
        Dim i As Integer
        Dim j As Integer

        'データ保存
        If ChangedH > 0 Then
            ' Unchanged kinds keep the count and position read at load, so their blocks in the
            ' file stay as they were.
            RCS8.UserContents(0, 1) = NumH
            Call SaveData(0)
        End If

        If ChangedW > 0 Then
            RCS8.UserContents(1, 1) = NumW
            Call SaveData(1)
        End If

        If ChangedC > 0 Then
            RCS8.UserContents(2, 1) = NumC
            Call SaveData(2)
        End If

        If ChangedL > 0 Then
            RCS8.UserContents(3, 1) = NumL
            Call SaveData(3)
        End If

        'ヘッダを書き込む
        FileOpen(1, RCS8.UserFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default, -1)
        ' The whole header is rewritten in place at the file's start with the same marker and pair
        ' order that frmMain_Load reads.
        nInt = &H32A    '810
        FilePut(1, nInt, -1)
        'データ位置
        For i = 0 To 15
            For j = 0 To 1
                FilePut(1, RCS8.UserContents(i, j), -1)
            Next
        Next
        FileClose(1)

        Me.Close()

    End Sub

    '保存
    Private Sub SaveData(ByVal nFlag As Integer)
        ' Writes one kind's block at its recorded position, or appends it at the end if it has
        ' none yet.
        Dim nPos As Integer
        Dim fInfo As System.IO.FileInfo
        Dim nVal As Single
        Dim nInt As Integer
        Dim i As Integer
        Dim j As Integer

        '書き込み位置
        nPos = RCS8.UserContents(nFlag, 0)
        ' File positions here are 1-based. For a fresh 132-byte file, the first block gets
        ' position 133, and that position is kept for later saves of the same kind.
        If nPos = 0 Then
            'ファイルサイズを得る
            fInfo = New System.IO.FileInfo(RCS8.UserFileName)
            nPos = fInfo.Length + 1
            RCS8.UserContents(nFlag, 0) = nPos
        End If

        FileOpen(1, RCS8.UserFileName, OpenMode.Binary, OpenAccess.Write, OpenShare.Default, -1)
        Seek(1, nPos)

        If nFlag = 0 Then
            ' All MAX_H (or MAX_OTHER) rows are written, not just the current count. This keeps
            ' each block a fixed size, so rewriting it in place never overruns the next block.
            For i = 0 To MAX_H - 1
                For j = 0 To NUM_H_LIST
                    FilePut(1, ListH(i, j), -1)
                Next
            Next
        ElseIf nFlag = 1 Then
            For i = 0 To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    nVal = ListW(i, j)
                    Select Case j
                        Case 0, 1
                            nInt = CInt(nVal)
                        Case 2, 3
                            nInt = CInt(nVal * 10)
                        Case 4
                            nInt = CInt(nVal * 100)
                        Case 5, 6, 7, 8
                            ' This is the inverse of the load scaling. Values below 100 are stored
                            ' as negative hundredths, which keeps fractions; 100 and above are
                            ' rounded to an Integer. A value of 0 is stored as 0 and reads back as
                            ' 0.
                            If nVal < 100 Then
                                nInt = 0 - CInt(nVal * 100)
                            Else
                                nInt = CInt(nVal)
                            End If
                        Case 9
                            nInt = CInt(nVal * 100)
                    End Select
                    FilePut(1, nInt, -1)
                Next
            Next
        ElseIf nFlag = 2 Then
            For i = 0 To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    nVal = ListC(i, j)
                    Select Case j
                        Case 0, 1
                            nInt = CInt(nVal)
                        Case 2, 3
                            nInt = CInt(nVal * 10)
                        Case 4
                            nInt = CInt(nVal * 100)
                        Case 5, 6, 7, 8
                            If nVal < 100 Then
                                nInt = 0 - CInt(nVal * 100)
                            Else
                                nInt = CInt(nVal)
                            End If
                        Case 9
                            nInt = CInt(nVal * 100)
                    End Select
                    FilePut(1, nInt, -1)
                Next
            Next
        ElseIf nFlag = 3 Then
            For i = 0 To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    nVal = ListL(i, j)
                    Select Case j
                        Case 0, 1, 2, 3
                            nInt = CInt(nVal)
                        Case 4
                            ' Below 10, a value is stored as positive thousandths (2.5 becomes
                            ' 2500). From 10 up it is stored as negative hundredths (12.3 becomes
                            ' -1230), matching the sign test in frmMain_Load.
                            If nVal < 10 Then
                                nInt = CInt(nVal * 1000)
                            Else
                                nInt = 0 - CInt(nVal * 100)
                            End If
                        Case 5, 6
                            ' Below 1000, a value is stored as negative tenths (123.4 becomes
                            ' -1234). From 1000 up it is rounded and stored positive.
                            If nVal < 1000 Then
                                nInt = 0 - CInt(nVal * 10)
                            Else
                                nInt = CInt(nVal)
                            End If
                        Case 7, 8
                            If nVal < 100 Then
                                nInt = 0 - CInt(nVal * 100)
                            Else
                                nInt = CInt(nVal)
                            End If
                        Case 9
                            nInt = CInt(nVal * 100)
                    End Select
                    FilePut(1, nInt, -1)
                Next
            Next
        End If

        FileClose(1)

    End Sub

    '修正
    Private Sub LinkEdit_LinkClicked(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkEditH.LinkClicked, LinkEditW.LinkClicked, LinkEditC.LinkClicked, LinkEditL.LinkClicked
        ' As with Add, the kind comes from the clicked link's Tag.
        Call EditData(CInt(sender.Tag))
    End Sub

    ''' <summary>
    ''' Copies the selected row into the shape buffer and opens the kind's dialog in mode 1. Only on
    ''' OK are the buffer values copied back and the list item text refreshed. Cancel leaves the row
    ''' and the Changed counter untouched.
    ''' </summary>
    Private Sub EditData(ByVal nFlag As Integer)
        Dim nPos As Integer
        Dim k As Integer

        If nFlag = 0 Then
            ' The selection is checked again here because double-click calls this method directly,
            ' without going through the enabled Edit link.
            nPos = ListBoxH.SelectedIndex
            If nPos < 0 Then Return
            For k = 0 To NUM_H_LIST
                shape(k) = ListH(nPos, k)
            Next k
            Dim frmShape As New frmShapeH
            frmShape.nMode = 1
            ' The dialog works on the shared shape buffer, so the row must be loaded into it
            ' before ShowDialog and read back right after.
            If frmShape.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For k = 0 To NUM_H_LIST
                    ListH(nPos, k) = shape(k)
                Next k
                ListBoxH.Items(nPos) = GetListItem(nFlag)
                ChangedH += 1
            End If
            frmShape.Dispose()
        ElseIf nFlag = 1 Then
            nPos = ListBoxW.SelectedIndex
            If nPos < 0 Then Return
            For k = 0 To NUM_OTHER_LIST
                shape(k) = ListW(nPos, k)
            Next k
            Dim frmShape As New frmShapeW
            frmShape.nMode = 1
            If frmShape.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For k = 0 To NUM_OTHER_LIST
                    ListW(nPos, k) = shape(k)
                Next k
                ListBoxW.Items(nPos) = GetListItem(nFlag)
                ChangedW += 1
            End If
            frmShape.Dispose()
        ElseIf nFlag = 2 Then
            nPos = ListBoxC.SelectedIndex
            If nPos < 0 Then Return
            For k = 0 To NUM_OTHER_LIST
                shape(k) = ListC(nPos, k)
            Next k
            Dim frmShape As New frmShapeC
            frmShape.nMode = 1
            If frmShape.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For k = 0 To NUM_OTHER_LIST
                    ListC(nPos, k) = shape(k)
                Next k
                ListBoxC.Items(nPos) = GetListItem(nFlag)
                ChangedC += 1
            End If
            frmShape.Dispose()
        ElseIf nFlag = 3 Then
            nPos = ListBoxL.SelectedIndex
            If nPos < 0 Then Return
            For k = 0 To NUM_OTHER_LIST
                shape(k) = ListL(nPos, k)
            Next k
            Dim frmShape As New frmShapeL
            frmShape.nMode = 1
            If frmShape.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For k = 0 To NUM_OTHER_LIST
                    ListL(nPos, k) = shape(k)
                Next k
                ListBoxL.Items(nPos) = GetListItem(nFlag)
                ChangedL += 1
            End If
            frmShape.Dispose()
        End If
    End Sub

    '削除
    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDeleteH.LinkClicked, LinkDeleteW.LinkClicked, LinkDeleteC.LinkClicked, LinkDeleteL.LinkClicked

        ' Deletion goes ahead only when the confirmation returns 1.
        If RCS8.ShowConfirm(3) <> 1 Then Exit Sub
        Call DeleteData(CInt(sender.Tag))

    End Sub

    ''' <summary>
    ''' Removes the selected row by shifting every later row up one place. For example, with NumW =
    ''' 3 and row 1 selected, row 2 moves to 1 and row 3, normally zeros, moves to 2, leaving NumW =
    ''' 2. The list is then rebuilt, which also disables Edit and Delete.
    ''' </summary>
    Private Sub DeleteData(ByVal nFlag As Integer)
        Dim nPos As Integer
        Dim i As Integer
        Dim j As Integer

        If nFlag = 0 Then
            nPos = ListBoxH.SelectedIndex
            If nPos < 0 Then Return
            ' The shift runs to the last saved row, so the area beyond the count is kept filled
            ' with the following rows and is then written out by SaveData.
            For i = nPos To MAX_H - 1
                For j = 0 To NUM_H_LIST
                    ListH(i, j) = ListH(i + 1, j)
                Next j
            Next i
            NumH = NumH - 1
            Call ShowMembList(nFlag)
            ChangedH += 1
        ElseIf nFlag = 1 Then
            nPos = ListBoxW.SelectedIndex
            If nPos < 0 Then Return
            For i = nPos To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    ListW(i, j) = ListW(i + 1, j)
                Next j
            Next i
            NumW = NumW - 1
            Call ShowMembList(nFlag)
            ChangedW += 1
        ElseIf nFlag = 2 Then
            nPos = ListBoxC.SelectedIndex
            If nPos < 0 Then Return
            For i = nPos To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    ListC(i, j) = ListC(i + 1, j)
                Next j
            Next i
            NumC = NumC - 1
            Call ShowMembList(nFlag)
            ChangedC += 1
        ElseIf nFlag = 3 Then
            nPos = ListBoxL.SelectedIndex
            If nPos < 0 Then Return
            For i = nPos To MAX_OTHER - 1
                For j = 0 To NUM_OTHER_LIST
                    ListL(i, j) = ListL(i + 1, j)
                Next j
            Next i
            NumL = NumL - 1
            Call ShowMembList(nFlag)
            ChangedL += 1
        End If
    End Sub

    'リスト選択
    Private Sub ListBoxH_SelectedIndexChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ListBoxH.SelectedIndexChanged
        ' Selecting an item enables both links for that kind. ShowMembList disables them again
        ' whenever it rebuilds the list.
        LinkEditH.Enabled = True
        LinkDeleteH.Enabled = True
    End Sub
    Private Sub ListBoxW_SelectedIndexChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ListBoxW.SelectedIndexChanged
        LinkEditW.Enabled = True
        LinkDeleteW.Enabled = True
    End Sub
    Private Sub ListBoxC_SelectedIndexChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ListBoxC.SelectedIndexChanged
        LinkEditC.Enabled = True
        LinkDeleteC.Enabled = True
    End Sub
    Private Sub ListBoxL_SelectedIndexChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles ListBoxL.SelectedIndexChanged
        LinkEditL.Enabled = True
        LinkDeleteL.Enabled = True
    End Sub

    '修正
    Private Sub ListBoxH_DoubleClick(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ListBoxH.DoubleClick
        ' Double-click is a shortcut for Edit on the matching kind. With no selected item,
        ' EditData returns without doing anything.
        Call EditData(0)
    End Sub
    Private Sub ListBoxW_DoubleClick(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ListBoxW.DoubleClick
        Call EditData(1)
    End Sub
    Private Sub ListBoxC_DoubleClick(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ListBoxC.DoubleClick
        Call EditData(2)
    End Sub
    Private Sub ListBoxL_DoubleClick(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ListBoxL.DoubleClick
        Call EditData(3)
    End Sub

End Class
