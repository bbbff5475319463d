Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class frmConnection


    Private Sub BtnConnect_Click(sender As Object, e As EventArgs) Handles BtnConnect.Click

        Try
            ' Only this Digital Data string is opened; the Torlevik string built after the Yes
            ' answer is saved without being tested.
            Dim builder As New SqlConnectionStringBuilder With {.DataSource = txtServer.Text, .InitialCatalog = cmbDatenbank.Text, .UserID = txtUser.Text, .Password = txtPasswort.Text}
            Dim cs As String = builder.ConnectionString
            Dim connection As New SqlClient.SqlConnection(cs)

            Me.Cursor = Cursors.WaitCursor
            connection.Open()
            connection.Close()
            Me.Cursor = Cursors.Default

            Dim check As DialogResult = MessageBox.Show("Die Verbindung wurde erfolgreich aufgebaut!" & vbNewLine & "Möchten Sie diese Verbindung nun in der Anwendung speichern?", "Erfolgsmeldung:", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If check = DialogResult.Yes Then

                My.Settings.ConfigConnectionString = cs

                ' Same server, user and password; only the database name differs.
                builder.InitialCatalog = cmbTorlevikDB.Text
                cs = builder.ConnectionString

                My.Settings.ConfigConnStringTorlevik = cs
                ' The read-only boxes bound to these settings re-read them (Mono's binding does not
                ' follow a setting's change) and show the new strings; Save keeps them for the user.
                txtActualConnection.DataBindings("Text").ReadValue()
                txtActualConnectionTorlevik.DataBindings("Text").ReadValue()
                My.Settings.Save()

                Me.Close()
            End If

        Catch ex As Exception
            ' Needed here too, since a failed Open skips the reset after it.
            Me.Cursor = Cursors.Default
            MsgBox("Fehler beim Verbindungsaufbau: " & vbNewLine & ex.Message, vbExclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the Digital Data list; the dropdown opens only when rows came back.
    ''' </summary>
    Private Sub cmbDatenbank_Click(sender As Object, e As EventArgs) Handles cmbDatenbank.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Step 1. Build a connection string.
            Dim connStr As New SqlConnectionStringBuilder()
            connStr.DataSource = txtServer.Text
            ' SQL Server login with the typed user; no database is set, as sp_databases lists the
            ' whole server.
            connStr.IntegratedSecurity = False
            connStr.UserID = txtUser.Text
            connStr.Password = txtPasswort.Text
            Dim cs As String = connStr.ConnectionString
            Using connection As New SqlConnection(cs)
                connection.Open()

                ' Step 2. Retrieve a list of databases.
                Dim databasesCmd As New SqlCommand("sp_databases", connection)
                databasesCmd.CommandType = CommandType.StoredProcedure

                ' Step 3. Execute the command and return the reader.
                Dim dbReader As SqlDataReader = databasesCmd.ExecuteReader()

                ' Step 4. Check to see if anything was returned. If so, read the data.
                If dbReader.HasRows Then
                    Me.cmbDatenbank.Items.Clear()
                    Do While dbReader.Read
                        Me.cmbDatenbank.Items.Add(dbReader("Database_Name"))
                    Loop
                    Me.cmbDatenbank.DroppedDown = True

                End If

                ' Step 5. Close the connection.
                connection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler bei Datenbank-Connect:" & vbNewLine & ex.Message, vbCritical)
        End Try
        ' Outside the Try, so the cursor resets after both success and error.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same lookup, filling the Torlevik list.
    ''' </summary>
    Private Sub cmbTorlevikDB_Click(sender As Object, e As EventArgs) Handles cmbTorlevikDB.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Step 1. Build a connection string.
            Dim connStr As New SqlConnectionStringBuilder()
            connStr.DataSource = txtServer.Text
            connStr.IntegratedSecurity = False
            connStr.UserID = txtUser.Text
            connStr.Password = txtPasswort.Text
            Dim cs As String = connStr.ConnectionString
            Using connection As New SqlConnection(cs)
                connection.Open()

                ' Step 2. Retrieve a list of databases.
                Dim databasesCmd As New SqlCommand("sp_databases", connection)
                databasesCmd.CommandType = CommandType.StoredProcedure

                ' Step 3. Execute the command and return the reader.
                Dim dbReader As SqlDataReader = databasesCmd.ExecuteReader()

                ' Step 4. Check to see if anything was returned. If so, read the data.
                If dbReader.HasRows Then
                    Me.cmbTorlevikDB.Items.Clear()
                    Do While dbReader.Read
                        Me.cmbTorlevikDB.Items.Add(dbReader("Database_Name"))
                    Loop
                    Me.cmbTorlevikDB.DroppedDown = True

                End If

                ' Step 5. Close the connection.
                connection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler bei Datenbank-Connect:" & vbNewLine & ex.Message, vbCritical)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
