Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the consignment overview VWKOMMCOLLI_UEBERSICHT.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class VWKOMMCOLLI_UEBERSICHTTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>All consignments, newest first. SELECTED stays a client-side column (False).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.VWKOMMCOLLI_UEBERSICHTDataTable) As Integer
            Return Me.FillTable(dataTable, Me.NewCommand("SELECT GUID, UEBERTRAGEN, ABHOLDATUM, BORDERONR, SDG_GEWICHT, EMP, EMP_ZUSATZ, EMP_PLZ_STR, EMP_ORT, FERTIG FROM VWKOMMCOLLI_UEBERSICHT ORDER BY GUID DESC"))
        End Function
    End Class

End Namespace
