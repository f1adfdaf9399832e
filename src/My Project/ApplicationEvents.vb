Namespace My
    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Inside MyApplication the bare name SplashScreen is the framework's own property.
            My.Forms.SplashScreen.Show()
            My.Forms.SplashScreen.Refresh()

            ' No licence exists for this copy, so it runs unlicensed, in demo mode. ModelVersion
            ' stays unset.
            Valid = "N"
            RegStatus = "Not Licensed"
            ExpDate = "None"
            SerialNum = My.Computer.Name
        End Sub

    End Class
End Namespace
