Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' What the table adapters share: the connection to SCHAUM_IID (the forms set its
    ''' ConnectionString), ClearBeforeFill, and running their parameterized commands on it.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>
    Public MustInherit Class KommiTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The connection is created on first use and shared by every command this adapter creates
        ''' through NewCommand.
        ''' </summary>
        Private _connection As SqlConnection

        Private _clearBeforeFill As Boolean

        Protected Sub New()
            MyBase.New()
            ' With ClearBeforeFill True, each Fill replaces the table's rows. When set to False,
            ' Fill appends rows instead. In tables with a primary key, rows with an existing GUID
            ' are refreshed rather than duplicated.
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>Connection to SCHAUM_IID; the forms set its ConnectionString.</summary>
        Friend Property Connection() As SqlConnection
            Get
                ' If no connection was assigned before the first use, one is built from the
                ' SCHAUM_IIDConnectionString setting. Assigning Connection first skips this.
                If (Me._connection Is Nothing) Then
                    Me._connection = New SqlConnection(My.MySettings.Default.SCHAUM_IIDConnectionString)
                End If
                Return Me._connection
            End Get
            Set(value As SqlConnection)
                Me._connection = value
            End Set
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        Protected Function NewCommand(sql As String) As SqlCommand
            ' The command is bound to the connection object current at creation. Replacing
            ' Connection later does not move commands already built.
            Return New SqlCommand(sql, Me.Connection)
        End Function

        Protected Function FillTable(dataTable As DataTable, command As SqlCommand) As Integer
            Using adapter As New SqlDataAdapter(command)
                ' SqlDataAdapter.Fill opens a closed connection itself and closes it again. It
                ' returns the number of rows added or refreshed, which FillTable passes on.
                If (Me.ClearBeforeFill = True) Then
                    dataTable.Clear()
                End If
                Return adapter.Fill(dataTable)
            End Using
        End Function

        ''' <summary>A parameter that an Update command fills from the row's column.</summary>
        Protected Shared Sub AddParameter(command As SqlCommand, name As String, type As SqlDbType, sourceColumn As String, Optional version As DataRowVersion = DataRowVersion.Current)
            Dim parameter As SqlParameter = command.Parameters.Add(name, type)
            ' DataAdapter.Update copies each row's value of sourceColumn into this parameter.
            ' Original takes the value as loaded, before any edits, which is what the WHERE
            ' clauses match against.
            parameter.SourceColumn = sourceColumn
            parameter.SourceVersion = version
        End Sub

        ''' <summary>Runs the command on the connection, opening it for the call when it is closed.</summary>
        Protected Function RunNonQuery(command As SqlCommand) As Integer
            ' ExecuteNonQuery returns the number of rows affected, for example 0 when a DELETE
            ' finds no row.
            Return CInt(Me.Run(command, False))
        End Function

        Protected Function RunScalar(command As SqlCommand) As Object
            Return Me.Run(command, True)
        End Function

        Private Function Run(command As SqlCommand, scalar As Boolean) As Object
            ' The state is taken before opening, so the Finally block closes only a connection
            ' that Run itself opened. A connection the caller opened stays open, even when the
            ' command throws.
            Dim previousConnectionState As ConnectionState = command.Connection.State
            If ((command.Connection.State And ConnectionState.Open) <> ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Try
                ' ExecuteScalar returns the first column of the first row. It returns Nothing when
                ' there is no row and DBNull when that value is NULL.
                If scalar Then Return command.ExecuteScalar()
                Return command.ExecuteNonQuery()
            Finally
                If (previousConnectionState = ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
        End Function
    End Class

End Namespace
