' Handles the application's lifecycle events. At startup a splash form is shown. A second launch
' gets a warning and brings the running instance to the front. On shutdown every setting value is
' reassigned. An unhandled exception is logged, reported and timestamped, and then ends the app.
' The message text is picked from the settings by CurrentGUICulture.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            GoGetHardware.SplashScreen.Splasher.Show(GetType(GoGetHardware.SplashScreen.uiSplashForm))
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            ' The German message is used only when the culture is exactly "de-DE". Any other
            ' value, including other German cultures, gets the Other message.
            If My.Settings.CurrentGUICulture = "de-DE" Then
                MsgBox(My.Settings.MsgOnlyOneInstancedeDE, MsgBoxStyle.Exclamation)
            Else
                MsgBox(My.Settings.MsgOnlyOneInstanceOther, MsgBoxStyle.Exclamation)
            End If
            ' The new launch does not continue; instead the already running instance's window is
            ' raised.
            e.BringToForeground = True
        End Sub

        ''' <summary>
        ''' Mono saves a setting that was only read, never set, as an empty value, so each value is set
        ''' again before the settings are saved on exit.
        ''' </summary>
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            For Each Value As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' The exception is written to the log before the modal message box appears, so it is
            ' recorded while the user reads the dialog.
            GoGetHardware.cMain.WriteLogFile(e.Exception, GoGetHardware.cMain.LogFileType.AddError, "")
            If My.Settings.CurrentGUICulture = "de-DE" Then
                MsgBox(My.Settings.MsgUnexpectedErrordeDE, MsgBoxStyle.Critical)
            Else
                MsgBox(My.Settings.MsgUnexpectedErrorOther, MsgBoxStyle.Critical)
            End If
            ' ToString() with no format follows the current culture, so the stored timestamp text
            ' differs between locales.
            My.Settings.ApplicationLastHung = DateTime.Now.ToString()
            ' The application closes after this handler rather than carrying on in an unknown
            ' state.
            e.ExitApplication = True
        End Sub

    End Class

End Namespace
