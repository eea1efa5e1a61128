Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Const XML_ROOT As String = "梁継手の設計"
    Private Const TITLE_NEW As String = "新しいデータ"

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "***** 印刷 *****"

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then Return
        If pr_page_count = 1 Then
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
        End If
        PrintPageNum(e.Graphics, pr_page_count)
        PrintCaption(e.Graphics)
        PrintTitle(e.Graphics, txtTitle.Text, 0)
        pr_page_count = 0
        pr_data_count = 0
        e.HasMorePages = False
    End Sub

    '*** 印刷 ***
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, btnPrint.Click
        ShowError(20)
    End Sub

    '*** 印刷プレビュー ***
    Private Sub mnuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreview.Click, btnPreview.Click
        Dim FormPreview As New frmPreview
        Dim bRet As Integer = 0

        pr_caption = XML_ROOT
        pr_page_count = 1
        pr_data_count = 1
        FormPreview.PrintPreviewControl1.Document = PrintDocument1
        If FormPreview.ShowDialog() = DialogResult.OK Then
            bRet = 1
        End If
        FormPreview.Dispose()
        If bRet > 0 Then
            mnuPrint_Click(sender, e)
        End If
    End Sub

#End Region

End Class
