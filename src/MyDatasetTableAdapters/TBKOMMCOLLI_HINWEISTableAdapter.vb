Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the coded notes TBKOMMCOLLI_HINWEIS of a consignment.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_HINWEISTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As SqlConnection

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        ''' <summary>Connection to SCHAUM_IID; the forms set its ConnectionString.</summary>
        Friend Property Connection() As SqlConnection
            Get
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

        Private Function NewCommand(sql As String) As SqlCommand
            Return New SqlCommand(sql, Me.Connection)
        End Function

        Private Function FillTable(dataTable As DataTable, command As SqlCommand) As Integer
            Using adapter As New SqlDataAdapter(command)
                If (Me.ClearBeforeFill = True) Then
                    dataTable.Clear()
                End If
                Return adapter.Fill(dataTable)
            End Using
        End Function

        ''' <summary>The coded notes of a consignment with the key's code and text (BEZEICHNUNG).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_HINWEISDataTable, ByVal SENDUNGNR As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("SELECT H.GUID, H.SENDUNGNR, H.TEXTSCHLUSSEL_ID, T.TEXTSCHLUESSEL, T.BEZEICHNUNG, H.TEXT, H.ERSTELLTWER, H.ERSTELLTWANN FROM TBKOMMCOLLI_HINWEIS AS H INNER JOIN TBKOMMCOLLI_TEXTSCHLUESSEL AS T ON H.TEXTSCHLUSSEL_ID = T.GUID WHERE (H.SENDUNGNR = @SENDUNGNR) ORDER BY H.GUID")
            command.Parameters.Add("@SENDUNGNR", SqlDbType.Int).Value = SENDUNGNR
            Return Me.FillTable(dataTable, command)
        End Function
    End Class

End Namespace
