Option Strict Off
Option Explicit On

''' <summary>
''' 必要配筋の一覧表示 : 鉄筋径ごとに 杭頭、杭脚の必要な主筋本数と pg、Qd に必要な HOOP の間隔。
''' 値は DoCalc を済ませた modMain の入力から求める。
''' </summary>
Public Class frmShowBar
    Inherits System.Windows.Forms.Form

    Friend lvBar As New ListView
    Friend WithEvents btnClose As New Button

    Public Sub New()
        Dim head() As String = {"鉄筋径", "杭頭 主筋", "pg %", "杭脚 主筋", "pg %", "杭頭 HOOP", "杭脚 HOOP"}
        Dim item As ListViewItem
        Dim n As Integer
        Dim pg As Double

        Me.Text = "必要配筋の一覧表示"
        Me.ClientSize = New Size(520, 300)
        Me.StartPosition = FormStartPosition.CenterParent
        lvBar.View = View.Details
        ' Seven 70-pixel columns: bar size, then count and pg for top and foot, then the hoop for
        ' top and foot.
        lvBar.SetBounds(8, 8, 504, 250)
        For Each s As String In head
            lvBar.Columns.Add(s, 70)
        Next
        ' One row per bar size, tried as the main bar in ReqBars and as the hoop in ReqPitch; both
        ' read the current module inputs. A negative count, or a pitch of 0 or less, shows "-".
        For kei As Integer = 0 To 10
            item = lvBar.Items.Add(bar_d_c(kei))
            For k As Integer = 0 To 1
                n = ReqBars(k, kei, pg)
                item.SubItems.Add(IIf(n < 0, "-", CStr(n)))
                item.SubItems.Add(IIf(n < 0, "", (100 * pg).ToString("#0.00")))
            Next
            For k As Integer = 0 To 1
                n = ReqPitch(k, kei)
                ' The cell repeats the section's hoop count, e.g. "2-D13@140".
                item.SubItems.Add(IIf(n <= 0, "-", CStr(dati(1 + 3 * k)) & "-" & bar_d_c(kei) & "@" & CStr(n)))
            Next
        Next
        btnClose.Text = "閉じる"
        btnClose.SetBounds(432, 266, 80, 26)
        Me.CancelButton = btnClose
        Me.Controls.Add(lvBar)
        Me.Controls.Add(btnClose)
    End Sub
End Class
