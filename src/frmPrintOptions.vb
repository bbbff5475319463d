Imports System.Data.SqlClient

''' <summary>
''' Print options of the current consignment (CURRENT_SENDUNG): the NVE labels of its load
''' carriers to the chosen client's label printer (CURR_IP_PRINTER), the delivery list
''' (reportPositionen) to the default printer, and the label test form (frmLabel).
''' </summary>
Public Class frmPrintOptions

    ''' <summary>Extension digit of the NVEs (SSCC) this program assigns.</summary>
    Private Const NVE_Erweiterung As String = "3"
    ''' <summary>GS1 company prefix of the NVEs; the carrier's GUID follows as 6-digit serial.</summary>
    Private Const NVE_Basisnummer As String = "4260009476"

    Private Sub frmPrintOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblSendung.Text = "Sendung: " & CURRENT_SENDUNG
        ' Labels and the delivery list belong to a HuP consignment, not to a GLS package.
        btnEtiketten.Enabled = Not CURRENT_IST_PAKET
        btnLieferliste.Enabled = Not CURRENT_IST_PAKET
    End Sub

    ''' <summary>
    ''' Prints one NVE label per load carrier of the consignment with the consignment's address;
    ''' carriers without an NVE get one first.
    ''' </summary>
    Private Sub btnEtiketten_Click(sender As Object, e As EventArgs) Handles btnEtiketten.Click
        Try
            If String.IsNullOrEmpty(CURR_IP_PRINTER) Then
                MsgBox("Kein Etikettendrucker gewählt. Bitte wählen Sie den Versendertyp aus! (HuP oder GLS)", MsgBoxStyle.Information)
                Return
            End If

            NVEs_vergeben(CURRENT_SENDUNG)

            Dim etiketten As New DataTable
            Using conn As New SqlConnection(My.Settings.ConfigConnectionString),
                  cmd As New SqlCommand("SELECT L.NVE, S.NAME1, S.STRASSE, S.PLZ, S.ORT FROM TBKOMMCOLLI_SDG_LHM AS L INNER JOIN TBKOMMCOLLI_SENDUNGEN AS S ON S.GUID = L.SENDUNGNR WHERE L.SENDUNGNR = @SENDUNGNR ORDER BY L.GUID", conn)
                cmd.Parameters.Add("@SENDUNGNR", SqlDbType.Int).Value = CURRENT_SENDUNG
                Using adapter As New SqlDataAdapter(cmd)
                    adapter.Fill(etiketten)
                End Using
            End Using

            For Each row As DataRow In etiketten.Rows
                frmLabel.PrintViaIP(CURR_IP_PRINTER, row("NAME1").ToString, row("STRASSE").ToString, row("PLZ").ToString, row("ORT").ToString, row("NVE").ToString)
            Next
        Catch ex As Exception
            MsgBox("Fehler beim Drucken der NVE-Etiketten:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>Prints the delivery list of the consignment to the default printer.</summary>
    Private Sub btnLieferliste_Click(sender As Object, e As EventArgs) Handles btnLieferliste.Click
        Try
            ' The list shows the carriers' NVEs, so they are assigned before it is printed.
            NVEs_vergeben(CURRENT_SENDUNG)

            Using report As New reportPositionen()
                report.SendungNr.Value = CURRENT_SENDUNG
                report.Print()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Drucken der Lieferliste:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnEtikettTest_Click(sender As Object, e As EventArgs) Handles btnEtikettTest.Click
        Try
            frmLabel.ShowDialog()
        Catch ex As Exception
            MsgBox("Fehler beim Öffnen des Etiketten-Tests:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Gives every load carrier of the consignment that has no NVE yet its NVE (stored in
    ''' TBKOMMCOLLI_SDG_LHM.NVE): extension digit, company prefix, the carrier's GUID as 6-digit
    ''' serial and the check digit.
    ''' </summary>
    Private Shared Sub NVEs_vergeben(sendung As Integer)
        Using conn As New SqlConnection(My.Settings.ConfigConnectionString)
            conn.Open()

            Dim ohneNVE As New List(Of Integer)
            Using cmd As New SqlCommand("SELECT GUID FROM TBKOMMCOLLI_SDG_LHM WHERE SENDUNGNR = @SENDUNGNR AND NVE IS NULL", conn)
                cmd.Parameters.Add("@SENDUNGNR", SqlDbType.Int).Value = sendung
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        ohneNVE.Add(CInt(reader(0)))
                    End While
                End Using
            End Using

            For Each lhmGuid In ohneNVE
                Dim ohnePruefziffer As String = NVE_Erweiterung & NVE_Basisnummer & lhmGuid.ToString("000000")
                Using cmd As New SqlCommand("UPDATE TBKOMMCOLLI_SDG_LHM SET NVE = @NVE WHERE GUID = @GUID AND NVE IS NULL", conn)
                    cmd.Parameters.Add("@NVE", SqlDbType.VarChar, 18).Value = ohnePruefziffer & NVE_Pruefziffer(ohnePruefziffer)
                    cmd.Parameters.Add("@GUID", SqlDbType.Int).Value = lhmGuid
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' GS1 check digit of the first 17 digits of an NVE (SSCC): modulo 10, the digits weighted 3
    ''' and 1 alternately from the right. Throws ArgumentException unless given exactly 17 digits.
    ''' </summary>
    Public Shared Function NVE_Pruefziffer(ziffern As String) As Integer
        If ziffern Is Nothing OrElse ziffern.Length <> 17 OrElse Not ziffern.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then
            Throw New ArgumentException("Eine NVE ohne Prüfziffer hat genau 17 Ziffern: " & ziffern, NameOf(ziffern))
        End If
        Dim summe As Integer = 0
        For i As Integer = 0 To 16
            Dim gewicht As Integer = If((16 - i) Mod 2 = 0, 3, 1)
            summe += (AscW(ziffern(i)) - AscW("0"c)) * gewicht
        Next
        Return (10 - summe Mod 10) Mod 10
    End Function
End Class
