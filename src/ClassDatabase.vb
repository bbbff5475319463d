''' <summary>
''' Runs SQL Server queries and commands over short-lived connections, each opened and closed within
''' a single call. Init reads the connection string from application settings into a shared field
''' and test-opens it. Return_Datatable, Execute_non_Query and Execute_Scalar all use that field, so
''' Init must run before them. The _CS variants take a connection string on every call and do not
''' depend on Init. Every method catches any exception, shows a critical message box, and returns
''' Nothing or False instead of throwing, so callers must check the result.
''' </summary>
Public Class ClassDatabase
    Private Shared SQLSERVERConnectionString As String
    Private Shared OracleConnectionString As String


    ''' <summary>
    ''' Returns True only when a connection can be opened and then closed. The setting is stored
    ''' before the test, so the shared string stays assigned even when the test fails and False is
    ''' returned.
    ''' </summary>
    Public Shared Function Init()
        Try
            SQLSERVERConnectionString = My.Settings.ConfigConnectionString

            Dim test_con As New SqlClient.SqlConnection
            test_con.ConnectionString = SQLSERVERConnectionString
            test_con.Open()
            test_con.Close()
            Return True

        Catch ex As Exception
            MsgBox("Fehler bei Database Init: " & ex.Message, MsgBoxStyle.Critical)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Runs the SQL text exactly as given and fills a new DataTable through a SqlDataAdapter. It
    ''' returns Nothing on any failure, which callers must tell apart from a table with zero rows.
    ''' </summary>
    Public Shared Function Return_Datatable(Select_anweisung As String, Optional ByVal userInput As Boolean = False)
        Try
            Using select_con As New SqlClient.SqlConnection
                select_con.ConnectionString = SQLSERVERConnectionString
                select_con.Open()
                Dim select_com As SqlClient.SqlCommand = select_con.CreateCommand
                select_com.CommandText = Select_anweisung
                Dim adapter As New SqlClient.SqlDataAdapter(select_com)
                Dim dt As New DataTable
                adapter.Fill(dt)
                select_con.Close()
                Return dt
            End Using
        Catch ex As Exception
            ' When userInput is True the user sees two boxes in sequence: first the message with
            ' the failing SQL text, then the shorter one below.
            If userInput Then
                MsgBox("Error in Return Datatable - Error-Message:" + vbCrLf + _
                        ex.Message + vbCrLf + "SQL-Command:" + vbCrLf + Select_anweisung, MsgBoxStyle.Critical)
            End If
            MsgBox("Fehler bei Return_Datatable: " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Works the same way as Return_Datatable, but connects with the caller's string instead of the
    ''' shared one, so it works without Init.
    ''' </summary>
    Public Shared Function Return_Datatable_CS(Select_anweisung As String, ConString As String, Optional ByVal userInput As Boolean = False)
        Try
            Using select_con As New SqlClient.SqlConnection
                select_con.ConnectionString = ConString
                select_con.Open()
                Dim select_com As SqlClient.SqlCommand = select_con.CreateCommand
                select_com.CommandText = Select_anweisung
                Dim adapter As New SqlClient.SqlDataAdapter(select_com)
                Dim dt As New DataTable
                adapter.Fill(dt)
                select_con.Close()
                Return dt
            End Using
        Catch ex As Exception
            If userInput Then
                MsgBox("Error in Return_Datatable_CS - Error-Message:" + vbCrLf + _
                        ex.Message + vbCrLf + "SQL-Command:" + vbCrLf + Select_anweisung, MsgBoxStyle.Critical)
            End If
            MsgBox("Fehler bei Return_Datatable_CS: " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns True once the command executes, even if it affected zero rows, because the count
    ''' from ExecuteNonQuery is discarded.
    ''' </summary>
    Public Shared Function Execute_non_Query(ExecuteCMD As String, Optional ByVal userInput As Boolean = False)
        Try
            Using execute_con As New SqlClient.SqlConnection
                execute_con.ConnectionString = SQLSERVERConnectionString
                execute_con.Open()
                Dim execute_com As SqlClient.SqlCommand = execute_con.CreateCommand
                execute_com.CommandText = ExecuteCMD
                execute_com.ExecuteNonQuery()
                execute_com.Dispose()
                execute_con.Close()
                Return True
            End Using
        Catch ex As Exception
            If userInput Then
                MsgBox("Error in Execute non query - Error-Message:" + vbCrLf + ex.Message + vbCrLf + "SQL-Command:" +
                       vbCrLf + ExecuteCMD, MsgBoxStyle.Critical)
            End If
            MsgBox("Fehler bei Execute_non_Query: " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the first column of the first row. An empty result set and an exception both produce
    ''' Nothing, so callers cannot tell them apart, while a database NULL comes back as
    ''' DBNull.Value.
    ''' </summary>
    Public Shared Function Execute_Scalar(cmdscalar As String, Optional ByVal Userinput As Boolean = False)
        Try
            Using sqlcon As New SqlClient.SqlConnection
                sqlcon.ConnectionString = SQLSERVERConnectionString
                sqlcon.Open()
                Dim Scalar As SqlClient.SqlCommand = sqlcon.CreateCommand
                Scalar.CommandText = cmdscalar
                ' Assigning to the function name uses it as the return variable, which the Return
                ' on the next lines passes back.
                Execute_Scalar = Scalar.ExecuteScalar()
                Scalar.Dispose()
                sqlcon.Close()
                Return Execute_Scalar
            End Using
        Catch ex As Exception
            If Userinput Then
                MsgBox("Fehler bei Execute_Scalar: " & ex.Message & vbNewLine & vbNewLine & cmdscalar, MsgBoxStyle.Critical)
            End If
            MsgBox("Fehler bei Execute_Scalar: " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as Execute_Scalar, but uses the connection string passed in, so Init isn't required.
    ''' </summary>
    Public Shared Function Execute_Scalar_CS(cmdscalar As String, cs As String, Optional ByVal Userinput As Boolean = False)
        Try
            Using sqlcon As New SqlClient.SqlConnection
                sqlcon.ConnectionString = cs
                sqlcon.Open()
                Dim Scalar As SqlClient.SqlCommand = sqlcon.CreateCommand
                Scalar.CommandText = cmdscalar
                Execute_Scalar_CS = Scalar.ExecuteScalar()
                Scalar.Dispose()
                sqlcon.Close()
                Return Execute_Scalar_CS
            End Using
        Catch ex As Exception
            If Userinput Then
                MsgBox("Fehler bei Execute_Scalar_CS: " & ex.Message & vbNewLine & vbNewLine & cmdscalar, MsgBoxStyle.Critical)
            End If
            MsgBox("Fehler bei Execute_Scalar_CS: " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function

End Class
