Imports System.IO
Imports System.Text
Imports System.Threading
Imports KommiCollo

''' <summary>
''' Closing (frmAbschluss): GLS packages into the .ar export file and off the list, HuP
''' consignments into the bordero, deleting and selecting the shown units.
''' </summary>
Public Class AbschlussTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so TestSettings.Use runs before
    ''' every one of them.
    ''' </summary>
    Public Sub New()
        TestSettings.Use()
    End Sub

    ''' <summary>One line of the .ar export: each field padded to its width and followed by ";".</summary>
    Private Shared Function ArLine(ParamArray fields() As String) As String
        ' Field i is padded with spaces to widths(i), then followed by ";". The last width of 0
        ' leaves the final field as it is, so a line ends with, for example, "500008;".
        Dim widths = {25, 30, 30, 30, 30, 10, 30, 30, 3, 6, 3, 0}
        ' The Select overload with an index pairs each field with its width. Example: the weight
        ' "12,5" padded to 6 becomes "12,5  " and then "12,5  ;".
        Return String.Concat(fields.Select(Function(v, i) v.PadRight(widths(i)) & ";"))
    End Function

    ''' <summary>
    ''' Gives the export path stored on the package head. It is DBNull while the package has not
    ''' been closed, and the checks compare it with the file the close wrote.
    ''' </summary>
    Private Shared Function ExportDatei(kopf As Integer) As Object
        Return Db.Scalar("SELECT EXPORTDATEI FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", kopf)
    End Function

    <Fact>
    Public Sub GlsClose_WritesOneLinePerPiece_AndTakesThePackagesOffTheList()
        Dim a = NewPaketId(), b = NewPaketId()
        ' Package A has two pieces weighing 25 kg in all, code EXP and one delivery note, so it
        ' should give two lines of 12,5 kg each.
        Dim kopfA = NewGlsPackage(a, 2, 25.0, "EXP", "100007|500008")
        ' Package B has one piece and two delivery notes of the same order 100003. It should give
        ' one line whose last field joins both receipt numbers.
        Dim kopfB = NewGlsPackage(b, 1, 22.25, "STD", "100003|500003", "100003|500004")
        ' GermanCulture makes the weights print with a decimal comma. GlsStorage points GLS at an
        ' empty temporary folder until disposed. Using disposes in reverse order, so the form
        ' closes before the folder is deleted and the culture restored.
        Using german As New GermanCulture, storage As New GlsStorage, dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopfA, kopfB)
            f.btnAbschluss.PerformClick()

            Dim export = storage.ExportFile("")
            ' The expected file has one line per piece, with the ID "paket.n". The per-piece
            ' weight is the total divided by the pieces (25 / 2 = 12,5; 22,25 / 1 = 22,25).
            ' Joining with vbLf compares only the content, since ReadAllLines drops the line
            ' endings.
            Assert.Equal(String.Join(vbLf,
                ArLine(a & ".1", "Weinhaus Sonnenberg", "Familie Sonnenberg", "", "Rebenweg 9", "79098", "Freiburg", a, "DE", "12,5", "EXP", "500008"),
                ArLine(a & ".2", "Weinhaus Sonnenberg", "Familie Sonnenberg", "", "Rebenweg 9", "79098", "Freiburg", a, "DE", "12,5", "EXP", "500008"),
                ArLine(b & ".1", "Technik Schulz e.K.", "", "", "Am Werkhof 7", "04109", "Leipzig", b, "DE", "22,25", "STD", "500003,500004")),
                String.Join(vbLf, File.ReadAllLines(export, Encoding.Default)))
            ' The message counts packages, 2, not the three lines written.
            Assert.Contains("Es wurden 2 Pakete erfolgreich abgeschlossen", dialogs.AllText)
            ' Each closed head stores the full path of the file it went into.
            Assert.Equal(export, ExportDatei(kopfA))
            Assert.Equal(export, ExportDatei(kopfB))
            ' The list reloads after the close, and the closed packages no longer appear in it.
            Dim listed = Guids(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET)
            Assert.DoesNotContain(kopfA, listed)
            Assert.DoesNotContain(kopfB, listed)
        End Using
    End Sub

    <Fact>
    Public Sub GlsClose_SecondTimeOnTheSameDay_WritesTheNextFile()
        Dim a = NewPaketId(), b = NewPaketId()
        Dim kopfA = NewGlsPackage(a, 1, 3.2, "STD", "100005|500006")
        Dim kopfB = NewGlsPackage(b, 1, 5.0, "STD", "100007|500008")
        Using german As New GermanCulture, storage As New GlsStorage, dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopfA)
            ' The first close writes today's file with no suffix.
            f.btnAbschluss.PerformClick()
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopfB)
            ' A second close on the same day does not overwrite that file. It writes a new one
            ' with the suffix "~1", the name ExportFile("~1") builds.
            f.btnAbschluss.PerformClick()

            ' Single also checks that each file holds only the package of its own close.
            Assert.StartsWith(a & ".1 ", File.ReadAllLines(storage.ExportFile(""), Encoding.Default).Single())
            Assert.StartsWith(b & ".1 ", File.ReadAllLines(storage.ExportFile("~1"), Encoding.Default).Single())
            Assert.Equal(storage.ExportFile("~1"), ExportDatei(kopfB))
        End Using
    End Sub

    <Fact>
    Public Sub GlsClose_PackageOver40KgPerPiece_IsSkippedAndStaysOpen()
        Dim a = NewPaketId()
        ' 90 kg over 2 pieces is 45 kg a piece, which is above the 40 kg limit the message names.
        Dim kopf = NewGlsPackage(a, 2, 90.0, "STD", "100002|500002")
        Using german As New GermanCulture, storage As New GlsStorage, dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopf)
            f.btnAbschluss.PerformClick()

            Assert.Contains("'" & a & "' überschreitet das Maximalgewicht von 40 kg", dialogs.AllText)
            Assert.Contains("Es wurden 0 Pakete erfolgreich abgeschlossen", dialogs.AllText)
            ' ReadAllLines would throw on a missing file, so this shows the close still creates
            ' the file, just without lines.
            Assert.Empty(File.ReadAllLines(storage.ExportFile("")))
            ' The skipped package keeps a null export path and stays in the list.
            Assert.IsType(Of DBNull)(ExportDatei(kopf))
            Assert.Contains(kopf, Guids(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET))
        End Using
    End Sub

    <Fact>
    Public Sub GlsClose_PackageWithoutErpAddress_IsSkippedAndStaysOpen()
        Dim a = NewPaketId()
        ' Order 100004 carries no delivery address in the ERP data, so building its line fails.
        Dim kopf = NewGlsPackage(a, 1, 2.0, "STD", "100004|500005")
        Using german As New GermanCulture, storage As New GlsStorage, dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopf)
            f.btnAbschluss.PerformClick()

            ' The error names the piece "paket.1", then "#" and the head GUID.
            Assert.Contains("Fehler beim Abschluss des Pakets '" & a & ".1#" & kopf & "'", dialogs.AllText)
            Assert.Contains("Es wurden 0 Pakete erfolgreich abgeschlossen", dialogs.AllText)
            Assert.Empty(File.ReadAllLines(storage.ExportFile("")))
            Assert.IsType(Of DBNull)(ExportDatei(kopf))
            Assert.Contains(kopf, Guids(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET))
        End Using
    End Sub

    <Fact>
    Public Sub GlsClose_ShowsTheError_WhenTheStorageFolderIsMissing()
        Dim kopf = NewGlsPackage(NewPaketId(), 1, 5.0, "STD", "100007|500008")
        ' create:=False leaves SPEICHERORT pointing at a folder that does not exist. Dispose
        ' deletes the folder only if it exists, so it copes with this case.
        Using german As New GermanCulture, storage As New GlsStorage(create:=False), dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", kopf)
            f.btnAbschluss.PerformClick()

            ' The close reports an error headed with AbschlussPaket. Nothing is stamped on the
            ' head, and the package stays listed.
            Assert.Contains("Fehler bei AbschlussPaket", dialogs.AllText)
            Assert.IsType(Of DBNull)(ExportDatei(kopf))
            Assert.Contains(kopf, Guids(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET))
        End Using
    End Sub

    <Fact>
    Public Sub GlsDelete_RemovesTheSelectedPackagesWithTheirPositions()
        Dim gone = NewGlsPackage(NewPaketId(), 1, 5.0, "STD", "100007|500008")
        ' Both packages use the same delivery note, so the position count on kept shows that only
        ' the chosen head's positions are removed.
        Dim kept = NewGlsPackage(NewPaketId(), 1, 5.0, "STD", "100007|500008")
        Using dialogs As New DialogWatcher(DialogResult.Yes), f = OpenAbschluss(1)
            Choose(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, "Auswahl", gone)
            f.btndelete.PerformClick()

            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", gone)))
            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID = @p0", gone)))
            Assert.Equal(1, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID = @p0", kept)))
            Dim listed = Guids(f.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET)
            Assert.DoesNotContain(gone, listed)
            Assert.Contains(kept, listed)
        End Using
    End Sub

    <Fact>
    Public Sub HupTagesabschluss_TransfersTheFinishedConsignmentsOnTheBackgroundWorker()
        Dim done = NewConsignment("Abschluss fertig", True)
        Dim open = NewConsignment("Abschluss offen", False)
        ' Saved so the Finally can put back the thread's context. Otherwise later tests on this
        ' thread would keep the Windows Forms context.
        Dim savedContext = SynchronizationContext.Current
        Using dialogs As New DialogWatcher(DialogResult.OK, DialogResult.Yes), f = OpenAbschluss(0)
            Dim completed = False
            ' The completion handler sets this flag, and the loop below waits on it.
            AddHandler f.bw_Tagesabschluss.RunWorkerCompleted, Sub() completed = True
            ' As on the program's UI thread: RunWorkerCompleted comes back through the message loop.
            SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
            Try
                f.btnAbschluss.PerformClick()
                ' The 30-second deadline keeps a worker that never completes from hanging the run.
                ' Assert.True(completed) then fails instead.
                Dim deadline = Date.Now.AddSeconds(30)
                Do Until completed OrElse Date.Now > deadline
                    ' DoEvents lets the posted RunWorkerCompleted run on this thread.
                    Application.DoEvents()
                    Thread.Sleep(20)
                Loop
            Finally
                SynchronizationContext.SetSynchronizationContext(savedContext)
            End Try

            Assert.True(completed)
            Assert.Contains("Abschluss erfolgreich ausgeführt.", dialogs.AllText)
            ' The finished consignment is transferred: its flag is set, it has a bordero number
            ' above 0, and its pickup date is today.
            Dim row = Db.Table("SELECT UEBERTRAGEN, BORDERONR, ABHOLDATUM FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", done).Rows(0)
            Assert.True(CBool(row("UEBERTRAGEN")))
            Assert.True(CInt(row("BORDERONR")) > 0)
            Assert.Equal(Date.Today, CDate(row("ABHOLDATUM")).Date)
            ' The unfinished consignment is left alone, and its bordero number is still null.
            row = Db.Table("SELECT UEBERTRAGEN, BORDERONR FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", open).Rows(0)
            Assert.False(CBool(row("UEBERTRAGEN")))
            Assert.IsType(Of DBNull)(row("BORDERONR"))
            ' The form's dataset is refreshed as well, so the row shown for done reads as
            ' transferred.
            Dim shown = f.MyDataset.VWKOMMCOLLI_UEBERSICHT.Select("GUID = " & done.ToString).Single()
            Assert.True(CBool(shown("UEBERTRAGEN")))
        End Using
    End Sub

    <Fact>
    Public Sub HupDelete_RemovesTheSelectedConsignmentThroughTheProcedure()
        Dim gone = NewConsignment("Löschen ja", True)
        Dim kept = NewConsignment("Löschen nein", True)
        ' Adds children of the consignment in three tables, all keyed by SENDUNGNR: a load unit, a
        ' position on that load unit, and a hint.
        Dim lhm = CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_SDG_LHM (SENDUNGNR, LHM_ID, POSINHALT, ERSTELLTWER) VALUES (@p0, 1, @p1, 'test'); SELECT SCOPE_IDENTITY()", gone, "Kartons"))
        Db.Scalar("INSERT INTO TBKOMMCOLLI_SDGPOSITIONEN (SENDUNGNR, SDG_LHM_ID, PACKSTUECKANZAHL, POSINHALT, GEWICHT, ERSTELLTWER) VALUES (@p0, @p1, 1, @p2, 12.5, 'test')", gone, lhm, "Kartons")
        Db.Scalar("INSERT INTO TBKOMMCOLLI_HINWEIS (SENDUNGNR, TEXTSCHLUSSEL_ID, TEXT, ERSTELLTWER) VALUES (@p0, 1, @p1, 'test')", gone, "anrufen")
        Using dialogs As New DialogWatcher(DialogResult.Yes), f = OpenAbschluss(0)
            Choose(f.MyDataset.VWKOMMCOLLI_UEBERSICHT, "SELECTED", gone)
            f.btndelete.PerformClick()

            ' The delete must leave no rows in any of the child tables, and then none for the
            ' consignment itself.
            For Each child In {"TBKOMMCOLLI_SDGPOSITIONEN", "TBKOMMCOLLI_SDG_LHM", "TBKOMMCOLLI_HINWEIS"}
                Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM " & child & " WHERE SENDUNGNR = @p0", gone)))
            Next
            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", gone)))
            Dim listed = Guids(f.MyDataset.VWKOMMCOLLI_UEBERSICHT)
            Assert.DoesNotContain(gone, listed)
            Assert.Contains(kept, listed)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllAndNone_TickAndClearTheShownClientsGrid()
        ' One row per client, so that both grids have something to tick.
        NewGlsPackage(NewPaketId(), 1, 5.0, "STD", "100007|500008")
        NewConsignment("Auswahl", True)
        Using dialogs As New DialogWatcher(DialogResult.OK), f = OpenAbschluss(1)
            For Each client In {New With {.Index = 1, .Grid = f.VWAbschlussDataGridView, .Column = "Auswahl"},
                                New With {.Index = 0, .Grid = f.VWKOMMCOLLI_UEBERSICHTDataGridView, .Column = "SELECTED"}}
                ' Switching the client shows that client's grid, and the check buttons act on the
                ' grid that is shown.
                f.cmbMandant.SelectedIndex = client.Index
                ' A lambda, so the cells are read again after each click.
                Dim cells = Function() client.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CBool(r.Cells(client.Column).Value)).ToList()
                f.tsbtcheck_all.PerformClick()
                ' NotEmpty comes first because Assert.All also passes on an empty list.
                Assert.NotEmpty(cells())
                Assert.All(cells(), Sub(v) Assert.True(v))
                f.tsbtde_check_all.PerformClick()
                Assert.All(cells(), Sub(v) Assert.False(v))
            Next
        End Using
    End Sub
End Class
