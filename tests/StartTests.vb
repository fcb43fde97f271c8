''' <summary>
''' Runs the application's own startup path and checks that the window it opens as its main form is
''' a Form1. It closes that window at the first idle moment so that the run can end.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsWithForm1AsItsMainWindow()
        Dim app As New program_do_pisania_słów.My.MyApplication()
        Dim mainForm As Form = Nothing
        Dim closeWhenUp As EventHandler =
            Sub()
                ' Closing the main form is what lets Run return.
                If Application.OpenForms.Count > 0 Then
                    mainForm = Application.OpenForms(0)
                    mainForm.Close()
                End If
            End Sub
        ' Idle fires once the message loop waits for input, which comes after the main form is
        ' shown.
        AddHandler Application.Idle, closeWhenUp
        Try
            app.Run(New String() {})
        Finally
            ' Application.Idle is shared, so the handler must be removed before later tests run.
            RemoveHandler Application.Idle, closeWhenUp
        End Try
        Assert.IsType(Of program_do_pisania_słów.Form1)(mainForm)
    End Sub
End Class
