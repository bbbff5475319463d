Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads the packages ready for closing (VWKOMMCOLLI_ABSCHLUSS_PAKET) and records their export file.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class VWKOMMCOLLI_ABSCHLUSS_PAKETTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>
        ''' The finished packages of a client (by KURZNAME) that have no export file yet. Auswahl
        ''' stays a client-side column (False).
        ''' </summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKETDataTable, ByVal Mandant As String) As Integer
            Dim command As SqlCommand = Me.NewCommand("SELECT GUID, MANDANT_ID, Mandant, PAKET_ID, TERMIN_KZ, ANZ_PACKSTUECK, GESAMTGEWICHT, Gepackt FROM VWKOMMCOLLI_ABSCHLUSS_PAKET WHERE (Mandant = @Mandant) ORDER BY GUID")
            command.Parameters.Add("@Mandant", SqlDbType.VarChar, 10).Value = If(Mandant, CObj(DBNull.Value))
            Return Me.FillTable(dataTable, command)
        End Function

        ''' <summary>Records the export file on a package, which takes it off the list.</summary>
        Public Overridable Function cmdAbschluss(ByVal EXPORTDATEI As String, ByVal GUID As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("UPDATE TBKOMMCOLLI_PAKET_KOPF SET EXPORTDATEI = @EXPORTDATEI, EXPORTWANN = GETDATE() WHERE (GUID = @GUID)")
            command.Parameters.Add("@EXPORTDATEI", SqlDbType.VarChar, 255).Value = If(EXPORTDATEI, CObj(DBNull.Value))
            command.Parameters.Add("@GUID", SqlDbType.Int).Value = GUID
            Return Me.RunNonQuery(command)
        End Function
    End Class

End Namespace
