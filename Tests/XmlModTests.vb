Option Strict Off
Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>
''' Checks that text written by the shared helpers comes back unchanged through the matching
''' readers. An XML record with characters that need escaping is written and then read with
''' XmlTextReader and the attribute getters. Steel section texts made by PrintSteelMemb are parsed
''' back into a kind, a list row and dimensions, and then printed again to compare. Bar and concrete
''' labels are parsed back into counts, list indices and pitches. The section tables are built
''' inside the test, so every expected row number refers to those small tables.
''' </summary>
Public Class XmlModTests

    ' The parts' file frame: UTF-8 writer, declaration, root, Record, fields; read back with
    ' XmlTextReader as their XmlToData/ReadXml do.
    <Fact>
    Public Sub RecordWithUserTextReadsBack()
        Dim path As String = IO.Path.GetTempFileName()
        ' Encoding.UTF8 writes a byte-order mark; File.ReadAllLines detects and drops it, so the
        ' first line compares equal to the bare declaration.
        Using sw As New StreamWriter(New FileStream(path, FileMode.Create), Encoding.UTF8)
            PutDeclare(sw)
            ' The last argument follows the nesting depth: -1 for the root, 0 for Record, up to 2
            ' for the innermost element.
            PutTagOpen(sw, "梁の設計", "", -1)
            PutTagOpen(sw, "Record", "", 0)
            ' The & and < in the content must be escaped on writing, or the reader would fail or
            ' return different text.
            PutElement(sw, "Name", "", "G1 & <B>", 1, 0)
            ' Both attribute values need escaping, the Name one for a quote, & and <; the integer
            ' goes through MakeStrProp too.
            PutTagOpen(sw, "Place", MakeStrProp("Status", 1) & MakeStrProp("Name", "左""端&<"), 1)
            ' Empty content with attributes only, and with non-ASCII element and attribute names.
            PutElement(sw, "鉄筋材料", MakeStrProp("D13", "SD295") & MakeStrProp("γ", "23.5"), "", 2, 0)
            PutTagClose(sw, "Place", 1)
            PutTagClose(sw, "Record", 0)
            PutTagClose(sw, "梁の設計", -1)
        End Using
        Assert.Equal("<?xml version=""1.0"" encoding=""UTF-8""?>", File.ReadAllLines(path)(0))

        Dim title As String = "", place As String = "", tag As String = ""
        Dim status, ends As Integer, gamma As Double, d13 As String = "", missing As String = Nothing
        Dim reader As New XmlTextReader(path)
        ' Keeps the reader from resolving any external resource.
        reader.XmlResolver = Nothing
        While reader.Read()
            If reader.NodeType = XmlNodeType.Element Then
                ' Remembers the latest element so that a text node can be matched to Name.
                tag = reader.Name
                If tag = "Place" Then status = GetIntAttr(reader, "Status") : place = GetStrAttr(reader, "Name")
                ' Absent attributes give "" from GetStrAttr and 0 from GetIntAttr, so missing
                ' becomes "0".
                If tag = "鉄筋材料" Then d13 = GetStrAttr(reader, "D13") : gamma = GetFloatAttr(reader, "γ") : missing = GetStrAttr(reader, "D25") & GetIntAttr(reader, "ID")
            ElseIf reader.NodeType = XmlNodeType.Text AndAlso tag = "Name" Then
                title = reader.Value
            ElseIf reader.NodeType = XmlNodeType.EndElement Then
                ' XmlTextReader reports no EndElement for a self-closed element, so the count of 5
                ' (root, Record, Name, Place, 鉄筋材料) shows that every element was written with an
                ' explicit end tag.
                ends += 1
            End If
        End While
        reader.Close()
        File.Delete(path)
        Assert.Equal("G1 & <B>", title)
        Assert.Equal("左""端&<", place)
        Assert.Equal(1, status)
        Assert.Equal("SD295", d13)
        Assert.Equal(23.5, gamma)
        Assert.Equal("0", missing)
        Assert.Equal(5, ends) ' every element has its end tag, the empty 鉄筋材料 too
    End Sub

    ' SetMembIndex turns PrintSteelMemb's texts back into the same section.
    <Fact>
    Public Sub SteelSectionTextsReadBack()
        Dim shape_index(6, 2) As Integer, shape_list(10, 4) As Double
        Dim rows(,) As Double = {{0, 0, 0, 0, 0}, {200, 100, 5.5, 8, 8}, {300, 150, 6.5, 9, 13}, {294, 200, 8, 12, 13},
                                 {150, 75, 6.5, 10, 0}, {65, 65, 6, 0, 0}, {250, 125, 6, 9, 10}}
        ' Each pair is the first and last row of a group; {4,3} and {5,4} are empty groups, and
        ' row 0 is unused.
        Dim ranges(,) As Integer = {{1, 2}, {3, 3}, {4, 3}, {4, 4}, {5, 4}, {5, 5}, {6, 6}}
        For g As Integer = 0 To 6
            shape_index(g, 0) = ranges(g, 0) : shape_index(g, 1) = ranges(g, 1)
        Next
        For r As Integer = 0 To 6
            For k As Integer = 0 To 4 : shape_list(r, k) = rows(r, k) : Next
        Next
        ' code written, its dims (list ones in 4..7), expected kind and row
        Dim cases = {New Object() {0, New Double() {0, 0, 0, 0, 300, 150, 6.5, 9}, 0, 2},
                     New Object() {1, New Double() {0, 0, 0, 0, 294, 200, 8, 12}, 1, 3},
                     New Object() {4, New Double() {0, 0, 0, 0, 150, 75, 6.5, 10}, 4, 4},
                     New Object() {10, New Double() {0, 0, 0, 0, 65, 65, 6, 0}, 10, 5},
                     New Object() {15, New Double() {250, 125, 6, 9, 0, 0, 0, 0}, 15, 6},
                     New Object() {15, New Double() {400, 200, 8, 13, 0, 0, 0, 0}, 15, 0},
                     New Object() {13, New Double() {200, 200, 9, 0, 0, 0, 0, 0}, 13, 0},
                     New Object() {14, New Double() {165.2, 5, 0, 0, 0, 0, 0, 0}, 14, 0}}
        For Each c In cases
            ' Reprinting from the parsed kind and dimensions must give the same text back, so
            ' nothing is lost on parsing.
            Dim text As String = RCS8.PrintSteelMemb(c(0), c(1), -1, "")
            Dim nShape, nIndex As Integer, dims(7) As Double
            SetMembIndex(text, shape_index, shape_list, nShape, nIndex, dims)
            Assert.Equal(New Integer() {c(2), c(3)}, {nShape, nIndex})
            Assert.Equal(text, RCS8.PrintSteelMemb(nShape, dims, -1, ""))
            If nIndex = 6 Then Assert.Equal(10.0, dims(4)) ' the user H's r from its list row
        Next
        Dim n As Integer, w(4) As Double
        ' The material in parentheses is ignored: kind 13, sides 200 and 100, thickness 6, and no
        ' fourth dimension.
        SetMembShape("□-200x100x6 (STKR400)", n, w)
        Assert.Equal({13.0, 200, 100, 6, 0}, {n, w(0), w(1), w(2), w(3)})
    End Sub

    ' Bar and concrete texts back to list indices and values; a name not in the list gives nList.
    <Fact>
    Public Sub BarAndConcreteTextsReadBack()
        Dim bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}
        Dim kei() As String = {"   D10", "D10D13", "   D13", "D13D16", "   D16", "D16D19", "   D19", "D19D22", "   D22"}
        Dim n1, n2, idx, pitch, kind As Integer, fc As Double
        ' Without a slash the second count is 0; the index is the zero-based position in bar_d_c,
        ' so D22 gives 4.
        SetBarData1("2/2-D22", bar_d_c, 11, n1, n2, idx)
        Assert.Equal({2, 2, 4}, {n1, n2, idx})
        SetBarData1("4-D25", bar_d_c, 11, n1, n2, idx)
        Assert.Equal({4, 0, 5}, {n1, n2, idx})
        SetBarData2("4-D13@200", bar_d_c, 11, n1, idx, pitch)
        Assert.Equal({4, 1, 200}, {n1, idx, pitch})
        ' The padded kei names still match "D10D13" at index 1.
        SetBarData2("2-D10D13@150", kei, 9, n1, idx, pitch)
        Assert.Equal({2, 1, 150}, {n1, idx, pitch})
        n1 = 7
        ' With no count in the text n1 keeps its earlier 7.
        SetBarData2("D16@100", bar_d_c, 10, n1, idx, pitch)
        Assert.Equal({7, 2, 100}, {n1, idx, pitch})
        ' A name not in the list gives the list length passed in (11), as an empty name gives 9
        ' below.
        SetBarData2("2-KSS785@100", bar_d_c, 11, n1, idx, pitch)
        Assert.Equal({2, 11}, {n1, idx})
        SetBarData2("2-@100", kei, 9, n1, idx, pitch)
        Assert.Equal(9, idx)
        ' The prefix selects the kind (Fc 0, Lc 1), and the number after it is the strength.
        SetConcreteData("Fc24", kind, fc)
        Assert.Equal({0.0, 24}, {kind, fc})
        SetConcreteData("Lc21", kind, fc)
        Assert.Equal({1.0, 21}, {kind, fc})
    End Sub

End Class
