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
        Inherits KommiTableAdapter

        ''' <summary>The delivery-note numbers of a package (first column LIEFERSCHEIN).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_PAKET_POS_LSDataTable, ByVal KOPF_ID As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("SELECT LIEFERSCHEIN, KOPF_ID, GUID, VKOPF_BESTELLNR FROM TBKOMMCOLLI_PAKET_POS_LS WHERE (KOPF_ID = @KOPF_ID) ORDER BY GUID")
            command.Parameters.Add("@KOPF_ID", SqlDbType.Int).Value = KOPF_ID
            Return Me.FillTable(dataTable, command)
        End Function
    End Class

End Namespace
