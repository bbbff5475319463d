Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The database logins are not built into the program: until the user saves a connection
        ''' (frmConnection), the user's connection strings are the ones in the program's .config.
        ''' </summary>
        Private Sub MySettings_SettingsLoaded(sender As Object, e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            If String.IsNullOrWhiteSpace(ConfigConnectionString) Then ConfigConnectionString = SCHAUM_IIDConnectionString
            If String.IsNullOrWhiteSpace(ConfigConnStringTorlevik) Then ConfigConnStringTorlevik = CP2DDConnectionString
        End Sub
    End Class
End Namespace
