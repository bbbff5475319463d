' A form whose toolbar buttons produce shipping labels in three ways: an RDLC test report passed
' to ClassPrintReport.Run, ZPL text handed to RawPrinter.SendToPrinter for a named printer, and
' similar ZPL written over a raw TCP socket. Both ZPL builders assemble the label line by line in
' a StringBuilder between ^XA and ^XZ. They place the caller's address fields and NVE into ^FD
' fields. Errors in either builder are shown in a message box instead of being thrown.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Public Class frmLabel
    Private Sub frmLabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportViewer1.RefreshReport()
    End Sub
    Private Sub tsbtnTestreport_Click(sender As Object, e As EventArgs) Handles tsbtnTestreport.Click
        Dim aReport As New Microsoft.Reporting.WinForms.LocalReport
        ' The report file is looked up in the executable's folder, so Testreport.rdlc must be
        ' deployed beside the program.
        aReport.ReportPath = Application.StartupPath & "\Testreport.rdlc"

        ClassPrintReport.Run(aReport)
    End Sub

    Private Sub tsbtnNveZpl_Click(sender As Object, e As EventArgs) Handles tsbtnNveZpl.Click
        Print_NVEZPL("Muster Versand", "Beispielweg 1", "12345", "Musterstadt", "Max Mustermann", "Musterstraße 2", "12346", "Beispielstadt", "426000947600963763")
    End Sub
    ''' <summary>
    ''' Has no declared return type, so it returns Object: True once the label text has gone to
    ''' RawPrinter.SendToPrinter, or False after any exception.
    ''' </summary>
    Public Shared Function Print_NVEZPL(absName As String, absStrasse As String, absPLZ As String, absOrt As String, empname As String, empStrasse As String, empPLZ As String, empOrt As String, _NVE As String)

        Try

            Dim Bauteil_ZPL As New StringBuilder
            Bauteil_ZPL.AppendLine("^XA") ' Zpl Start
            ' ^CI28 selects UTF-8 as the field encoding, which lets umlauts such as in
            ' "Packstücke" print correctly.
            Bauteil_ZPL.AppendLine("^CI28")

            ' The barcode data is "00" followed by _NVE, so "426000947600963763" is encoded as the
            ' 20 digits "00426000947600963763" in a rotated Code 128 barcode.
            Bauteil_ZPL.AppendLine("^BY4^FO650,50^BCR,160,N,N,N,A^FD00" & _NVE & "^FS")
            ' ^FWr rotates this and the following fields, and the readable line repeats the same
            ' "00"-prefixed digits as the barcode.
            Bauteil_ZPL.AppendLine("^CFA,30^FWr^FO620,60^FDNVE 00" & _NVE & "^FS")
            Bauteil_ZPL.AppendLine("^AU^FO750,700^FDX.Y.Z.^FS")
            Bauteil_ZPL.AppendLine("^CF0,22^FWr^FO720,700^FDBEISPIEL-LOGISTIK^FS")
            Bauteil_ZPL.AppendLine("^CF0,40^FWr^FO680,700^FD12 - Beispielstadt^FS")
            Bauteil_ZPL.AppendLine("^FWr^FO650,700^FDMuster & Partner^FS")
            Bauteil_ZPL.AppendLine("^CF0,40^FWr^FO560,50^FDX.Y.Z. GmbH, Musterallee 3, 12347 Musterdorf Telefon: 01234/567890^FS")
            Bauteil_ZPL.AppendLine("^FO480,50^FDHinweise:^FS")
            Bauteil_ZPL.AppendLine("^FO430,50^FDFixtermin! Nicht früher oder später - ^FS")

            ' The ^GB graphic boxes with a width or height of 1 and thickness 3 act as divider
            ' lines between the label sections.
            Bauteil_ZPL.AppendLine("^FO540,50^GB1,1050,3^FS")
            Bauteil_ZPL.AppendLine("^FO50,600^GB490,1,3^FS")
            Bauteil_ZPL.AppendLine("^FO510,610^FDVersender:^FS")
            ' Field values are inserted verbatim, so a ^ or ~ inside an address would be read by
            ' the printer as a ZPL command.
            Bauteil_ZPL.AppendLine("^FO510,780^FD" & absName & "^FS")

            Bauteil_ZPL.AppendLine("^FO460,780^FD" & absStrasse & "^FS")
            Bauteil_ZPL.AppendLine("^FO420,780^FDDE - " & absPLZ & " " & absOrt & "^FS")
            Bauteil_ZPL.AppendLine("^FO405,600^GB1,500,3^FS")
            Bauteil_ZPL.AppendLine("^AT^FO360,610^FDAnzahl Packstücke:^FS")
            Bauteil_ZPL.AppendLine("^AT^FO360,950^FD99^FS")

            ' box
            Bauteil_ZPL.AppendLine("^FO330,600^GB1,500,3^FS")
            Bauteil_ZPL.AppendLine("^AT^FO290,610^FDEmpfänger:^FS")
            Bauteil_ZPL.AppendLine("^AU^FO230,610^FD" & empname & "^FS")
            Bauteil_ZPL.AppendLine("^AU^FO150,610^FD" & empStrasse & "^FS")

            Bauteil_ZPL.AppendLine("^AU^FO80,610^FDDE-" & empPLZ & " " & empOrt & "^FS")

            Bauteil_ZPL.AppendLine("^XZ") ' Zpl Ende


            ' The printer name must match an installed printer for the raw job to reach it.
            Call RawPrinter.SendToPrinter("NVE-Etikett", Bauteil_ZPL.ToString, "Musterfrau-Drucker")
            Print_NVEZPL = True
        Catch ex As Exception
            ' The exception is not rethrown, so the caller learns of the failure only from the
            ' False result.
            MsgBox("Fehler in Print_NVE_ZPL: " & ex.Message, vbCritical)
            Print_NVEZPL = False
        End Try
    End Function

    ''' <summary>
    ''' Unlike Print_NVEZPL, the sender block here is fixed text, and the method returns nothing.
    ''' Port 9100 is the usual raw-print port, which accepts ZPL directly.
    ''' </summary>
    Public Sub PrintViaIP(ByVal IP As String, empname As String, empStrasse As String, empPLZ As String, empOrt As String, _NVE As String)
        Dim port = 9100
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("^XA")
        sb.AppendLine("^CI28")

        sb.AppendLine("^BY4^FO650,50^BCR,160,N,N,N,A^FD00" & _NVE & "^FS")
        sb.AppendLine("^CFA,30^FWr^FO620,60^FDNVE 00" & _NVE & "^FS")
        sb.AppendLine("^AU^FO750,700^FDX.Y.Z.^FS")
        sb.AppendLine("^CF0,22^FWr^FO720,700^FDBEISPIEL-LOGISTIK^FS")
        sb.AppendLine("^AQ^FO680,700^FD12 - Beispielstadt^FS")
        sb.AppendLine("^AQ^FO650,700^FDMuster & Partner^FS")
        sb.AppendLine("^AQ^FO560,50^FDX.Y.Z. GmbH, Musterallee 3, 12347 Musterdorf Telefon: 01234/567890^FS")
        sb.AppendLine("^AQ^FO480,50^FDHinweise:^FS")
        sb.AppendLine("^AQ^FO430,50^FDFixtermin! Nicht früher oder später - ^FS")

        sb.AppendLine("^FO540,50^GB1,1050,3^FS")
        sb.AppendLine("^FO50,600^GB490,1,3^FS")
        sb.AppendLine("^AR^FO510,610^FDVersender:^FS")
        sb.AppendLine("^AR^FO510,780^FDErika Musterfrau^FS")

        sb.AppendLine("^AR^FO460,780^FDBeispielgasse 4^FS")
        sb.AppendLine("^AR^FO420,780^FDDE - 12348 Musterhausen^FS")
        sb.AppendLine("^FO405,600^GB1,500,3^FS")
        sb.AppendLine("^AT^FO360,610^FDAnzahl Packstücke:^FS")
        sb.AppendLine("^AT^FO360,950^FD99^FS")

        ' box
        sb.AppendLine("^FO330,600^GB1,500,3^FS")
        sb.AppendLine("^AT^FO290,610^FDEmpfänger:^FS")
        sb.AppendLine("^AU^FO230,610^FD" & empname & "^FS")
        sb.AppendLine("^AU^FO150,610^FD" & empStrasse & "^FS")

        sb.AppendLine("^AU^FO80,610^FDDE-" & empPLZ & " " & empOrt & "^FS")

        sb.AppendLine("^XZ") ' Zpl Ende

        Try
            ' A failure to connect or write is shown; the socket is closed either way.
            Using client As New System.Net.Sockets.TcpClient
                client.Connect(IP, port)

                'socket stream
                Using writer As New System.IO.StreamWriter(client.GetStream)
                    ' Writing the StringBuilder writes its text. The StreamWriter uses UTF-8
                    ' without a byte-order mark by default, which matches ^CI28.
                    writer.Write(sb)
                    writer.Flush()
                    ' Closing the writer also closes the network stream. Both this and the closing
                    ' client.Close are repeated harmlessly by the Using blocks.
                    writer.Close()
                End Using
                client.Close()
            End Using
        Catch exception As Exception
            MsgBox("Fehler in PrintViaIP: " & exception.Message, vbCritical)
        End Try
    End Sub


    Private Sub tsbtnPrintViaIP_Click(sender As Object, e As EventArgs) Handles tsbtnPrintViaIP.Click
        ' The printer address comes from the LabelPrinter_IP application setting, and the
        ' recipient and NVE values are fixed sample data.
        PrintViaIP(My.Settings.LabelPrinter_IP, "Max Mustermann", "Musterstraße 2", "12346", "Beispielstadt", "426000947600963763")
    End Sub

End Class
