' Startup licenses the FTP library, shows a splash screen and applies the saved UI language;
' unhandled exceptions are logged and the application keeps running.
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xceed.Ftp
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Licenser.LicenseKey = "YOUR-XCEED-FTP-LICENSE-KEY"
            Dim si As New HydraSplash()
            si.Show()
            ' Refresh paints the splash immediately rather than waiting for the message loop.
            si.Refresh()
            ' Both branches leave the UI culture equal to the saved LanguageSel value.
            If My.Settings.LanguageSel <> "en-US" Then
                My.Application.ChangeUICulture(My.Settings.LanguageSel)
            Else
                My.Application.ChangeUICulture("en-US")

            End If

        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As UnhandledExceptionEventArgs) Handles Me.UnhandledException
            My.Application.Log.WriteException(e.Exception, TraceEventType.Critical, "Unhandled Exception.")
            ' False overrides the default shutdown after an unhandled exception.
            e.ExitApplication = False
        End Sub


    End Class
End Namespace
