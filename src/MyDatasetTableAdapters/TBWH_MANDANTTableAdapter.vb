Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the client list TBWH_MANDANT (a view over TBKOMMCOLLI_MANDANT).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBWH_MANDANTTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>All clients, ordered by GUID (index 0 = HuP, 1 = GLS).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBWH_MANDANTDataTable) As Integer
            Return Me.FillTable(dataTable, Me.NewCommand("SELECT GUID, KURZNAME, NAME, PRAEFIX, TRENNUNG_BC, PRINTER_NAME, SPEICHERORT FROM TBWH_MANDANT ORDER BY GUID"))
        End Function
    End Class

End Namespace
