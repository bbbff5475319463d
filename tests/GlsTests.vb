Imports KommiCollo

''' <summary>The GLS parcel job on frmMain: a package, its scanned delivery notes, closing it.</summary>
Public Class GlsTests
    Public Sub New()
        TestSettings.Use()
    End Sub

    ''' <summary>"Paket/Sendung hinzufügen", GLS, the number of pieces, "Neuer Colli".</summary>
    Private Shared Function NewPackage(pieces As String) As frmMain
        Dim f As New frmMain
        f.Show()
        Run(f, "btnAddPaket_Click")
        ' Index 1 is GLS and index 0 is HuP, as the frmMain start-up test asserts; the piece count
        ' typed next is what closing stores as ANZ_PACKSTUECK.
        f.cmbAuswMandant.SelectedIndex = 1
        f.txtPackstueck.Text = pieces
        Run(f, "btnAddNewColli_Click")
        Return f
    End Function

    ''' <summary>
    ''' Counts the delivery notes stored for the package the form is working on. CURRENT_SENDUNG is
    ''' the program's shared current-package id, so call this only after NewPackage.
    ''' </summary>
    Private Shared Function Positions() As Integer
        Return CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID = @p0", CURRENT_SENDUNG))
    End Function

    <Fact>
    Public Sub Package_WithTwoScansOneDeleted_IsClosed()
        ' The watcher answers every dialog with Yes, so any question that deleting a scan or
        ' closing the package asks goes ahead.
        Using f = NewPackage("2"), dialogs As New DialogWatcher(DialogResult.Yes)
            Assert.True(f.pnlAddBarcodes.Visible)
            Assert.Equal("GLS" & CURRENT_SENDUNG.ToString, f.PAKET_IDTextBox.Text)
            Assert.Equal("Standard", f.cmbTerminart.Text)
            ' Choosing GLS sets the current printer to the client's printer name, where the HuP
            ' tests expect an address instead.
            Assert.Equal("Musterfrau-Drucker", CURR_IP_PRINTER)
            Scan(f, f.txtScan, "txtScan_KeyUp", "100001|50001")
            Scan(f, f.txtScan, "txtScan_KeyUp", "100002_50002")
            Scan(f, f.txtScan, "txtScan_KeyUp", "100003|50003")
            Assert.Equal(3, f.ListViewBarcodes.Items.Count)
            ' Selecting the middle row deletes 100002. The list keeps the first and third scans in
            ' their order, and the table drops from 3 to 2 positions.
            f.ListViewBarcodes.Items(1).Selected = True
            Run(f, "btndeleteBarcode_Click")
            Assert.Equal({"100001", "100003"}, f.ListViewBarcodes.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal(2, Positions())

            ' 30 kg is under the 40 kg limit that the Abschluss test refuses, and the package
            ' already has scans, so closing goes through.
            f.GESAMTGEWICHTTextBox.Text = "30"
            Run(f, "btnAbschluss_Click")
            Dim kopf = Db.Table("SELECT FERTIG, TERMIN_KZ, GESAMTGEWICHT, ANZ_PACKSTUECK FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", CURRENT_SENDUNG).Rows(0)
            Assert.True(CBool(kopf("FERTIG")))
            Assert.Equal("STD", kopf("TERMIN_KZ"))
            Assert.Equal(30.0, kopf("GESAMTGEWICHT"))
            Assert.Equal(2S, kopf("ANZ_PACKSTUECK"))
            Assert.False(f.pnlAddBarcodes.Visible)
            Assert.Equal("GLS", Db.Scalar("SELECT Mandant FROM VWKOMMCOLLI_ABSCHLUSS_PAKET WHERE GUID = @p0", CURRENT_SENDUNG))
        End Using
    End Sub

    <Fact>
    Public Sub Scan_RefusesTextsThatAreNoDeliveryNoteBarcode()
        Using f = NewPackage("1")
            ' One text for each rule: no separator, a letter in the first part, a letter in the
            ' second part, and three parts instead of two.
            For Each wrong In {"1000013", "10000a|1", "100001|1b", "1|2|3"}
                Scan(f, f.txtScan, "txtScan_KeyUp", wrong)
                Assert.True(f.pnlError.Visible, wrong)
                Assert.Contains("Ungültiger Barcode", f.txtError.Text)
            Next
            ' None of the refused texts left a stored position or a list row behind.
            Assert.Equal(0, Positions())
            Assert.Equal(0, f.ListViewBarcodes.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Abschluss_RefusesMissingTypeWeightOverweightAndNoScan()
        Using f = NewPackage("2"), dialogs As New DialogWatcher(DialogResult.OK)
            f.GESAMTGEWICHTTextBox.Text = "30"
            ' A missing appointment type is reported in the error panel, not in a dialog, so it is
            ' not among the three dialog texts counted below.
            f.cmbTerminart.SelectedIndex = -1
            Run(f, "btnAbschluss_Click")
            Assert.Contains("Terminart", f.txtError.Text)

            f.cmbTerminart.SelectedIndex = 0
            Assert.False(f.pnlError.Visible)
            ' Weight 0 is refused as missing and 90 as too heavy. 80 over the two pieces passes
            ' the weight check, so its refusal is the missing delivery note.
            f.GESAMTGEWICHTTextBox.Text = "0"
            Run(f, "btnAbschluss_Click")
            f.GESAMTGEWICHTTextBox.Text = "90"
            Run(f, "btnAbschluss_Click")
            f.GESAMTGEWICHTTextBox.Text = "80"
            Run(f, "btnAbschluss_Click")
            Dim texts = dialogs.Texts.ToArray()
            Assert.Equal(3, texts.Length)
            Assert.Contains("Gewicht ein", texts(0))
            Assert.Contains("Maximalgewicht von 40 kg", texts(1))
            Assert.Contains("mindestens einen Lieferschein", texts(2))
            Assert.False(CBool(Db.Scalar("SELECT FERTIG FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", CURRENT_SENDUNG)))
        End Using
    End Sub

    <Fact>
    Public Sub Beenden_ClosesTheProgram_WithAnOpenPackageWithoutWeight()
        Using f = NewPackage("1")
            ' The menu closes the form even though the package is still open and has no weight.
            f.BeendenToolStripMenuItem.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_RemovesThePackageAndItsScans()
        Using f = NewPackage("1")
            Scan(f, f.txtScan, "txtScan_KeyUp", "100001|7")
            ' Captured before the cancel, so the queries check this package whatever
            ' CURRENT_SENDUNG holds afterwards.
            Dim guid = CURRENT_SENDUNG
            Run(f, "tsbtnabbruch_Click")
            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", guid)))
            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID = @p0", guid)))
            Assert.False(f.pnlAddBarcodes.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DeletePaket_ByItsId_RemovesPackageAndScans()
        Dim guid As Integer
        Dim paketId As String
        Using f = NewPackage("1")
            Scan(f, f.txtScan, "txtScan_KeyUp", "100001|8")
            guid = CURRENT_SENDUNG
            paketId = f.PAKET_IDTextBox.Text
        End Using
        ' A fresh form with no package of its own; the watcher answers its dialogs with Yes.
        Using f As New frmMain, dialogs As New DialogWatcher(DialogResult.Yes)
            f.Show()
            ' Lower-casing the id, e.g. gls42 for GLS42, shows that the lookup ignores the case of
            ' the letters.
            f.txtPaketID.Text = paketId.ToLower
            Run(f, "btndeletePaket_Click")
            Assert.Contains("erfolgreich gelöscht", dialogs.AllText)
        End Using
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_KOPF WHERE GUID = @p0", guid)))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_PAKET_POS WHERE KOPF_ID = @p0", guid)))
    End Sub
End Class
