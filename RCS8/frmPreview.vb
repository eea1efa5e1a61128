Imports Microsoft.Win32

Public Class frmPreview

    Private Const MAX_ZOOM As Integer = 4

    ''' <summary>
    ''' Zoom factors picked by zoom_num; MAX_ZOOM is the last index, so 1.0 is the largest zoom and
    ''' 0.2 the smallest.
    ''' </summary>
    Private zoom_value() As Single = {0.2, 0.3, 0.5, 0.7, 1.0}
    ''' <summary>
    ''' page_num is the zero-based page shown, zoom_num indexes zoom_value, and data_num is the
    ''' number of pages shown side by side (1 or 2).
    ''' </summary>
    Private page_num As Integer
    Private zoom_num As Integer
    Private data_num As Integer

    ''' <summary>
    ''' An nAct of 0 refreshes page navigation, and any other value refreshes zoom. The click
    ''' handlers change page_num and zoom_num without checks, so disabling the buttons here at each
    ''' end keeps both values in range.
    ''' </summary>
    Private Sub SetStatus(ByVal nAct As Integer)

        Dim bEnabled As Boolean

        If nAct = 0 Then

            PrintPreviewControl1.StartPage = page_num
            ' With no pr_page_count, max_page only rises to the highest page reached. Otherwise it
            ' is the zero-based index of the last page.
            If (RCS8.pr_page_count = 0) Then
                If (RCS8.max_page < page_num) Then
                    RCS8.max_page = page_num
                End If
            Else
                RCS8.max_page = RCS8.pr_page_count - 1
            End If

            If page_num = 0 Then
                bEnabled = False
            Else
                bEnabled = True
            End If

            btnBefore.Enabled = bEnabled

            ' For example, with pr_page_count 3, max_page is 2, so on the third page (page_num 2)
            ' Next is disabled.
            If page_num = RCS8.max_page Then
                bEnabled = False
            Else
                bEnabled = True
            End If

            btnNext.Enabled = bEnabled

            lblPage.Text = " Page : " & CStr(page_num + 1)

        Else

            ' For example, a zoom_num of 2 gives a zoom of 0.5.
            PrintPreviewControl1.Zoom = zoom_value(zoom_num)

            If zoom_num = MAX_ZOOM Then
                bEnabled = False
            Else
                bEnabled = True
            End If

            btnZoomIn.Enabled = bEnabled

            If zoom_num = 0 Then
                bEnabled = False
            Else
                bEnabled = True
            End If

            btnZoomOut.Enabled = bEnabled

        End If

    End Sub

    ''' <summary>
    ''' Restores the window bounds, column style and zoom saved by frmPreview_Closed, then shows the
    ''' first page.
    ''' </summary>
    Private Sub frmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim firstsection As RegistryKey

        Dim nHeight As Integer = 0
        Dim nLeft As Integer = 0
        Dim nTop As Integer = 0
        Dim nWidth As Integer = 0

        page_num = 0
        RCS8.max_page = 0
        ' Each preview gets a new controller: Mono's, once spent, gives the next preview no pages.
        PrintPreviewControl1.Document.PrintController = New System.Drawing.Printing.PreviewPrintController

        Try
            ' If the key is absent, OpenSubKey returns Nothing and the GetValue calls throw. The
            ' Catch then sets data_num to 1 and zoom_num to 3, while nWidth and nHeight stay 0.
            firstsection = Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\Startup", True)

            nLeft = firstsection.GetValue("PrevLeft", 0)
            nTop = firstsection.GetValue("PrevTop", 0)
            nWidth = firstsection.GetValue("PrevWidth", 0)
            nHeight = firstsection.GetValue("PrevHeight", 0)
            data_num = firstsection.GetValue("PrevStyle", 1)
            zoom_num = firstsection.GetValue("PrevZoom", 2)

            firstsection.Close()
        Catch

            data_num = 1
            zoom_num = 3
        End Try

        ' Tag 0 makes cboStyle_SelectedIndexChanged ignore this programmatic selection. Tag 1
        ' afterwards lets user choices update data_num.
        cboStyle.Tag = 0
        If data_num = 1 Then
            cboStyle.SelectedIndex = 0
        Else
            cboStyle.SelectedIndex = 1
        End If
        cboStyle.Tag = 1

        PrintPreviewControl1.Columns = data_num

        ' A zero size comes from no saved value or from a maximized close. The window then uses
        ' 80% of the working area with 10% margins, so a 1920x1040 area gives 1536x832 at left
        ' 192, top 104.
        If nWidth = 0 Or nHeight = 0 Then
            nHeight = System.Windows.Forms.Screen.GetWorkingArea(Me).Height * 0.8
            nWidth = System.Windows.Forms.Screen.GetWorkingArea(Me).Width * 0.8
            nTop = System.Windows.Forms.Screen.GetWorkingArea(Me).Height * 0.1
            nLeft = System.Windows.Forms.Screen.GetWorkingArea(Me).Width * 0.1
        End If

        Me.Left = nLeft
        Me.Top = nTop
        Me.Width = nWidth
        Me.Height = nHeight

        PrintPreviewControl1.StartPage = page_num
        PrintPreviewControl1.Zoom = zoom_value(zoom_num)
        PrintPreviewControl1.Columns = data_num

        ' Page 0 has no previous page. SetStatus(1) applies the zoom and sets both zoom buttons.
        btnBefore.Enabled = False
        SetStatus(1)
    End Sub

    Private Sub frmPreview_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim firstsection As RegistryKey

        Dim nHeight As Integer = 0
        Dim nLeft As Integer = 0
        Dim nTop As Integer = 0
        Dim nWidth As Integer = 0

        ' A maximized window saves zeros, so the next Load falls back to the default sizing.
        If Me.WindowState <> FormWindowState.Maximized Then
            nHeight = Me.Height
            nWidth = Me.Width
            nTop = Me.Top
            nLeft = Me.Left
        End If

        ' Write failures, such as a missing key, are ignored, and the key is not created here.
        Try
            firstsection = Registry.CurrentUser.OpenSubKey("Software\Structure\RCS8\Startup", True)

            firstsection.SetValue("PrevLeft", nLeft)
            firstsection.SetValue("PrevTop", nTop)
            firstsection.SetValue("PrevWidth", nWidth)
            firstsection.SetValue("PrevHeight", nHeight)
            firstsection.SetValue("PrevStyle", data_num)
            firstsection.SetValue("PrevZoom", zoom_num)

            firstsection.Close()
        Catch
        End Try
    End Sub

    Private Sub cboStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStyle.SelectedIndexChanged
        ' Skips the index changes made during Load while Tag is 0.
        If cboStyle.Tag = 1 Then
            ' Index 0 shows one column, and index 1 shows two.
            data_num = cboStyle.SelectedIndex + 1
            PrintPreviewControl1.Columns = data_num
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' OK tells the caller to print, while btnClose returns Cancel. Both paths close the form
        ' and so save settings in frmPreview_Closed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click
        ' Never goes below 0, because SetStatus disables btnBefore on page 0.
        page_num = page_num - 1
        SetStatus(0)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        page_num = page_num + 1
        SetStatus(0)
    End Sub

    Private Sub btnZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomIn.Click
        ' SetStatus disables btnZoomIn at MAX_ZOOM, so zoom_num stays a valid index.
        zoom_num = zoom_num + 1
        SetStatus(1)
    End Sub

    Private Sub btnZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomOut.Click
        zoom_num = zoom_num - 1
        SetStatus(1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
