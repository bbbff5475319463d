' Stand-in for DevExpress.DataAccess.Sql (not available here): a SqlDataSource with named custom
' SQL queries. A query runs through the connection string of the same name as ConnectionName in
' the application's configuration (App.config), with System.Data.SqlClient.
Option Strict On

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Linq

Namespace DevExpress.DataAccess.Sql

    Public Class SqlDataSource
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Name of a connection string in the application's configuration.</summary>
        Public Property ConnectionName As String
        Public Property Name As String
        Public ReadOnly Property Queries As New SqlQueryCollection()
        ''' <summary>Result schema written by the designer (kept, not used).</summary>
        Public Property ResultSchemaSerializable As String

        ''' <summary>Runs the named query (the first one when name is empty) and returns its rows.</summary>
        Friend Function Fill(queryName As String) As DataTable
            Dim query = If(String.IsNullOrEmpty(queryName),
                           Queries.FirstOrDefault(),
                           Queries.FirstOrDefault(Function(q) String.Equals(q.Name, queryName, StringComparison.OrdinalIgnoreCase)))
            If query Is Nothing Then
                Throw New InvalidOperationException(String.Format("SqlDataSource '{0}' has no query '{1}'.", Name, queryName))
            End If
            Dim custom = TryCast(query, CustomSqlQuery)
            If custom Is Nothing Then
                Throw New NotSupportedException("Only custom SQL queries are supported.")
            End If
            Dim settings = ConfigurationManager.ConnectionStrings(ConnectionName)
            If settings Is Nothing Then
                Throw New InvalidOperationException(String.Format("No connection string named '{0}' in the application configuration.", ConnectionName))
            End If
            Dim table As New DataTable(query.Name)
            Using connection As New SqlConnection(settings.ConnectionString),
                  adapter As New SqlDataAdapter(custom.Sql, connection)
                adapter.Fill(table)
            End Using
            Return table
        End Function
    End Class

    Public MustInherit Class SqlQuery
        Public Property Name As String
    End Class

    ''' <summary>A query given as SQL text.</summary>
    Public Class CustomSqlQuery
        Inherits SqlQuery

        Public Property Sql As String
    End Class

    Public Class SqlQueryCollection
        Inherits Collection(Of SqlQuery)

        Public Sub AddRange(queries As SqlQuery())
            For Each query In queries
                Add(query)
            Next
        End Sub
    End Class

End Namespace
