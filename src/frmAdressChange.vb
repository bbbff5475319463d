''' <summary>
''' Loads the shipment row whose GUID equals CURRENT_SENDUNG into five text boxes when the form
''' opens, and writes the edited values back to the same row on save. Both queries read
''' CURRENT_SENDUNG, so it must be set before the form is shown.
''' </summary>
Public Class frmAdressChange

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        ' Single quotes are doubled so each value stays inside its SQL literal, e.g. O'Brien
        ' becomes O''Brien.
        Dim SQL_UPDATE As String = String.Format("UPDATE TBKOMMCOLLI_SENDUNGEN SET NAME1 = '{0}', NAME2 = '{1}', STRASSE = '{2}', PLZ = '{3}', ORT = '{4}' WHERE GUID = {5}", txtName1.Text.Replace("'", "''"), txtName2.Text.Replace("'", "''"), txtStrasse.Text.Replace("'", "''"), txtPLZ.Text.Replace("'", "''"), txtOrt.Text.Replace("'", "''"), CURRENT_SENDUNG)
        ' The form closes only when the update reports success and stays open otherwise.
        If Execute_non_Query(SQL_UPDATE, False) = True Then
            Me.Close()
        End If
    End Sub

    Private Sub frmAdressChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim SQL As String = "select * from TBKOMMCOLLI_SENDUNGEN WHERE GUID = " & CURRENT_SENDUNG
        Dim dt As DataTable = Return_Datatable(SQL, False)
        If IsNothing(dt) = False Then
            ' Boxes are filled only when exactly one row matches, so zero or several rows leave
            ' them empty.
            If dt.Rows.Count = 1 Then
                Try
                    ' Each field has its own Try, so a failing column, such as a DBNull value,
                    ' leaves only that box unchanged.
                    txtName1.Text = dt.Rows(0).Item("NAME1")
                Catch ex As Exception

                End Try
                Try
                    txtName2.Text = dt.Rows(0).Item("NAME2")
                Catch ex As Exception

                End Try
                Try
                    txtStrasse.Text = dt.Rows(0).Item("STRASSE")
                Catch ex As Exception

                End Try
                Try
                    txtPLZ.Text = dt.Rows(0).Item("PLZ")
                Catch ex As Exception

                End Try
                Try
                    txtOrt.Text = dt.Rows(0).Item("ORT")
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub
End Class
