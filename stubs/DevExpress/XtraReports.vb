' Stand-in for DevExpress XtraReports (not available here): a report holds bands of labels, a
' SqlDataSource, a FilterString and parameters, as the report designer writes them. Print(printer)
' runs the data source's query, keeps the rows the FilterString selects ("[Column] = ?Parameter",
' terms joined by "And") and prints each row's detail labels (the text bound with XRBinding
' "Text" -> "Query.COLUMN", else the label's Text) with a PrintDocument. Nothing else is rendered:
' no preview, no styles, no export. Only the members KommiCollo calls are here.
Option Strict On

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Linq
Imports System.Text.RegularExpressions
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    ''' <summary>A report. Units are hundredths of an inch.</summary>
    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bands As New BandCollection()
        Public ReadOnly Property ComponentStorage As New ComponentStorageCollection()
        Public Property DataMember As String
        Public Property DataSource As Object
        ''' <summary>Row filter, e.g. "[GUID] = ?SendungNr".</summary>
        Public Property FilterString As String
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public ReadOnly Property Parameters As New ParameterCollection()
        Public ReadOnly Property StyleSheet As New XRControlStyleSheet()
        Public Property Version As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Prints the report to the named printer ("" or omitted: the default printer): one detail
        ''' band per data row, as many pages as needed, one empty page when there are no rows.
        ''' </summary>
        Public Sub Print(Optional printerName As String = "")
            Dim rows = LoadRows()
            Dim detail = Bands.OfType(Of DetailBand)().FirstOrDefault()
            Dim rowHeight = If(detail Is Nothing, 0.0F, detail.HeightF)
            Dim nextRow = 0

            Using document As New PrintDocument()
                document.DocumentName = If(String.IsNullOrEmpty(Me.GetType().Name), "Report", Me.GetType().Name)
                document.PrintController = New StandardPrintController()
                If Not String.IsNullOrEmpty(printerName) Then
                    ' Checked first: Mono throws NullReferenceException for an unknown printer name.
                    If Not PrinterSettings.InstalledPrinters.Cast(Of String)().Contains(printerName) Then
                        Throw New ArgumentException(String.Format("The printer '{0}' is not installed.", printerName), NameOf(printerName))
                    End If
                    document.PrinterSettings.PrinterName = printerName
                End If
                If Not document.PrinterSettings.IsValid Then Throw New InvalidPrinterException(document.PrinterSettings)

                AddHandler document.PrintPage,
                    Sub(sender, e)
                        ' Layout is in hundredths of an inch, drawing in points (under Mono, text drawn in
                        ' GraphicsUnit.Display lands at other places than lines do).
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        Dim top As Single = Margins.Top
                        Dim bottom As Single = e.PageBounds.Height - Margins.Bottom
                        Dim y = top
                        While detail IsNot Nothing AndAlso nextRow < rows.Count
                            ' A row that does not fit goes to the next page (at least one row per page).
                            If y > top AndAlso y + rowHeight > bottom Then
                                e.HasMorePages = True
                                Return
                            End If
                            DrawBand(e.Graphics, detail, rows(nextRow), Margins.Left, y)
                            y += Math.Max(rowHeight, 1.0F)
                            nextRow += 1
                        End While
                        e.HasMorePages = False
                    End Sub
                document.Print()
            End Using
        End Sub

        ''' <summary>Rows of the data source's query that the FilterString selects.</summary>
        Private Function LoadRows() As List(Of DataRow)
            Dim source = TryCast(DataSource, SqlDataSource)
            If source Is Nothing Then Throw New InvalidOperationException("The report has no SqlDataSource.")
            Dim table = source.Fill(DataMember)
            Dim terms = ParseFilter(FilterString)
            Return table.Rows.Cast(Of DataRow)().
                Where(Function(row) terms.All(Function(t) Matches(row, t.Key, t.Value))).ToList()
        End Function

        ''' <summary>Splits "[A] = ?p And [B] = ?q" into (column, parameter) pairs.</summary>
        Private Shared Function ParseFilter(filter As String) As List(Of KeyValuePair(Of String, String))
            Dim result As New List(Of KeyValuePair(Of String, String))
            If String.IsNullOrWhiteSpace(filter) Then Return result
            For Each term In Regex.Split(filter.Trim(), "\s+and\s+", RegexOptions.IgnoreCase)
                Dim m = Regex.Match(term, "^\s*\[(?<column>[^\]]+)\]\s*=\s*\?(?<parameter>\w+)\s*$")
                If Not m.Success Then
                    Throw New NotSupportedException("Unsupported FilterString term: " & term)
                End If
                result.Add(New KeyValuePair(Of String, String)(m.Groups("column").Value, m.Groups("parameter").Value))
            Next
            Return result
        End Function

        Private Function Matches(row As DataRow, column As String, parameterName As String) As Boolean
            If Not row.Table.Columns.Contains(column) Then
                Throw New InvalidOperationException("FilterString names an unknown column: " & column)
            End If
            Dim parameter = Parameters.FirstOrDefault(Function(p) String.Equals(p.Name, parameterName, StringComparison.OrdinalIgnoreCase))
            If parameter Is Nothing Then
                Throw New InvalidOperationException("FilterString names an unknown parameter: " & parameterName)
            End If
            Return ValuesEqual(row(column), parameter.Value)
        End Function

        Private Shared Function ValuesEqual(fieldValue As Object, parameterValue As Object) As Boolean
            Dim fieldIsNull = fieldValue Is Nothing OrElse TypeOf fieldValue Is DBNull
            Dim parameterIsNull = parameterValue Is Nothing OrElse TypeOf parameterValue Is DBNull
            If fieldIsNull OrElse parameterIsNull Then Return fieldIsNull AndAlso parameterIsNull
            If fieldValue.Equals(parameterValue) Then Return True
            Try
                Return fieldValue.Equals(Convert.ChangeType(parameterValue, fieldValue.GetType(), CultureInfo.InvariantCulture))
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Return String.Equals(Convert.ToString(fieldValue, CultureInfo.InvariantCulture),
                                     Convert.ToString(parameterValue, CultureInfo.InvariantCulture))
            End Try
        End Function

        ''' <summary>Draws the band's labels for one data row at (left, top), in hundredths of an inch.</summary>
        Private Shared Sub DrawBand(graphics As Graphics, band As Band, row As DataRow, left As Single, top As Single)
            For Each label In band.Controls.OfType(Of XRLabel)()
                Dim scale = If(label.Padding.Dpi > 0, 100.0F / label.Padding.Dpi, 1.0F)
                Const PointsPerUnit As Single = 0.72F
                Dim area As New RectangleF(
                    (left + label.LocationFloat.X + label.Padding.Left * scale) * PointsPerUnit,
                    (top + label.LocationFloat.Y + label.Padding.Top * scale) * PointsPerUnit,
                    Math.Max(label.SizeF.Width - (label.Padding.Left + label.Padding.Right) * scale, 1.0F) * PointsPerUnit,
                    Math.Max(label.SizeF.Height - (label.Padding.Top + label.Padding.Bottom) * scale, 1.0F) * PointsPerUnit)
                Using format As New StringFormat()
                    If Not label.Multiline Then format.FormatFlags = StringFormatFlags.NoWrap
                    graphics.DrawString(BoundText(label, row), If(label.Font, SystemFonts.DefaultFont), Brushes.Black, area, format)
                End Using
            Next
        End Sub

        ''' <summary>The label's text: the bound field ("Query.COLUMN") of the row, else its Text.</summary>
        Private Shared Function BoundText(label As XRLabel, row As DataRow) As String
            Dim binding = label.DataBindings.FirstOrDefault(Function(b) String.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
            If binding Is Nothing Then Return label.Text
            Dim field = If(binding.DataMember, "")
            Dim dot = field.LastIndexOf("."c)
            If dot >= 0 Then field = field.Substring(dot + 1)
            If Not row.Table.Columns.Contains(field) Then Return ""
            Return Convert.ToString(row(field), CultureInfo.CurrentCulture)
        End Function
    End Class

    ''' <summary>Base of bands and report controls.</summary>
    Public Class XRControl
        Public Property Name As String
        ''' <summary>Inner spacing (label text is inset by it).</summary>
        Public Property Padding As PaddingInfo
    End Class

    Public Class Band
        Inherits XRControl

        Public ReadOnly Property Controls As New XRControlCollection()
        Public Property HeightF As Single
        Public Property TextAlignment As TextAlignment
    End Class

    ''' <summary>Printed once per data row.</summary>
    Public Class DetailBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    ''' <summary>A text label; LocationFloat and SizeF are relative to its band.</summary>
    Public Class XRLabel
        Inherits XRControl

        Public ReadOnly Property DataBindings As New XRBindingCollection()
        Public Property Font As Font
        Public Property LocationFloat As PointFloat
        Public Property Multiline As Boolean
        Public Property SizeF As SizeF
        Public ReadOnly Property StylePriority As New StylePriority()
        Public Property Text As String = ""
    End Class

    ''' <summary>Binds a control property (e.g. "Text") to a data field (e.g. "Query.NVE").</summary>
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
    End Class

    ''' <summary>A named style (accepted, not applied when printing).</summary>
    Public Class XRControlStyle
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Name As String
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
    End Class

    Public Class BandCollection
        Inherits Collection(Of Band)

        Public Sub AddRange(bands As Band())
            For Each band In bands
                Add(band)
            Next
        End Sub
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)

        Public Sub AddRange(controls As XRControl())
            For Each control In controls
                Add(control)
            Next
        End Sub
    End Class

    Public Class XRBindingCollection
        Inherits Collection(Of XRBinding)

        Public Sub AddRange(bindings As XRBinding())
            For Each binding In bindings
                Add(binding)
            Next
        End Sub
    End Class

    Public Class XRControlStyleSheet
        Inherits Collection(Of XRControlStyle)

        Public Sub AddRange(styles As XRControlStyle())
            For Each style In styles
                Add(style)
            Next
        End Sub
    End Class

    ''' <summary>Components the report keeps (its data sources).</summary>
    Public Class ComponentStorageCollection
        Inherits Collection(Of IComponent)

        Public Sub AddRange(components As IComponent())
            For Each component In components
                Add(component)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.Parameters

    ''' <summary>A report parameter. Until Value is set it is ValueInfo converted to Type.</summary>
    Public Class Parameter
        Private _value As Object
        Private _hasValue As Boolean

        Public Property Description As String
        Public Property LookUpSettings As LookUpSettings
        Public Property Name As String
        Public Property Type As Type = GetType(String)
        ''' <summary>The default value as text (invariant culture).</summary>
        Public Property ValueInfo As String

        Public Property Value As Object
            Get
                If _hasValue Then Return _value
                If ValueInfo Is Nothing OrElse Type Is Nothing Then Return ValueInfo
                Try
                    Return Convert.ChangeType(ValueInfo, Type, CultureInfo.InvariantCulture)
                Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                    Return ValueInfo
                End Try
            End Get
            Set(value As Object)
                _value = value
                _hasValue = True
            End Set
        End Property
    End Class

    Public MustInherit Class LookUpSettings
    End Class

    ''' <summary>Parameter values listed from a data source (accepted, not used).</summary>
    Public Class DynamicListLookUpSettings
        Inherits LookUpSettings

        Public Property DataAdapter As Object
        Public Property DataMember As String
        Public Property DataSource As Object
        Public Property DisplayMember As String
        Public Property ValueMember As String
    End Class

    Public Class ParameterCollection
        Inherits Collection(Of Parameter)

        Public Sub AddRange(parameters As Parameter())
            For Each parameter In parameters
                Add(parameter)
            Next
        End Sub
    End Class

End Namespace
