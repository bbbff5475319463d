Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads and saves the appointment types of a client (TBKOMMCOLLI_TERMINART).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_TERMINARTTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>
        ''' One column list serves Fill and the read-back after insert and update, so a column added
        ''' here reaches all three queries at once.
        ''' </summary>
        Private Const SelectColumns As String = "SELECT GUID, MANDANT_ID, TERMIN_BEZEICHNUNG, TERMIN_KZ, ERFASSTWER, ERFASSTWANN, GEANDERTWER, GEAENDERTWANN FROM TBKOMMCOLLI_TERMINART"

        ''' <summary>The appointment types of a client.</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_TERMINARTDataTable, ByVal MANDANT_ID As Integer) As Integer
            ' ORDER BY GUID returns the client's appearance types in the same order on every fill.
            Dim command As SqlCommand = Me.NewCommand(SelectColumns & " WHERE (MANDANT_ID = @MANDANT_ID) ORDER BY GUID")
            ' MANDANT_ID is bound as a typed Int parameter, never concatenated into the SQL text.
            command.Parameters.Add("@MANDANT_ID", SqlDbType.Int).Value = MANDANT_ID
            Return Me.FillTable(dataTable, command)
        End Function

        ''' <summary>Writes added, changed and deleted rows (by GUID) and reads back the stored values.</summary>
        Public Overridable Function Update(ByVal dataTable As MyDataset.TBKOMMCOLLI_TERMINARTDataTable) As Integer
            ' The adapter and its three commands are built anew on each call and disposed when
            ' Update returns.
            Using adapter As New SqlDataAdapter()
                ' GUID and the timestamps are left out of the insert; the trailing SELECT fetches
                ' the new row by SCOPE_IDENTITY() so the adapter copies the generated GUID back
                ' into the DataRow.
                adapter.InsertCommand = Me.NewCommand("INSERT INTO TBKOMMCOLLI_TERMINART (MANDANT_ID, TERMIN_BEZEICHNUNG, TERMIN_KZ, ERFASSTWER, GEANDERTWER) VALUES (@MANDANT_ID, @TERMIN_BEZEICHNUNG, @TERMIN_KZ, @ERFASSTWER, @GEANDERTWER); " & SelectColumns & " WHERE (GUID = SCOPE_IDENTITY())")
                AddValueParameters(adapter.InsertCommand)
                ' GEAENDERTWANN is stamped by the server with GETDATE(), and the read-back returns
                ' that value to the row.
                adapter.UpdateCommand = Me.NewCommand("UPDATE TBKOMMCOLLI_TERMINART SET MANDANT_ID = @MANDANT_ID, TERMIN_BEZEICHNUNG = @TERMIN_BEZEICHNUNG, TERMIN_KZ = @TERMIN_KZ, ERFASSTWER = @ERFASSTWER, GEANDERTWER = @GEANDERTWER, GEAENDERTWANN = GETDATE() WHERE (GUID = @Original_GUID); " & SelectColumns & " WHERE (GUID = @Original_GUID)")
                AddValueParameters(adapter.UpdateCommand)
                ' Original version: the row is found by the GUID it was loaded with, even if the
                ' client changed the column.
                AddParameter(adapter.UpdateCommand, "@Original_GUID", SqlDbType.Int, "GUID", DataRowVersion.Original)
                adapter.DeleteCommand = Me.NewCommand("DELETE FROM TBKOMMCOLLI_TERMINART WHERE (GUID = @Original_GUID)")
                AddParameter(adapter.DeleteCommand, "@Original_GUID", SqlDbType.Int, "GUID", DataRowVersion.Original)
                ' Each row goes to the insert, update or delete command according to its RowState;
                ' unchanged rows are skipped.
                Return adapter.Update(dataTable)
            End Using
        End Function

        ''' <summary>
        ''' Insert and update share this list, so both write the same five value columns.
        ''' </summary>
        Private Shared Sub AddValueParameters(command As SqlCommand)
            AddParameter(command, "@MANDANT_ID", SqlDbType.Int, "MANDANT_ID")
            AddParameter(command, "@TERMIN_BEZEICHNUNG", SqlDbType.VarChar, "TERMIN_BEZEICHNUNG")
            AddParameter(command, "@TERMIN_KZ", SqlDbType.VarChar, "TERMIN_KZ")
            AddParameter(command, "@ERFASSTWER", SqlDbType.VarChar, "ERFASSTWER")
            AddParameter(command, "@GEANDERTWER", SqlDbType.VarChar, "GEANDERTWER")
        End Sub
    End Class

End Namespace
