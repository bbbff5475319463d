Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Namespace MyDatasetTableAdapters

    ''' <summary>
    ''' Reads and saves the clients (TBKOMMCOLLI_MANDANT).
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), Global.System.ComponentModel.ToolboxItem(True)>
    Public Class TBKOMMCOLLI_MANDANTTableAdapter
        Inherits KommiTableAdapter

        ''' <summary>
        ''' The same column list is used by Fill and by the read-back SELECTs after INSERT and
        ''' UPDATE. A saved row is therefore refreshed with exactly the columns it was filled with.
        ''' </summary>
        Private Const SelectColumns As String = "SELECT GUID, NAME, KURZNAME, SPEICHERORT, PRAEFIX, TRENNUNG_BC, PRINTER_NAME, ERFASSTWER, ERFASSTWANN, GEANDERTWER, GEAENDERTWANN FROM TBKOMMCOLLI_MANDANT"

        ''' <summary>All clients, ordered by GUID (index 0 = HuP, 1 = GLS).</summary>
        Public Overridable Function Fill(ByVal dataTable As MyDataset.TBKOMMCOLLI_MANDANTDataTable) As Integer
            ' ORDER BY GUID gives the rows a fixed order, so a row's index stays the same between
            ' fills as long as no client is added with a lower GUID.
            Return Me.FillTable(dataTable, Me.NewCommand(SelectColumns & " ORDER BY GUID"))
        End Function

        ''' <summary>Writes added, changed and deleted rows (by GUID) and reads back the stored values.</summary>
        Public Overridable Function Update(ByVal dataTable As MyDataset.TBKOMMCOLLI_MANDANTDataTable) As Integer
            ' SqlDataAdapter.Update sends Added rows to InsertCommand, Modified rows to
            ' UpdateCommand and Deleted rows to DeleteCommand, skipping unchanged rows. It accepts
            ' each row's changes after it succeeds. An UPDATE or DELETE that affects 0 rows raises
            ' DBConcurrencyException.
            Using adapter As New SqlDataAdapter()
                ' After the INSERT, the new row is selected by SCOPE_IDENTITY(). The adapter
                ' copies that result into the DataRow, so a temporary GUID such as -1 becomes the
                ' stored GUID, and columns the INSERT leaves out come back as stored.
                adapter.InsertCommand = Me.NewCommand("INSERT INTO TBKOMMCOLLI_MANDANT (NAME, KURZNAME, SPEICHERORT, PRAEFIX, TRENNUNG_BC, PRINTER_NAME, ERFASSTWER, GEANDERTWER) VALUES (@NAME, @KURZNAME, @SPEICHERORT, @PRAEFIX, @TRENNUNG_BC, @PRINTER_NAME, @ERFASSTWER, @GEANDERTWER); " & SelectColumns & " WHERE (GUID = SCOPE_IDENTITY())")
                AddValueParameters(adapter.InsertCommand)
                ' GEAENDERTWANN is set by the server with GETDATE(), not from the row. The
                ' trailing SELECT brings that new time back into the DataRow.
                adapter.UpdateCommand = Me.NewCommand("UPDATE TBKOMMCOLLI_MANDANT SET NAME = @NAME, KURZNAME = @KURZNAME, SPEICHERORT = @SPEICHERORT, PRAEFIX = @PRAEFIX, TRENNUNG_BC = @TRENNUNG_BC, PRINTER_NAME = @PRINTER_NAME, ERFASSTWER = @ERFASSTWER, GEANDERTWER = @GEANDERTWER, GEAENDERTWANN = GETDATE() WHERE (GUID = @Original_GUID); " & SelectColumns & " WHERE (GUID = @Original_GUID)")
                AddValueParameters(adapter.UpdateCommand)
                AddParameter(adapter.UpdateCommand, "@Original_GUID", SqlDbType.Int, "GUID", DataRowVersion.Original)
                adapter.DeleteCommand = Me.NewCommand("DELETE FROM TBKOMMCOLLI_MANDANT WHERE (GUID = @Original_GUID)")
                ' A deleted row's current values cannot be read, so the DELETE has to take the
                ' GUID from the Original version.
                AddParameter(adapter.DeleteCommand, "@Original_GUID", SqlDbType.Int, "GUID", DataRowVersion.Original)
                Return adapter.Update(dataTable)
            End Using
        End Function

        ''' <summary>
        ''' Insert and Update share these eight row-bound parameters, so an update also rewrites
        ''' ERFASSTWER from the row.
        ''' </summary>
        Private Shared Sub AddValueParameters(command As SqlCommand)
            AddParameter(command, "@NAME", SqlDbType.VarChar, "NAME")
            AddParameter(command, "@KURZNAME", SqlDbType.VarChar, "KURZNAME")
            AddParameter(command, "@SPEICHERORT", SqlDbType.VarChar, "SPEICHERORT")
            AddParameter(command, "@PRAEFIX", SqlDbType.VarChar, "PRAEFIX")
            AddParameter(command, "@TRENNUNG_BC", SqlDbType.VarChar, "TRENNUNG_BC")
            AddParameter(command, "@PRINTER_NAME", SqlDbType.VarChar, "PRINTER_NAME")
            AddParameter(command, "@ERFASSTWER", SqlDbType.VarChar, "ERFASSTWER")
            AddParameter(command, "@GEANDERTWER", SqlDbType.VarChar, "GEANDERTWER")
        End Sub

        ''' <summary>GUID of the client with this short name; Nothing when there is none.</summary>
        Public Overridable Function cmdGetGUIDbyKurzname(ByVal KURZNAME As String) As Global.System.Nullable(Of Integer)
            Dim command As SqlCommand = Me.NewCommand("SELECT GUID FROM TBKOMMCOLLI_MANDANT WHERE (KURZNAME = @KURZNAME)")
            ' A parameter size of 10 cuts a longer value to its first 10 characters before
            ' sending. Nothing becomes NULL, and KURZNAME = NULL matches no row, which gives an
            ' empty result.
            command.Parameters.Add("@KURZNAME", SqlDbType.VarChar, 10).Value = If(KURZNAME, CObj(DBNull.Value))
            Dim returnValue As Object = Me.RunScalar(command)
            ' Both no row (Nothing) and a NULL GUID (DBNull) return a Nullable without a value. If
            ' several clients share the short name, the GUID of the first row returned is used.
            If ((returnValue Is Nothing) OrElse (returnValue Is DBNull.Value)) Then
                Return New Global.System.Nullable(Of Integer)()
            End If
            Return New Global.System.Nullable(Of Integer)(CType(returnValue, Integer))
        End Function

        ''' <summary>Storage folder (SPEICHERORT) of a client; Nothing when there is none.</summary>
        Public Overridable Function cmdgetSpeicherort(ByVal GUID As Integer) As String
            Dim command As SqlCommand = Me.NewCommand("SELECT SPEICHERORT FROM TBKOMMCOLLI_MANDANT WHERE (GUID = @GUID)")
            command.Parameters.Add("@GUID", SqlDbType.Int).Value = GUID
            Dim returnValue As Object = Me.RunScalar(command)
            ' This works like cmdGetGUIDbyKurzname: an unknown GUID or a NULL SPEICHERORT both
            ' return Nothing.
            If ((returnValue Is Nothing) OrElse (returnValue Is DBNull.Value)) Then
                Return Nothing
            End If
            Return CType(returnValue, String)
        End Function
    End Class

End Namespace
