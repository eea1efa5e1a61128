Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml

' XML data files of the parts: the writers (one element a line, indented by level), the attribute
' readers and the parsers of the texts the parts write (bars, concrete, steel sections).
Public Module XmlMod

    Public Sub PutDeclare(ByVal sw As TextWriter)
        sw.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
    End Sub

    ' nIndent: -1 root, 0 Record, 1 fields, 2 nested groups.
    Public Sub PutTagOpen(ByVal sw As TextWriter, ByVal tag As String, ByVal attr As String, ByVal nIndent As Integer)
        sw.WriteLine(Space(2 * (nIndent + 1)) & "<" & tag & attr & ">")
    End Sub

    Public Sub PutTagClose(ByVal sw As TextWriter, ByVal tag As String, ByVal nIndent As Integer)
        sw.WriteLine(Space(2 * (nIndent + 1)) & "</" & tag & ">")
    End Sub

    ' An empty value still gets its end tag: readers reset their groups on EndElement. nOpt does
    ' not change what is written (its readers take the text as it is).
    Public Sub PutElement(ByVal sw As TextWriter, ByVal tag As String, ByVal attr As String, ByVal value As String, ByVal nIndent As Integer, ByVal nOpt As Integer)
        sw.WriteLine(Space(2 * (nIndent + 1)) & "<" & tag & attr & ">" & Security.SecurityElement.Escape(value) & "</" & tag & ">")
    End Sub

    ' Attributes are concatenated as they come, so each starts with a space.
    Public Function MakeStrProp(ByVal name As String, ByVal value As String) As String
        Return " " & name & "=""" & Security.SecurityElement.Escape(value) & """"
    End Function

    ' A missing attribute gives 0 or "".
    Public Function GetIntAttr(ByVal reader As XmlReader, ByVal name As String) As Integer
        Return StrToInt(reader.GetAttribute(name))
    End Function

    Public Function GetStrAttr(ByVal reader As XmlReader, ByVal name As String) As String
        Return If(reader.GetAttribute(name), "")
    End Function

    Public Function GetFloatAttr(ByVal reader As XmlReader, ByVal name As String) As Double
        Return StrToFloat(reader.GetAttribute(name))
    End Function

    ' "Fc24" -> kind 0, fc 24; "Lc21" -> kind 1 (軽量), fc 21.
    Public Sub SetConcreteData(ByVal s As String, ByRef kind As Integer, ByRef fc As Double)
        s = Trim(s)
        If s.StartsWith("Lc") Then kind = 1 Else kind = 0
        fc = StrToFloat(Mid(s, 3))
    End Sub

    ' "n1[/n2]-name": n2 is 0 without "/". A name not in list(0..nList) gives idx = nList (the
    ' high-strength bar, whose own name is written in place of a diameter).
    Public Sub SetBarData1(ByVal s As String, ByVal list() As String, ByVal nList As Integer, ByRef n1 As Integer, ByRef n2 As Integer, ByRef idx As Integer)
        Dim s1 As String = "", s2 As String = "", a As String = "", b As String = ""
        Dim nPos, i As Integer

        SetSubString(Trim(s), "-", s1, s2, nPos)
        SetSubString(s1, "/", a, b, nPos)
        n1 = StrToInt(a)
        n2 = StrToInt(b)
        idx = nList
        For i = 0 To Math.Min(nList, UBound(list))
            If Trim(list(i)) = s2 Then idx = i : Exit For
        Next i
    End Sub

    ' "[n-]name@pitch": without "-" n is left as it is; "2-@100" (no name) gives idx = nList.
    Public Sub SetBarData2(ByVal s As String, ByVal list() As String, ByVal nList As Integer, ByRef n As Integer, ByRef idx As Integer, ByRef pitch As Integer)
        Dim s1 As String = "", s2 As String = "", a As String = "", b As String = ""
        Dim nPos, i As Integer

        SetSubString(Trim(s), "@", s1, s2, nPos)
        If nPos >= 0 Then pitch = StrToInt(s2)
        SetSubString(s1, "-", a, b, nPos)
        If nPos >= 0 Then
            n = StrToInt(a)
        Else
            b = a
        End If
        idx = nList
        For i = 0 To Math.Min(nList, UBound(list))
            If Trim(list(i)) = b Then idx = i : Exit For
        Next i
    End Sub

    ' Reads a text of PrintSteelMemb: nShape = its code ("H-" gives 15, the user H), dims(0..3)
    ' = the numbers (0 where the text has fewer). A " (material)" tail is dropped.
    Public Sub SetMembShape(ByVal s As String, ByRef nShape As Integer, ByRef dims() As Double)
        Dim pre() As String = {"H-", "H-", "H-", "BH-", "[-", "C-", "L-", "CT-", "2[-", "2C-", "2L-", "2CT-", "PL-", "□-", "○-", "H-", "BT-"}
        Dim s1 As String = "", s2 As String = ""
        Dim nPos, i As Integer
        Dim v() As String

        s = Trim(s)
        nPos = s.IndexOf("(")
        If nPos >= 0 Then s = s.Substring(0, nPos)
        SetSubString(s, "-", s1, s2, nPos)
        nShape = Array.LastIndexOf(pre, s1 & "-")
        v = s2.Split("x"c)
        For i = 0 To 3
            dims(i) = 0
            If i <= UBound(v) Then dims(i) = StrToFloat(v(i))
        Next i
    End Sub

    ' The inverse of PrintSteelMemb. A list section (H groups 0-2, "[" 3, "C" 4, "L" 5 of
    ' shape_index) gives nShape = the H group or the code, nIndex = its shape_list row and
    ' dims(4..7) = the numbers. An H in no list is the user H (15): dims(0..3), nIndex = its row in
    ' group 6 (dims(4) = its r) or 0. Other codes: dims(0..3), nIndex = 0.
    Public Sub SetMembIndex(ByVal s As String, ByVal shape_index(,) As Integer, ByVal shape_list(,) As Double, ByRef nShape As Integer, ByRef nIndex As Integer, ByRef dims() As Double)
        Dim grp() As Integer = {0, 0, 0, -1, 3, 4, 5, -1, 3, 4, 5, -1, -1, -1, -1, 0, -1}
        Dim gs() As Integer
        Dim g, row, k As Integer

        SetMembShape(s, nShape, dims)
        nIndex = 0
        If nShape < 0 Then Exit Sub
        If grp(nShape) < 0 Then Exit Sub
        If nShape = 15 Then gs = New Integer() {0, 1, 2, 6} Else gs = New Integer() {grp(nShape)}
        For Each g In gs
            For row = shape_index(g, 0) To shape_index(g, 1)
                For k = 0 To 3
                    If Math.Abs(shape_list(row, k) - dims(k)) > 0.05 Then Exit For
                Next k
                If k > 3 And nIndex = 0 Then
                    nIndex = row
                    If g = 6 Then
                        dims(4) = shape_list(row, 4)
                    ElseIf nShape = 15 Then
                        nShape = g
                    End If
                End If
            Next row
        Next g
        If nShape = 15 Then Exit Sub
        For k = 0 To 3
            dims(k + 4) = dims(k)
            dims(k) = 0
        Next k
    End Sub

End Module
