Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the text keys TBKOMMCOLLI_TEXTSCHLUESSEL.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_TEXTSCHLUESSELTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>All text keys, ordered by GUID.</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_TEXTSCHLUESSELDataTable) As Integer
            ' No WHERE clause, so each call loads every text key; ORDER BY GUID keeps the row
            ' order the same on every fill.
            Return Me.FillTable(dataTable, Me.NewCommand("SELECT GUID, TEXTSCHLUESSEL, BEZEICHNUNG FROM TBKOMMCOLLI_TEXTSCHLUESSEL ORDER BY GUID"))
        End Function
    End Class

End Namespace
