Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the view VWHUP_REPORT1 (load carriers of the consignments).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class VWHUP_REPORT1TableAdapter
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

        ''' <summary>The load carriers of all consignments (GUID = consignment).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.VWHUP_REPORT1DataTable) As Integer
            Return Me.FillTable(dataTable, Me.NewCommand("SELECT GUID, SDG_LHM_ID, NVE, POSINHALT, LHM, LHM_GEWICHT, NAME1, NAME2, NAME3, STRASSE, PLZ, ORT, LAND, BEMERKUNG FROM VWHUP_REPORT1 ORDER BY GUID, SDG_LHM_ID"))
        End Function
    End Class

End Namespace
