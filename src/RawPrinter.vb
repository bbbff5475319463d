Imports System.IO
Imports System.Text

''' <summary>
''' Sends printer-ready data (e.g. ZPL) unchanged as one raw job to a named printer queue. The
''' queue is a CUPS queue: the job goes through the command "lp -d &lt;printer&gt; -t &lt;docName&gt; -o raw"
''' with the data as UTF-8 on its standard input.
''' </summary>
Public Class RawPrinter

    ''' <summary>How long lp may take to hand the job to the spooler.</summary>
    Private Const LpTimeoutMs As Integer = 30000

    ''' <summary>
    ''' Sends data as one raw job named docName to the printer queue printerName. Throws when the
    ''' printer name is empty, lp cannot be started, or lp fails (e.g. the printer does not exist).
    ''' </summary>
    Public Shared Sub SendToPrinter(docName As String, data As String, printerName As String)
        If String.IsNullOrEmpty(printerName) Then
            Throw New ArgumentException("Es wurde kein Drucker angegeben.", NameOf(printerName))
        End If

        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(If(data, ""))

        Dim info As New ProcessStartInfo("lp")
        info.Arguments = "-d " & Quote(printerName) & " -t " & Quote(If(docName, "")) & " -o raw"
        info.UseShellExecute = False
        info.CreateNoWindow = True
        info.RedirectStandardInput = True
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True

        Using lp As Process = Process.Start(info)
            Dim errorText = lp.StandardError.ReadToEndAsync()
            Dim outputText = lp.StandardOutput.ReadToEndAsync()
            Try
                Using input As Stream = lp.StandardInput.BaseStream
                    input.Write(bytes, 0, bytes.Length)
                End Using
            Catch ex As IOException
                ' lp may end before it reads (e.g. an unknown printer): its exit code tells why.
            End Try
            If Not lp.WaitForExit(LpTimeoutMs) Then
                lp.Kill()
                Throw New IOException("Der Druckauftrag an " & printerName & " wurde nicht rechtzeitig angenommen.")
            End If
            lp.WaitForExit()
            If lp.ExitCode <> 0 Then
                Dim message = errorText.Result.Trim()
                If message = "" Then message = outputText.Result.Trim()
                Throw New IOException("Drucken auf " & printerName & " fehlgeschlagen (lp " & lp.ExitCode & "): " & message)
            End If
        End Using
    End Sub

    ''' <summary>One command-line argument in double quotes (backslash and quote escaped).</summary>
    Private Shared Function Quote(value As String) As String
        Return """" & value.Replace("\", "\\").Replace("""", "\""") & """"
    End Function
End Class
