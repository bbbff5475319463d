Imports System
Imports System.IO
Imports System.Text
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Renders a LocalReport to in-memory EMF pages and prints them to a fixed printer. Page state
''' lives in shared fields, so only one export and print can be in progress at a time.
''' </summary>
Public Class ClassPrintReport : Implements IDisposable
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Resolves the XML path relative to the current working directory and returns only the first
    ''' table.
    ''' </summary>
    Private Function LoadSalesData() As DataTable
        Dim dataSet As New DataSet
        dataSet.ReadXml("..\..\data.xml")

        Dim table As DataTable = dataSet.Tables(0)

        Return table
    End Function

    ''' <summary>
    ''' Index of the next page for PrintPage to draw. Print resets it to zero, and each PrintPage
    ''' call advances it.
    ''' </summary>
    Private Shared m_currentPageIndex As Integer


    Private Shared m_streams As IList(Of Stream)


    ''' <summary>
    ''' Render calls this once per output stream and each one is appended in order, so a page's list
    ''' index matches its position.
    ''' </summary>
    Private Shared Function CreateStream(name As String, fileNameExtension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream
        Dim stream = New MemoryStream()
        m_streams.Add(stream)
        Return stream
    End Function


    ' Export the given report as EMF (Enhanced Metafile) pages.  
    Private Shared Sub Export(report As LocalReport)
        ' A 4.1in by 5.8in page with 0.2in on every side leaves a 3.7in by 5.4in content area.
        Dim deviceInfo As String = "<DeviceInfo>" + "<OutputFormat>EMF</OutputFormat>" + "<PageWidth>4.1in</PageWidth>" + "<PageHeight>5.8in</PageHeight>" + "<MarginTop>0.2in</MarginTop>" + "<MarginLeft>0.2in</MarginLeft>" + "<MarginRight>0.2in</MarginRight>" + "<MarginBottom>0.2in</MarginBottom>" + "</DeviceInfo>"

        Dim warnings() As Warning = Nothing
        m_streams = New List(Of Stream)()
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)

        ' Rewinds each stream after rendering so that Metafile reads each page from its start.
        For Each stream As Stream In m_streams
            stream.Position = 0
        Next stream
    End Sub


    Private Shared Sub PrintPage(sender As Object, ev As PrintPageEventArgs)
        Dim pageImage = New Metafile(m_streams(m_currentPageIndex))

        ' Adjust rectangular area with printer margins.  
        Dim adjustedRect = New Rectangle(ev.PageBounds.Left - CInt(ev.PageSettings.HardMarginX), ev.PageBounds.Top - CInt(ev.PageSettings.HardMarginY), ev.PageBounds.Width, ev.PageBounds.Height)

        ' Draw a white background for the report.  
        ev.Graphics.FillRectangle(Brushes.White, adjustedRect)

        ' Draw the report content.  
        ev.Graphics.DrawImage(pageImage, adjustedRect)
        pageImage.Dispose()

        ' Prepare for the next page. Make sure we haven't hit the end.  
        m_currentPageIndex += 1
        ' With 3 pages, the third call raises the index to 3, and 3 < 3 is false, so printing
        ' ends.
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub


    ''' <summary>
    ''' Throws if Export has not produced any pages, or if the named printer is not valid.
    ''' </summary>
    Private Shared Sub Print(printerName As String)
        If m_streams Is Nothing OrElse m_streams.Count = 0 Then
            Throw New Exception("Error: no stream to print.")
        End If
        Dim printDoc As New PrintDocument()

        printDoc.PrinterSettings.PrinterName = printerName

        If Not printDoc.PrinterSettings.IsValid Then
            Throw New Exception("Error: cannot find the default printer.")
        Else
            AddHandler printDoc.PrintPage, AddressOf PrintPage
            ' Resets the index so that a repeated Print starts again at the first page.
            m_currentPageIndex = 0
            printDoc.Print()
        End If
    End Sub


    ''' <summary>
    ''' Export must come first because Print only reads the streams that Export fills.
    ''' </summary>
    Public Shared Sub Run(report As LocalReport)
        Export(report)
        Print("Schaum-Drucker")
    End Sub

    ''' <summary>
    ''' Because the streams are shared, disposing any instance closes the pages exported through
    ''' every instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_streams IsNot Nothing Then
            For Each stream As Stream In m_streams
                stream.Close()
            Next stream
            m_streams = Nothing
        End If
    End Sub
End Class
