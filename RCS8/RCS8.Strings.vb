' Small string and settings helpers: a case-insensitive check for an .xml extension, parsing a
' comma- or space-separated line into doubles, finding a trimmed entry in a string array, and
' reading a printer option from the current user's registry. LineToVal depends on SetSubString to
' peel off one token per pass and to hand back the remainder for the next pass.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath

Partial Module RCS8

    Public Function IsXml(ByVal strPath As String) As Boolean
        Dim su As String
        Dim strExt As String

        ' An empty path returns False before Path.GetExtension is reached.
        If strPath = "" Then Return False

        strExt = Path.GetExtension(strPath)

        ' Uppercasing makes the test case-insensitive, so "data.Xml" also matches.
        su = strExt.ToUpper()
        If su = ".XML" Then Return True

        Return False
    End Function

    Public Sub LineToVal(ByVal strLine As String, ByVal nIndex As Integer, ByRef r() As Double)
        Dim i As Integer
        Dim s As String
        Dim s1 As String
        Dim s2 As String
        Dim nPos As Integer

        ' r must have at least nIndex+1 slots; zeroing them first means values missing from a
        ' short line stay 0.
        For i = 0 To nIndex
            r(i) = 0.0
        Next i
        s = Trim(strLine)
        ' Commas become spaces so "1,2 3" splits like "1 2 3"; extra spaces from "1, 2" are
        ' harmless because SetSubString trims the remainder.
        s = s.Replace(",", " ")
        s1 = ""
        s2 = ""
        For i = 0 To nIndex
            SetSubString(s, " ", s1, s2, nPos)
            r(i) = StrToFloat(s1)
            s = s2
            ' A negative nPos means the last token has just been taken, so later slots keep their
            ' zero.
            If nPos < 0 Then Exit For
        Next i
    End Sub

    Public Function GetListIndex(ByVal strVal As String, ByVal strList() As String, ByVal nList As Integer) As Integer
        Dim nRet As Integer
        Dim i As Integer

        ' The result is 0 both when entry 0 matches and when nothing matches; nList is the last
        ' index and is inclusive.
        nRet = 0
        For i = 0 To nList
            If Trim(strList(i)) = strVal Then
                nRet = i : Exit For
            End If
        Next i
        GetListIndex = nRet
    End Function

    Public Sub SetSubString(ByVal strVal As String, ByVal strKey As String, _
            ByRef strVal1 As String, ByRef strVal2 As String, ByRef nPos As Integer)
        strVal1 = "" : strVal2 = ""
        ' Only the first occurrence splits the string, and strVal2 starts one character after it,
        ' which fits a one-character key.
        nPos = strVal.IndexOf(strKey)
        If nPos = -1 Then
            strVal1 = strVal
        Else
            strVal1 = strVal.Substring(0, nPos)
            strVal2 = strVal.Substring(nPos + 1)
        End If
        strVal1 = Trim(strVal1) : strVal2 = Trim(strVal2)
    End Sub

    Public Function GetPrnNewPage() As Integer
        Try
            Dim nRet As Integer
            Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_PRINTER, True)
            ' A missing value reads as 0, and any failure (such as an absent key leaving regkey
            ' Nothing) lands in the Catch and also gives 0.
            nRet = CInt(regkey.GetValue("NewPage", 0))
            regkey.Close()
            GetPrnNewPage = nRet
        Catch ex As Exception
            GetPrnNewPage = 0
        End Try
    End Function

End Module
