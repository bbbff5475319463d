Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the delivery-note numbers of a package (view TBKOMMCOLLI_PAKET_POS_LS).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_PAKET_POS_LSTableAdapter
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

        ''' <summary>The delivery-note numbers of a package (first column LIEFERSCHEIN).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_PAKET_POS_LSDataTable, ByVal KOPF_ID As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("SELECT LIEFERSCHEIN, KOPF_ID, GUID, VKOPF_BESTELLNR FROM TBKOMMCOLLI_PAKET_POS_LS WHERE (KOPF_ID = @KOPF_ID) ORDER BY GUID")
            command.Parameters.Add("@KOPF_ID", SqlDbType.Int).Value = KOPF_ID
            Return Me.FillTable(dataTable, command)
        End Function
    End Class

End Namespace
