Namespace My

    ' Events of MyApplication: an exception left in an event handler is shown as Windows Forms shows it;
    ' Abort ends the program, Ignore goes on.
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = (New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort)
        End Sub

    End Class

End Namespace
