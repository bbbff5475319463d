Imports System.Globalization
Imports System.Threading
Imports KommiCollo

''' <summary>The HuP consignment job on frmMain: load carriers, scanned delivery notes, notes, finishing.</summary>
Public Class HupTests
    ''' <summary>
    ''' The German culture makes the comma the decimal separator, so the grid takes 17,25 as 17.25
    ''' in the weight test.
    ''' </summary>
    Public Sub New()
        TestSettings.Use()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    ''' <summary>"Paket/Sendung hinzufügen", HuP, "Neue Sendung".</summary>
    Private Shared Function NewConsignment() As frmMain
        Dim f As New frmMain
        f.Show()
        Run(f, "btnAddPaket_Click")
        ' Index 0 is HuP, which opens the consignment panel rather than the GLS barcode panel.
        f.cmbAuswMandant.SelectedIndex = 0
        Run(f, "btnAddNewColli_Click")
        Return f
    End Function

    ''' <summary>
    ''' Counts the rows of the given table whose given column equals the current consignment. The
    ''' table and column names go straight into the SQL; only the value is a parameter.
    ''' </summary>
    Private Shared Function Count(table As String, column As String) As Integer
        Return CInt(Db.Scalar("SELECT COUNT(*) FROM " & table & " WHERE " & column & " = @p0", CURRENT_SENDUNG))
    End Function

    <Fact>
    Public Sub Consignment_WithTwoCarriersAndThreeDeliveryNotes()
        Using f = NewConsignment(), dialogs As New DialogWatcher(DialogResult.Yes)
            Assert.True(f.pnlHuP.Visible)
            ' With HuP the current printer is an address rather than a printer name as with GLS.
            Assert.Equal("127.0.0.1", CURR_IP_PRINTER)
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            Assert.True(f.btnPrintOptions.Visible)
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100002_500002")
            ' The current carrier's id is read from the form's aktLHM_SDG_ID field. Both of the
            ' first two scans went onto this carrier.
            Dim firstCarrier = CInt(Field(f, "aktLHM_SDG_ID"))
            f.cmbLHM.SelectedIndex = 2
            ' A new pallet of the carrier type at index 2 closes the current carrier, starts a
            ' second one and empties the positions grid, so the next scan lands on the new
            ' carrier.
            Run(f, "btnnewPallet_Click")
            Dim secondCarrier = CInt(Field(f, "aktLHM_SDG_ID"))
            Assert.NotEqual(firstCarrier, secondCarrier)
            Assert.Equal(0, f.GridControlPos.Rows.Count)
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100006|500007")
            Assert.Equal(1, f.GridControlPos.Rows.Count)

            ' Ordered by GUID, the first carrier comes first. It is done, and the second carrier
            ' holds the type chosen in cmbLHM.
            Dim carriers = Db.Table("SELECT GUID, FERTIG, LHM_ID FROM TBKOMMCOLLI_SDG_LHM WHERE SENDUNGNR = @p0 ORDER BY GUID", CURRENT_SENDUNG)
            Assert.Equal(2, carriers.Rows.Count)
            Assert.True(CBool(carriers.Rows(0)("FERTIG")))
            Assert.Equal(f.cmbLHM.SelectedValue, carriers.Rows(1)("LHM_ID"))
            Dim positions = Db.Table("SELECT SDG_LHM_ID, GEWICHT, REFERENZ FROM TBKOMMCOLLI_SDGPOSITIONEN WHERE SENDUNGNR = @p0 ORDER BY GUID", CURRENT_SENDUNG)
            ' Positions follow the scans: the first two are on the first carrier, the third on the
            ' second.
            Assert.Equal({firstCarrier, firstCarrier, secondCarrier}, positions.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("SDG_LHM_ID"))).ToArray())
            Assert.Equal(12.5, positions.Rows(0)("GEWICHT"))
            ' REFERENZ holds the part after the separator, 500007 for the scan 100006|500007.
            Assert.Equal("500007", positions.Rows(2)("REFERENZ"))
            ' The consignment took its delivery address from the scanned order.
            Dim address = Db.Table("SELECT NAME1, STRASSE, PLZ, ORT FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", CURRENT_SENDUNG).Rows(0)
            Assert.Equal({"Muster GmbH", "Industriestraße 12", "01067", "Dresden"}, address.ItemArray.Select(Function(v) v.ToString).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Scan_RefusesBadBarcodesAndUnknownOrders()
        Using f = NewConsignment()
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001-500001")
            Assert.Contains("Ungültiger Barcode", f.txtError.Text)
            ' A well-formed barcode for an order that does not exist is refused, and the error
            ' names the order number.
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "999999|1")
            Assert.Contains("999999", f.txtError.Text)
            Assert.Equal(0, Count("TBKOMMCOLLI_SDGPOSITIONEN", "SENDUNGNR"))
            ' Without a stored position the print options button stays hidden.
            Assert.False(f.btnPrintOptions.Visible)
        End Using
    End Sub

    ''' <summary>Types the text into a cell of the positions grid as a user would and commits it.</summary>
    Private Shared Sub EditCell(f As frmMain, field As String, text As String)
        ' Finds the column by its bound field, so the grid's column order does not matter. First
        ' throws when no column is bound to the field. Only the first row is edited.
        Dim grid = f.GridControlPos
        Dim column = grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = field)
        grid.CurrentCell = grid.Rows(0).Cells(column.Index)
        ' BeginEdit creates the editing control. Setting its text and ending the edit then goes
        ' through the grid's own commit, as typing would.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    <Fact>
    Public Sub GridEdits_OfWeightAndContent_ReachTheDatabase()
        Using f = NewConsignment()
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            EditCell(f, "GEWICHT", "17,25")
            EditCell(f, "POSINHALT", "Schaumstoff, 3 Kartons")
            Dim position = Db.Table("SELECT GEWICHT, POSINHALT, SDG_LHM_ID FROM TBKOMMCOLLI_SDGPOSITIONEN WHERE SENDUNGNR = @p0", CURRENT_SENDUNG).Rows(0)
            Assert.Equal(17.25, CDbl(position("GEWICHT")))
            Assert.Equal("Schaumstoff, 3 Kartons", position("POSINHALT"))
            ' The content is also copied onto the carrier that the position belongs to.
            Assert.Equal("Schaumstoff, 3 Kartons", Db.Scalar("SELECT POSINHALT FROM TBKOMMCOLLI_SDG_LHM WHERE GUID = @p0", position("SDG_LHM_ID")))
        End Using
    End Sub

    <Fact>
    Public Sub Notes_AreAddedAndTheLatestDeleted()
        Using f = NewConsignment()
            ' Two notes with different text keys. The second gets an empty text because adding the
            ' first cleared the box.
            f.cmbTextschlüssel.SelectedIndex = 0
            f.txtHinweistext.Text = "vorher anrufen"
            Run(f, "btnAddTextschlüssel_Click")
            f.cmbTextschlüssel.SelectedIndex = 1
            Run(f, "btnAddTextschlüssel_Click")
            Assert.Equal(2, f.ListBoxFortras.Items.Count)
            Assert.Equal("", f.txtHinweistext.Text)
            Assert.Equal("vorher anrufen", Db.Scalar("SELECT TEXT FROM TBKOMMCOLLI_HINWEIS WHERE SENDUNGNR = @p0 ORDER BY GUID", CURRENT_SENDUNG))
            ' The delete takes the latest note off both the list and the table, leaving one in
            ' each.
            Run(f, "btnDeleteTextschlüssel_Click")
            Assert.Equal(1, f.ListBoxFortras.Items.Count)
            Assert.Equal(1, Count("TBKOMMCOLLI_HINWEIS", "SENDUNGNR"))
        End Using
    End Sub

    <Fact>
    Public Sub Freitext_IsStoredOnTheConsignment()
        Using f = NewConsignment()
            f.txtFreitext.Text = "Rampe 3, Anlieferung ab 8 Uhr"
            Run(f, "btnFreitext_Click")
            Assert.Equal("Rampe 3, Anlieferung ab 8 Uhr", Db.Scalar("SELECT BEMERKUNG FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", CURRENT_SENDUNG))
        End Using
    End Sub

    <Fact>
    Public Sub AddressChange_ShowsTheAddressAndStoresTheEdit_WhichLaterScansKeep()
        Using f = NewConsignment()
            ' An order without delivery address leaves the address to the next scan.
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100004|500005")
            ' This order carries an address, which the consignment takes and frmAdressChange then
            ' shows.
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100002|500002")
            ' The address form reads the current consignment, and saving writes the edited fields
            ' back to it.
            Using a As New frmAdressChange
                a.Show()
                Assert.Equal("Beispiel AG", a.txtName1.Text)
                Assert.Equal("80331", a.txtPLZ.Text)
                a.txtName1.Text = "Beispiel AG Werk 2"
                a.txtOrt.Text = "Garching"
                Run(a, "btnsave_Click")
            End Using
            ' Scanning the same order again keeps the edited name and town, next to the order's
            ' second name line.
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100002|500002")
            Dim address = Db.Table("SELECT NAME1, NAME2, ORT FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", CURRENT_SENDUNG).Rows(0)
            Assert.Equal({"Beispiel AG Werk 2", "Lager 3", "Garching"}, address.ItemArray.Select(Function(v) v.ToString).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub DeletePosition_RemovesTheFocusedPositionOnly()
        Using f = NewConsignment(), dialogs As New DialogWatcher(DialogResult.OK)
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100002|500002")
            Dim grid = f.GridControlPos
            ' The current cell must be a visible cell, so the first visible cell of the second row
            ' is taken; this focuses the second position.
            grid.CurrentCell = grid.Rows(1).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
            Run(f, "btndeletePosLHM_Click")
            ' Only the position of the first scan stays, in both the table and the grid.
            Assert.Equal("500001", Db.Scalar("SELECT REFERENZ FROM TBKOMMCOLLI_SDGPOSITIONEN WHERE SENDUNGNR = @p0", CURRENT_SENDUNG))
            Assert.Equal(1, Count("TBKOMMCOLLI_SDGPOSITIONEN", "SENDUNGNR"))
            Assert.Equal(1, grid.Rows.Count)
            Assert.Equal("", dialogs.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub PalletDone_MarksTheCurrentCarrierAndItsPositionsOnly()
        Using f = NewConsignment(), dialogs As New DialogWatcher(DialogResult.OK)
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            ' A second carrier of the same consignment with one position, written straight into
            ' the database; SCOPE_IDENTITY gives its new id.
            Dim other = CInt(Db.Scalar("INSERT INTO TBKOMMCOLLI_SDG_LHM (SENDUNGNR, LHM_ID, ERSTELLTWER) VALUES (@p0, 1, 'test'); SELECT SCOPE_IDENTITY()", CURRENT_SENDUNG))
            Db.Scalar("INSERT INTO TBKOMMCOLLI_SDGPOSITIONEN (SENDUNGNR, SDG_LHM_ID, PACKSTUECKANZAHL, ERSTELLTWER) VALUES (@p0, @p1, 1, 'test')", CURRENT_SENDUNG, other)
            Run(f, "btnPalfertig_Click")
            Dim carriers = Db.Table("SELECT L.GUID, L.FERTIG, P.FERTIG FROM TBKOMMCOLLI_SDG_LHM AS L INNER JOIN TBKOMMCOLLI_SDGPOSITIONEN AS P ON P.SDG_LHM_ID = L.GUID WHERE L.SENDUNGNR = @p0 ORDER BY L.GUID", CURRENT_SENDUNG)
            ' Rows are flattened to id, carrier done, position done. The form's carrier was
            ' created first, so it comes first in GUID order and is done with its position; the
            ' inserted carrier stays open.
            Assert.Equal(New Object() {CInt(Field(f, "aktLHM_SDG_ID")), True, True, other, False, False}, carriers.Rows.Cast(Of DataRow).SelectMany(Function(r) New Object() {CInt(r(0)), CBool(r(1)), CBool(r(2))}).ToArray())
            Assert.Equal("", dialogs.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub Finish_MarksConsignmentAndCarriersDone_AndOpensThePrintOptions()
        Using f = NewConsignment(), dialogs As New DialogWatcher(DialogResult.Yes)
            ' The watcher closes frmPrintOptions as soon as it opens and records it in Closed.
            dialogs.CloseForms.Add("frmPrintOptions")
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            ' The new pallet leaves an open second carrier, which finishing must also mark as
            ' done.
            Run(f, "btnnewPallet_Click")
            Run(f, "btnSendungFertig_Click")
            Assert.True(CBool(Db.Scalar("SELECT FERTIG FROM TBKOMMCOLLI_SENDUNGEN WHERE GUID = @p0", CURRENT_SENDUNG)))
            Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM TBKOMMCOLLI_SDG_LHM WHERE SENDUNGNR = @p0 AND FERTIG = 0", CURRENT_SENDUNG)))
            Assert.Equal({"frmPrintOptions"}, dialogs.Closed.ToArray())
            Assert.False(f.pnlHuP.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_RemovesEveryRowOfTheConsignment()
        Using f = NewConsignment()
            ' A position, a carrier and a note are created, so each table has rows for the cancel
            ' to remove.
            Scan(f, f.txtScanHUP, "txtScanHUP_KeyUp", "100001|500001")
            f.cmbTextschlüssel.SelectedIndex = 0
            Run(f, "btnAddTextschlüssel_Click")
            Run(f, "tsbtnabbruch_Click")
            Assert.False(f.pnlHuP.Visible)
            For Each t In {"TBKOMMCOLLI_SDGPOSITIONEN", "TBKOMMCOLLI_SDG_LHM", "TBKOMMCOLLI_HINWEIS"}
                Assert.Equal(0, Count(t, "SENDUNGNR"))
            Next
            ' The consignment itself is keyed by GUID, while the other tables refer to it by
            ' SENDUNGNR.
            Assert.Equal(0, Count("TBKOMMCOLLI_SENDUNGEN", "GUID"))
        End Using
    End Sub
End Class
