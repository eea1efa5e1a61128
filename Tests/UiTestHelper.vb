Option Strict Off

Imports System.Reflection

' Answers the modal dialogs and message boxes that a job opens while a test drives a form.
Public Module UiTestHelper

    ' The texts of the message boxes answered, newest last; each is answered with MessageAnswer.
    Public Messages As New List(Of String)
    Public MessageAnswer As DialogResult = DialogResult.OK

    <ThreadStatic> Private timer As Timer
    <ThreadStatic> Private pending As List(Of KeyValuePair(Of Type, Action(Of Form)))

    ' Runs answer on the next modal form of type T once its modal loop shows it.
    Public Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T))
        Start()
        pending.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) answer(CType(f, T))))
    End Sub

    ' The main form a part's My.Application start creates (OnCreateMainForm).
    Public Function StartMainForm(ByVal app As Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase) As Form
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    ' Answers the file dialog that command opens with the path p, once the dialog has listed its
    ' folder (accepting sooner can crash Mono's folder-listing thread). The path is also typed into
    ' the dialog's file name box, for commands that clear FileName before they show it.
    Public Sub FileDialog(ByVal d As FileDialog, ByVal p As String, ByVal command As ToolStripItem)
        d.FileName = p
        WhenShown(Of Form)(Sub(x)
                               WaitForFolderListing(d)
                               x.Controls.OfType(Of ComboBox)()(1).Text = p
                               x.AcceptButton.PerformClick()
                           End Sub)
        command.PerformClick()
    End Sub

    ' Cancels the file dialog that command opens, once the dialog has listed its folder.
    Public Sub CancelFileDialog(ByVal d As FileDialog, ByVal command As ToolStripItem)
        WhenShown(Of Form)(Sub(x)
                               WaitForFolderListing(d)
                               x.DialogResult = DialogResult.Cancel
                           End Sub)
        command.PerformClick()
    End Sub

    ' Mono lists the dialog's folder on a worker thread; acting on the dialog before it ends can
    ' crash the runtime.
    Private Sub WaitForFolderListing(ByVal d As FileDialog)
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim vfs As Object = GetType(FileDialog).GetField("vfs", flags).GetValue(d)
        Dim quiet As Integer = 0
        For i As Integer = 1 To 400
            Threading.Thread.Sleep(25) : Application.DoEvents()
            Dim worker As Threading.Thread = CType(vfs.GetType().GetField("worker", flags).GetValue(vfs), Threading.Thread)
            quiet = If(worker Is Nothing OrElse Not worker.IsAlive, quiet + 1, 0)
            If quiet >= 4 Then Exit For
        Next
    End Sub

    ' Clicks a link label's first link (LinkLabel has no PerformClick).
    Public Sub ClickLink(ByVal l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, New Object() {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ' Starts answering message boxes on this thread; clears the texts seen so far.
    Public Sub Start()
        Messages.Clear()
        If timer IsNot Nothing Then Exit Sub
        pending = New List(Of KeyValuePair(Of Type, Action(Of Form)))
        timer = New Timer()
        timer.Interval = 50
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms As New List(Of Form)
        For Each f As Form In Application.OpenForms
            forms.Add(f)
        Next
        forms.Reverse()
        For Each f As Form In forms
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = MessageAnswer
                Exit Sub
            End If
            For i As Integer = 0 To pending.Count - 1
                If pending(i).Key.IsInstanceOfType(f) Then
                    Dim answer As Action(Of Form) = pending(i).Value
                    pending.RemoveAt(i)
                    ' Xvfb has no window manager to activate the dialog.
                    GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {EventArgs.Empty})
                    ' Answered from the message loop, so that the boxes it opens are answered too.
                    f.BeginInvoke(New MethodInvoker(Sub() answer(f)))
                    Exit Sub
                End If
            Next
            Exit Sub
        Next
    End Sub

End Module
