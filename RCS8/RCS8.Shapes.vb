' Builds and maintains the shape tables. shape_index holds, for each shape kind 0 to 6, the first
' row, the current last row and a saved last row of shape_list, which keeps five numbers per
' shape. SetShapeData must run first: it fills the built-in rows of kinds 0 to 5 through
' GetShapeData, appends user H rows and user kind 3 to 5 shapes read from the binary file
' UserFileName, then snapshots the range ends and totals. CheckUserH and CheckUserShape then find
' a matching row or append a new one, and ResetShapeIndex rolls the ends and totals back to the
' snapshot. ConvertOldShape and MakeOldShape map shape numbers between two numbering schemes.
Option Strict Off
Option Explicit On

Partial Module RCS8
	
	'R05.1.29
	'For User Shape Get
    Public UserFileName As String
    ''' <summary>
    ''' Count of filled rows in user_shape_list; row TotalUserShape - 1 is the newest user shape,
    ''' and column 10 of each row holds its shape_list row.
    ''' </summary>
    Public TotalUserShape As Integer
    ''' <summary>
    ''' Value of TotalUserShape right after the file load, which ResetShapeIndex restores.
    ''' </summary>
    Public DefUserShape As Integer
    ''' <summary>
    ''' Number of rows appended to the kind 6 (H) range, either from the file or by CheckUserH.
    ''' </summary>
    Public TotalUserH As Integer
    Public DefUserH As Integer
    ''' <summary>
    ''' Header table from the user file: for section i, column 0 is the Seek position of its records
    ''' and column 1 their count; sections 0 to 3 are read (H rows, kind 3, kind 4, kind 5), and
    ''' rows 0 to 15 must exist before loading.
    ''' </summary>
    Public UserContents(,) As Integer
    
    ' Num of data in list
    Public NUM_W_LIST1 As Integer
    ''' <summary>
    ''' First and last shape_list rows of kinds 3, 4 and 5, and the first row of kind 6;
    ''' CheckUserShape also uses NUM_C_LIST1 and NUM_L_LIST1 as the boundaries between kinds 3, 4
    ''' and 5.
    ''' </summary>
    Public NUM_W_LIST2 As Integer
    Public NUM_C_LIST1 As Integer
    Public NUM_C_LIST2 As Integer
    Public NUM_L_LIST1 As Integer
    Public NUM_L_LIST2 As Integer
    Public NUM_H_LIST1 As Integer

    ''' <summary>
    ''' Highest row indexes that SetShapeData clears in shape_list and user_shape_list, so both
    ''' arrays must reach at least these rows.
    ''' </summary>
    Public MAX_SHAPE_LIST As Integer
    Public MAX_USER_SHAPE As Integer

    ''' <summary>
    ''' user_shape_list is passed ByVal, but arrays are references, so the clearing and user rows
    ''' written here reach the caller's array.
    ''' </summary>
    Public Sub SetShapeData(ByRef shape_index(,) As Integer, ByRef shape_list(,) As Double, ByVal user_shape_list(,) As Integer)
        Dim pstp(4) As Double
        Dim pai(7) As Double
        Dim h As Single
        Dim i, j, k As Integer
        Dim f(9) As Integer

        For i = 0 To MAX_SHAPE_LIST
            For j = 0 To 4
                shape_list(i, j) = 0
            Next j
        Next i

        For i = 0 To MAX_USER_SHAPE
            For j = 0 To 10
                user_shape_list(i, j) = 0
            Next j
        Next i

        shape_index(0, 0) = 1
        shape_index(0, 1) = 23
        shape_index(1, 0) = 24
        shape_index(1, 1) = 48
        shape_index(2, 0) = 49
        shape_index(2, 1) = 73
        shape_index(3, 0) = NUM_W_LIST1
        shape_index(3, 1) = NUM_W_LIST2
        shape_index(4, 0) = NUM_C_LIST1
        shape_index(4, 1) = NUM_C_LIST2
        shape_index(5, 0) = NUM_L_LIST1
        shape_index(5, 1) = NUM_L_LIST2
        ' Kind 6 starts empty, with last = first - 1, so loops over its range do nothing until
        ' rows are added.
        shape_index(6, 0) = NUM_H_LIST1
        'R05.1.23 Default Save User H-Shape
        shape_index(6, 1) = NUM_H_LIST1 - 1


        ' Only kinds 0 to 5 are filled from built-in data, and only pstp is kept; the pai values
        ' are discarded here.
        For i = 0 To 5
            For j = shape_index(i, 0) To shape_index(i, 1)
                GetShapeData(i, j, pstp, pai, user_shape_list)
                For k = 0 To 4
                    shape_list(j, k) = pstp(k)
                Next k
            Next j
        Next i

        '******************************************************************
        '(Start) Read User Origin, U-shape *************************************
        'R05.1.29
        'For User Shape Get
        TotalUserShape = 0
        TotalUserH = 0

        Try

            FileOpen(1, UserFileName, OpenMode.Binary, OpenAccess.Read)
            ' The first Integer of the file is read into k and then dropped, because k is reused
            ' as a loop counter below.
            FileGet(1, k)

            For i = 0 To 15
                For j = 0 To 1
                    FileGet(1, UserContents(i, j))
                Next j
            Next i

            '--------------------------------
            If UserContents(0, 1) > 0 Then

                ' H records are five Singles each, written from the section's first row onward.
                ' For example, with shape_index(6, 0) = 300 and a count of 3, rows 300 to 302 are
                ' filled and the range ends at 302.
                shape_index(6, 1) = shape_index(6, 0)
                Seek(1, CLng(UserContents(0, 0)))
                For i = 1 To UserContents(0, 1) 'total number of data
                    TotalUserH = TotalUserH + 1
                    shape_index(6, 1) = shape_index(6, 0) + TotalUserH - 1
                    For j = 0 To 4
                        FileGet(1, h)
                        shape_list(shape_index(6, 1), j) = h
                    Next
                Next i

            End If

            '-------------------------------
            ' for User Copy Thi Shape
            If UserContents(1, 1) > 0 Then
                Seek(1, CLng(UserContents(1, 0)))
                For i = 1 To UserContents(1, 1)
                    TotalUserShape = TotalUserShape + 1
                    ' Each kind 3 record of ten Integers is appended after the current end of the
                    ' kind 3 range and also kept whole in user_shape_list, so CheckUserShape can
                    ' match against it later.
                    shape_index(3, 1) = shape_index(3, 1) + 1
                    For j = 0 To 9
                        FileGet(1, f(j))
                    Next j
                    ' Columns 2 and 3 are stored in tenths, so a stored 125 becomes 12.5.
                    shape_list(shape_index(3, 1), 0) = f(0)
                    shape_list(shape_index(3, 1), 1) = f(1)
                    shape_list(shape_index(3, 1), 2) = 0.1 * f(2)
                    shape_list(shape_index(3, 1), 3) = 0.1 * f(3)
                    For j = 0 To 9
                        user_shape_list(TotalUserShape - 1, j) = f(j)
                    Next j
                    user_shape_list(TotalUserShape - 1, 10) = shape_index(3, 1)
                Next i
            End If
            '------------------------------
            ' for User Copy C-Shpae
            If UserContents(2, 1) > 0 Then
                Seek(1, CLng(UserContents(2, 0)))
                For i = 1 To UserContents(2, 1)
                    TotalUserShape = TotalUserShape + 1
                    shape_index(4, 1) = shape_index(4, 1) + 1
                    For j = 0 To 9
                        FileGet(1, f(j))
                    Next j
                    shape_list(shape_index(4, 1), 0) = f(0)
                    shape_list(shape_index(4, 1), 1) = f(1)
                    shape_list(shape_index(4, 1), 2) = 0.1 * f(2)
                    shape_list(shape_index(4, 1), 3) = 0.1 * f(3)
                    For j = 0 To 9
                        user_shape_list(TotalUserShape - 1, j) = f(j)
                    Next j
                    user_shape_list(TotalUserShape - 1, 10) = shape_index(4, 1)
                Next i
            End If
            '-------------------------------
            ' for User Circular shape
            If UserContents(3, 1) > 0 Then
                Seek(1, CLng(UserContents(3, 0)))
                For i = 1 To UserContents(3, 1)
                    TotalUserShape = TotalUserShape + 1
                    shape_index(5, 1) = shape_index(5, 1) + 1
                    For j = 0 To 9
                        FileGet(1, f(j))
                    Next j
                    ' For the kind 5 shape, the second value is forced equal to the first, and the
                    ' third is kept without scaling.
                    f(1) = f(0)
                    shape_list(shape_index(5, 1), 0) = f(0)
                    shape_list(shape_index(5, 1), 1) = f(1)
                    shape_list(shape_index(5, 1), 2) = f(2)
                    For j = 0 To 9
                        user_shape_list(TotalUserShape - 1, j) = f(j)
                    Next j
                    user_shape_list(TotalUserShape - 1, 10) = shape_index(5, 1)
                Next i
            End If

            'R01.05.29
            FileClose(1)

        Catch
            'R01.05.29
            ' On any failure, whatever was read before it stays in the lists and totals.
            FileClose(1)
        End Try


        '******************************************************************

        For i = 0 To 6
            ' Saves the end of every range after loading; ResetShapeIndex returns to these ends.
            shape_index(i, 2) = shape_index(i, 1)

        Next i
        'R01.05.23 default User Shape
        DefUserShape = TotalUserShape
        DefUserH = TotalUserH

    End Sub

    ''' <summary>
    ''' Drops every shape appended since SetShapeData by restoring the saved range ends and totals;
    ''' the rows themselves are not cleared.
    ''' </summary>
    Public Sub ResetShapeIndex(ByRef shape_index(,) As Integer)
        Dim i As Integer
        For i = 0 To 6
            shape_index(i, 1) = shape_index(i, 2)
        Next i
        'R01.05.23 default User Shape
        TotalUserShape = DefUserShape
        TotalUserH = DefUserH
    End Sub

    ''' <summary>
    ''' With nFlag = 1, nOldNum is first treated as an offset within its group. For example, nShape
    ''' = 1, nFlag = 1, nOldNum = 3 gives 98, which lies in 96..114 and returns 108. Out-of-range
    ''' numbers return 0.
    ''' </summary>
    Public Function ConvertOldShape(ByVal nShape As Integer, ByVal nOldNum As Integer, Optional ByVal nFlag As Integer = 0) As Integer
        Dim nRet As Integer

        nRet = 0
        If nShape = 0 Then
            If nFlag = 1 Then nOldNum = nOldNum + 73

            If 74 <= nOldNum And nOldNum <= 85 Then
                nRet = nOldNum
            End If

        ElseIf nShape = 1 Then
            If nFlag = 1 Then nOldNum = nOldNum + 95

            If 96 <= nOldNum And nOldNum <= 114 Then
                nRet = 10 + nOldNum
            End If

        Else
            If nFlag = 1 Then nOldNum = nOldNum + 124

            If 125 <= nOldNum And nOldNum <= 141 Then
                nRet = 20 + nOldNum
            End If

        End If

        ConvertOldShape = nRet

    End Function

    ''' <summary>
    ''' Inverse of ConvertOldShape without the nFlag offset: 108 with nShape = 1 returns 98, and
    ''' numbers outside each group's range return 0.
    ''' </summary>
    Public Function MakeOldShape(ByVal nShape As Integer, ByVal nNewNum As Integer) As Integer
        Dim nRet As Integer

        nRet = 0
        If nShape = 0 Then
            If 74 <= nNewNum And nNewNum <= 85 Then
                nRet = nNewNum
            End If

        ElseIf nShape = 1 Then
            If 106 <= nNewNum And nNewNum <= 124 Then
                nRet = nNewNum - 10
            End If
        Else
            If 145 <= nNewNum And nNewNum <= 161 Then
                nRet = nNewNum - 20
            End If


        End If

        MakeOldShape = nRet

    End Function

    ''' <summary>
    ''' Returns the H row whose five values all match f within 0.01. The row nList is tried first,
    ''' then the whole kind 6 range; if nothing matches, f is appended as a new row and its index is
    ''' returned.
    ''' </summary>
    Public Function CheckUserH(ByVal nList As Integer, ByRef f() As Double, ByRef shape_index(,) As Integer, ByRef shape_list(,) As Double) As Integer
        Dim i, k As Integer
        Dim h As Integer

        If shape_index(6, 0) <= nList And nList <= shape_index(6, 1) Then
            k = 0
            For i = 0 To 4
                If System.Math.Abs(f(i) - shape_list(nList, i)) > 0.01 Then
                    k = k + 1
                End If
            Next i
            If k = 0 Then
                CheckUserH = nList
                Exit Function
            End If
        End If

        ' When the range is empty (last = first - 1), this loop is skipped and the new row lands
        ' on the first row of the range.
        For h = shape_index(6, 0) To shape_index(6, 1)
            k = 0
            For i = 0 To 4
                If System.Math.Abs(f(i) - shape_list(h, i)) > 0.01 Then
                    k = k + 1
                End If
            Next i
            If k = 0 Then
                CheckUserH = h
                Exit Function
            End If
        Next h

        shape_index(6, 1) = shape_index(6, 1) + 1
        TotalUserH = TotalUserH + 1
        For i = 0 To 4
            shape_list(shape_index(6, 1), i) = f(i)
        Next i

        CheckUserH = shape_index(6, 1)

    End Function

    ''' <summary>
    ''' Returns the row of a user shape whose ten stored integers equal s. The row nList is checked
    ''' first, then any shape of the same kind; otherwise s is appended to that kind's range and to
    ''' user_shape_list.
    ''' </summary>
    Public Function CheckUserShape(ByVal nList As Integer, ByRef s() As Integer, ByRef shape_index(,) As Integer, ByRef user_shape_list(,) As Integer, ByRef shape_list(,) As Double) As Integer
        Dim nRet, i, j, nNum, nKind As Integer

        For i = 0 To TotalUserShape - 1
            If user_shape_list(i, 10) = nList Then
                nRet = 0
                For j = 0 To 9
                    If s(j) <> user_shape_list(i, j) Then
                        nRet = nRet + 1
                    End If
                Next j
                If nRet = 0 Then
                    CheckUserShape = nList
                    Exit Function
                End If
            End If
        Next i

        'R06.08.11
        If nList < NUM_C_LIST1 Then
            ' The kind is picked from nList alone: any row below NUM_C_LIST1 counts as kind 3, and
            ' rows below NUM_L_LIST1 count as kind 4.
            nKind = 3
        ElseIf nList < NUM_L_LIST1 Then
            nKind = 4
        Else
            nKind = 5
        End If

        ' Only user shapes whose stored row lies inside the chosen kind's current range are
        ' compared.
        For i = 0 To TotalUserShape - 1
            If shape_index(nKind, 0) <= user_shape_list(i, 10) And user_shape_list(i, 10) <= shape_index(nKind, 1) Then
                nRet = 0
                For j = 0 To 9
                    If s(j) <> user_shape_list(i, j) Then
                        nRet = nRet + 1
                    End If
                Next j
                If nRet = 0 Then
                    CheckUserShape = user_shape_list(i, 10)
                    Exit Function
                End If
            End If
        Next i

        shape_index(nKind, 1) = shape_index(nKind, 1) + 1
        TotalUserShape = TotalUserShape + 1

        nNum = shape_index(nKind, 1)
        For i = 0 To 9
            user_shape_list(TotalUserShape - 1, i) = s(i)
        Next i

        user_shape_list(TotalUserShape - 1, 10) = shape_index(nKind, 1)

        If nKind = 3 Then
            shape_list(nNum, 0) = s(0)
            shape_list(nNum, 1) = s(1)
            shape_list(nNum, 2) = 0.1 * s(2)
            shape_list(nNum, 3) = 0.1 * s(3)
        ElseIf nKind = 4 Then
            shape_list(nNum, 0) = s(0)
            shape_list(nNum, 1) = s(1)
            shape_list(nNum, 2) = 0.1 * s(2)
            shape_list(nNum, 3) = 0.1 * s(3)
        Else
            ' Kind 5 rows keep s(0) twice and the third value unscaled, as the loader does;
            ' user_shape_list still stores s(1) exactly as given.
            shape_list(nNum, 0) = s(0)
            shape_list(nNum, 1) = s(0)
            shape_list(nNum, 2) = s(2)
        End If

        CheckUserShape = nNum

    End Function

    ''' <summary>
    ''' Unpacks the ten integers that GetShapeOriginal gives for row nList into sp (size values) and
    ''' ai, using a scale chosen by the shape kind nShape and by each value's sign.
    ''' </summary>
    Public Sub GetShapeData(ByVal nShape As Integer, ByVal nList As Integer, ByRef sp() As Double, ByRef ai() As Double, ByVal user_shape_list(,) As Integer, Optional ByVal f As Double = 0)
        Dim s(9) As Integer
        Dim d(9) As Integer
        Dim i As Integer

        Call GetShapeOriginal(nList, user_shape_list, d)

        sp(0) = d(0)
        sp(1) = d(1)
        sp(4) = 0

        If nShape <= 2 Then
            'R01.07.01
            sp(2) = d(2) / 10
            ' For kinds 0 to 2, d(3) packs two numbers: 1234 gives sp(3) = 12 by integer division
            ' and sp(4) = 34 as the remainder.
            sp(3) = d(3) \ 100
            sp(4) = d(3) Mod 100

        ElseIf nShape <= 4 Then
            'R01.07.01
            sp(2) = d(2) / 10
            sp(3) = d(3) / 10
        Else
            sp(2) = d(2)
            sp(3) = 0
        End If

        ' Positive values and non-positive values use different scales, and the sign marks which
        ' one applies: for kinds up to 4, d(4) = 250 and d(4) = -25 both give 2.5.
        If nShape <= 4 Then
            If d(4) > 0 Then
                ai(0) = d(4) / 100
            Else
                ai(0) = -d(4) / 10
            End If
        Else
            If d(4) > 0 Then
                ai(0) = d(4) / 1000
            Else
                ai(0) = -d(4) / 100
            End If
        End If

        ' ai(1), ai(2) come from d(5), d(6), and ai(3), ai(4) from d(7), d(8); for non-positive
        ' values, kinds 0 to 2 use factors of 100 and 1/10 while kinds 3 and 4 divide by 100.
        If nShape <= 4 Then
            For i = 0 To 1
                If d(5 + i) > 0 Then
                    ai(1 + i) = d(5 + i)
                Else
                    If nShape <= 2 Then
                        ai(1 + i) = -100.0 * d(5 + i)
                    Else
                        ai(1 + i) = -d(5 + i) / 100
                    End If
                End If
                If d(7 + i) > 0 Then
                    ai(3 + i) = d(7 + i)
                Else
                    If nShape <= 2 Then
                        ai(3 + i) = -d(7 + i) / 10
                    Else
                        ai(3 + i) = -d(7 + i) / 100
                    End If
                End If
            Next i
            If nShape = 3 Or nShape = 4 Then
                ai(7) = d(9) / 100

            End If
        Else
            For i = 0 To 1
                If d(5 + i) > 0 Then
                    ai(1 + i) = d(5 + i)
                Else
                    ai(1 + i) = -d(5 + i) / 10
                End If
                If d(7 + i) > 0 Then
                    ai(3 + i) = d(7 + i)
                Else
                    ai(3 + i) = -d(7 + i) / 100
                End If
            Next i
        End If

        ' ai(6) always copies ai(0) as computed above, before MembEf is called.
        ai(5) = d(9) / 100
        ai(6) = ai(0)

        ' MembEf runs only for kinds 0 to 2 and only when f is above 0.1, so the default f = 0
        ' skips it; it receives sp(4), the remainder unpacked from d(3).
        If f > 0.1 And nShape <= 2 Then

            Call MembEf(sp, sp(4), f, ai)
        End If


    End Sub
End Module
