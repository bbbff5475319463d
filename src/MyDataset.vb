Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet of database SCHAUM_IID: one DataTable per table or view the forms and the table
''' adapters name, with the columns they bind, map and read. Rows are plain DataRows, read by
''' column name. The tables enumerate their rows (For Each dr As DataRow In table).
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.ComponentModel.ToolboxItem(True)>
Partial Public Class MyDataset
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Each field holds one table instance, created once in InitClass and also added to Tables. The
    ''' matching read-only property and Tables therefore hand out the same object, so rows filled
    ''' through one are seen through the other.
    ''' </summary>
    Private tableTBKOMMCOLLI_SDGPOSITIONEN As TBKOMMCOLLI_SDGPOSITIONENDataTable
    Private tableTBKOMMCOLLI_PAKET_KOPF As TBKOMMCOLLI_PAKET_KOPFDataTable
    Private tableTBKOMMCOLLI_PAKET_POS As TBKOMMCOLLI_PAKET_POSDataTable
    Private tableTBWH_MANDANT As TBWH_MANDANTDataTable
    Private tableTBKOMMCOLLI_TERMINART As TBKOMMCOLLI_TERMINARTDataTable
    Private tableTBKOMMCOLLI_TEXTSCHLUESSEL As TBKOMMCOLLI_TEXTSCHLUESSELDataTable
    Private tableTBKOMMCOLLI_HINWEIS As TBKOMMCOLLI_HINWEISDataTable
    Private tableTBKOMMCOLLI_MANDANT As TBKOMMCOLLI_MANDANTDataTable
    Private tableVWKOMMCOLLI_ABSCHLUSS_PAKET As VWKOMMCOLLI_ABSCHLUSS_PAKETDataTable
    Private tableTBKOMMCOLLI_PAKET_POS_LS As TBKOMMCOLLI_PAKET_POS_LSDataTable
    Private tableVWHUP_REPORT1 As VWHUP_REPORT1DataTable
    Private tableVWKOMMCOLLI_UEBERSICHT As VWKOMMCOLLI_UEBERSICHTDataTable

    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, the DataSet's ISupportInitialize bracket,
        ' so the table setup below is applied as one initialization step of the new DataSet.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "MyDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MyDataset.xsd"
        ' With constraints enforced, the primary keys set by AddIdentity are checked whenever rows
        ' are added or filled. A second row with an existing GUID in such a table raises a
        ' ConstraintException instead of being stored.
        Me.EnforceConstraints = True
        ' When the DataSet is serialized, the schema of all tables is written along with the data,
        ' so a reader can rebuild the columns without this class.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table constructor builds its own columns, so the tables are complete before they
        ' are added to the DataSet.
        Me.tableTBKOMMCOLLI_SDGPOSITIONEN = New TBKOMMCOLLI_SDGPOSITIONENDataTable()
        Me.tableTBKOMMCOLLI_PAKET_KOPF = New TBKOMMCOLLI_PAKET_KOPFDataTable()
        Me.tableTBKOMMCOLLI_PAKET_POS = New TBKOMMCOLLI_PAKET_POSDataTable()
        Me.tableTBWH_MANDANT = New TBWH_MANDANTDataTable()
        Me.tableTBKOMMCOLLI_TERMINART = New TBKOMMCOLLI_TERMINARTDataTable()
        Me.tableTBKOMMCOLLI_TEXTSCHLUESSEL = New TBKOMMCOLLI_TEXTSCHLUESSELDataTable()
        Me.tableTBKOMMCOLLI_HINWEIS = New TBKOMMCOLLI_HINWEISDataTable()
        Me.tableTBKOMMCOLLI_MANDANT = New TBKOMMCOLLI_MANDANTDataTable()
        Me.tableVWKOMMCOLLI_ABSCHLUSS_PAKET = New VWKOMMCOLLI_ABSCHLUSS_PAKETDataTable()
        Me.tableTBKOMMCOLLI_PAKET_POS_LS = New TBKOMMCOLLI_PAKET_POS_LSDataTable()
        Me.tableVWHUP_REPORT1 = New VWHUP_REPORT1DataTable()
        Me.tableVWKOMMCOLLI_UEBERSICHT = New VWKOMMCOLLI_UEBERSICHTDataTable()
        ' Adding the tables lets Tables("TBKOMMCOLLI_SDGPOSITIONEN") and the other table names
        ' find them. A DataTable belongs to one DataSet at a time, so these instances cannot also
        ' be added to another DataSet.
        Me.Tables.Add(Me.tableTBKOMMCOLLI_SDGPOSITIONEN)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_PAKET_KOPF)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_PAKET_POS)
        Me.Tables.Add(Me.tableTBWH_MANDANT)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_TERMINART)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_TEXTSCHLUESSEL)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_HINWEIS)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_MANDANT)
        Me.Tables.Add(Me.tableVWKOMMCOLLI_ABSCHLUSS_PAKET)
        Me.Tables.Add(Me.tableTBKOMMCOLLI_PAKET_POS_LS)
        Me.Tables.Add(Me.tableVWHUP_REPORT1)
        Me.Tables.Add(Me.tableVWKOMMCOLLI_UEBERSICHT)
    End Sub

    ''' <summary>
    ''' The properties only return the fields set in InitClass. The forms pass these instances to
    ''' the table adapters' Fill methods.
    ''' </summary>
    Public ReadOnly Property TBKOMMCOLLI_SDGPOSITIONEN As TBKOMMCOLLI_SDGPOSITIONENDataTable
        Get
            Return Me.tableTBKOMMCOLLI_SDGPOSITIONEN
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_PAKET_KOPF As TBKOMMCOLLI_PAKET_KOPFDataTable
        Get
            Return Me.tableTBKOMMCOLLI_PAKET_KOPF
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_PAKET_POS As TBKOMMCOLLI_PAKET_POSDataTable
        Get
            Return Me.tableTBKOMMCOLLI_PAKET_POS
        End Get
    End Property

    Public ReadOnly Property TBWH_MANDANT As TBWH_MANDANTDataTable
        Get
            Return Me.tableTBWH_MANDANT
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_TERMINART As TBKOMMCOLLI_TERMINARTDataTable
        Get
            Return Me.tableTBKOMMCOLLI_TERMINART
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_TEXTSCHLUESSEL As TBKOMMCOLLI_TEXTSCHLUESSELDataTable
        Get
            Return Me.tableTBKOMMCOLLI_TEXTSCHLUESSEL
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_HINWEIS As TBKOMMCOLLI_HINWEISDataTable
        Get
            Return Me.tableTBKOMMCOLLI_HINWEIS
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_MANDANT As TBKOMMCOLLI_MANDANTDataTable
        Get
            Return Me.tableTBKOMMCOLLI_MANDANT
        End Get
    End Property

    Public ReadOnly Property VWKOMMCOLLI_ABSCHLUSS_PAKET As VWKOMMCOLLI_ABSCHLUSS_PAKETDataTable
        Get
            Return Me.tableVWKOMMCOLLI_ABSCHLUSS_PAKET
        End Get
    End Property

    Public ReadOnly Property TBKOMMCOLLI_PAKET_POS_LS As TBKOMMCOLLI_PAKET_POS_LSDataTable
        Get
            Return Me.tableTBKOMMCOLLI_PAKET_POS_LS
        End Get
    End Property

    Public ReadOnly Property VWHUP_REPORT1 As VWHUP_REPORT1DataTable
        Get
            Return Me.tableVWHUP_REPORT1
        End Get
    End Property

    Public ReadOnly Property VWKOMMCOLLI_UEBERSICHT As VWKOMMCOLLI_UEBERSICHTDataTable
        Get
            Return Me.tableVWKOMMCOLLI_UEBERSICHT
        End Get
    End Property

    ''' <summary>Adds a nullable column of the given type to a table.</summary>
    Private Shared Function AddColumn(table As Global.System.Data.DataTable, name As String, type As Global.System.Type) As Global.System.Data.DataColumn
        ' Columns.Add(name, type) leaves AllowDBNull at True and sets no default, so a field
        ' nobody sets is DBNull. The column is returned so a caller can set more on it, as the
        ' FERTIG column does with DefaultValue.
        Return table.Columns.Add(name, type)
    End Function

    ''' <summary>
    ''' Adds the identity column GUID: read-only, negative temporary values for new rows (the
    ''' database assigns the real ones), and the table's primary key when asKey is set.
    ''' </summary>
    Private Shared Function AddIdentity(table As Global.System.Data.DataTable, asKey As Boolean) As Global.System.Data.DataColumn
        Dim col As Global.System.Data.DataColumn = table.Columns.Add("GUID", GetType(Integer))
        ' Seed -1 and step -1 number rows added in code -1, -2, -3 in the order they are added.
        ' TBKOMMCOLLI_MANDANTTableAdapter.Update later replaces such a value with the GUID it
        ' reads back after its INSERT.
        col.AutoIncrement = True
        col.AutoIncrementSeed = -1
        col.AutoIncrementStep = -1
        ' No null GUID is accepted. New rows still get a value because the auto-increment fills it
        ' when a row is created.
        col.AllowDBNull = False
        ' After a row is in the table, code cannot assign its GUID. Attempting to do so throws, so
        ' a GUID is never changed by hand on the client.
        col.ReadOnly = True
        ' Only tables built with asKey get a unique primary key and so support Rows.Find by GUID.
        ' Tables that add GUID through AddColumn accept duplicate or null GUIDs and have no key.
        If asKey Then
            col.Unique = True
            table.PrimaryKey = New Global.System.Data.DataColumn() {col}
        End If
        Return col
    End Function

    ''' <summary>Adds a client-side selection column (grid checkbox), False by default.</summary>
    Private Shared Function AddSelection(table As Global.System.Data.DataTable, name As String) As Global.System.Data.DataColumn
        ' A selection column is not in the tables' SELECTs. Rows loaded by Fill take DefaultValue
        ' False, so the column is never DBNull and can be read as a Boolean without a null check.
        ' A new row starts unchecked.
        Dim col As Global.System.Data.DataColumn = table.Columns.Add(name, GetType(Boolean))
        col.DefaultValue = False
        col.AllowDBNull = False
        Return col
    End Function

    ''' <summary>Base of the tables: a DataTable whose rows can be enumerated directly.</summary>
    Public MustInherit Class KommiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' The name given here becomes TableName, the name under which the DataSet's Tables
        ''' collection lists the table.
        ''' </summary>
        Protected Sub New(tableName As String)
            MyBase.New(tableName)
        End Sub

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' For Each over a table yields the DataRow objects of Rows in their order. This
            ' includes rows marked Deleted but not yet accepted, and reading a field of such a row
            ' throws DeletedRowInaccessibleException.
            Return Me.Rows.GetEnumerator()
        End Function
    End Class

    ''' <summary>Positions of a consignment's load carrier (frmMain grids).</summary>
    Public Class TBKOMMCOLLI_SDGPOSITIONENDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_SDGPOSITIONEN")
            ' GUID is the key here, so each position appears once per GUID. LHM, POSINHALT and
            ' GEWICHT start as DBNull in rows added in code.
            AddIdentity(Me, True)
            AddColumn(Me, "LHM", GetType(String))
            AddColumn(Me, "POSINHALT", GetType(String))
            AddColumn(Me, "GEWICHT", GetType(Double))
        End Sub
    End Class

    ''' <summary>GLS package headers.</summary>
    Public Class TBKOMMCOLLI_PAKET_KOPFDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_PAKET_KOPF")
            AddIdentity(Me, True)
            AddColumn(Me, "MANDANT_ID", GetType(Integer))
            AddColumn(Me, "PAKET_ID", GetType(String))
            ' FERTIG is the only column of this table with a default. A package row added in code
            ' starts as not finished, while every other column except GUID starts as DBNull.
            AddColumn(Me, "FERTIG", GetType(Boolean)).DefaultValue = False
            AddColumn(Me, "FERTIG_WANN", GetType(Date))
            AddColumn(Me, "ERFASSTWO", GetType(String))
            AddColumn(Me, "ERFASSTWER", GetType(String))
            AddColumn(Me, "ERFASSTWANN", GetType(Date))
            AddColumn(Me, "GEANDERTWER", GetType(String))
            AddColumn(Me, "GEAENDERTWANN", GetType(Date))
            AddColumn(Me, "TERMIN_KZ", GetType(String))
            ' ANZ_PACKSTUECK is a Short, so the number of pieces held in a row is limited to
            ' 32767.
            AddColumn(Me, "ANZ_PACKSTUECK", GetType(Short))
            AddColumn(Me, "GESAMTGEWICHT", GetType(Double))
        End Sub
    End Class

    ''' <summary>Delivery notes scanned into a GLS package.</summary>
    Public Class TBKOMMCOLLI_PAKET_POSDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_PAKET_POS")
            AddIdentity(Me, True)
            AddColumn(Me, "KOPF_ID", GetType(Integer))
            ' The order and delivery-note numbers are Long, the same width as the BigInt
            ' parameters that TBKOMMCOLLI_PAKET_POSTableAdapter.Insert writes.
            AddColumn(Me, "VKOPF_BESTELLNR", GetType(Long))
            AddColumn(Me, "VKOPF_EINGANGNR", GetType(Long))
            AddColumn(Me, "BARCODE", GetType(String))
            AddColumn(Me, "ERFASSTWER", GetType(String))
            AddColumn(Me, "ERFASSTWANN", GetType(Date))
        End Sub
    End Class

    ''' <summary>Client list for the choice boxes (GUID shown as KURZNAME).</summary>
    Public Class TBWH_MANDANTDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBWH_MANDANT")
            ' GUID is an ordinary nullable Integer here, with no auto-increment and no key. Rows
            ' added in code have DBNull GUIDs, and duplicate GUIDs are accepted.
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "KURZNAME", GetType(String))
            AddColumn(Me, "NAME", GetType(String))
            AddColumn(Me, "PRAEFIX", GetType(String))
            AddColumn(Me, "TRENNUNG_BC", GetType(String))
            AddColumn(Me, "PRINTER_NAME", GetType(String))
            AddColumn(Me, "SPEICHERORT", GetType(String))
        End Sub
    End Class

    ''' <summary>Appointment types of a client.</summary>
    Public Class TBKOMMCOLLI_TERMINARTDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_TERMINART")
            AddIdentity(Me, True)
            AddColumn(Me, "MANDANT_ID", GetType(Integer))
            AddColumn(Me, "TERMIN_BEZEICHNUNG", GetType(String))
            AddColumn(Me, "TERMIN_KZ", GetType(String))
            AddColumn(Me, "ERFASSTWER", GetType(String))
            AddColumn(Me, "ERFASSTWANN", GetType(Date))
            AddColumn(Me, "GEANDERTWER", GetType(String))
            AddColumn(Me, "GEAENDERTWANN", GetType(Date))
        End Sub

        Public ReadOnly Property ERFASSTWERColumn As Global.System.Data.DataColumn
            Get
                ' The column is looked up by name on each call. The constructor always adds
                ' ERFASSTWER, so the lookup finds it.
                Return Me.Columns("ERFASSTWER")
            End Get
        End Property
    End Class

    ''' <summary>Text keys for coded notes.</summary>
    Public Class TBKOMMCOLLI_TEXTSCHLUESSELDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_TEXTSCHLUESSEL")
            ' Like TBWH_MANDANT, this table has no key or identity. GUID only carries what the
            ' database returns.
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "TEXTSCHLUESSEL", GetType(String))
            AddColumn(Me, "BEZEICHNUNG", GetType(String))
        End Sub
    End Class

    ''' <summary>Coded notes of a consignment with the key's code and text (BEZEICHNUNG).</summary>
    Public Class TBKOMMCOLLI_HINWEISDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_HINWEIS")
            ' The column names match the SELECT list of TBKOMMCOLLI_HINWEISTableAdapter.Fill,
            ' including TEXTSCHLUSSEL_ID as it is spelled there, because Fill maps result columns
            ' by name. A result column without a match would be added as a new column.
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "SENDUNGNR", GetType(Integer))
            AddColumn(Me, "TEXTSCHLUSSEL_ID", GetType(Integer))
            AddColumn(Me, "TEXTSCHLUESSEL", GetType(String))
            AddColumn(Me, "BEZEICHNUNG", GetType(String))
            AddColumn(Me, "TEXT", GetType(String))
            AddColumn(Me, "ERSTELLTWER", GetType(String))
            AddColumn(Me, "ERSTELLTWANN", GetType(Date))
        End Sub
    End Class

    ''' <summary>Clients (master data).</summary>
    Public Class TBKOMMCOLLI_MANDANTDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_MANDANT")
            ' GUID is the key and the only source of @Original_GUID in
            ' TBKOMMCOLLI_MANDANTTableAdapter.Update. An edited or deleted row is therefore found
            ' in the database by the GUID it was loaded with.
            AddIdentity(Me, True)
            AddColumn(Me, "NAME", GetType(String))
            AddColumn(Me, "KURZNAME", GetType(String))
            AddColumn(Me, "SPEICHERORT", GetType(String))
            AddColumn(Me, "PRAEFIX", GetType(String))
            AddColumn(Me, "TRENNUNG_BC", GetType(String))
            AddColumn(Me, "PRINTER_NAME", GetType(String))
            AddColumn(Me, "ERFASSTWER", GetType(String))
            AddColumn(Me, "ERFASSTWANN", GetType(Date))
            AddColumn(Me, "GEANDERTWER", GetType(String))
            AddColumn(Me, "GEAENDERTWANN", GetType(Date))
        End Sub

        Public ReadOnly Property ERFASSTWERColumn As Global.System.Data.DataColumn
            Get
                ' Same lookup by name as in TBKOMMCOLLI_TERMINARTDataTable. The constructor adds
                ' ERFASSTWER, so the lookup finds it.
                Return Me.Columns("ERFASSTWER")
            End Get
        End Property
    End Class

    ''' <summary>Finished GLS packages not yet exported; Auswahl is the grid's selection.</summary>
    Public Class VWKOMMCOLLI_ABSCHLUSS_PAKETDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("VWKOMMCOLLI_ABSCHLUSS_PAKET")
            ' Auswahl is added first, so it is column 0 of the table. Because of AddSelection,
            ' filled rows start with it False.
            AddSelection(Me, "Auswahl")
            ' GUID is plain here, with no key, so rows are matched only by position or by value,
            ' not by Rows.Find.
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "MANDANT_ID", GetType(Integer))
            AddColumn(Me, "Mandant", GetType(String))
            AddColumn(Me, "PAKET_ID", GetType(String))
            AddColumn(Me, "TERMIN_KZ", GetType(String))
            AddColumn(Me, "ANZ_PACKSTUECK", GetType(Short))
            AddColumn(Me, "GESAMTGEWICHT", GetType(Double))
            AddColumn(Me, "Gepackt", GetType(Date))
        End Sub
    End Class

    ''' <summary>
    ''' Delivery-note numbers of a package. The first column (LIEFERSCHEIN) is what the .ar export
    ''' joins with commas.
    ''' </summary>
    Public Class TBKOMMCOLLI_PAKET_POS_LSDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("TBKOMMCOLLI_PAKET_POS_LS")
            ' The table's column order is set here, not by the adapter's SELECT, since Fill maps
            ' by name. This order is what makes row(0) the LIEFERSCHEIN value.
            AddColumn(Me, "LIEFERSCHEIN", GetType(String))
            AddColumn(Me, "KOPF_ID", GetType(Integer))
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "VKOPF_BESTELLNR", GetType(Long))
        End Sub
    End Class

    ''' <summary>Load carriers of consignments (GUID = consignment) with NVE and content.</summary>
    Public Class VWHUP_REPORT1DataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("VWHUP_REPORT1")
            ' GUID names the consignment and is not a key, so several load-carrier rows with the
            ' same GUID can be held.
            AddColumn(Me, "GUID", GetType(Integer))
            AddColumn(Me, "NVE", GetType(String))
            AddColumn(Me, "POSINHALT", GetType(String))
        End Sub
    End Class

    ''' <summary>Consignment overview; SELECTED is the grid's selection.</summary>
    Public Class VWKOMMCOLLI_UEBERSICHTDataTable
        Inherits KommiDataTable

        Public Sub New()
            MyBase.New("VWKOMMCOLLI_UEBERSICHT")
            ' SELECTED comes first and starts False for every filled row. It has no counterpart in
            ' the database.
            AddSelection(Me, "SELECTED")
            AddColumn(Me, "GUID", GetType(Integer))
            ' Unlike SELECTED, UEBERTRAGEN and FERTIG are nullable Booleans. A row can hold DBNull
            ' there, which must be checked before converting to Boolean.
            AddColumn(Me, "UEBERTRAGEN", GetType(Boolean))
            AddColumn(Me, "ABHOLDATUM", GetType(Date))
            AddColumn(Me, "BORDERONR", GetType(Integer))
            AddColumn(Me, "SDG_GEWICHT", GetType(Double))
            AddColumn(Me, "EMP", GetType(String))
            AddColumn(Me, "EMP_ZUSATZ", GetType(String))
            AddColumn(Me, "EMP_PLZ_STR", GetType(String))
            AddColumn(Me, "EMP_ORT", GetType(String))
            AddColumn(Me, "FERTIG", GetType(Boolean))
        End Sub
    End Class
End Class
