' Hooks the application's startup and unhandled-exception events. Startup runs the kernel
' configuration's ApplicationStart, and each unhandled exception is passed with its sender to the
' kernel's handler.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Solomon.Kernel.UnhandledExceptionHandler.OnUnhandledException(sender, e.Exception)
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Solomon.Kernel.Configuration.ApplicationStart()
        End Sub

    End Class

End Namespace
