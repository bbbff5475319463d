Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads, adds and deletes the delivery notes of GLS packages (TBKOMMCOLLI_PAKET_POS).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_PAKET_POSTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>The delivery notes scanned into a package.</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_PAKET_POSDataTable, ByVal KOPF_ID As Integer) As Integer
            ' ORDER BY GUID lists the scanned notes in the order their GUIDs were assigned. With
            ' ClearBeforeFill left at True, the table then holds only this package's positions.
            Dim command As SqlCommand = Me.NewCommand("SELECT GUID, KOPF_ID, VKOPF_BESTELLNR, VKOPF_EINGANGNR, BARCODE, ERFASSTWER, ERFASSTWANN FROM TBKOMMCOLLI_PAKET_POS WHERE (KOPF_ID = @KOPF_ID) ORDER BY GUID")
            command.Parameters.Add("@KOPF_ID", SqlDbType.Int).Value = KOPF_ID
            Return Me.FillTable(dataTable, command)
        End Function

        ''' <summary>Adds a scanned delivery note (order number, delivery-note number) to a package.</summary>
        Public Overridable Function Insert(ByVal KOPF_ID As Integer, ByVal VKOPF_BESTELLNR As Long, ByVal VKOPF_EINGANGNR As Long, ByVal BARCODE As String, ByVal ERFASSTWER As String) As Integer
            ' Nothing is read back after the INSERT. The new GUID and ERFASSTWANN are only seen
            ' after a new Fill, and the return value is the count of inserted rows.
            Dim command As SqlCommand = Me.NewCommand("INSERT INTO TBKOMMCOLLI_PAKET_POS (KOPF_ID, VKOPF_BESTELLNR, VKOPF_EINGANGNR, BARCODE, ERFASSTWER) VALUES (@KOPF_ID, @VKOPF_BESTELLNR, @VKOPF_EINGANGNR, @BARCODE, @ERFASSTWER)")
            command.Parameters.Add("@KOPF_ID", SqlDbType.Int).Value = KOPF_ID
            ' The order number and delivery-note number go as BigInt, matching the Long columns of
            ' TBKOMMCOLLI_PAKET_POSDataTable.
            command.Parameters.Add("@VKOPF_BESTELLNR", SqlDbType.BigInt).Value = VKOPF_BESTELLNR
            command.Parameters.Add("@VKOPF_EINGANGNR", SqlDbType.BigInt).Value = VKOPF_EINGANGNR
            ' BARCODE is cut to 50 characters and ERFASSTWER to 30 before sending. Nothing in
            ' either becomes NULL.
            command.Parameters.Add("@BARCODE", SqlDbType.VarChar, 50).Value = If(BARCODE, CObj(DBNull.Value))
            command.Parameters.Add("@ERFASSTWER", SqlDbType.VarChar, 30).Value = If(ERFASSTWER, CObj(DBNull.Value))
            Return Me.RunNonQuery(command)
        End Function

        ''' <summary>Deletes one scanned delivery note (by its GUID).</summary>
        Public Overridable Function Delete(ByVal Original_GUID As Integer) As Integer
            Dim command As SqlCommand = Me.NewCommand("DELETE FROM TBKOMMCOLLI_PAKET_POS WHERE (GUID = @Original_GUID)")
            ' The return value is the number of rows deleted, which is 0 for an unknown GUID. No
            ' exception is raised in that case.
            command.Parameters.Add("@Original_GUID", SqlDbType.Int).Value = Original_GUID
            Return Me.RunNonQuery(command)
        End Function

        ''' <summary>Deletes the positions of a package (by the package's GUID).</summary>
        Public Overridable Function cmdDeleteKopfData(ByVal KOPF_ID As Integer) As Integer
            ' cmdDeleteKopfData and cmdDeletePos both call DeleteByKopfId, so the two have the
            ' same effect.
            Return Me.DeleteByKopfId(KOPF_ID)
        End Function

        ''' <summary>Deletes the positions of a package (by the package's GUID).</summary>
        Public Overridable Function cmdDeletePos(ByVal KOPF_ID As Integer) As Integer
            Return Me.DeleteByKopfId(KOPF_ID)
        End Function

        ''' <summary>Deletes the positions of the package with this PAKET_ID (case-insensitive).</summary>
        Public Overridable Function cmdDelete_nachKopfID(ByVal PAKET_ID As String) As Integer
            ' UPPER on both sides makes the match case-insensitive regardless of the column's
            ' collation. Positions of every header whose PAKET_ID matches are deleted, but the
            ' header rows themselves stay. A PAKET_ID of Nothing becomes NULL, matches nothing,
            ' and returns 0.
            Dim command As SqlCommand = Me.NewCommand("DELETE FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID IN (SELECT GUID FROM TBKOMMCOLLI_PAKET_KOPF WHERE UPPER(PAKET_ID) = UPPER(@PAKET_ID))")
            command.Parameters.Add("@PAKET_ID", SqlDbType.VarChar, 30).Value = If(PAKET_ID, CObj(DBNull.Value))
            Return Me.RunNonQuery(command)
        End Function

        Private Function DeleteByKopfId(ByVal KOPF_ID As Integer) As Integer
            ' This removes every position of the package at once and returns how many were
            ' deleted, which is 0 when the package has none.
            Dim command As SqlCommand = Me.NewCommand("DELETE FROM TBKOMMCOLLI_PAKET_POS WHERE (KOPF_ID = @KOPF_ID)")
            command.Parameters.Add("@KOPF_ID", SqlDbType.Int).Value = KOPF_ID
            Return Me.RunNonQuery(command)
        End Function
    End Class

End Namespace
