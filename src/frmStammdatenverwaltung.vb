Imports System.Data.Sql.SqlDataSourceEnumerator

Public Class frmStammdatenverwaltung

    ''' <summary>
    ''' Appointment types are saved separately, by tsbtnTerminartenSave.
    ''' </summary>
    Private Sub TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBKOMMCOLLI_MANDANTBindingNavigatorSaveItem.Click
        'Wird nur für das Speichern der Mandanten benötigt!
        Save_Mandant()
    End Sub

    ''' <summary>
    ''' Füllt ein Auswahlfeld mit allen verfügbaren Druckern
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateInstalledPrintersCombo()
        ' Add list of installed printers found to the combo box.
        Dim i As Integer

        For i = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            Me.PRINTER_NAMEComboBox.Items.Add(Printing.PrinterSettings.InstalledPrinters.Item(i))
        Next i
    End Sub

    Private Sub frmStammdatenverwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Verfügbare Drucker dem Auswahlfeld zuweisen
        PopulateInstalledPrintersCombo()

        'Label mit Informationen über Standardeinstellungen füllen
        If My.Settings.Default_Mandant <> String.Empty Then
            tslblStandard.Text = "Standards - Mandant: " & "'" & My.Settings.Default_Mandant & "'"
            If My.Settings.Default_Terminart <> String.Empty Then
                tslblStandard.Text = tslblStandard.Text & " - Terminart: " & "'" & My.Settings.Default_Terminart & "'"
            End If
        Else
            tslblStandard.Text = " Standards - Mandant: (Nicht angegeben)"
            If My.Settings.Default_Terminart <> String.Empty Then
                tslblStandard.Text = tslblStandard.Text & " - Terminart: " & "'" & My.Settings.Default_Terminart & "'"
            End If
        End If

        ' On failure, loading stops here, so no Fill runs.
        Try
            'ConnectionString für TableAdapter aktualisieren
            TBKOMMCOLLI_MANDANTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            TBWH_MANDANTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
            TBKOMMCOLLI_TERMINARTTableAdapter.Connection.ConnectionString = My.Settings.ConfigConnectionString
        Catch ex As Exception
            MsgBox("Fehler bei Load ConnectionString: " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        Try
            ' Refresh_Terminarten reads the client ID from the current client row, so it must run
            ' after this Fill.
            Me.TBKOMMCOLLI_MANDANTTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_MANDANT)

            'Mandanten Detailinfos laden
            Call Refresh_Terminarten()
        Catch ex As Exception
            MsgBox("Fehler bei Load Stammdaten: " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnSpeicherort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeicherort.Click
        ' Opens at the current folder, and a cancel leaves the path unchanged.
        folderBrowserDialog.SelectedPath = SPEICHERORTTextBox.Text
        If folderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            SPEICHERORTTextBox.Text = folderBrowserDialog.SelectedPath
            ' The binding writes on validation only, so the chosen path goes to the row here.
            SPEICHERORTTextBox.DataBindings("Text").WriteValue()
        End If

    End Sub

    Private Sub TBKOMMCOLLI_MANDANTBindingSource_AddingNew(ByVal sender As System.Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles TBKOMMCOLLI_MANDANTBindingSource.AddingNew
        ' A column DefaultValue applies to every later new row of the table, so it is set again on
        ' each add.
        MyDataset.TBKOMMCOLLI_MANDANT.ERFASSTWERColumn.DefaultValue = Environment.UserName
        ' Mono's AddNew leaves the position where it was: the bound boxes move to the new row
        ' once it is added.
        BeginInvoke(New MethodInvoker(AddressOf TBKOMMCOLLI_MANDANTBindingSource.MoveLast))
    End Sub

    Public Sub Save_Mandant()
        Try
            ' Commits the focused control's edited text to the row before EndEdit (Mono's Validate
            ' does nothing); unedited text is not written, so an unchanged row stays unchanged.
            If Me.ActiveControl IsNot Nothing Then
                For Each focusedBinding As Binding In Me.ActiveControl.DataBindings
                    If Me.ActiveControl.Text <> TBKOMMCOLLI_MANDANTBindingSource.Current(focusedBinding.BindingMemberInfo.BindingField).ToString Then focusedBinding.WriteValue()
                Next
            End If
            Me.TBKOMMCOLLI_MANDANTBindingSource.EndEdit()
            ' GetChanges returns Nothing when no row is added, modified or deleted, so nothing is
            ' sent and no message appears.
            If MyDataset.TBKOMMCOLLI_MANDANT.GetChanges IsNot Nothing Then

                ' Every added or edited client, shown or not, gets the user name; unchanged rows
                ' (e.g. the one shown after a delete) are left as they are.
                For Each changedRow As DataRow In MyDataset.TBKOMMCOLLI_MANDANT.Rows
                    If changedRow.RowState = DataRowState.Added OrElse changedRow.RowState = DataRowState.Modified Then changedRow("GEANDERTWER") = Environment.UserName
                Next
                Me.TBKOMMCOLLI_MANDANTTableAdapter.Update(Me.MyDataset.TBKOMMCOLLI_MANDANT)
                ' The bound boxes show the values read back, e.g. a new client's ID.
                For Each clientBinding As Binding In Me.TBKOMMCOLLI_MANDANTBindingSource.CurrencyManager.Bindings
                    clientBinding.ReadValue()
                Next

                MsgBox("Änderungen wurden erfolgreich gespeichert!", MsgBoxStyle.Information, "Erfolgsmeldung:")
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Mandanten speichern: " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btnStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandard.Click
        'Aktuell ausgewählter Mandant als Standard übernehmen, Tooltip anpassen
        tslblStandard.Text = "Standards - Mandant: " & "'" & KURZNAMETextBox.Text & "'"
        ' The default client is kept by short name, not by ID.
        My.Settings.Default_Mandant = KURZNAMETextBox.Text
        My.Settings.Save()
    End Sub

    Private Sub Refresh_Terminarten()
        Try
            ' The ID comes from the current row: under Mono PositionChanged is raised before the
            ' bound boxes show the new client. No current row skips the reload.
            If TBKOMMCOLLI_MANDANTBindingSource.Position > -1 Then
                ' TBWH_MANDANT supplies the Mandant combo column's lookup (GUID shown as
                ' KURZNAME), so it is reloaded before the appointment types that refer to it.
                Me.TBWH_MANDANTTableAdapter.Fill(Me.MyDataset.TBWH_MANDANT)
                Me.TBKOMMCOLLI_TERMINARTTableAdapter.Fill(Me.MyDataset.TBKOMMCOLLI_TERMINART, CInt(TBKOMMCOLLI_MANDANTBindingSource.Current("GUID")))
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Refresh_Terminarten: " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Each client change reloads that client's appointment types.
    ''' </summary>
    Private Sub TBKOMMCOLLI_MANDANTBindingSource_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBKOMMCOLLI_MANDANTBindingSource.PositionChanged
        ' The reload empties the table, so pending appointment type edits are saved first.
        tsbtnTerminartenSave_Click(sender, e)
        Call Refresh_Terminarten()
    End Sub

    Private Sub TBKOMMCOLLI_TERMINARTBindingSource_AddingNew(ByVal sender As System.Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles TBKOMMCOLLI_TERMINARTBindingSource.AddingNew
        MyDataset.TBKOMMCOLLI_TERMINART.ERFASSTWERColumn.DefaultValue = Environment.UserName
        ' No relation links the grid to the clients: a new appointment type belongs to the selected one.
        If TBKOMMCOLLI_MANDANTBindingSource.Position > -1 Then MyDataset.TBKOMMCOLLI_TERMINART.Columns("MANDANT_ID").DefaultValue = TBKOMMCOLLI_MANDANTBindingSource.Current("GUID")
    End Sub

    Private Sub tsbtnStandardTerminart_Click(sender As Object, e As EventArgs) Handles tsbtnStandardTerminart.Click
        Try
            Dim currRowIndex As Integer = TBKOMMCOLLI_TERMINARTDataGridView.CurrentRow.Index
            ' Column index 2 is the TERMIN_BEZEICHNUNG column, so the long description is stored
            ' as the default appointment type. Reordering the grid columns changes what gets
            ' stored. With no current row, the exception is caught below.
            Dim selectedTerminartValue As String = CStr(TBKOMMCOLLI_TERMINARTDataGridView(2, currRowIndex).Value)
            My.Settings.Default_Terminart = selectedTerminartValue
            My.Settings.Save()

            If My.Settings.Default_Mandant <> String.Empty Then
                tslblStandard.Text = "Standards - Mandant: " & "'" & My.Settings.Default_Mandant & "'"
                If My.Settings.Default_Terminart <> String.Empty Then
                    tslblStandard.Text = tslblStandard.Text & " - Terminart: " & "'" & My.Settings.Default_Terminart & "'"
                End If
            Else
                tslblStandard.Text = " Standards - Mandant: (Nicht angegeben)"
                If My.Settings.Default_Terminart <> String.Empty Then
                    tslblStandard.Text = tslblStandard.Text & " - Terminart: " & "'" & My.Settings.Default_Terminart & "'"
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Standard Terminart: " & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub tsbtnTerminartenSave_Click(sender As Object, e As EventArgs) Handles tsbtnTerminartenSave.Click
        Try
            ' Commits a pending grid edit so GetChanges sees it.
            Me.TBKOMMCOLLI_TERMINARTBindingSource.EndEdit()
            If MyDataset.TBKOMMCOLLI_TERMINART.GetChanges IsNot Nothing Then
                Me.TBKOMMCOLLI_TERMINARTTableAdapter.Update(Me.MyDataset.TBKOMMCOLLI_TERMINART)
                MsgBox("Änderungen wurden erfolgreich gespeichert!", MsgBoxStyle.Information, "Erfolgsmeldung:")
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Speichern Terminarten:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
