Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports KommiCollo

''' <summary>
''' Printing: NVE labels to the label printer port (the stand-ins' listener on
''' 127.0.0.1:9100 writes each label to run/test/labels/*.zpl), raw labels and reports to the CUPS
''' file queues (run/test/printers/&lt;queue&gt;.prn), the NVE check digit and frmPrintOptions.
''' </summary>
Public Class PrintingTests

    ''' <summary>
    ''' With throwOnInvalidBytes set to True, decoding raises an exception on any byte sequence that
    ''' is not valid UTF-8. The check on the queue file therefore fails if umlauts arrive in a
    ''' single-byte code page instead of UTF-8.
    ''' </summary>
    Private Shared ReadOnly Utf8Strict As New UTF8Encoding(False, True)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. TestSettings.Use
    ''' copies the App.config values into My.Settings, which points the program at the test
    ''' database. Without it, the program would use the built-in defaults.
    ''' </summary>
    Public Sub New()
        TestSettings.Use()
        ' The tests below print a HuP consignment unless they start a GLS package themselves.
        CURRENT_IST_PAKET = False
    End Sub

    ''' <summary>run/test under the repository root (the folder above the tests holding README.md).</summary>
    Private Shared Function RunDir() As String
        ' CodeBase is a file URI. Uri.LocalPath turns it into a path, and its directory is the
        ' folder holding the test assembly. The search for README.md starts there.
        Dim dir = New DirectoryInfo(Path.GetDirectoryName(New Uri(GetType(PrintingTests).Assembly.CodeBase).LocalPath))
        ' The loop walks up one parent at a time. It stops at the first folder that holds
        ' README.md, or when Parent returns Nothing above the filesystem root.
        Do Until dir Is Nothing OrElse File.Exists(Path.Combine(dir.FullName, "README.md"))
            dir = dir.Parent
        Loop
        ' This reports a missing repository root as a test failure with a clear message, instead
        ' of a NullReferenceException on the next line.
        Assert.True(dir IsNot Nothing, "repository root (README.md) not found")
        Return Path.Combine(dir.FullName, "run", "test")
    End Function

    Private Shared Function LabelFiles() As String()
        ' Only *.zpl files are listed. The result is a snapshot of full paths that callers pass
        ' back as `before`.
        Return Directory.GetFiles(Path.Combine(RunDir(), "labels"), "*.zpl")
    End Function

    ''' <summary>Waits up to 15 s until the labels written after `before` number `count` and each is complete (^XZ).</summary>
    Private Shared Function WaitForNewLabels(before As String(), count As Integer) As List(Of String)
        Dim texts As New List(Of String)
        ' The deadline is 15 s from now. Unlike WaitForQueueFile, this returns whatever it has at
        ' the deadline instead of throwing, so the caller's count assert shows the mismatch.
        Dim deadline = DateTime.Now.AddSeconds(15)
        Do
            ' Except compares paths, so only files created after the snapshot count. Every file is
            ' read again on each pass because a label may still be growing.
            texts = LabelFiles().Except(before).Select(Function(f) File.ReadAllText(f, Encoding.UTF8)).ToList()
            ' TrimEnd lets a trailing newline after ^XZ pass. A file without ^XZ at its end is
            ' still being written.
            If texts.Count >= count AndAlso texts.All(Function(t) t.TrimEnd().EndsWith("^XZ")) Then Return texts
            Thread.Sleep(100)
        Loop While DateTime.Now < deadline
        Return texts
    End Function

    ''' <summary>Waits up to 20 s for the queue's file to hold a complete job; returns its bytes.</summary>
    Private Shared Function WaitForQueueFile(queue As String, isComplete As Func(Of Byte(), Boolean)) As Byte()
        ' This local named file hides System.IO.File, which is why the lines below must write
        ' IO.File.
        Dim file = Path.Combine(RunDir(), "printers", queue & ".prn")
        Dim deadline = DateTime.Now.AddSeconds(20)
        Do
            If IO.File.Exists(file) Then
                Dim bytes = IO.File.ReadAllBytes(file)
                ' An empty file counts as a job not yet written, so isComplete is never called on
                ' zero bytes.
                If bytes.Length > 0 AndAlso isComplete(bytes) Then Return bytes
            End If
            Thread.Sleep(200)
        Loop While DateTime.Now < deadline
        Throw New Xunit.Sdk.XunitException("no complete job arrived in " & file)
    End Function

    Private Shared Sub DeleteQueueFile(queue As String)
        ' Callers delete the old job first so the wait cannot accept a file left by an earlier
        ' test or run.
        File.Delete(Path.Combine(RunDir(), "printers", queue & ".prn"))
    End Sub

    ''' <summary>The text a page of cairo's PostScript shows: the strings of its text operators.</summary>
    Private Shared Function PageText(ps As String) As String
        ' Text before the first page marker (the prolog) is skipped. If "%%Page: 1" is missing,
        ' IndexOf gives -1 and Substring throws.
        Dim page = ps.Substring(ps.IndexOf("%%Page: 1"))
        ' The regex captures each parenthesised PostScript string, keeping backslash escapes such
        ' as \) as they are, and concatenates them. For example, "(Kar) show (tons) show" gives
        ' "Kartons".
        Return String.Concat(Regex.Matches(page, "\(((?:\\.|[^\\)])*)\)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
    End Function

    Private Shared Function IsPostScript(bytes As Byte()) As Boolean
        Dim text = Encoding.ASCII.GetString(bytes)
        ' A job counts as complete only when it has both the %!PS header and the %%EOF trailer.
        Return text.StartsWith("%!PS") AndAlso text.Contains("%%EOF")
    End Function

    ''' <summary>A consignment with two load carriers, one position on each; returns its GUID.</summary>
    Private Shared Function NewConsignment(name1 As String) As Integer
        ' SCOPE_IDENTITY returns a decimal, which CInt converts. The caller's name1 is stored as
        ' NAME1 so that a test can pick its own labels out of all the label files.
        Dim sendung = CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_SENDUNGEN (MANDANT_ID, NAME1, STRASSE, PLZ, ORT, ERSTELLTWER) VALUES (1, @p0, 'Hauptstraße 5', '50667', 'Köln', 'test'); SELECT SCOPE_IDENTITY()", name1))
        For Each inhalt In {"Kartons", "Gitterbox Ersatzteile"}
            ' The NVE column is left NULL here. A NULL that remains later shows the program
            ' assigned no NVE.
            Dim lhm = CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_SDG_LHM (SENDUNGNR, LHM_ID, POSINHALT, ERSTELLTWER) VALUES (@p0, 1, @p1, 'test'); SELECT SCOPE_IDENTITY()", sendung, inhalt))
            ' Scalar serves as a plain execute here; its result is ignored.
            Db.Scalar("INSERT INTO TBKOMMCOLLI_SDGPOSITIONEN (SENDUNGNR, SDG_LHM_ID, PACKSTUECKANZAHL, POSINHALT, GEWICHT, ERSTELLTWER) VALUES (@p0, @p1, 1, @p2, 12.5, 'test')", sendung, lhm, inhalt)
        Next
        Return sendung
    End Function

    Private Shared Function CarrierNves(sendung As Integer) As List(Of String)
        ' Ordering by GUID keeps the carriers in insertion order. DBNull becomes Nothing so that
        ' carriers without an NVE can be checked with Assert.Null.
        Return Db.Table("SELECT NVE FROM TBKOMMCOLLI_SDG_LHM WHERE SENDUNGNR = @p0 ORDER BY GUID", sendung).
            Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(0)), Nothing, CStr(r(0)))).ToList()
    End Function

    ''' <summary>Presses NVE-Etiketten drucken in the print options; returns the messages shown.</summary>
    Private Shared Function PressNveEtiketten() As String
        ' Using disposes in reverse order, so the form goes first and the watcher keeps answering
        ' boxes until after that.
        Using dialogs As New DialogWatcher(DialogResult.OK), form As New frmPrintOptions()
            form.Show()
            form.btnEtiketten.PerformClick()
            form.Close()
            ' Message boxes opened by the click are modal and answered by the watcher thread
            ' before PerformClick returns, so their texts are already collected here.
            Return dialogs.AllText
        End Using
    End Function

    Private Shared Function IsValidNve(nve As String) As Boolean
        ' AscW(c) - AscW("0"c) turns a digit character into its value; for example, '3' gives 3.
        Return nve IsNot Nothing AndAlso nve.Length = 18 AndAlso nve.All(Function(c) Char.IsDigit(c)) AndAlso
               frmPrintOptions.NVE_Pruefziffer(nve.Substring(0, 17)) = AscW(nve(17)) - AscW("0"c)
    End Function

    <Fact>
    Public Sub NvePruefziffer_IsTheGs1CheckDigit()
        Assert.Equal(3, frmPrintOptions.NVE_Pruefziffer("42600094760096376"))
        ' A 16-digit input must be rejected with an ArgumentException.
        Assert.Throws(Of ArgumentException)(Sub() frmPrintOptions.NVE_Pruefziffer("4260009476009637"))
    End Sub

    <Fact>
    Public Sub LabelTestButton_SendsTheZplLabelToTheLabelPrinterPort()
        Dim before = LabelFiles()
        Using dialogs As New DialogWatcher(DialogResult.OK), form As New frmLabel()
            form.Show()
            form.tsbtnPrintViaIP.PerformClick()
            form.Close()
            Dim labels = WaitForNewLabels(before, 1)
            ' Exactly one new label is expected, which confirms that a single click prints a
            ' single label.
            Assert.Equal(1, labels.Count)
            Dim zpl = labels(0)
            Assert.StartsWith("^XA", zpl)
            Assert.Contains("^BCR,160,N,N,N,A^FD00426000947600963763^FS", zpl)
            Assert.Contains("^AU^FO230,610^FDMax Mustermann^FS", zpl)
            Assert.Contains("^AU^FO150,610^FDMusterstraße 2^FS", zpl)
            Assert.Contains("^FDDE-12346 Beispielstadt^FS", zpl)
            Assert.Contains("^AT^FO360,610^FDAnzahl Packstücke:^FS", zpl)
            Assert.Equal("", dialogs.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub PrintNveZpl_ReachesTheQueueUnchanged()
        DeleteQueueFile("Musterfrau-Drucker")
        Using dialogs As New DialogWatcher(DialogResult.OK)
            ' The argument order is sender name, street, postcode, town, then receiver name,
            ' street, postcode, town, then the 18-digit NVE.
            Assert.True(CBool(frmLabel.Print_NVEZPL("Muster Versand", "Beispielweg 1", "12345", "Musterstadt", "Jörg Größer", "Äußere Straße 7", "80331", "München", "342600094760000017")))
            ' The completion check decodes leniently. The strict decoding on the next line then
            ' proves the bytes are valid UTF-8.
            Dim bytes = WaitForQueueFile("Musterfrau-Drucker", Function(b) Encoding.UTF8.GetString(b).TrimEnd().EndsWith("^XZ"))
            Dim zpl = Utf8Strict.GetString(bytes)
            ' ^CI28 is the ZPL command that selects UTF-8. Lines are separated by
            ' Environment.NewLine.
            Assert.StartsWith("^XA" & Environment.NewLine & "^CI28" & Environment.NewLine, zpl)
            Assert.EndsWith("^XZ" & Environment.NewLine, zpl)
            Assert.Contains("^FD00342600094760000017^FS", zpl)
            Assert.Contains("^AT^FO290,610^FDEmpfänger:^FS", zpl)
            Assert.Contains("^AU^FO230,610^FDJörg Größer^FS", zpl)
            Assert.Contains("^AU^FO80,610^FDDE-80331 München^FS", zpl)
            Assert.Contains("^FO510,780^FDMuster Versand^FS", zpl)
            Assert.Contains("^FO460,780^FDBeispielweg 1^FS", zpl)
            ' The sender line is written "DE - " with spaces, while the receiver line at 146 uses
            ' "DE-".
            Assert.Contains("^FO420,780^FDDE - 12345 Musterstadt^FS", zpl)
            Assert.Contains("^AT^FO360,610^FDAnzahl Packstücke:^FS", zpl)
            Assert.Equal("", dialogs.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub RawPrinter_Throws_WhenThePrinterDoesNotExist()
        ' ThrowsAny accepts any exception type; only the message has to name the missing printer.
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() RawPrinter.SendToPrinter("NVE-Etikett", "^XA^XZ", "Gibt-es-nicht"))
        Assert.Contains("Gibt-es-nicht", ex.Message)
    End Sub

    <Fact>
    Public Sub Testreport_ReachesTheSchaumDruckerQueue()
        ' frmLabel prints the copy next to the executable (here: next to the tests) and shows the
        ' embedded one.
        Assert.Contains("KommiCollo.Testreport.rdlc", GetType(frmLabel).Assembly.GetManifestResourceNames())
        DeleteQueueFile("Schaum-Drucker")
        Dim report As New Microsoft.Reporting.WinForms.LocalReport()
        ' The report is loaded from the .rdlc file copied next to the test assembly.
        report.ReportPath = Path.Combine(Path.GetDirectoryName(New Uri(GetType(PrintingTests).Assembly.CodeBase).LocalPath), "Testreport.rdlc")
        ClassPrintReport.Run(report)
        ' Only the arrival of a complete PostScript job is checked, not its content.
        WaitForQueueFile("Schaum-Drucker", AddressOf IsPostScript)
    End Sub

    <Fact>
    Public Sub PrintOptionsLabels_PrintsOneLabelPerCarrierWithItsStoredNve()
        ' Ticks makes the name unique, so the filter at 187 ignores labels from other tests and
        ' earlier runs.
        Dim name1 = "Müller Etiketten " & DateTime.Now.Ticks
        Dim sendung = NewConsignment(name1)
        ' frmPrintOptions reads these globals to find the consignment and the label printer.
        CURRENT_SENDUNG = sendung
        CURR_IP_PRINTER = "127.0.0.1"
        Dim before = LabelFiles()
        Assert.Equal("", PressNveEtiketten())

        Dim nves = CarrierNves(sendung)
        Assert.Equal(2, nves.Count)
        Assert.All(nves, Sub(n) Assert.True(IsValidNve(n), "not a valid NVE: " & n))
        Assert.NotEqual(nves(0), nves(1))

        ' WaitForNewLabels may also return unrelated new labels, so only those carrying this
        ' consignment's name are kept.
        Dim labels = WaitForNewLabels(before, 2).Where(Function(t) t.Contains(name1)).ToList()
        Assert.Equal(2, labels.Count)
        For Each nve In nves
            ' Assert.Single requires each stored NVE, with the "00" prefix, to appear on exactly
            ' one of the two labels.
            Dim label = Assert.Single(labels, Function(t) t.Contains("^FD00" & nve & "^FS"))
            Assert.Contains("^FDHauptstraße 5^FS", label)
            Assert.Contains("^FDDE-50667 Köln^FS", label)
        Next

        ' The delivery list's view shows the stored NVEs.
        Dim shown = Db.Table("SELECT NVE FROM VWHUP_REPORT1 WHERE GUID = @p0 ORDER BY SDG_LHM_ID", sendung).
            Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        Assert.Equal(nves, shown)
    End Sub

    <Fact>
    Public Sub PrintOptionsLabels_ShowsAMessage_WhenNoLabelPrinterIsChosen()
        CURRENT_SENDUNG = NewConsignment("Ohne Drucker " & DateTime.Now.Ticks)
        CURR_IP_PRINTER = Nothing
        Assert.Contains("Kein Etikettendrucker", PressNveEtiketten())
        Assert.All(CarrierNves(CURRENT_SENDUNG), Sub(n) Assert.Null(n))
    End Sub

    <Fact>
    Public Sub PrintOptionsLabels_ShowsTheError_WhenTheLabelPrinterCannotBeReached()
        CURRENT_SENDUNG = NewConsignment("Ohne Etikettendrucker " & DateTime.Now.Ticks)
        ' Nothing listens on this loopback address's printing port.
        CURR_IP_PRINTER = "127.0.0.2"
        ' The test expects the program's error text naming PrintViaIP, not an unhandled exception.
        Assert.Contains("Fehler in PrintViaIP", PressNveEtiketten())
    End Sub

    <Fact>
    Public Sub PrintOptionsLabels_ShowsTheError_WhenTheDatabaseCannotBeReached()
        ' My.Settings is shared by all tests, so the connection string is restored in Finally even
        ' when the assert fails.
        Dim saved = Global.KommiCollo.My.MySettings.Default.ConfigConnectionString
        ' Port 1 with a 2-second connect timeout makes the connection fail quickly.
        Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = "Data Source=127.0.0.1,1;Initial Catalog=SCHAUM_IID;User ID=sa;Password=x;Connect Timeout=2"
        CURR_IP_PRINTER = "127.0.0.1"
        Try
            Assert.Contains("Fehler beim Drucken der NVE-Etiketten", PressNveEtiketten())
        Finally
            Global.KommiCollo.My.MySettings.Default.ConfigConnectionString = saved
        End Try
    End Sub

    <Fact>
    Public Sub PrintOptionsDeliveryList_PrintsTheReportToTheDefaultPrinter()
        Dim sendung = NewConsignment("Müller Lieferliste " & DateTime.Now.Ticks)
        CURRENT_SENDUNG = sendung
        ' The old job is deleted so the wait below only accepts this test's report.
        DeleteQueueFile("Lieferliste")
        Using dialogs As New DialogWatcher(DialogResult.OK), form As New frmPrintOptions()
            form.Show()
            form.btnLieferliste.PerformClick()
            form.Close()
            Assert.Equal("", dialogs.AllText)
        End Using
        ' One row per carrier of this consignment only (the report filters by SendungNr).
        Dim shown = PageText(Encoding.ASCII.GetString(WaitForQueueFile("Lieferliste", AddressOf IsPostScript)))
        ' Other consignments use the same contents, so exactly one match each shows the report
        ' held only this consignment's rows.
        Assert.Equal(1, Regex.Matches(shown, "Kartons").Count)
        Assert.Equal(1, Regex.Matches(shown, "Gitterbox Ersatzteile").Count)
        ' Printing the delivery list must also assign a valid NVE to each carrier.
        Assert.All(CarrierNves(sendung), Sub(n) Assert.True(IsValidNve(n), "not a valid NVE: " & n))
    End Sub

    <Fact>
    Public Sub Druckmenue_WithAGlsPackage_OffersTheLabelTestOnly()
        Using f As New frmMain, dialogs As New DialogWatcher(DialogResult.OK)
            ' The watcher closes frmPrintOptions once it opens modally, so btnDruckmenü_Click
            ' returns.
            dialogs.CloseForms.Add("frmPrintOptions")
            f.Show()
            ' Run calls the private handler with (Nothing, EventArgs.Empty).
            Run(f, "btnAddPaket_Click")
            f.cmbAuswMandant.SelectedIndex = 1
            f.txtPackstueck.Text = "1"
            Run(f, "btnAddNewColli_Click")
            Run(f, "btnDruckmenü_Click")
            ' ClosedForms keeps the closed form, so its button states can still be read.
            Dim options = DirectCast(Assert.Single(dialogs.ClosedForms), frmPrintOptions)
            Assert.False(options.btnEtiketten.Enabled)
            Assert.False(options.btnLieferliste.Enabled)
            Assert.True(options.btnEtikettTest.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PrintOptionsLabelTest_OpensTheLabelForm()
        Using dialogs As New DialogWatcher(DialogResult.OK), form As New frmPrintOptions()
            dialogs.CloseForms.Add("frmLabel")
            form.Show()
            form.btnEtikettTest.PerformClick()
            form.Close()
            ' This checks that exactly one form, frmLabel, was opened and closed.
            Assert.Equal({"frmLabel"}, dialogs.Closed.ToArray())
            Assert.Equal("", dialogs.AllText)
        End Using
    End Sub
End Class
