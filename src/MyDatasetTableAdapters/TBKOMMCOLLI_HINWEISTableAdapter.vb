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
        Inherits KommiTableAdapter

        ''' <summary>The coded notes of a consignment with the key's code and text (BEZEICHNUNG).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_HINWEISDataTable, ByVal SENDUNGNR As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("SELECT H.GUID, H.SENDUNGNR, H.TEXTSCHLUSSEL_ID, T.TEXTSCHLUESSEL, T.BEZEICHNUNG, H.TEXT, H.ERSTELLTWER, H.ERSTELLTWANN FROM TBKOMMCOLLI_HINWEIS AS H INNER JOIN TBKOMMCOLLI_TEXTSCHLUESSEL AS T ON H.TEXTSCHLUSSEL_ID = T.GUID WHERE (H.SENDUNGNR = @SENDUNGNR) ORDER BY H.GUID")
            command.Parameters.Add("@SENDUNGNR", SqlDbType.Int).Value = SENDUNGNR
            Return Me.FillTable(dataTable, command)
        End Function
    End Class

End Namespace
