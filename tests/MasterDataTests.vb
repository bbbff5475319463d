Imports KommiCollo

''' <summary>
''' Master data (frmStammdatenverwaltung) and the database connection (frmConnection), run through
''' the forms' own buttons and handlers against the test database.
''' </summary>
Public Class MasterDataTests

    Public Sub New()
        TestSettings.Use()
    End Sub

    ''' <summary>
    ''' The program's shared settings instance. Tests that change it restore the old values in
    ''' Finally, so later tests and runs see them unchanged.
    ''' </summary>
    Private Shared ReadOnly Property Settings As Global.KommiCollo.My.MySettings
        Get
            Return Global.KommiCollo.My.MySettings.Default
        End Get
    End Property

    ''' <summary>A short name (KURZNAME is 10 characters wide) no other row uses.</summary>
    Private Shared Function NewKurzname() As String
        ' The N format gives 32 hex digits without hyphens. T plus the first 8 of them makes 9
        ' characters, e.g. T3f2a9c1b, which fits the 10-character column.
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A client of this test, written straight into the database; returns its GUID.</summary>
    Private Shared Function InsertClient(kurzname As String) As Integer
        ' Sets only NAME, KURZNAME and ERFASSTWER, so the change stamps start as NULL, as the
        ' no-change test asserts. SCOPE_IDENTITY returns the new GUID as a decimal, hence CInt.
        Return CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_MANDANT (NAME, KURZNAME, ERFASSTWER) VALUES (@p0, @p1, 'test'); SELECT SCOPE_IDENTITY()", "Testmandant " & kurzname, kurzname))
    End Function

    ''' <summary>Removes the test's client and its appointment types; the reference rows (GUID 1, 2) stay.</summary>
    Private Shared Sub DeleteClient(kurzname As String)
        ' Appointment types go first, so no type is left referring to a removed client. GUID > 2
        ' keeps the reference clients even if their short name matched.
        Db.Scalar("DELETE FROM TBKOMMCOLLI_TERMINART WHERE MANDANT_ID IN (SELECT GUID FROM TBKOMMCOLLI_MANDANT WHERE KURZNAME = @p0 AND GUID > 2)", kurzname)
        Db.Scalar("DELETE FROM TBKOMMCOLLI_MANDANT WHERE KURZNAME = @p0 AND GUID > 2", kurzname)
    End Sub

    Private Shared Function OpenMasterData() As frmStammdatenverwaltung
        Dim frm As New frmStammdatenverwaltung
        frm.Show()
        ' DoEvents lets the messages queued by showing the form run before the test reads or
        ' clicks it.
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub SelectClient(frm As frmStammdatenverwaltung, guid As Integer)
        ' Find returns the row index for the GUID. If no row has it, another client stays shown
        ' and the assertion below fails.
        frm.TBKOMMCOLLI_MANDANTBindingSource.Position = frm.TBKOMMCOLLI_MANDANTBindingSource.Find("GUID", guid)
        ' DoEvents lets the bound text boxes and the appointment type grid follow the new
        ' position.
        Application.DoEvents()
        Assert.Equal(CStr(guid), frm.GUIDTextBox.Text)
    End Sub

    ''' <summary>Focuses the box and types the text, as a user does; leaving the box commits it.</summary>
    Private Shared Sub TypeInto(box As Control, text As String)
        box.Focus()
        Application.DoEvents()
        ' Nothing reaches the row yet. The commit waits until focus moves on, which the next
        ' TypeInto, focus change or button click provides.
        box.Text = text
    End Sub

    ''' <summary>Fills server, user and password of frmConnection from the test database's settings.</summary>
    Private Shared Function OpenConnection(password As String) As frmConnection
        ' The builder splits the test connection string, so server, user and password can be
        ' filled in separately.
        Dim cs As New SqlClient.SqlConnectionStringBuilder(Db.ConnectionString)
        Dim frm As New frmConnection
        frm.Show()
        frm.txtServer.Text = cs.DataSource
        frm.txtUser.Text = cs.UserID
        ' Nothing uses the test database's own password; a text such as falsch forces a failed
        ' login.
        frm.txtPasswort.Text = If(password, cs.Password)
        Return frm
    End Function

    <Fact>
    Public Sub Save_StoresANewClientAndItsNewAppointmentType()
        Dim kurz = NewKurzname()
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenMasterData()
                ' The navigator's add button appends a new row, which the binding source makes
                ' current.
                frm.BindingNavigatorAddNewItem.PerformClick()
                Application.DoEvents()
                Assert.True(CType(frm.TBKOMMCOLLI_MANDANTBindingSource.Current, DataRowView).IsNew)
                TypeInto(frm.NAMETextBox, "Testmandant " & kurz)
                TypeInto(frm.KURZNAMETextBox, kurz)
                TypeInto(frm.SPEICHERORTTextBox, "/tmp/kommicollo/" & kurz)
                TypeInto(frm.PRINTER_NAMEComboBox, "Schaum-Drucker")
                frm.TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem.PerformClick()

                Dim client = Db.Table("SELECT GUID, NAME, SPEICHERORT, PRINTER_NAME, ERFASSTWER, GEANDERTWER FROM TBKOMMCOLLI_MANDANT WHERE KURZNAME = @p0", kurz)
                Assert.Equal(1, client.Rows.Count)
                Assert.Equal("Testmandant " & kurz, client.Rows(0)("NAME"))
                Assert.Equal("/tmp/kommicollo/" & kurz, client.Rows(0)("SPEICHERORT"))
                Assert.Equal("Schaum-Drucker", client.Rows(0)("PRINTER_NAME"))
                ' On the first save, both the creator and the changer are stamped with the Windows
                ' user name.
                Assert.Equal(Environment.UserName, client.Rows(0)("ERFASSTWER"))
                Assert.Equal(Environment.UserName, client.Rows(0)("GEANDERTWER"))
                Dim guid = CInt(client.Rows(0)("GUID"))
                ' After the save, the form shows the GUID the database gave the new row.
                Assert.Equal(CStr(guid), frm.GUIDTextBox.Text)

                frm.BindingNavigatorAddNewItem2.PerformClick()
                Dim grid = frm.TBKOMMCOLLI_TERMINARTDataGridView
                ' The grid's last row is the one just added.
                Dim newRow = grid.Rows(grid.Rows.Count - 1)
                ' Cells 2 and 3 hold the designation and the short code, as the query below
                ' checks.
                grid.CurrentCell = newRow.Cells(2)
                newRow.Cells(2).Value = "Abendzustellung"
                newRow.Cells(3).Value = "ABD"
                frm.tsbtnTerminartenSave.PerformClick()

                Dim types = Db.Table("SELECT TERMIN_BEZEICHNUNG, TERMIN_KZ, ERFASSTWER FROM TBKOMMCOLLI_TERMINART WHERE MANDANT_ID = @p0", guid)
                Assert.Equal(1, types.Rows.Count)
                Assert.Equal("Abendzustellung", types.Rows(0)("TERMIN_BEZEICHNUNG"))
                Assert.Equal("ABD", types.Rows(0)("TERMIN_KZ"))
                Assert.Equal(Environment.UserName, types.Rows(0)("ERFASSTWER"))
                ' One success message for each save: the client, then its appointment type.
                Assert.Equal({"Änderungen wurden erfolgreich gespeichert!", "Änderungen wurden erfolgreich gespeichert!"}, dialogs.Texts.ToArray())
            End Using
        Finally
            ' Runs even when an assertion failed, so no test client is left behind.
            DeleteClient(kurz)
        End Try
    End Sub

    <Fact>
    Public Sub Save_WritesAnEditedClientAndDeletesARemovedOne()
        Dim kurz = NewKurzname()
        Dim guid = InsertClient(kurz)
        ' One appointment type for the client, so its grid has a row 0 to edit.
        Db.Scalar("INSERT INTO TBKOMMCOLLI_TERMINART (MANDANT_ID, TERMIN_BEZEICHNUNG, TERMIN_KZ, ERFASSTWER) VALUES (@p0, 'Standard', 'STD', 'test')", guid)
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenMasterData()
                SelectClient(frm, guid)
                TypeInto(frm.NAMETextBox, "Umbenannt " & kurz)
                ' The user goes on to the client's appointment types, which commits the name.
                frm.TBKOMMCOLLI_TERMINARTDataGridView.Focus()
                Application.DoEvents()
                frm.TBKOMMCOLLI_TERMINARTDataGridView.Rows(0).Cells(2).Value = "Abendzustellung"
                ' Another client is shown before the save: its appointment types replace the edited
                ' ones, which are saved first, and it is not stamped as changed.
                Dim otherChanged = Db.Scalar("SELECT GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = 1")
                SelectClient(frm, 1)
                Assert.Equal("Abendzustellung", Db.Scalar("SELECT TERMIN_BEZEICHNUNG FROM TBKOMMCOLLI_TERMINART WHERE MANDANT_ID = @p0", guid))
                frm.TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem.PerformClick()
                Dim client = Db.Table("SELECT NAME, GEANDERTWER, GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = @p0", guid)
                Assert.Equal("Umbenannt " & kurz, client.Rows(0)("NAME"))
                Assert.Equal(Environment.UserName, client.Rows(0)("GEANDERTWER"))
                Assert.False(IsDBNull(client.Rows(0)("GEAENDERTWANN")))
                ' The timestamp read before the switch is unchanged, so showing client 1 wrote no
                ' stamp.
                Assert.Equal(otherChanged, Db.Scalar("SELECT GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = 1"))

                SelectClient(frm, guid)
                frm.BindingNavigatorDeleteItem.PerformClick()
                ' After the delete another client is current. Its stamp is read before the save
                ' for the comparison below.
                Dim shown = CType(frm.TBKOMMCOLLI_MANDANTBindingSource.Current, DataRowView)("GUID")
                Dim shownChanged = Db.Scalar("SELECT GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = @p0", shown)
                frm.TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem.PerformClick()
                Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_MANDANT WHERE GUID = @p0", guid)))
                ' The client shown after the delete is not stamped as changed.
                Assert.Equal(shownChanged, Db.Scalar("SELECT GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = @p0", shown))
                Assert.Equal(Enumerable.Repeat("Änderungen wurden erfolgreich gespeichert!", 3), dialogs.Texts)
            End Using
        Finally
            DeleteClient(kurz)
        End Try
    End Sub

    <Fact>
    Public Sub Save_SendsNothing_WhenNothingChanged()
        Dim kurz = NewKurzname()
        Dim guid = InsertClient(kurz)
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenMasterData()
                SelectClient(frm, guid)
                ' The focused box (its column is NULL) is left as it is.
                frm.PRAEFIXTextBox.Focus()
                Application.DoEvents()
                frm.TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem.PerformClick()
                Application.DoEvents()
                ' No dialog text together with the still-NULL stamps shows that the save wrote
                ' nothing.
                Assert.Empty(dialogs.Texts)
                Dim client = Db.Table("SELECT GEANDERTWER, GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT WHERE GUID = @p0", guid)
                Assert.True(IsDBNull(client.Rows(0)("GEANDERTWER")))
                Assert.True(IsDBNull(client.Rows(0)("GEAENDERTWANN")))
            End Using
        Finally
            DeleteClient(kurz)
        End Try
    End Sub

    <Fact>
    Public Sub Load_ListsTheInstalledPrinters()
        Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenMasterData()
            ' The combo lists printer names as strings; the test machine has both printers
            ' installed.
            Dim printers = frm.PRINTER_NAMEComboBox.Items.Cast(Of String)().ToList()
            Assert.Contains("Schaum-Drucker", printers)
            Assert.Contains("Musterfrau-Drucker", printers)
            Assert.Empty(dialogs.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub btnStandard_SavesTheSelectedClientAsDefault()
        Dim saved = Settings.Default_Mandant
        Try
            Using frm = OpenMasterData()
                ' GUID 2 is the GLS reference client, which DeleteClient never removes.
                SelectClient(frm, 2)
                frm.btnStandard.PerformClick()
                Assert.Equal("GLS", Settings.Default_Mandant)
                Assert.Equal("Standards - Mandant: 'GLS'", frm.tslblStandard.Text)
            End Using
        Finally
            ' The previous default is written back and saved, so the change does not outlive the
            ' test.
            Settings.Default_Mandant = saved
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub tsbtnStandardTerminart_SavesTheSelectedAppointmentTypeAsDefault()
        Dim saved = Settings.Default_Terminart
        Try
            Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenMasterData()
                SelectClient(frm, 2)
                Dim grid = frm.TBKOMMCOLLI_TERMINARTDataGridView
                ' Single requires exactly one row with the code EXP. Calling Equals on the literal
                ' copes with the new row's empty cell value.
                Dim express = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) "EXP".Equals(r.Cells(3).Value))
                ' The current row selects the appointment type that the button takes as the
                ' default.
                grid.CurrentCell = express.Cells(3)
                frm.tsbtnStandardTerminart.PerformClick()
                ' The default stores the designation, not the short code EXP.
                Assert.Equal("Express", Settings.Default_Terminart)
                Assert.EndsWith("Terminart: 'Express'", frm.tslblStandard.Text)
                Assert.Empty(dialogs.Texts)
            End Using
        Finally
            Settings.Default_Terminart = saved
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseLists_ShowTheServersDatabases()
        Using dialogs As New DialogWatcher(DialogResult.OK), frm = OpenConnection(Nothing)
            ' FormCode.Run calls the click handlers that fill the two lists from the server.
            FormCode.Run(frm, "cmbDatenbank_Click")
            FormCode.Run(frm, "cmbTorlevikDB_Click")
            For Each list In {frm.cmbDatenbank, frm.cmbTorlevikDB}
                ' Closes any list the handlers dropped down before its items are checked.
                list.DroppedDown = False
                ' Both lists are filled from the same server, so each holds both database names.
                Assert.Contains("SCHAUM_IID", list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                Assert.Contains("CP2DD", list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
            Next
            Assert.Empty(dialogs.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub BtnConnect_SavesBothConnectionStrings_OnYes()
        Dim savedMain = Settings.ConfigConnectionString
        Dim savedErp = Settings.ConfigConnStringTorlevik
        Try
            Using dialogs As New DialogWatcher(DialogResult.Yes), frm = OpenConnection(Nothing)
                ' The database names are typed into the combo boxes, since the lists are not
                ' loaded in this test.
                frm.cmbDatenbank.Text = "SCHAUM_IID"
                frm.cmbTorlevikDB.Text = "CP2DD"
                ' The expected strings are built from the boxes. With server srv, user u and
                ' password p, the main one is Data Source=srv;Initial Catalog=SCHAUM_IID;User
                ' ID=u;Password=p.
                Dim login = ";User ID=" & frm.txtUser.Text & ";Password=" & frm.txtPasswort.Text
                Dim expectedMain = "Data Source=" & frm.txtServer.Text & ";Initial Catalog=SCHAUM_IID" & login
                Dim expectedErp = "Data Source=" & frm.txtServer.Text & ";Initial Catalog=CP2DD" & login
                ' The watcher answers Yes, the answer under which both strings are saved.
                frm.BtnConnect.PerformClick()

                Assert.Contains("Die Verbindung wurde erfolgreich aufgebaut!", dialogs.AllText)
                Assert.Equal(expectedMain, frm.txtActualConnection.Text)
                Assert.Equal(expectedErp, frm.txtActualConnectionTorlevik.Text)
                ' A new settings object reads what was saved, as the program does on its next start.
                Dim restarted As New Global.KommiCollo.My.MySettings
                Assert.Equal(expectedMain, restarted.ConfigConnectionString)
                Assert.Equal(expectedErp, restarted.ConfigConnStringTorlevik)
            End Using
        Finally
            ' The old strings are restored and saved, so the settings file ends as it began.
            Settings.ConfigConnectionString = savedMain
            Settings.ConfigConnStringTorlevik = savedErp
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub BtnConnect_ShowsTheErrorAndSavesNothing_WhenThePasswordIsWrong()
        Dim savedMain = Settings.ConfigConnectionString
        Dim savedErp = Settings.ConfigConnStringTorlevik
        Try
            Using dialogs As New DialogWatcher(DialogResult.Yes), frm = OpenConnection("falsch")
                frm.cmbDatenbank.Text = "SCHAUM_IID"
                frm.cmbTorlevikDB.Text = "CP2DD"
                ' The failed login ends the connect with one dialog; nothing reaches the settings
                ' or the connection box.
                frm.BtnConnect.PerformClick()

                Assert.Single(dialogs.Texts)
                Assert.StartsWith("Fehler beim Verbindungsaufbau: ", dialogs.AllText)
                ' Login failed comes from the SQL Server error message that follows the program's
                ' prefix.
                Assert.Contains("Login failed", dialogs.AllText)
                Assert.Equal(savedMain, Settings.ConfigConnectionString)
                Assert.Equal(savedErp, Settings.ConfigConnStringTorlevik)
                Assert.Equal(savedMain, frm.txtActualConnection.Text)
            End Using
        Finally
            Settings.ConfigConnectionString = savedMain
            Settings.ConfigConnStringTorlevik = savedErp
        End Try
    End Sub
End Class
