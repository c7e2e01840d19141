Namespace My
    ' Startup: Raised when the application starts, before the startup form is created.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            'Read the trial or licence state before FormMain shows the licence dialog
            DataActions.CheckCopy()
        End Sub

    End Class
End Namespace
