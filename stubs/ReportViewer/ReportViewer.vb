' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control, not available here): a
' plain control holding a LocalReport. LocalReport.Render does not lay out the report: it checks
' that the report definition (.rdlc file or embedded resource) exists and is XML, then hands one
' page per call through the CreateStreamCallback as a small EMF (the page with its margin frame
' drawn as a filled polygon), which System.Drawing.Imaging.Metafile loads under Mono.
Option Strict On

Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Xml

Namespace Microsoft.Reporting.WinForms

    ''' <summary>Creates the stream a rendered page is written to.</summary>
    Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As Encoding,
                                                  mimeType As String, willSeek As Boolean) As Stream

    ''' <summary>A rendering warning (the stand-in reports none).</summary>
    Public NotInheritable Class Warning
        Private Sub New()
        End Sub
    End Class

    ''' <summary>Report viewer control: holds a LocalReport; shows nothing of it.</summary>
    Public Class ReportViewer
        Inherits Control

        Public ReadOnly Property LocalReport As New LocalReport()

        ''' <summary>Redraws the control (the stand-in does not display the report).</summary>
        Public Sub RefreshReport()
            Invalidate()
        End Sub
    End Class

    ''' <summary>A report processed on this machine, from a .rdlc file or an embedded resource.</summary>
    Public Class LocalReport
        ''' <summary>Path of the .rdlc file.</summary>
        Public Property ReportPath As String
        ''' <summary>Manifest resource name of the .rdlc, e.g. "KommiCollo.Testreport.rdlc".</summary>
        Public Property ReportEmbeddedResource As String

        ''' <summary>
        ''' Renders the report: format "Image" with OutputFormat EMF in deviceInfo gives one page,
        ''' written to a stream from createStream. PageWidth/PageHeight and Margin* of deviceInfo
        ''' (in, cm or mm) set the page (default 8.5in x 11in, margins 0).
        ''' </summary>
        Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
            If createStream Is Nothing Then Throw New ArgumentNullException(NameOf(createStream))
            If Not String.Equals(format, "Image", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("The stand-in renders only the format ""Image"", not: " & format)
            End If
            Dim outputFormat = DeviceSetting(deviceInfo, "OutputFormat")
            If outputFormat IsNot Nothing AndAlso Not String.Equals(outputFormat, "EMF", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("The stand-in renders only EMF, not: " & outputFormat)
            End If

            Dim name = LoadDefinition()
            Dim width = Length(deviceInfo, "PageWidth", 8.5)
            Dim height = Length(deviceInfo, "PageHeight", 11.0)
            Dim frame As New RectangleInches(
                Length(deviceInfo, "MarginLeft", 0), Length(deviceInfo, "MarginTop", 0),
                width - Length(deviceInfo, "MarginRight", 0), height - Length(deviceInfo, "MarginBottom", 0))

            Dim page = EmfPage(width, height, frame)
            Dim stream = createStream(name, "emf", Nothing, "image/emf", True)
            stream.Write(page, 0, page.Length)
            warnings = New Warning() {}
        End Sub

        ''' <summary>Reads the report definition; returns the report's name. Throws when it is missing.</summary>
        Private Function LoadDefinition() As String
            Dim document As New XmlDocument()
            If Not String.IsNullOrEmpty(ReportPath) Then
                Dim path = ReportPath
                ' A Windows path ("dir\file.rdlc") is looked up with this system's separator too.
                If Not File.Exists(path) AndAlso IO.Path.DirectorySeparatorChar <> "\"c Then
                    path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
                If Not File.Exists(path) Then
                    Throw New FileNotFoundException("The report definition was not found: " & ReportPath, ReportPath)
                End If
                document.Load(path)
                Return IO.Path.GetFileNameWithoutExtension(path)
            End If
            If Not String.IsNullOrEmpty(ReportEmbeddedResource) Then
                Using stream = FindResource(ReportEmbeddedResource)
                    If stream Is Nothing Then
                        Throw New FileNotFoundException("The report definition was not found: " & ReportEmbeddedResource, ReportEmbeddedResource)
                    End If
                    document.Load(stream)
                End Using
                Return IO.Path.GetFileNameWithoutExtension(ReportEmbeddedResource)
            End If
            Throw New InvalidOperationException("The report definition has not been specified.")
        End Function

        Private Shared Function FindResource(resourceName As String) As Stream
            Dim entry = Assembly.GetEntryAssembly()
            Dim assemblies = AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) Not a.IsDynamic).ToList()
            If entry IsNot Nothing Then
                assemblies.Remove(entry)
                assemblies.Insert(0, entry)
            End If
            For Each candidate In assemblies
                If candidate.GetManifestResourceNames().Contains(resourceName) Then
                    Return candidate.GetManifestResourceStream(resourceName)
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function DeviceSetting(deviceInfo As String, name As String) As String
            If String.IsNullOrEmpty(deviceInfo) Then Return Nothing
            Dim m = Regex.Match(deviceInfo, "<" & name & ">\s*([^<]*?)\s*</" & name & ">", RegexOptions.IgnoreCase)
            Return If(m.Success, m.Groups(1).Value, Nothing)
        End Function

        ''' <summary>A length setting of deviceInfo ("4.1in", "10cm", "100mm") in inches.</summary>
        Private Shared Function Length(deviceInfo As String, name As String, defaultInches As Double) As Double
            Dim text = DeviceSetting(deviceInfo, name)
            If text Is Nothing Then Return defaultInches
            Dim m = Regex.Match(text, "^([0-9]*\.?[0-9]+)\s*(in|cm|mm)?$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("Invalid deviceInfo value for " & name & ": " & text)
            Dim value = Double.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
            Select Case m.Groups(2).Value.ToLowerInvariant()
                Case "cm" : Return value / 2.54
                Case "mm" : Return value / 25.4
                Case Else : Return value
            End Select
        End Function

        Private Structure RectangleInches
            Public Sub New(left As Double, top As Double, right As Double, bottom As Double)
                Me.Left = left
                Me.Top = top
                Me.Right = right
                Me.Bottom = bottom
            End Sub

            Public ReadOnly Left As Double
            Public ReadOnly Top As Double
            Public ReadOnly Right As Double
            Public ReadOnly Bottom As Double
        End Structure

        ''' <summary>
        ''' One EMF page at 96 dpi: EMR_HEADER, a light grey solid brush (EMR_CREATEBRUSHINDIRECT,
        ''' EMR_SELECTOBJECT), the margin frame as EMR_POLYGON16 (filled, default black pen), EMR_EOF.
        ''' </summary>
        Private Shared Function EmfPage(widthInches As Double, heightInches As Double, frame As RectangleInches) As Byte()
            Const Dpi As Double = 96
            Dim widthPx = CInt(Math.Round(widthInches * Dpi))
            Dim heightPx = CInt(Math.Round(heightInches * Dpi))
            Dim left = CShort(Math.Round(frame.Left * Dpi))
            Dim top = CShort(Math.Round(frame.Top * Dpi))
            Dim right = CShort(Math.Round(frame.Right * Dpi) - 1)
            Dim bottom = CShort(Math.Round(frame.Bottom * Dpi) - 1)

            Using body As New MemoryStream(), writer As New BinaryWriter(body)
                ' EMR_CREATEBRUSHINDIRECT: handle 1, BS_SOLID, COLORREF 0x00BBGGRR.
                writer.Write(39) : writer.Write(24) : writer.Write(1)
                writer.Write(0) : writer.Write(&HE0E0E0) : writer.Write(0)
                ' EMR_SELECTOBJECT handle 1.
                writer.Write(37) : writer.Write(12) : writer.Write(1)
                ' EMR_POLYGON16: bounds, 4 points.
                writer.Write(86) : writer.Write(28 + 4 * 4)
                writer.Write(CInt(left)) : writer.Write(CInt(top)) : writer.Write(CInt(right)) : writer.Write(CInt(bottom))
                writer.Write(4)
                For Each point In {(left, top), (right, top), (right, bottom), (left, bottom)}
                    writer.Write(point.Item1) : writer.Write(point.Item2)
                Next
                ' EMR_EOF: no palette.
                writer.Write(14) : writer.Write(20) : writer.Write(0) : writer.Write(16) : writer.Write(20)
                writer.Flush()

                Const HeaderSize As Integer = 88
                Dim records = body.ToArray()
                Using result As New MemoryStream(), header As New BinaryWriter(result)
                    header.Write(1) : header.Write(HeaderSize)
                    ' rclBounds (device units, inclusive).
                    header.Write(0) : header.Write(0) : header.Write(widthPx - 1) : header.Write(heightPx - 1)
                    ' rclFrame (0.01 mm, inclusive).
                    header.Write(0) : header.Write(0)
                    header.Write(CInt(Math.Round(widthInches * 2540)) - 1) : header.Write(CInt(Math.Round(heightInches * 2540)) - 1)
                    header.Write(&H464D4520) ' " EMF"
                    header.Write(&H10000)     ' version
                    header.Write(HeaderSize + records.Length)
                    header.Write(5)           ' records: header, brush, select, polygon, EOF
                    header.Write(CShort(2))   ' handles: the brush + the reserved 0
                    header.Write(CShort(0))
                    header.Write(0) : header.Write(0) ' no description
                    header.Write(0)                   ' no palette
                    header.Write(widthPx) : header.Write(heightPx) ' reference device in pixels
                    header.Write(CInt(Math.Round(widthInches * 25.4))) : header.Write(CInt(Math.Round(heightInches * 25.4))) ' ... in mm
                    header.Write(records)
                    header.Flush()
                    Return result.ToArray()
                End Using
            End Using
        End Function
    End Class

End Namespace
