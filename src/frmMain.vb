' Runs the packing workflow of the main form for two kinds of client. For HuP, a consignment is
' built from load carriers (pallets) whose positions come from scanned delivery notes checked
' against the ERP. For the other client, a package collects scanned delivery notes and is closed
' with a weight and a Terminart. AddNew_Colli starts either unit and stores its id in
' CURRENT_SENDUNG, which the later scan, delete, note and finish handlers use as their key,
' together with aktLHM_SDG_ID for the current pallet. Writes go through typed table adapters,
' through SQL text run by ClassDatabase, or through the local Scalar helper, and most are followed
' by a Refresh_ method that reloads the affected list or grid. Failures are shown with ShowError
' and cleared by deactivate_Error after the next successful step.
Imports System.Environment

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GUID of the consignment's current load-carrier row. It is 0 until AddNew_Colli creates the
    ''' first one, and btnnewPallet_Click moves it to the newest. Refresh_POS filters by it, and the
    ''' pallet and position updates use it as their key.
    ''' </summary>
    Dim aktLHM_SDG_ID As Integer = 0
    ''' <summary>
    ''' Set True when a pallet or the whole consignment is marked finished. Set False when a HuP
    ''' consignment starts or when the pallet update fails.
    ''' </summary>
    Dim SDG_READY As Boolean = False


    ''' <summary>
    ''' Deletes a HuP consignment child tables first: positions, load carriers, notes, then the
    ''' consignment row itself. Each delete runs only after the one before returned True, so the
    ''' first failure stops the chain and leaves the later tables untouched.
    ''' </summary>
    Private Function Delete_HUP()
        Try

            ' CURRENT_SENDUNG is formatted straight into the statement, so it must be set by
            ' AddNew_Colli before a cancel.
            Dim sql As String = String.Format("delete from TBKOMMCOLLI_SDGPOSITIONEN where SENDUNGNR = {0}", CURRENT_SENDUNG)

            If ClassDatabase.Execute_non_Query(sql, False) = True Then
                sql = String.Format("delete from TBKOMMCOLLI_SDG_LHM where SENDUNGNR = {0}", CURRENT_SENDUNG)

                If ClassDatabase.Execute_non_Query(sql, False) = True Then
                    sql = String.Format("delete from TBKOMMCOLLI_HINWEIS where SENDUNGNR = {0}", CURRENT_SENDUNG)

                    If ClassDatabase.Execute_non_Query(sql, False) = True Then
                        ' The consignment row is keyed by GUID, whereas the three child tables
                        ' point to it through SENDUNGNR.
                        sql = String.Format("delete from TBKOMMCOLLI_SENDUNGEN where GUID = {0}", CURRENT_SENDUNG)

                        If ClassDatabase.Execute_non_Query(sql, False) = True Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception ends in the error panel and a False result, so the caller leaves the
            ' HuP panel open.
            ShowError("Fehler in Abbruch Sendung: " & vbNewLine & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cancels the open unit by deleting its rows. The reset after the Select runs for both
    ''' clients, and also when Delete_HUP returned False; its status text replaces the success
    ''' message set in the HUP branch.
    ''' </summary>
    Private Sub tsbtnabbruch_Click(sender As Object, e As EventArgs) Handles tsbtnabbruch.Click
        Try
            Select Case aktMandant
                Case "HUP"
                    Try
                        If Delete_HUP() = True Then
                            pnlHuP.Visible = False
                            tsinfolabel.Visible = True
                            tsinfolabel.Text = "Sendung erfolgreich gelöscht - " & Now.ToString
                        End If
                    Catch ex As Exception
                        ShowError("Fehler in Abbruch Sendung: " & vbNewLine & ex.Message)
                    End Try
                Case Else
                    ' For a package, the positions are deleted by head id first and then the head
                    ' row, the same child-first order Delete_HUP keeps.
                    Me.TBKOMMCOLLI_PAKET_POSTableAdapter.cmdDeleteKopfData(CURRENT_SENDUNG)
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.Delete(CURRENT_SENDUNG)
                    pnlAddBarcodes.Visible = False
                    pnlPaketadd.Visible = False
            End Select
            ' Returns the form to its start state: the cancel button is hidden, a new unit can be
            ' started, and the notes and text boxes are emptied.
            tsbtnabbruch.Visible = False
            btnAddPaket.Enabled = True
            tsinfolabel.Text = "Vorgang abgebrochen"
            tsinfolabel.Visible = True
            ListBoxFortras.DataSource = Nothing
            txtFreitext.Text = String.Empty
            txtHinweistext.Text = String.Empty
        Catch ex As Exception
            ShowError("Fehler in Abbruch Paket: " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes a package once it has a Terminart, a valid weight and at least one delivery note. The
    ''' checks run in that order and each failing one returns before any write.
    ''' </summary>
    Private Sub btnAbschluss_Click(sender As Object, e As EventArgs) Handles btnAbschluss.Click
        If cmbTerminart.SelectedIndex = -1 Then
            ShowError("Fehlende Eingabe: " & vbNewLine & "Bitte wählen Sie eine Terminart aus der Auswahlliste")
        Else
            Try
                Dim Gewicht As Double
                ' The implicit conversion throws on non-numeric text, which the Catch shows in the
                ' error panel.
                Gewicht = GESAMTGEWICHTTextBox.Text

                ' Turns the total into a weight per piece. For example, 90 kg over 3 pieces gives
                ' 30 kg and passes, while 90 kg over 2 pieces gives 45 kg and is refused.
                Gewicht = Gewicht / AnzPaket

                If Gewicht > 40 Then
                    MsgBox("Achtung: Das Gewicht des Packstücks überschreitet das Maximalgewicht von 40 kg!" & vbNewLine & "Bitte korrigieren Sie das Gewicht!", MsgBoxStyle.Critical, "Fehler")
                    Return
                ElseIf Gewicht <= 0 Then
                    MsgBox("Achtung: Bitte geben Sie ein Gewicht ein!", MsgBoxStyle.Critical, "Fehler")
                    GESAMTGEWICHTTextBox.Focus()
                    GESAMTGEWICHTTextBox.SelectAll()
                    Return
                ElseIf Me.MyDataset.TBKOMMCOLLI_PAKET_POS.Rows.Count = 0 Then
                    MsgBox("Achtung: Bitte scannen Sie mindestens einen Lieferschein!!", MsgBoxStyle.Critical, "Fehler")
                    Return
                End If

                Dim result As MsgBoxResult
                result = MsgBox("Sind Sie sicher, dass sie das Paket abschliessen wollen?", MsgBoxStyle.YesNo, "Abschluss bestätigen")


                If result = MsgBoxResult.Yes Then
                    '   Update Kopfdata
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdUpdate_Gewicht(UserName, CDbl(GESAMTGEWICHTTextBox.Text), PAKET_IDTextBox.Text)
                    ' The total weight is stored first, keyed by PAKET_ID, and then the package is
                    ' set finished with the chosen Terminart, keyed by CURRENT_SENDUNG.
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.CmdsetFertig(UserName, CStr(cmbTerminart.SelectedValue), CURRENT_SENDUNG)
                    pnlAddBarcodes.Visible = False
                    pnlPaketadd.Visible = False



                    tsbtnabbruch.Visible = False
                    btnAddPaket.Enabled = True
                    tsinfolabel.Text = "Paket " & PAKET_IDTextBox.Text & " erfolgreich abgeschlossen"
                    tsinfolabel.Visible = True

                End If
            Catch ex As Exception
                ShowError("Fehler in Abschluss Paket: " & vbNewLine & ex.Message)
            End Try
        End If

    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AbschlussPaketeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbschlussPaketeToolStripMenuItem.Click
        frmAbschluss.ShowDialog()
    End Sub

    Private Sub cmbTerminart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTerminart.SelectedIndexChanged
        If cmbTerminart.SelectedIndex <> -1 Then
            deactivate_Error()
        End If
    End Sub

    ''' <summary>
    ''' Opens the start panel only when it is hidden, so a second click does not reset a choice in
    ''' progress. The client list is reloaded each time.
    ''' </summary>
    Private Sub btnAddPaket_Click(sender As Object, e As EventArgs) Handles btnAddPaket.Click
        If pnlPaketadd.Visible = False Then
            Me.TBWH_MANDANTTableAdapter.Fill(Me.MyDataset.TBWH_MANDANT)
            pnlPaketadd.Visible = True
            pnlPaketadd.Dock = DockStyle.Fill
            ' FindStringExact returns -1 when no client has exactly this display text, which
            ' leaves the choice empty.
            If My.Settings.Default_Mandant <> String.Empty Then
                cmbAuswMandant.SelectedIndex = cmbAuswMandant.FindStringExact(My.Settings.Default_Mandant)
            Else
                cmbAuswMandant.SelectedIndex = -1
            End If
            txtPackstueck.Text = ""

            btnAddPaket.Enabled = False
            tsbtnabbruch.Visible = True
            tsinfolabel.Visible = False
        End If
    End Sub

    Private Sub btnAbschlussPakete_Click(sender As Object, e As EventArgs) Handles btnAbschlussPakete.Click

        frmAbschluss.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by every scan and entry text box: the focused box turns lime and goes back to white
    ''' when it loses focus, so the operator sees where the scanner will type.
    ''' </summary>
    Private Sub textbox_Focus(sender As Object, e As System.EventArgs) Handles txtPackstueck.GotFocus, GESAMTGEWICHTTextBox.GotFocus, txtScan.GotFocus, txtPaketID.GotFocus, txtFreitext.GotFocus, txtHinweistext.GotFocus, txtScanHUP.GotFocus
        Dim txttext As TextBox
        txttext = DirectCast(sender, TextBox)
        txttext.BackColor = Color.Lime
    End Sub


    Private Sub textbox_lostFocus(sender As Object, e As System.EventArgs) Handles txtPackstueck.LostFocus, GESAMTGEWICHTTextBox.LostFocus, txtScan.LostFocus, txtPaketID.LostFocus, txtFreitext.LostFocus, txtHinweistext.LostFocus, txtScanHUP.LostFocus
        Dim txttext As TextBox
        txttext = DirectCast(sender, TextBox)
        txttext.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Enter in the piece-count box starts the package, the same as the button. An empty box is
    ''' ignored here, and AddNew_Colli checks the number itself.
    ''' </summary>
    Private Sub txtPackstueck_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPackstueck.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtPackstueck.Text <> String.Empty Then
                AddNew_Colli()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a package by the id typed into txtPaketID, after confirmation: positions first, then
    ''' the head.
    ''' </summary>
    Private Sub btndeletePaket_Click(sender As Object, e As EventArgs) Handles btndeletePaket.Click
        Try
            If txtPaketID.Text <> String.Empty Then
                Dim result As MsgBoxResult
                result = MsgBox("Sind Sie sicher, dass sie das Paket '" & txtPaketID.Text & "' löschen wollen?", MsgBoxStyle.YesNo, "Löschen bestätigen")


                If result = MsgBoxResult.Yes Then
                    '   delete pos
                    Me.TBKOMMCOLLI_PAKET_POSTableAdapter.cmdDelete_nachKopfID(txtPaketID.Text)
                    'delete kopf
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.CMDDeletePaketnachID(txtPaketID.Text)
                    MsgBox("Paket erfolgreich gelöscht", MsgBoxStyle.Information, "Erfolgsmeldung:")
                    txtPaketID.Text = ""
                End If
            End If
        Catch ex As Exception
            ShowError("Fehler in Löschen von Paket: " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 (HuP) needs no piece count, so that box is hidden; index 1 shows it. Any other
    ''' index, including -1, leaves the controls as they were.
    ''' </summary>
    Private Sub cmbAuswMandant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAuswMandant.SelectedIndexChanged
        Select Case cmbAuswMandant.SelectedIndex
            Case 0
                lblpackstueck.Visible = False
                txtPackstueck.Visible = False
                btnAddNewColli.Text = "Neue Sendung"
            Case 1
                lblpackstueck.Visible = True
                txtPackstueck.Visible = True
                btnAddNewColli.Text = "Neuer Colli"
        End Select
    End Sub

    ''' <summary>
    ''' A choice moves focus to the HuP scan box so the next scan lands there.
    ''' </summary>
    Private Sub cmbLHM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLHM.SelectedIndexChanged
        If cmbLHM.SelectedIndex <> -1 Then
            txtScanHUP.Focus()
            ' A SelectedValue that does not convert to Integer is ignored, and aktLHM_ID keeps its
            ' previous value.
            Try
                aktLHM_ID = cmbLHM.SelectedValue
            Catch ex As Exception

            End Try


        End If

    End Sub

    ''' <summary>
    ''' Enter submits a HuP scan. The box is emptied after every submitted scan, accepted or not, so
    ''' the next scan starts clean.
    ''' </summary>
    Private Sub txtScanHUP_KeyUp(sender As Object, e As KeyEventArgs) Handles txtScanHUP.KeyUp
        If e.KeyCode = Keys.Enter Then
            If txtScanHUP.Text <> String.Empty Then
                ' aktLHM_ID starts at 0, so a scan before any load-carrier type is chosen is
                ' dropped and the list is opened.
                If aktLHM_ID = 0 Then
                    MsgBox("Bitte wählen Sie ein Ladehilfsmittel!", MsgBoxStyle.Information)
                    cmbLHM.DroppedDown = True
                    txtScanHUP.Text = ""
                Else
                    If AddBarcodeHuP(txtScanHUP.Text) = False Then
                        btnPrintOptions.Visible = True
                    End If

                    txtScanHUP.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes a grid edit straight to the database, keyed by the GUID of the focused row, so the
    ''' edited row must be the focused one. Only the GEWICHT and POSINHALT columns are handled.
    ''' </summary>
    Private Sub grvwGridPos_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvwGridPos.CellValueChanged
        Try

            Select Case e.Column.FieldName
                Case "GEWICHT"
                    Dim GUID As Object = grvwGridPos.GetFocusedRowCellValue(grvwGridPos.Columns("GUID"))
                    Dim value As String = e.Value
                    ' A decimal comma becomes a dot before storing, so "12,5" is written as
                    ' '12.5'.
                    value = value.Replace(",", ".")
                    ' Single quotes in the value and user name are doubled so that a text like
                    ' it's stays inside the SQL string literal.
                    Dim sql As String = String.Format("UPDATE TBKOMMCOLLI_SDGPOSITIONEN SET GEWICHT = '{0}', GEAENDERTWER = '{2}' WHERE GUID = {1}", Replace(value, "'", "''"), GUID, Replace(UserName, "'", "''"))
                    If ClassDatabase.Execute_non_Query(sql, True) = False Then
                    End If
                Case "POSINHALT"
                    Dim GUID As Object = grvwGridPos.GetFocusedRowCellValue(grvwGridPos.Columns("GUID"))
                    Dim value As String = e.Value

                    Dim sql As String = String.Format("UPDATE TBKOMMCOLLI_SDGPOSITIONEN SET POSINHALT = '{0}', GEAENDERTWER = '{2}' WHERE GUID = {1}", Replace(value, "'", "''"), GUID, Replace(UserName, "'", "''"))
                    ' The same content is copied to the position's load-carrier row, found through
                    ' its SDG_LHM_ID, only when the position update returned True.
                    If ClassDatabase.Execute_non_Query(sql, True) = True Then
                        sql = String.Format("UPDATE TBKOMMCOLLI_SDG_LHM SET POSINHALT = '{0}', GEAENDERTWER = '{1}' WHERE GUID = (SELECT SDG_LHM_ID FROM TBKOMMCOLLI_SDGPOSITIONEN WHERE GUID = {2})", Replace(value, "'", "''"), Replace(UserName, "'", "''"), GUID)
                        ClassDatabase.Execute_non_Query(sql, True)
                    End If
            End Select

        Catch ex As Exception
            MsgBox("Error in grvwGridPos_CellValueChanged:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the focused position and reloads the current pallet's positions. The button is
    ''' enabled only while tab 0 shows positions.
    ''' </summary>
    Private Sub btndeletePosLHM_Click(sender As Object, e As EventArgs) Handles btndeletePosLHM.Click
        Try
            Dim GUID As Object = grvwGridPos.GetFocusedRowCellValue(grvwGridPos.Columns("GUID"))
            Dim Sql As String = String.Format("DELETE FROM TBKOMMCOLLI_SDGPOSITIONEN WHERE GUID = {0}", GUID)
            If ClassDatabase.Execute_non_Query(Sql, False) = True Then
                tsinfolabel.Visible = True
                tsinfolabel.Text = "Position erfolgreich gelöscht - " & Now.ToString
                Refresh_POS(CURRENT_SENDUNG)
            End If

        Catch ex As Exception
            MsgBox("Error in btndeletePos_Click:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current pallet finished, then all its positions, both keyed by aktLHM_SDG_ID. If
    ''' the position update fails, the handler returns without touching SDG_READY or the grids.
    ''' </summary>
    Private Sub btnPalfertig_Click(sender As Object, e As EventArgs) Handles btnPalfertig.Click
        Try

            Dim SQL As String = String.Format("UPDATE TBKOMMCOLLI_SDG_LHM SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE GUID = {0}", aktLHM_SDG_ID, Replace(UserName, "'", "''"))
            If ClassDatabase.Execute_non_Query(SQL, False) = True Then
                SQL = String.Format("UPDATE TBKOMMCOLLI_SDGPOSITIONEN SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE SDG_LHM_ID = {0}", aktLHM_SDG_ID, Replace(UserName, "'", "''"))
                If ClassDatabase.Execute_non_Query(SQL, False) = False Then
                    Return
                End If
                SDG_READY = True
                ' Reloads whichever tab is open and sets the delete button to match, as
                ' TabControl2_SelectedIndexChanged does.
                If TabControl2.SelectedIndex = 0 Then
                    Refresh_POS(CURRENT_SENDUNG)
                    btndeletePosLHM.Text = "Lösche Position/Lieferschein"
                    btndeletePosLHM.Enabled = True
                ElseIf TabControl2.SelectedIndex = 1 Then
                    Refresh_LHM(CURRENT_SENDUNG)
                    btndeletePosLHM.Text = "Lösche LHM"
                    btndeletePosLHM.Enabled = False
                End If
                tsinfolabel.Visible = True
                tsinfolabel.Text = "Palette erfolgreich fertig gekennzeichnet - " & Now.ToString

            Else
                SDG_READY = False
            End If

        Catch ex As Exception
            MsgBox("Error in btndeletePos_Click:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every load carrier of the consignment finished, then the consignment row. Only when
    ''' both succeed is the panel closed and the print options shown.
    ''' </summary>
    Private Sub btnSendungFertig_Click(sender As Object, e As EventArgs) Handles btnSendungFertig.Click
        Try

            Dim SQL As String = String.Format("UPDATE TBKOMMCOLLI_SDG_LHM SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE SENDUNGNR = {0}", CURRENT_SENDUNG, Replace(UserName, "'", "''"))
            If ClassDatabase.Execute_non_Query(SQL, False) = True Then
                SQL = String.Format("UPDATE TBKOMMCOLLI_SENDUNGEN SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE GUID = {0}", CURRENT_SENDUNG, Replace(UserName, "'", "''"))
                If ClassDatabase.Execute_non_Query(SQL, False) = True Then
                    SDG_READY = True
                    pnlHuP.Visible = False
                    tsbtnabbruch.Visible = False
                    btnAddPaket.Enabled = True
                    tsinfolabel.Text = "Vorgang abgebrochen"
                    tsinfolabel.Visible = True
                    ListBoxFortras.DataSource = Nothing
                    ' ShowDialog blocks, so the load-carrier grid is cleared only after the print
                    ' options are closed.
                    frmPrintOptions.ShowDialog()
                    GridControlLHM.DataSource = Nothing
                    GridViewLHM.Columns.Clear()
                End If

            End If

        Catch ex As Exception
            MsgBox("Error in Set Sendung fertig:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the current pallet and opens a new one of the type chosen in cmbLHM, after
    ''' confirmation. The positions are marked finished first, then the pallet row, then a new
    ''' carrier row is inserted.
    ''' </summary>
    Private Sub btnnewPallet_Click(sender As Object, e As EventArgs) Handles btnnewPallet.Click
        Dim result As MsgBoxResult
        result = MsgBox("Sind Sie sicher, dass Sie eine neue Palette mit dem ausgewählten LHM anlegen wollen?", MsgBoxStyle.YesNo, "Bitte bestätigen")


        If result = MsgBoxResult.Yes Then
            Try
                Dim SQL As String = String.Format("UPDATE TBKOMMCOLLI_SDGPOSITIONEN SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE SDG_LHM_ID = {0}", aktLHM_SDG_ID, Replace(UserName, "'", "''"))
                If ClassDatabase.Execute_non_Query(SQL, False) = False Then
                    Return
                End If
                SQL = String.Format("UPDATE TBKOMMCOLLI_SDG_LHM SET FERTIG = 1, FERTIGWER = '{1}', GEAENDERTWER = '{1}' WHERE GUID = {0}", aktLHM_SDG_ID, Replace(UserName, "'", "''"))
                If ClassDatabase.Execute_non_Query(SQL, False) = True Then
                    ' cmbLHM.SelectedValue is the type's GUID, because frmMain_Load sets
                    ' ValueMember to "GUID".
                    Dim SQLInsert As String = String.Format("INSERT INTO TBKOMMCOLLI_SDG_LHM (SENDUNGNR,LHM_ID,ERSTELLTWER) VALUES ({0},{1},'{2}')", CURRENT_SENDUNG, cmbLHM.SelectedValue, Replace(UserName, "'", "''"))
                    If ClassDatabase.Execute_non_Query(SQLInsert, True) = True Then
                        ' The new pallet id is taken as the highest GUID of this consignment's
                        ' carriers. The label and carrier list update only when it is above 0.
                        aktLHM_SDG_ID = Scalar("SELECT MAX(GUID) FROM TBKOMMCOLLI_SDG_LHM WHERE SENDUNGNR = @p0", CURRENT_SENDUNG)
                        If aktLHM_SDG_ID > 0 Then
                            btnPalfertig.Text = "Palette (" & aktLHM_SDG_ID.ToString & ", " & cmbLHM.Text & ") fertig"
                            Refresh_LHM(CURRENT_SENDUNG)
                        End If

                    Else
                        MsgBox("Konnte kein neues LHM anlegen...Log prüfen!", MsgBoxStyle.Exclamation)
                    End If
                    ' Runs after both outcomes of the insert. When the new id was read, the grid
                    ' shows the new and still empty pallet; otherwise it shows the old pallet
                    ' again.
                    Refresh_POS(CURRENT_SENDUNG)
                End If

            Catch ex As Exception
                MsgBox("Error in btnnewPallet_Click:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    Private Sub txtScanHUP_TextChanged(sender As Object, e As EventArgs) Handles txtScanHUP.TextChanged

    End Sub

    ''' <summary>
    ''' CURR_IP_PRINTER is set only by AddNew_Colli, so before the first unit is started the print
    ''' menu is refused.
    ''' </summary>
    Private Sub btnDruckmenü_Click(sender As Object, e As EventArgs) Handles btnDruckmenü.Click

        If IsNothing(CURR_IP_PRINTER) Then
            MsgBox("Bitte wählen Sie den Versendertyp aus! (HuP oder GLS)", MsgBoxStyle.Information)
        Else
            frmPrintOptions.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The DevExpress default font is set before InitializeComponent, so the DevExpress controls
    ''' created there use it.
    ''' </summary>
    Public Sub New()

        DevExpress.XtraEditors.WindowsFormsSettings.DefaultFont = New System.Drawing.Font("Segoe UI", 12)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Adds a note with the chosen Textschlüssel and the typed text to the consignment. Nothing
    ''' happens while no key is chosen.
    ''' </summary>
    Private Sub btnAddTextschlüssel_Click(sender As Object, e As EventArgs) Handles btnAddTextschlüssel.Click
        Try
            If cmbTextschlüssel.SelectedIndex <> -1 Then
                Dim SQL As String = String.Format("INSERT INTO TBKOMMCOLLI_HINWEIS (SENDUNGNR,TEXTSCHLUSSEL_ID,TEXT,ERSTELLTWER) VALUES ({0},{1},'{2}','{3}')",
                                                  CURRENT_SENDUNG,
                                                  cmbTextschlüssel.SelectedValue,
                                                  Replace(txtHinweistext.Text, "'", "''"),
                                                  Replace(UserName, "'", "''"))

                If ClassDatabase.Execute_non_Query(SQL, False) = True Then
                    txtHinweistext.Text = ""
                    ' Cancelling and finishing unbind the list, so it is bound again here before
                    ' reloading.
                    If IsNothing(ListBoxFortras.DataSource) Then
                        ListBoxFortras.DataSource = Me.TBKOMMCOLLI_HINWEISBindingSource
                        ListBoxFortras.DisplayMember = "BEZEICHNUNG"
                        ListBoxFortras.ValueMember = "GUID"
                    End If
                    Me.TBKOMMCOLLI_HINWEISTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_HINWEIS, CURRENT_SENDUNG)
                    tsinfolabel.Visible = True
                    tsinfolabel.Text = "Update Textschlüssel erfolgreich - " & Now.ToString
                End If
            End If

        Catch ex As Exception
            MsgBox("Error in Add Textschlüssel:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnPrintOptions_Click(sender As Object, e As EventArgs) Handles btnPrintOptions.Click
        frmPrintOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Empty text is skipped, so this button cannot clear an existing remark.
    ''' </summary>
    Private Sub btnFreitext_Click(sender As Object, e As EventArgs) Handles btnFreitext.Click
        If txtFreitext.Text <> "" Then     '   Update Freitext
            Dim SQL As String = String.Format("UPDATE TBKOMMCOLLI_SENDUNGEN SET BEMERKUNG = '{0}' WHERE GUID = {1}",
                                              Replace(txtFreitext.Text, "'", "''"),
                                              CURRENT_SENDUNG)

            If ClassDatabase.Execute_non_Query(SQL, True) = True Then
                tsinfolabel.Visible = True
                tsinfolabel.Text = "Update Freitext erfolgreich - " & Now.ToString
            End If
        End If
    End Sub

    Private Sub btnChangeAdress_Click(sender As Object, e As EventArgs) Handles btnChangeAdress.Click
        frmAdressChange.ShowDialog()
    End Sub

    ''' <summary>
    ''' Removes the consignment's most recent note, the one with the highest GUID, and reloads the
    ''' list the same way as the add handler.
    ''' </summary>
    Private Sub btnDeleteTextschlüssel_Click(sender As Object, e As EventArgs) Handles btnDeleteTextschlüssel.Click
        Dim SQL As String = String.Format("DELETE FROM TBKOMMCOLLI_HINWEIS WHERE GUID = (SELECT MAX(GUID) FROM TBKOMMCOLLI_HINWEIS WHERE SENDUNGNR = {0})", CURRENT_SENDUNG)

        If ClassDatabase.Execute_non_Query(SQL, False) = True Then
            If IsNothing(ListBoxFortras.DataSource) Then
                ListBoxFortras.DataSource = Me.TBKOMMCOLLI_HINWEISBindingSource
                ListBoxFortras.DisplayMember = "BEZEICHNUNG"
                ListBoxFortras.ValueMember = "GUID"
            End If
            Me.TBKOMMCOLLI_HINWEISTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_HINWEIS, CURRENT_SENDUNG)
            tsinfolabel.Visible = True
            tsinfolabel.Text = "Löschen Textschlüssel erfolgreich - " & Now.ToString
        End If
    End Sub

    ''' <summary>
    ''' ClassDatabase is initialised first, then every table adapter gets the configured connection
    ''' string before any Fill runs.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ClassDatabase.Init()
            Dim cs As String = My.Settings.ConfigConnectionString
            Me.TBWH_MANDANTTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_PAKET_POSTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_TERMINARTTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_SDGPOSITIONENTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_TEXTSCHLUESSELTableAdapter.Connection.ConnectionString = cs
            Me.TBKOMMCOLLI_HINWEISTableAdapter.Connection.ConnectionString = cs
            tslblConString.Text = cs
            ' An empty weight is no value (not a failed parse that keeps the program from closing).
            AddHandler GESAMTGEWICHTTextBox.DataBindings("Text").Parse, Sub(b, ev) If String.Empty.Equals(ev.Value) Then ev.Value = DBNull.Value
            ToolStripStatusLabelVersion.Text = "Version " & My.Application.Info.Version.ToString

            Me.TBWH_MANDANTTableAdapter.Fill(Me.MyDataset.TBWH_MANDANT)
            ' The client list is left without a selection, so no client is preselected and the
            ' user must choose one.
            cmbAuswMandant.SelectedIndex = -1
            Me.TBKOMMCOLLI_TEXTSCHLUESSELTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_TEXTSCHLUESSEL)
            ' The load-carrier types: the chosen type's GUID is what cmbLHM_SelectedIndexChanged
            ' keeps in aktLHM_ID and what a new pallet is created with.
            cmbLHM.DisplayMember = "LHM"
            ' DisplayMember and ValueMember are set before DataSource, so SelectedValue yields the
            ' GUID as soon as the items appear.
            cmbLHM.ValueMember = "GUID"
            cmbLHM.DataSource = ClassDatabase.Return_Datatable("SELECT GUID, LHM FROM TBKOMMCOLLI_LHM_TYP ORDER BY GUID")
        Catch ex As Exception
            ShowError("Fehler beim Laden: " & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub MandanteneinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MandanteneinstellungenToolStripMenuItem.Click
        frmStammdatenverwaltung.ShowDialog()
    End Sub

    Private Sub GrundeinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrundeinstellungenToolStripMenuItem.Click
        frmConnection.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows a message in the error panel until deactivate_Error hides it.
    ''' </summary>
    Public Sub ShowError(message As String)
        txtError.Text = message
        txtError.Visible = True
        picbxError.Visible = True
        pnlError.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the error panel and empties its text. It is called after each successful step and when
    ''' a Terminart is chosen.
    ''' </summary>
    Public Sub deactivate_Error()
        txtError.Text = String.Empty
        txtError.Visible = False
        picbxError.Visible = False
        pnlError.Visible = False
    End Sub

    Private Sub btnAddNewColli_Click(sender As Object, e As EventArgs) Handles btnAddNewColli.Click
        AddNew_Colli()
    End Sub

    ''' <summary>
    ''' Starts the unit of the chosen client: index 0 (HuP) a consignment with its first load
    ''' carrier, index 1 (GLS) a package with the number of pieces in txtPackstueck.
    ''' </summary>
    Private Sub AddNew_Colli()
        Try
            ' Without a client nothing is created. The early Returns also skip deactivate_Error,
            ' so the message stays shown.
            If cmbAuswMandant.SelectedIndex = -1 Then
                ShowError("Fehlende Eingabe: " & vbNewLine & "Bitte wählen Sie einen Mandanten aus der Auswahlliste")
                Return
            End If
            ' The combo box is bound to data rows, so the selected item is a DataRowView whose Row
            ' supplies GUID, PRINTER_NAME, PRAEFIX and KURZNAME.
            Dim mandant As DataRow = DirectCast(cmbAuswMandant.SelectedItem, DataRowView).Row
            Select Case cmbAuswMandant.SelectedIndex
                Case 0
                    ' The INSERT and SCOPE_IDENTITY run in one batch, which returns the identity
                    ' created by this insert as the new consignment id.
                    CURRENT_SENDUNG = Scalar("INSERT INTO TBKOMMCOLLI_SENDUNGEN (MANDANT_ID, ERSTELLTWER) VALUES (@p0, @p1); SELECT SCOPE_IDENTITY()", mandant("GUID"), UserName)
                    aktLHM_ID = cmbLHM.SelectedValue
                    ' Every HuP consignment starts with one load carrier of the chosen type. Its
                    ' id becomes aktLHM_SDG_ID, which the scans attach their positions to.
                    aktLHM_SDG_ID = Scalar("INSERT INTO TBKOMMCOLLI_SDG_LHM (SENDUNGNR, LHM_ID, ERSTELLTWER) VALUES (@p0, @p1, @p2); SELECT SCOPE_IDENTITY()", CURRENT_SENDUNG, aktLHM_ID, UserName)
                    btnPalfertig.Text = "Palette (" & aktLHM_SDG_ID.ToString & ", " & cmbLHM.Text & ") fertig"
                    aktMandant = "HUP"
                    CURRENT_IST_PAKET = False
                    CURR_IP_PRINTER = mandant("PRINTER_NAME").ToString
                    SDG_READY = False
                    Me.TBKOMMCOLLI_HINWEISTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_HINWEIS, CURRENT_SENDUNG)
                    ListBoxFortras.DataSource = Me.TBKOMMCOLLI_HINWEISBindingSource
                    ListBoxFortras.DisplayMember = "BEZEICHNUNG"
                    ListBoxFortras.ValueMember = "GUID"
                    TabControl2.SelectedIndex = 0
                    Refresh_POS(CURRENT_SENDUNG)
                    Refresh_LHM(CURRENT_SENDUNG)
                    pnlPaketadd.Visible = False
                    pnlHuP.Dock = DockStyle.Fill
                    pnlHuP.Visible = True
                    txtScanHUP.Focus()
                Case 1
                    Dim anzahl As Short
                    ' TryParse into Short refuses text, values above 32767 and anything below 1.
                    ' For example, "abc", "0" and "40000" all show the error.
                    If Not Short.TryParse(txtPackstueck.Text, anzahl) OrElse anzahl < 1 Then
                        ShowError("Fehlende Eingabe: " & vbNewLine & "Bitte geben Sie die Anzahl der Packstücke ein")
                        Return
                    End If
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.Insert(mandant("GUID"), Environment.MachineName, UserName, anzahl, Nothing)
                    ' The head id is read back with cmdGetMaxGUID after the insert and then used
                    ' to load that one head row.
                    CURRENT_SENDUNG = Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.cmdGetMaxGUID()
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_PAKET_KOPF, CURRENT_SENDUNG)
                    ' PAKET_ID is the client's prefix followed by the head id; a prefix P and id
                    ' 57 give P57. Update writes the change back.
                    Me.MyDataset.TBKOMMCOLLI_PAKET_KOPF(0)("PAKET_ID") = mandant("PRAEFIX").ToString & CURRENT_SENDUNG.ToString
                    Me.TBKOMMCOLLI_PAKET_KOPFTableAdapter.Update(Me.MyDataset.TBKOMMCOLLI_PAKET_KOPF)
                    AnzPaket = anzahl
                    aktMandant = mandant("KURZNAME").ToString.ToUpper
                    CURRENT_IST_PAKET = True
                    CURR_IP_PRINTER = mandant("PRINTER_NAME").ToString
                    Me.TBKOMMCOLLI_TERMINARTTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_TERMINART, mandant("GUID"))
                    ' The Terminart list is loaded for this client, and the default from the
                    ' settings is chosen by exact text, or none when it is not found.
                    cmbTerminart.SelectedIndex = cmbTerminart.FindStringExact(My.Settings.Default_Terminart)
                    Refresh_Barcodes()
                    pnlPaketadd.Visible = False
                    pnlAddBarcodes.Dock = DockStyle.Fill
                    pnlAddBarcodes.Visible = True
                    txtScan.Focus()
            End Select
            deactivate_Error()
        Catch ex As Exception
            ShowError("Fehler in Neuer Colli: " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Splits a delivery-note barcode [EDV-Nummer][| or _][Lieferschein-Nr] into its two numbers;
    ''' False when the text has no separator or a part is not a number.
    ''' </summary>
    Private Shared Function SplitBarcode(barcode As String, ByRef edvNo As Long, ByRef lsNo As Long) As Boolean
        ' Trim runs before Split, so surrounding spaces do not count. "123|456" and "123_456" both
        ' give 123 and 456, while "123" or "1|2_3" do not give exactly two parts and fail.
        Dim teile() As String = barcode.Trim.Split("|"c, "_"c)
        ' Long.TryParse also accepts spaces around each part and a leading sign, so " 12 | 34"
        ' parses to 12 and 34.
        Return teile.Length = 2 AndAlso Long.TryParse(teile(0), edvNo) AndAlso Long.TryParse(teile(1), lsNo)
    End Function

    ''' <summary>
    ''' Shown under every refused barcode in both scan flows.
    ''' </summary>
    Private Const BarcodeHint As String = "Barcode: <EDV-Nummer>|<Lieferschein-Nr> oder <EDV-Nummer>_<Lieferschein-Nr>"

    ''' <summary>
    ''' Enter adds the scanned delivery note to the open package.
    ''' </summary>
    Private Sub txtScan_KeyUp(sender As Object, e As KeyEventArgs) Handles txtScan.KeyUp
        If e.KeyCode = Keys.Enter AndAlso txtScan.Text.Trim <> String.Empty Then
            Try
                Dim edvNo, lsNo As Long
                If SplitBarcode(txtScan.Text, edvNo, lsNo) Then
                    ' The head id, both numbers, the trimmed raw scan and the user go into the new
                    ' position. The list is then rebuilt from the database.
                    Me.TBKOMMCOLLI_PAKET_POSTableAdapter.Insert(CURRENT_SENDUNG, edvNo, lsNo, txtScan.Text.Trim, UserName)
                    Refresh_Barcodes()
                    deactivate_Error()
                Else
                    ShowError("Ungültiger Barcode '" & txtScan.Text.Trim & "'" & vbNewLine & BarcodeHint)
                End If
            Catch ex As Exception
                ShowError("Fehler beim Scannen: " & vbNewLine & ex.Message)
            End Try
            ' Emptied after every Enter, success or not, so a refused scan does not carry over
            ' into the next one.
            txtScan.Text = ""
        End If
    End Sub

    Private Sub btndeleteBarcode_Click(sender As Object, e As EventArgs) Handles btndeleteBarcode.Click
        Try
            If ListViewBarcodes.SelectedItems.Count > 0 Then
                ' Only the first selected item is deleted. Its Tag holds the position GUID set by
                ' Refresh_Barcodes.
                Me.TBKOMMCOLLI_PAKET_POSTableAdapter.Delete(ListViewBarcodes.SelectedItems(0).Tag)
                Refresh_Barcodes()
            End If
        Catch ex As Exception
            ShowError("Fehler beim Löschen des Barcodes: " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the delivery notes of the open package and lists them in ListViewBarcodes.
    ''' </summary>
    Private Sub Refresh_Barcodes()
        Me.TBKOMMCOLLI_PAKET_POSTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_PAKET_POS, CURRENT_SENDUNG)
        ListViewBarcodes.Items.Clear()
        ' The ListView is rebuilt from scratch on each call, so it always matches the freshly
        ' filled table.
        For Each row As DataRow In Me.MyDataset.TBKOMMCOLLI_PAKET_POS.Rows
            Dim item As New ListViewItem(row("VKOPF_BESTELLNR").ToString)
            item.SubItems.Add(row("VKOPF_EINGANGNR").ToString)
            item.Tag = row("GUID")
            ListViewBarcodes.Items.Add(item)
        Next
        ' Example: three positions give "3 Lieferschein(e)".
        lblInfoBarcodes.Text = ListViewBarcodes.Items.Count.ToString & " Lieferschein(e)"
    End Sub

    ''' <summary>
    ''' Adds a scanned delivery note to the current load carrier: the order must exist in the
    ''' ERP, whose delivery address becomes the consignment's address while it has none, and whose
    ''' net weight the position's weight. False when the position was added, True when the scan
    ''' was refused (txtScanHUP_KeyUp shows the print options on False).
    ''' </summary>
    Public Function AddBarcodeHuP(barcode As String) As Boolean
        Try
            Dim edvNo, lsNo As Long
            If Not SplitBarcode(barcode, edvNo, lsNo) Then
                ShowError("Ungültiger Barcode '" & barcode.Trim & "'" & vbNewLine & BarcodeHint)
                Return True
            End If
            _EDV_no = edvNo.ToString
            _LS_no = lsNo.ToString
            ' A new adapter on the ERP connection string is created for each scan, separate from
            ' the program's own database.
            Dim vkkopf As New DSTorlevikTableAdapters.VKKOPFTableAdapter
            vkkopf.Connection.ConnectionString = My.Settings.ConfigConnStringTorlevik
            ' GetValueOrDefault turns a null count into 0, so an unknown order or an empty result
            ' refuses the scan.
            If vkkopf.cmdCheckBestellNrExists(edvNo).GetValueOrDefault = 0 Then
                ShowError("Auftrag " & _EDV_no & " wurde nicht gefunden")
                Return True
            End If
            CURR_LIEFADR = vkkopf.cmdBestellNrGetLieferFirma(edvNo)
            CURR_Str = vkkopf.cmdGetLieferStrasse(edvNo)
            CURR_PLZ = vkkopf.cmdGetLieferPLZ(edvNo)
            CURR_Ort = vkkopf.cmdBestellNrGetLieferOrt(edvNo)
            ' The address is written only while NAME1 is null or empty, so the first accepted
            ' delivery note sets the consignment's address and later scans leave it unchanged.
            Scalar("UPDATE TBKOMMCOLLI_SENDUNGEN SET NAME1 = @p0, NAME2 = @p1, STRASSE = @p2, PLZ = @p3, ORT = @p4, GEAENDERTWER = @p5 WHERE GUID = @p6 AND (NAME1 IS NULL OR NAME1 = '')",
                   CURR_LIEFADR, vkkopf.cmdBestellNrLieferFirma2(edvNo), CURR_Str, CURR_PLZ, CURR_Ort, UserName, CURRENT_SENDUNG)
            Dim gewicht As Object = vkkopf.cmdBestellNrGetGewichtNetto(edvNo)
            ' A missing or DBNull net weight becomes 0 kg instead of failing the conversion.
            Dim kg As Double = If(gewicht Is Nothing OrElse IsDBNull(gewicht), 0, CDbl(gewicht))
            ' The position goes to the current pallet (aktLHM_SDG_ID) with the net weight given
            ' twice and the delivery-note number.
            Me.TBKOMMCOLLI_SDGPOSITIONENTableAdapter.Insert(CURRENT_SENDUNG, aktLHM_SDG_ID, 1, "", kg, kg, _LS_no, Nothing, False, Nothing, Nothing, UserName, Now, Nothing, Nothing)
            Refresh_POS(CURRENT_SENDUNG)
            deactivate_Error()
            Return False
        Catch ex As Exception
            ShowError("Fehler beim Scannen: " & vbNewLine & ex.Message)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' The positions of the consignment's current load carrier into GridControlPos.
    ''' </summary>
    Public Sub Refresh_POS(sendung As Integer)
        ' Filters by both consignment and aktLHM_SDG_ID, so after a new pallet the grid shows only
        ' that pallet's positions.
        Me.TBKOMMCOLLI_SDGPOSITIONENTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_SDGPOSITIONEN, sendung, aktLHM_SDG_ID)
    End Sub

    ''' <summary>
    ''' The load carriers of the consignment into GridControlLHM.
    ''' </summary>
    Public Sub Refresh_LHM(sendung As Integer)
        Using con As New SqlClient.SqlConnection(My.Settings.ConfigConnectionString)
            Dim com As New SqlClient.SqlCommand("SELECT GUID, LHM, NVE, POSINHALT, FERTIG FROM TBKOMMCOLLI_LHM WHERE SENDUNGNR = @SENDUNGNR ORDER BY GUID", con)
            com.Parameters.AddWithValue("@SENDUNGNR", sendung)
            Dim dt As New DataTable
            ' The data adapter opens and closes the connection itself during Fill; each call gives
            ' the grid a new table.
            Call New SqlClient.SqlDataAdapter(com).Fill(dt)
            GridControlLHM.DataSource = dt
        End Using
    End Sub

    ''' <summary>
    ''' Tab 0 shows the positions, which can be deleted; tab 1 the load carriers.
    ''' </summary>
    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged
        If TabControl2.SelectedIndex = 0 Then
            Refresh_POS(CURRENT_SENDUNG)
            btndeletePosLHM.Text = "Lösche Position/Lieferschein"
            btndeletePosLHM.Enabled = True
        Else
            Refresh_LHM(CURRENT_SENDUNG)
            btndeletePosLHM.Text = "Lösche LHM"
            btndeletePosLHM.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs a statement with the values as parameters @p0, @p1, ... on the program's database
    ''' and gives back the first column of the first row.
    ''' </summary>
    Private Function Scalar(sql As String, ParamArray values() As Object) As Object
        ' Opens its own connection per call and closes it when the Using block ends.
        Using con As New SqlClient.SqlConnection(My.Settings.ConfigConnectionString)
            Dim com As New SqlClient.SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' Parameters are named by position, so the first value is @p0. A Nothing value is
                ' sent as DBNull, which the database sees as NULL.
                com.Parameters.AddWithValue("@p" & i.ToString, If(values(i), DBNull.Value))
            Next
            con.Open()
            ' ExecuteScalar returns Nothing when the statement yields no rows, as with the UPDATE
            ' in AddBarcodeHuP, whose result is not used.
            Return com.ExecuteScalar()
        End Using
    End Function
End Class
