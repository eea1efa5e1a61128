Option Strict Off

' Answers the modal dialogs and message boxes that a job opens while a test drives a form.
Public Module UiTestHelper

    ' Runs answer on the first open form of type T (a dialog shown with ShowDialog, or a message
    ' box when T is Form) as soon as the modal loop has shown it.
    Public Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T))
        Dim timer As New Timer()
        timer.Interval = 50
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is T AndAlso f.Visible AndAlso f.Modal Then
                                           timer.Stop()
                                           timer.Dispose()
                                           answer(CType(f, T))
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ' Lets the form's pending events run.
    Public Sub Pump()
        Application.DoEvents()
    End Sub

End Module
