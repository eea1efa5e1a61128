Partial Public Class frmMain

    ''' <summary>
    ''' XML_ROOT is also the caption placed at the top of the preview page, because mnuPreview
    ''' copies it into pr_caption.
    ''' </summary>
    Public Const XML_ROOT As String = "梁端接合部の設計"
    Public Const TITLE_NEW As String = "新しいデータ"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The designer container is released only when disposing is True, and the base Dispose sits in
    ''' Finally so that it still runs if releasing the components throws.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuNameOld, mnuDuplicate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents LinkDefault As System.Windows.Forms.LinkLabel
    Friend WithEvents cboSteelMat, cboWeb, cboFlange, cboMemb, cboShape As System.Windows.Forms.ComboBox
    Friend WithEvents txtDatf0, txtDatf1, txtDatf2, txtDatf3, txtDatf4, txtDatf5, txtDatf6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDati0, txtDati1, txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radMp0, radMp1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkAlpha As System.Windows.Forms.CheckBox
    Friend WithEvents Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label11, Label12, _
        Label13, Label14, Label15, Label16, Label17, Label18, Label30, lblSvf11, lblDatf4, lblDati0, lblDati1, _
        lblDati2, LabelMM0, LabelX01, LabelX02, LabelX03, LabelSize, LabelShape As System.Windows.Forms.Label

    '*** 印刷 ***
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuPrint.Click, btnPrint.Click
        ShowError(20)
    End Sub

    '*** 印刷プレビュー ***
    Private Sub mnuPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles mnuPreview.Click, btnPreview.Click

        Dim frm As New frmPreview

        ' Both counters must be 1 before the document is attached, because PrintPage returns at
        ' once when either is zero and the previous page run left them at zero.
        pr_caption = XML_ROOT
        pr_page_count = 1                 '1ページ目
        pr_data_count = 1                 'データの開始位置

        frm.PrintPreviewControl1.Document = PrintDocument1
        Dim ret As Integer = 0
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ret = 1
        End If

        frm.Dispose()

        ' Printing is started only when the preview dialog is closed with OK, and it reuses this
        ' handler's sender and event arguments.
        If ret > 0 Then mnuPrint_Click(sender, e)

    End Sub

    Private Sub PrintDocument1_PrintPage _
    (ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        ' This guard makes any PrintPage call outside a preview started by mnuPreview end without
        ' drawing anything.
        If pr_page_count = 0 Or pr_data_count = 0 Then Return

        '印刷開始なら初期化する
        If pr_page_count = 1 Then
            ' Page set-up uses the page bounds and runs only for page 1, which is the only page
            ' this document ever has.
            PrintInit(e.Graphics, e.PageBounds.Width, e.PageBounds.Height, 0)
        End If

        Dim g As Graphics = e.Graphics
        ' The font is built for each page from pr_font_name and pr_font_size1 and is disposed once
        ' the last row is drawn.
        Dim f As New Font(pr_font_name, CType(pr_font_size1, Single))
        Dim mm As String = " " & LabelMM0.Text

        PrintPageNum(g, pr_page_count)
        PrintCaption(g)
        PrintTitle(g, txtTitle.Text, 0)
        ' Rows 1 to 11 are numbered here in fixed order, so row 11 keeps its number whether or not
        ' row 10 is printed.
        Print_2(g, f, 1, 2, LabelShape.Text, 22, cboShape.Text & " " & cboMemb.Text)
        Print_1(g, f, 2, 22, LabelSize.Text & " " & txtDatf0.Text & " x " & txtDatf1.Text & " x " _
            & txtDatf2.Text & " x " & txtDatf3.Text & mm)
        Print_1(g, f, 3, 2, Label1.Text)
        Print_3(g, f, 4, 4, Label8.Text, 22, cboFlange.Text, 36, lblDati0.Text & " " & txtDati0.Value & mm)
        Print_3(g, f, 5, 4, Label2.Text, 22, cboWeb.Text, 36, lblDati1.Text & " " & txtDati1.Value & mm)
        Print_2(g, f, 6, 4, lblDati2.Text, 22, txtDati2.Value & mm)
        ' The text of radMp1 is printed whenever radMp0 is not checked, which includes the case
        ' where neither button is checked.
        Print_2(g, f, 7, 2, Label5.Text, 22, If(radMp0.Checked, radMp0.Text, radMp1.Text))
        Print_2(g, f, 8, 2, lblDatf4.Text, 22, txtDatf4.Text & " " & Label7.Text)
        Print_4(g, f, 9, 2, lblSvf11.Text, 22, txtDatf5.Text, 30, Label9.Text, 38, txtDatf6.Text)
        If chkAlpha.Checked Then Print_1(g, f, 10, 22, chkAlpha.Text)
        Print_2(g, f, 11, 2, Label11.Text, 22, cboSteelMat.Text)
        f.Dispose()

        '印刷終了
        pr_page_count = 0
        pr_data_count = 0
        e.HasMorePages = False

    End Sub

End Class
