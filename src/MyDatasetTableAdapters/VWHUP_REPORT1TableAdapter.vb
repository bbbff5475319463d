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
        Inherits KommiTableAdapter

        ''' <summary>The load carriers of all consignments (GUID = consignment).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.VWHUP_REPORT1DataTable) As Integer
            Return Me.FillTable(dataTable, Me.NewCommand("SELECT GUID, SDG_LHM_ID, NVE, POSINHALT, LHM, LHM_GEWICHT, NAME1, NAME2, NAME3, STRASSE, PLZ, ORT, LAND, BEMERKUNG FROM VWHUP_REPORT1 ORDER BY GUID, SDG_LHM_ID"))
        End Function
    End Class

End Namespace
