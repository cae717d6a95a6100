Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The connection strings stand in the .config file's connectionStrings section, where the
        ''' setup wizard writes them. Mono's settings provider reads only applicationSettings, so
        ''' the values found there are taken over once the settings are loaded.
        ''' </summary>
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As Global.System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            For Each Setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Dim Entry As Global.System.Configuration.ConnectionStringSettings = Global.System.Configuration.ConfigurationManager.ConnectionStrings("ProjectExplorer.My.MySettings." & Setting.Name)
                If Entry IsNot Nothing Then Me(Setting.Name) = Entry.ConnectionString
            Next
        End Sub
    End Class
End Namespace
