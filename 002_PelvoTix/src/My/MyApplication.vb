' Catches exceptions nothing else handled, shows their details in a dialog, then lets the
' application carry on.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Exception.ToString puts the exception type, message and stack trace into the dialog
            ' text.
            MessageBox.Show("An unexpected error has occurred. We are sorry for the inconvienence that this may of caused you. By emailing the details below to support@helpdesk.example it would help us prevent this error from happening in the future." & vbNewLine & vbNewLine & e.Exception.ToString & vbNewLine & vbNewLine & "Thank you", "Unexpected Error Encountered", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Without this, the runtime closes the application once this handler returns.
            e.ExitApplication = False

        End Sub

    End Class
End Namespace
