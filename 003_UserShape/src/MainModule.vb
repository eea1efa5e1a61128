''' <summary>
''' Holds the program's shared state: fixed-size tables for four section families, their row counts,
''' change flags, and a scratch array of the current section's dimensions. Main starts the main
''' form. GetListItem builds a display label from that scratch array, so callers must fill shape
''' before calling it.
''' </summary>
Module MainModule
    '=========================================================================
    ' Program:  U.shape v0.0.1
    ' File:     main.vb
    ' Function: Module Initialization
    ' Date:     Jan 16, 2008
    '=========================================================================
    ' 定数--
    Public Const MAX_H As Integer = 20           'テーブル最大行数(-1)
    ''' <summary>
    ''' VB upper bounds are inclusive, so MAX_H of 20 allows 21 rows (0 to 20).
    ''' </summary>
    Public Const MAX_OTHER As Integer = 10           'テーブル最大行数(-1)
    Public Const NUM_H_LIST As Integer = 4          'リスト列数(0始まり)
    Public Const NUM_OTHER_LIST As Integer = 9          'リスト列数(0始まり)

    ' リスト数 --
    Public NumH As Integer
    Public NumW As Integer
    Public NumC As Integer
    Public NumL As Integer
    ' リスト配列--
    Public ListH(MAX_H, NUM_H_LIST) As Single
    ''' <summary>
    ''' Each of ListW, ListC and ListL is 11 rows by 10 columns.
    ''' </summary>
    Public ListW(MAX_OTHER, NUM_OTHER_LIST) As Single
    Public ListC(MAX_OTHER, NUM_OTHER_LIST) As Single
    Public ListL(MAX_OTHER, NUM_OTHER_LIST) As Single

    '断面形状格納データ
    Public shape(MAX_OTHER) As Single
    ' 変更フラグ 
    '   0：変更なし
    '   1：形状追加
    '   2：形状削除
    Public ChangedH As Integer
    Public ChangedW As Integer
    Public ChangedC As Integer
    Public ChangedL As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    '  Function: GetListItem() 
    '=========================================================================
    Public Function GetListItem(ByVal nFlag As Integer) As String
        Dim txt As String = ""
        Dim rBuf As String = ""

        ' Any nFlag outside 0 to 3 matches no case and returns an empty string.
        Select Case nFlag
            Case 0 'H形鋼
                rBuf = "H- " & RCS8.FloatToStr(shape(0), 0) & " x " & RCS8.FloatToStr(shape(1), 0)
                txt = rBuf & " x " & RCS8.FloatToStr(shape(2), 0) & " x " & RCS8.FloatToStr(shape(3), 0)

            Case 1
                rBuf = "[- " & RCS8.FloatToStr(shape(0), 0) & " x " & RCS8.FloatToStr(shape(1), 0)
                txt = rBuf & " x " & RCS8.FloatToStr(shape(2), 0) & " x " & RCS8.FloatToStr(shape(3), 0)
            Case 2
                rBuf = "C- " & RCS8.FloatToStr(shape(0), 0) & " x " & RCS8.FloatToStr(shape(1), 0)
                txt = rBuf & " x " & RCS8.FloatToStr(shape(2), 0) & " x " & RCS8.FloatToStr(shape(3), 0)
            Case 3
                ' The L label takes only three values, e.g. "L- a x b x c", while the other cases
                ' use four.
                rBuf = "L- " & RCS8.FloatToStr(shape(0), 0) & " x " & RCS8.FloatToStr(shape(1), 0)
                txt = rBuf & " x " & RCS8.FloatToStr(shape(2), 0)
        End Select

        Return txt
    End Function

End Module '/MainModule
