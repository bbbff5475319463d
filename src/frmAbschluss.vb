' Closes the day for the selected Mandant in one of two ways. For GLS, the checked packages are
' written to a semicolon-separated export file. For HuP, a stored export procedure runs in the
' background. Loading the form points the adapters at the configured databases, fills the Mandant
' list and the shipment overview, and each combobox choice swaps between the shipment grid and the
' package grid. For packages, AbschlussPaket opens one new file per run and hands each checked row
' to Verarbeite_Paket; only packages it accepts are marked closed. The close and delete handlers
' read the Mandant field set by Load_Pakete.
Imports System.Data.SqlClient
Imports System.IO
Imports KommiCollo.MyDatasetTableAdapters

Public Class frmAbschluss
    ''' <summary>
    ''' Short name of the Mandant whose packages were last loaded. It is set only by Load_Pakete and
    ''' is read later by the close and delete handlers.
    ''' </summary>
    Dim Mandant As String
    ''' <summary>
    ''' Filled from the Mandant short name in btnAbschluss_Click just before the export runs.
    ''' </summary>
    Dim Mandant_ID As Integer

    Private Sub frmAbschluss_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Outside a debugger the Abschluss connection strings overwrite the config ones and
            ' are saved. A debug session therefore keeps whatever config strings were stored
            ' before.
            If Not System.Diagnostics.Debugger.IsAttached Then
                My.Settings.ConfigConnectionString = My.Settings.Abschluss_ConnectionString

                My.Settings.ConfigConnStringTorlevik = My.Settings.Abschluss_ConnStringTorlevik
                My.Settings.Save()
            End If
            VWAbschlussTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            TBKOMMCOLLI_MANDANTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            TBKOMMCOLLI_PAKET_KOPFTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString

            TBKOMMCOLLI_PAKET_POSTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            TBKOMMCOLLI_PAKET_POS_LSTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString


            VWKOMMCOLLI_UEBERSICHTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            VWKOMMCOLLI_UEBERSICHTTableAdapter.Fill(MyDataset.VWKOMMCOLLI_UEBERSICHT)

            ' This adapter alone uses the Torlevik connection string; all others use the config
            ' string.
            VKKOPFTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnStringTorlevik
            TBKOMMCOLLI_MANDANTTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_MANDANT)

            ' Selecting the default entry here raises SelectedIndexChanged, so Refresh_Grid
            ' already runs during Load, and Shown runs it again.
            LoadProfilesInCombobox()
        Catch ex As Exception
            MsgBox("Fehler bei Load: " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


    Private Sub LoadProfilesInCombobox()
        Try
            cmbMandant.Items.Clear()
            For Each dr As DataRow In MyDataset.TBKOMMCOLLI_MANDANT
                cmbMandant.Items.Add(dr("KURZNAME"))
            Next

            If My.Settings.Default_Mandant <> String.Empty Then
                ' FindStringExact returns -1 when the saved default is not in the list, which
                ' leaves nothing selected.
                cmbMandant.SelectedIndex = cmbMandant.FindStringExact(My.Settings.Default_Mandant)
            Else
                cmbMandant.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Laden der Mandanten in die Auswahlliste" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Function AbschlussPaket(Mandant_ID As Integer, Speicherort As String)

        Try

            ' The name is built from the storage folder, the current short date in the machine's
            ' culture and "_exp.ar". If that file exists, "_exp~1.ar", "_exp~2.ar" and so on are
            ' tried until a name is free, so an earlier export from the same day is not
            ' overwritten.
            Dim Dateiname As String = Speicherort & "/" & DateTime.Now.ToShortDateString & "_exp" & ".ar"
            Dim i As Integer = 0

            While File.Exists(Dateiname)
                i = i + 1
                Dateiname = Speicherort & "/" & DateTime.Now.ToShortDateString & "_exp~" & i & ".ar"
            End While


            Dim AnzPaket As Integer = 0
            ' Encoding.Default is the system's ANSI code page, and False makes the writer create
            ' the file rather than append to it.
            Using sw As New StreamWriter(Dateiname, False, System.Text.Encoding.Default)

                For Each dr As DataRow In Me.MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET.Rows


                    ' Only rows whose Auswahl checkbox is set are exported.
                    If dr("Auswahl") Then

                        Dim Paket As String = dr("PAKET_ID").ToString

                        ' ANZ_PACKSTUECK is passed as text and converted to the Integer parameter
                        ' by VB's implicit conversion.
                        If Verarbeite_Paket(sw, dr("GUID"), Paket, dr("TERMIN_KZ").ToString, dr("ANZ_PACKSTUECK").ToString, dr("GESAMTGEWICHT").ToString) = True Then
                            AnzPaket = AnzPaket + 1
                            ' The row is marked closed with the file name only after its lines
                            ' were written, so a rejected package stays open and is not counted.
                            VWAbschlussTableAdapter.cmdAbschluss(Dateiname, dr("GUID"))
                        End If
                    End If

                Next

                sw.Flush()
                sw.Close()
            End Using

            MsgBox("Es wurden " & AnzPaket.ToString & " Pakete erfolgreich abgeschlossen")
        Catch ex As Exception
            MsgBox("Fehler bei AbschlussPaket: " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function


    Function Verarbeite_Paket(sw As System.IO.StreamWriter, PAKET_GUID As Integer, PAKET_ID As String, Terminart As String, AnzPaket As Integer, GewichtGESAMT As String)

        Try


            Dim sid As String = PAKET_ID


            ' Per-piece weight: for example "25" over 2 pieces gives 12.5, which is stored back
            ' into the string with the current culture's decimal separator.
            GewichtGESAMT = (CType(GewichtGESAMT, Double) / AnzPaket)

            ' The 40 kg limit is checked per piece, not for the whole package.
            If CType(GewichtGESAMT, Double) > 40 Then
                MsgBox("Achtung: Das Gewicht des Pakets '" & PAKET_ID & "' überschreitet das Maximalgewicht von 40 kg!" & vbNewLine & "Bitte verständigen Sie Ihren Systembetreuuer", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler")
                Return False
            End If


            Me.TBKOMMCOLLI_PAKET_POS_LSTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_PAKET_POS_LS, PAKET_GUID) 'Lieferungsverden zu Sammelpaket einlesen
            Dim Dt As DataTable = MyDataset.TBKOMMCOLLI_PAKET_POS_LS
            Dim val As Integer = 0
            Dim Verweise As String = ""
            ' Joins the first column of every delivery row with commas, so rows "A" and "B" give
            ' "A,B"; no rows give an empty list.
            If Dt.Rows.Count > 0 Then
                For Each dc As DataRow In Dt.Rows
                    If val = 0 Then
                        Verweise = dc(0)
                    Else
                        Verweise = Verweise & "," & dc(0)
                    End If
                    val = val + 1
                Next
            Else
                Verweise = ""
            End If


            ' Normalises the weight to a comma decimal with at least one digit after it: "12.5"
            ' becomes "12,5", "20" becomes "20,0" and "7,00" becomes "7,0".
            If GewichtGESAMT.Contains(".") Then
                GewichtGESAMT = GewichtGESAMT.Replace(".", ",")
            End If

            If Not GewichtGESAMT.Contains(",") Then
                GewichtGESAMT = GewichtGESAMT & ",0"
            ElseIf GewichtGESAMT.EndsWith(",00") Then
                GewichtGESAMT = GewichtGESAMT.Replace(",00", ",0")
            End If

            ' Piece IDs are the package ID plus ".1" to ".n". The unsuffixed ID is also written
            ' further down. The lines go to the file only once every piece has one, so a failed
            ' lookup leaves no line of the package behind.
            Dim Zeilen As New System.Text.StringBuilder
            ' If AnzPaket is zero and the weight check passed, this loop never runs, so no line is
            ' written but True is still returned.
            For i As Integer = 1 To AnzPaket
                PAKET_ID = sid & "." & i.ToString
                Dim stringBuilder As New System.Text.StringBuilder
                stringBuilder.Append(PAKET_ID.PadRight(25))
                stringBuilder.Append(";")
                Dim FirmaName As String
                Dim LKZ As String
                Dim FirmaName2 As String
                Dim FirmaName3 As String
                Dim Strasse As String
                Dim Snl As String
                Dim Ort As String

                ' The address comes from the AllVerweise queries when cmdAllVerweiseExists counts
                ' a match, otherwise from the BestellNr queries. It is queried again for every
                ' piece with the same PAKET_GUID.
                If TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseExists(PAKET_GUID).Value > 0 Then
                    FirmaName = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseFirma1(PAKET_GUID)
                    FirmaName2 = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseFirma2(PAKET_GUID)
                    FirmaName3 = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseFirma3(PAKET_GUID)
                    Strasse = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseStrasse(PAKET_GUID)
                    Snl = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweisePLZ(PAKET_GUID)
                    Ort = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseOrt(PAKET_GUID)
                    LKZ = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdAllVerweiseLAND(PAKET_GUID)
                Else

                    FirmaName = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrFirma1(PAKET_GUID)
                    FirmaName2 = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrFirma2(PAKET_GUID)
                    FirmaName3 = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrFirma3(PAKET_GUID)
                    Strasse = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrStrasse(PAKET_GUID)
                    Snl = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrPLZ(PAKET_GUID)
                    Ort = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrOrt(PAKET_GUID)
                    LKZ = TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdBestellNrLand(PAKET_GUID)
                End If

                ' VB treats Nothing as equal to String.Empty, so a lookup that returns Nothing
                ' also ends in the error branch.
                If FirmaName <> String.Empty Then
                    ' PadRight only fills up to the width and never truncates, so a longer value
                    ' widens its column; every field is followed by ";".
                    stringBuilder.Append(FirmaName.PadRight(30))
                    stringBuilder.Append(";")
                    stringBuilder.Append(FirmaName2.PadRight(30))
                    stringBuilder.Append(";")
                    stringBuilder.Append(FirmaName3.PadRight(30))
                    stringBuilder.Append(";")

                    stringBuilder.Append(Strasse.PadRight(30))
                    stringBuilder.Append(";")
                    stringBuilder.Append(Snl.PadRight(10))
                    stringBuilder.Append(";")
                    stringBuilder.Append(Ort.PadRight(30))
                    stringBuilder.Append(";")
                    ' This column holds the unsuffixed package ID, while the line itself starts
                    ' with the piece ID.
                    stringBuilder.Append(sid.PadRight(30))
                    stringBuilder.Append(";")
                    stringBuilder.Append(LKZ.PadRight(3))
                    stringBuilder.Append(";")
                    stringBuilder.Append(GewichtGESAMT.PadRight(6))
                    stringBuilder.Append(";")
                Else
                    MsgBox("Fehler beim Abschluss des Pakets '" & PAKET_ID & "#" & PAKET_GUID & "'!" & vbNewLine & "Kein eindeutiger Datensatz zu VKOPF_BESTELLNR Und VKOPF_EINGANSNR gefunden oder Adresse ist leer (Torlevik Tabelle fehlerhaft)." & vbNewLine & "Bitte verständigen Sie Ihren Systembetreuuer", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler")
                    Return False
                End If


                stringBuilder.Append(Terminart.PadRight(3))
                stringBuilder.Append(";")

                stringBuilder.Append(Verweise)
                stringBuilder.Append(";")
                Zeilen.AppendLine(stringBuilder.ToString)
            Next
            sw.Write(Zeilen.ToString)


            Return True
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeite_Paket: " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Private Sub tsbtcheck_all_Click(sender As System.Object, e As System.EventArgs) Handles tsbtcheck_all.Click

        ' Branches on the Mandant text: "GLS" checks the package rows, and any other text checks
        ' the shipment overview rows.
        If cmbMandant.Text = "GLS" Then
            For Each dr As DataRow In MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET.Rows
                dr("Auswahl") = True
            Next
        Else
            For Each dc As DataRow In MyDataset.VWKOMMCOLLI_UEBERSICHT.Rows
                dc("SELECTED") = True
            Next
        End If


    End Sub

    Private Sub tsbtde_check_all_Click(sender As System.Object, e As System.EventArgs) Handles tsbtde_check_all.Click

        ' Same split as in check-all, but clears the flags.
        If cmbMandant.Text = "GLS" Then
            For Each dr As DataRow In MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET.Rows
                dr("Auswahl") = False
            Next
        Else
            For Each dc As DataRow In MyDataset.VWKOMMCOLLI_UEBERSICHT.Rows
                dc("SELECTED") = False
            Next
        End If

    End Sub


    Public Sub Load_Pakete(vMandant As String)
        Try
            Mandant = vMandant
            ' Only packages of the given Mandant are loaded, and the short name is kept for the
            ' later close and delete calls.
            VWAbschlussTableAdapter.Fill(MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET, Mandant)
        Catch ex As Exception
            MsgBox("Fehler bei Load_Pakete: " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub btnAbschluss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbschluss.Click
        ' Validate and EndEdit push a pending checkbox edit from the grid into the dataset before
        ' Auswahl is read.
        Me.Validate()
        Me.VWAbschlussBindingSource.EndEdit()

        ' Button2 makes "No" the default answer for this irreversible step.
        Dim result = MessageBox.Show("Dies wird die Sendungsdaten exportieren und verschicken." & vbNewLine & vbNewLine & "DIES KANN NICHT RÜCKGÄNGIG GEMACHT WERDEN!" & vbNewLine & vbNewLine & "Sind Sie sicher dass Sie den Tageschluss durchführen wollen?", "Tagesabschluss", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If result = DialogResult.Yes Then
            If cmbMandant.Text = "GLS" Then

                ' The GUID is looked up from the Mandant field, not from the combobox text.
                Mandant_ID = TBKOMMCOLLI_MANDANTTableAdapter.cmdGetGUIDbyKurzname(Mandant)
                Dim Speicherort As String = TBKOMMCOLLI_MANDANTTableAdapter.cmdgetSpeicherort(Mandant_ID)
                ' Only a Nothing result counts as a missing storage location. The package grid is
                ' reloaded either way.
                If Speicherort IsNot Nothing Then
                    AbschlussPaket(Mandant_ID, Speicherort)
                Else
                    MsgBox("Achtung: Ein Mandant konnte nicht bestimmt werden!", MsgBoxStyle.Exclamation)
                End If
                Load_Pakete(Mandant)
            ElseIf cmbMandant.Text = "HuP" Then
                ' The HuP close runs on a background worker, and its result is handled in
                ' RunWorkerCompleted.
                bw_Tagesabschluss.RunWorkerAsync()
            End If
        End If


    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click

        Me.Validate()

        Dim confirm = MsgBox("Sind Sie sicher, dass sie die ausgewählten Einheiten löschen wollen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If confirm = MsgBoxResult.Yes Then

            If cmbMandant.Text = "GLS" Then

                Me.VWAbschlussBindingSource.EndEdit()

                For Each DR As DataRow In MyDataset.VWKOMMCOLLI_ABSCHLUSS_PAKET.Rows
                    If DR("Auswahl") Then
                        ' Positions are deleted before the head row of the same GUID.
                        TBKOMMCOLLI_PAKET_POSTableAdapter.cmdDeletePos(DR("GUID"))
                        TBKOMMCOLLI_PAKET_KOPFTableAdapter.CmdDeleteGUID(DR("GUID"))
                    End If
                Next


                Load_Pakete(Mandant)
            ElseIf cmbMandant.Text = "HuP" Then
                VWKOMMCOLLI_UEBERSICHTBindingSource.EndEdit()

                ' This branch reads the grid rows rather than the dataset. Each checked GUID is
                ' formatted into an EXECUTE of PRKOMMCOLLI_SDG_LOESCHEN.
                For Each dgr As DataGridViewRow In VWKOMMCOLLI_UEBERSICHTDataGridView.Rows
                    If dgr.Cells("SELECTED").Value = True Then

                        Dim Mssql As String = String.Format("EXECUTE PRKOMMCOLLI_SDG_LOESCHEN {0}", dgr.Cells("GUID").Value)
                        ClassDatabase.Execute_non_Query(Mssql, True)
                    End If
                Next
                Load_Sendungen()
            End If

        End If
    End Sub

    Public Sub Refresh_Grid()

        ' Both grids are hidden and delete is disabled first. With an index above 1 nothing is
        ' shown, yet the close button text still changes.
        VWAbschlussDataGridView.Visible = False
        VWAbschlussDataGridView.Dock = DockStyle.None
        VWKOMMCOLLI_UEBERSICHTDataGridView.Visible = False
        btndelete.Enabled = False

        If cmbMandant.SelectedIndex <> -1 Then
            Select Case cmbMandant.SelectedIndex

                ' The view here is chosen by index: 0 shows shipments and 1 shows packages. The
                ' click handlers branch on the texts "GLS" and "HuP" instead, so the row order of
                ' TBKOMMCOLLI_MANDANT decides which text sits at which index.
                Case 0
                    Load_Sendungen()
                    VWKOMMCOLLI_UEBERSICHTDataGridView.Dock = DockStyle.Fill
                    VWKOMMCOLLI_UEBERSICHTDataGridView.Visible = True
                    btndelete.Text = "Sendung(en)" & vbNewLine & "löschen"
                    btndelete.Enabled = True
                Case 1
                    VWAbschlussDataGridView.Visible = True
                    VWAbschlussDataGridView.Dock = DockStyle.Fill
                    Load_Pakete(cmbMandant.Text)
                    btndelete.Enabled = True
                    btndelete.Text = "Paket(e)" & vbNewLine & "löschen"
            End Select

            btnAbschluss.Text = "Mandanten '" & cmbMandant.Text & "' abschliessen"
        End If
    End Sub

    Private Sub cmbMandant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMandant.SelectedIndexChanged
        Refresh_Grid()
    End Sub

    Private Sub bw_Tagesabschluss_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_Tagesabschluss.DoWork
        ' Passes False as the second argument, where the delete path passes True; the returned
        ' value becomes e.Result.
        e.Result = ClassDatabase.Execute_non_Query("EXEC PRKOMMCOLLI_BORDERO_EXPORTIEREN", False)
    End Sub

    Private Sub bw_Tagesabschluss_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_Tagesabschluss.RunWorkerCompleted

        ' Only e.Result = True counts as success. Any other result shows the log message and
        ' leaves the grid unreloaded.
        If e.Result = True Then
            MsgBox("Abschluss erfolgreich ausgeführt.", MsgBoxStyle.Information, "Tagesabschluss")
            Load_Sendungen()
        Else
            MsgBox("Fehler bei Abschluss, bitte Log prüfen.")
        End If

    End Sub


    Private Sub Load_Sendungen()
        Try
            ' The connection string is reset before each fill, so it follows the current config
            ' setting.
            VWKOMMCOLLI_UEBERSICHTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            VWKOMMCOLLI_UEBERSICHTTableAdapter.Fill(MyDataset.VWKOMMCOLLI_UEBERSICHT)
        Catch ex As Exception
            MsgBox("Fehler bei Load_Sendungen: " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub frmAbschluss_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs again after Load so the grids match the selection once the form is visible.
        Refresh_Grid()
    End Sub
End Class
