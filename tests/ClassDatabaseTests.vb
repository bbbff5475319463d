Imports KommiCollo

''' <summary>ClassDatabase, the plain-SQL access most of the program's statements go through.</summary>
Public Class ClassDatabaseTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so TestSettings.Use runs before every test.
    ''' </summary>
    Public Sub New()
        TestSettings.Use()
    End Sub

    <Fact>
    Public Sub Init_ShowsTheErrorAndFails_WhenTheServerCannotBeReached()
        Dim saved = Global.KommiCollo.My.MySettings.Default.ConfigConnectionString
        ' Port 1 on the local host with Connect Timeout=2 fails within seconds. The Finally puts
        ' the saved setting back so later tests can connect again.
        Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = "Data Source=127.0.0.1,1;Initial Catalog=SCHAUM_IID;User ID=sa;Password=x;Connect Timeout=2"
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK)
                ' Init shows the error and returns False.
                Assert.False(CBool(ClassDatabase.Init()))
                Assert.Contains("Fehler bei Database Init", dialogs.AllText)
            End Using
        Finally
            Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = saved
        End Try
    End Sub

    <Fact>
    Public Sub Settings_BuildNoDatabaseLoginIntoTheProgram()
        ' Checks every settings property. DefaultSettingValueAttribute holds the value built into
        ' the program, and no such value may contain a password.
        For Each setting In GetType(Global.KommiCollo.My.MySettings).GetProperties()
            For Each builtIn As Configuration.DefaultSettingValueAttribute In setting.GetCustomAttributes(GetType(Configuration.DefaultSettingValueAttribute), False)
                Assert.DoesNotContain("Password", builtIn.Value)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Statements_RunAgainstTheConfiguredDatabase()
        Assert.True(CBool(ClassDatabase.Init()))
        ' The name is unique, so the lookup by BEZEICHNUNG finds only the row this test inserted.
        Dim name = "Test " & System.Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.True(CBool(ClassDatabase.Execute_non_Query("INSERT INTO TBKOMMCOLLI_TEXTSCHLUESSEL (TEXTSCHLUESSEL, BEZEICHNUNG) VALUES ('TST', '" & name & "')")))
        Dim guid = CInt(ClassDatabase.Execute_Scalar("SELECT GUID FROM TBKOMMCOLLI_TEXTSCHLUESSEL WHERE BEZEICHNUNG = '" & name & "'"))
        Dim dt As DataTable = ClassDatabase.Return_Datatable("SELECT GUID, TEXTSCHLUESSEL FROM TBKOMMCOLLI_TEXTSCHLUESSEL WHERE GUID = " & guid)
        Assert.Equal("TST", dt.Rows.Cast(Of DataRow).Single()("TEXTSCHLUESSEL"))
        ' The GUID column comes back typed as Integer.
        Assert.Equal(GetType(Integer), dt.Columns("GUID").DataType)
        ' Deleting the row leaves the table as it was, and the count of 0 confirms this.
        Assert.True(CBool(ClassDatabase.Execute_non_Query("DELETE FROM TBKOMMCOLLI_TEXTSCHLUESSEL WHERE GUID = " & guid)))
        Assert.Equal(0, CInt(ClassDatabase.Execute_Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_TEXTSCHLUESSEL WHERE GUID = " & guid)))
    End Sub

    <Fact>
    Public Sub ConnectionStringVariants_ReadTheNamedDatabase()
        Dim erp = Global.KommiCollo.My.MySettings.Default.ConfigConnStringTorlevik
        ' The ERP connection string is passed with each call. Order 100003 has two rows there, the
        ' same order the two-note GLS package uses.
        Assert.Equal(2, CInt(ClassDatabase.Execute_Scalar_CS("SELECT COUNT(*) FROM VKKOPF WHERE vkkopf_bestellnr = 100003", erp)))
        Dim dt As DataTable = ClassDatabase.Return_Datatable_CS("SELECT vkkopf_liefadr_ort FROM VKKOPF WHERE vkkopf_bestellnr = 100001", erp)
        Assert.Equal("Dresden", dt.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub BadSql_ShowsTheServersMessageAndGivesNothingOrFalse()
        ClassDatabase.Init()
        Using dialogs As New DialogWatcher(DialogResult.OK)
            Assert.Null(ClassDatabase.Return_Datatable("SELECT * FROM TBKOMMCOLLI_GIBTESNICHT"))
            ' The True argument goes with an extra dialog that holds the statement. This is why
            ' three failing calls give four texts, with "SQL-Command:" at index 1 ahead of the
            ' Execute_non_Query error at index 2.
            Assert.False(CBool(ClassDatabase.Execute_non_Query("UPDATE TBKOMMCOLLI_GIBTESNICHT SET X = 1", True)))
            Assert.Null(ClassDatabase.Execute_Scalar("SELECT NICHTDA FROM TBKOMMCOLLI_MANDANT"))
            Dim texts = dialogs.Texts.ToArray()
            Assert.Equal(4, texts.Length)
            ' The message from Return_Datatable carries the server's text, which names the missing
            ' table.
            Assert.Contains("Fehler bei Return_Datatable", texts(0))
            Assert.Contains("TBKOMMCOLLI_GIBTESNICHT", texts(0))
            Assert.Contains("SQL-Command:", texts(1))
            Assert.Contains("Fehler bei Execute_non_Query", texts(2))
            Assert.Contains("NICHTDA", texts(3))
        End Using
    End Sub
End Class
