Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports KommiCollo

''' <summary>
''' Rows, folders and the form for the closing tests (frmAbschluss): finished GLS packages, HuP
''' consignments, the GLS storage folder and the German culture the export file name follows.
''' </summary>
Public Module AbschlussTestData
    ''' <summary>A package ID no other test uses.</summary>
    Public Function NewPaketId() As String
        Return "GLSAB" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpperInvariant()
    End Function

    ''' <summary>
    ''' A finished GLS package (client GUID 2) with one position per delivery note
    ''' "bestellnr|eingangnr"; returns its GUID.
    ''' </summary>
    Public Function NewGlsPackage(paketId As String, pieces As Short, weight As Double, terminKz As String, ParamArray notes() As String) As Integer
        Dim kopf = CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_PAKET_KOPF (MANDANT_ID, PAKET_ID, FERTIG, FERTIG_WANN, ERFASSTWO, ERFASSTWER, TERMIN_KZ, ANZ_PACKSTUECK, GESAMTGEWICHT) VALUES (2, @p0, 1, GETDATE(), 'test', 'test', @p1, @p2, @p3); SELECT SCOPE_IDENTITY()", paketId, terminKz, pieces, weight))
        For Each note In notes
            Dim parts = note.Split("|"c)
            Db.Scalar("INSERT INTO TBKOMMCOLLI_PAKET_POS (KOPF_ID, VKOPF_BESTELLNR, VKOPF_EINGANGNR, BARCODE, ERFASSTWER) VALUES (@p0, @p1, @p2, @p3, 'test')", kopf, CLng(parts(0)), CLng(parts(1)), note)
        Next
        Return kopf
    End Function

    ''' <summary>A HuP consignment (client GUID 1); returns its GUID.</summary>
    Public Function NewConsignment(name1 As String, fertig As Boolean) As Integer
        Return CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_SENDUNGEN (MANDANT_ID, NAME1, STRASSE, PLZ, ORT, LAND, FERTIG, ERSTELLTWER) VALUES (1, @p0, 'Am Markt 1', '01067', 'Dresden', 'DE', @p1, 'test'); SELECT SCOPE_IDENTITY()", name1, fertig))
    End Function

    ''' <summary>
    ''' frmAbschluss as the program opens it (Load and Shown have run) with the client chosen by
    ''' its list index (0 = HuP, 1 = GLS). ClassDatabase.Init is what the program's start calls.
    ''' </summary>
    Public Function OpenAbschluss(index As Integer) As frmAbschluss
        ClassDatabase.Init()
        Dim f As New frmAbschluss
        f.Show()
        Pump()
        f.cmbMandant.SelectedIndex = index
        Return f
    End Function

    Public Sub Pump(Optional times As Integer = 10)
        For i As Integer = 1 To times
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>Ticks the selection column of the listed rows, as the grid's checkbox does.</summary>
    Public Sub Choose(table As DataTable, column As String, ParamArray guids() As Integer)
        Dim rows = table.Rows.Cast(Of DataRow)().Where(Function(r) guids.Contains(CInt(r("GUID")))).ToList()
        Assert.Equal(guids.Length, rows.Count)
        For Each r In rows
            r(column) = True
        Next
    End Sub

    Public Function Guids(table As DataTable) As List(Of Integer)
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("GUID"))).ToList()
    End Function
End Module

''' <summary>
''' Points the storage folder (SPEICHERORT) of GLS at a fresh folder of the test until disposed;
''' created only when asked.
''' </summary>
Public NotInheritable Class GlsStorage
    Implements IDisposable

    Public ReadOnly Folder As String
    Private ReadOnly _saved As Object

    Public Sub New(Optional create As Boolean = True)
        Folder = Path.Combine(Path.GetTempPath(), "kommicollo-abschluss-" & Guid.NewGuid().ToString("N"))
        If create Then Directory.CreateDirectory(Folder)
        _saved = Db.Scalar("SELECT SPEICHERORT FROM TBKOMMCOLLI_MANDANT WHERE KURZNAME = @p0", "GLS")
        Db.Scalar("UPDATE TBKOMMCOLLI_MANDANT SET SPEICHERORT = @p0 WHERE KURZNAME = @p1", Folder, "GLS")
    End Sub

    ''' <summary>The export file of today's close: the German short date, "_exp", the suffix.</summary>
    Public Function ExportFile(suffix As String) As String
        Return Folder & "/" & Date.Today.ToString("dd.MM.yyyy") & "_exp" & suffix & ".ar"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Db.Scalar("UPDATE TBKOMMCOLLI_MANDANT SET SPEICHERORT = @p0 WHERE KURZNAME = @p1", _saved, "GLS")
        Finally
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        End Try
    End Sub
End Class

''' <summary>Runs the test thread with the culture de-DE until disposed.</summary>
Public NotInheritable Class GermanCulture
    Implements IDisposable

    Private ReadOnly _saved As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = _saved
    End Sub
End Class
