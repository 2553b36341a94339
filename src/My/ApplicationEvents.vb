Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Each setting is assigned its own value once, so that Mono's first Save of a new settings
        ''' store writes the real values instead of empty ones.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            For Each p As System.Configuration.SettingsProperty In My.Settings.Properties
                My.Settings(p.Name) = My.Settings(p.Name)
            Next
        End Sub
    End Class
End Namespace
