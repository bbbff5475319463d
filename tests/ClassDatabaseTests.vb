Imports KommiCollo

Public Class ClassDatabaseTests
    Public Sub New()
        TestSettings.Use()
    End Sub

    <Fact>
    Public Sub Init_ShowsTheErrorAndFails_WhenTheServerCannotBeReached()
        Dim saved = Global.KommiCollo.My.MySettings.Default.ConfigConnectionString
        Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = "Data Source=127.0.0.1,1;Initial Catalog=SCHAUM_IID;User ID=sa;Password=x;Connect Timeout=2"
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK)
                Assert.False(CBool(ClassDatabase.Init()))
                Assert.Contains("Fehler bei Database Init", dialogs.AllText)
            End Using
        Finally
            Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = saved
        End Try
    End Sub
End Class
