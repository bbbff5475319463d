' Stand-in for DevExpress XtraGrid (not available here): GridControl is a WinForms DataGridView
' that shows its DataSource through its MainView (a GridView). The view's GridColumns become the
' DataGridView's columns (FieldName -> DataPropertyName, Caption -> header, Visible, VisibleIndex
' -> order, Width, OptionsColumn.AllowEdit = False -> read-only, AppearanceCell.BackColor); a view
' without columns shows the columns of the data. A committed cell edit raises the view's
' CellValueChanged. Only the members KommiCollo calls are here.
Option Strict On

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>Grid control: a DataGridView that lays out its columns from its MainView.</summary>
    Public Class GridControl
        Inherits DataGridView

        Private _mainView As BaseView
        Private ReadOnly _viewCollection As New BaseViewCollection()
        Private _rebuilding As Boolean

        Public Sub New()
            If Global.DevExpress.XtraEditors.WindowsFormsSettings.DefaultFont IsNot Nothing Then
                Font = Global.DevExpress.XtraEditors.WindowsFormsSettings.DefaultFont
            End If
            ' The grid shows the rows of its source; it adds and deletes none itself.
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
        End Sub

        ''' <summary>Cells and headers use the control's font (Mono's DataGridView keeps its first font).</summary>
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            DefaultCellStyle.Font = Font
            ColumnHeadersDefaultCellStyle.Font = Font
            RowHeadersDefaultCellStyle.Font = Font
            RowTemplate.Height = Math.Max(22, Font.Height + 8)
            ColumnHeadersHeight = Math.Max(23, Font.Height + 9)
        End Sub

        ''' <summary>The view that presents the data.</summary>
        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                RebuildColumns()
            End Set
        End Property

        ''' <summary>Views that belong to this grid.</summary>
        Public ReadOnly Property ViewCollection As BaseViewCollection
            Get
                Return _viewCollection
            End Get
        End Property

        ''' <summary>Called by a view when its columns or their settings changed.</summary>
        Friend Sub OnViewChanged(view As BaseView)
            If view Is _mainView Then RebuildColumns()
        End Sub

        ''' <summary>Lays out the DataGridView columns from the main view's columns.</summary>
        Private Sub RebuildColumns()
            If _rebuilding Then Return
            _rebuilding = True
            Try
                Dim source As Object = DataSource
                Dim member As String = DataMember
                If source IsNot Nothing Then DataSource = Nothing
                Columns.Clear()
                Dim view = TryCast(_mainView, ColumnView)
                If view Is Nothing OrElse view.Columns.Count = 0 Then
                    AutoGenerateColumns = True
                Else
                    AutoGenerateColumns = False
                    ' Shown columns with a VisibleIndex come first in that order, then the other shown
                    ' ones, then the hidden ones (Mono's DataGridView skips drawing the column after
                    ' a hidden one in front).
                    Dim ordered = view.Columns.
                        Select(Function(c, i) New With {.Column = c, .Position = i}).
                        OrderBy(Function(x) If(x.Column.Visible, 0, 1)).
                        ThenBy(Function(x) If(x.Column.VisibleIndex < 0, Integer.MaxValue, x.Column.VisibleIndex)).
                        ThenBy(Function(x) x.Position).
                        Select(Function(x) x.Column).ToList()
                    For Each column In ordered
                        Columns.Add(CreateGridColumn(column))
                    Next
                End If
                If source IsNot Nothing Then
                    DataMember = member
                    DataSource = source
                End If
            Finally
                _rebuilding = False
            End Try
        End Sub

        Private Shared Function CreateGridColumn(column As GridColumn) As DataGridViewColumn
            Dim result As New DataGridViewTextBoxColumn With {
                .Name = If(String.IsNullOrEmpty(column.Name), "col" & column.FieldName, column.Name),
                .DataPropertyName = column.FieldName,
                .HeaderText = If(String.IsNullOrEmpty(column.Caption), column.FieldName, column.Caption),
                .Visible = column.Visible,
                .ReadOnly = Not column.OptionsColumn.AllowEdit,
                .Tag = column}
            If column.Width > 0 Then result.Width = column.Width
            If column.AppearanceCell.Options.UseBackColor Then
                result.DefaultCellStyle.BackColor = column.AppearanceCell.BackColor
            End If
            Return result
        End Function

        ''' <summary>Value of a field in the current (focused) row.</summary>
        Friend Function GetCurrentRowValue(fieldName As String) As Object
            Dim row = CurrentRow
            If row Is Nothing OrElse row.IsNewRow OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim item = row.DataBoundItem
            If item IsNot Nothing Then
                Dim prop = TypeDescriptor.GetProperties(item).Find(fieldName, True)
                Return If(prop Is Nothing, Nothing, prop.GetValue(item))
            End If
            For Each column As DataGridViewColumn In Columns
                If String.Equals(column.DataPropertyName, fieldName, StringComparison.OrdinalIgnoreCase) Then
                    Return row.Cells(column.Index).Value
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>A committed cell value is reported through the main view's CellValueChanged.</summary>
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If _rebuilding OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim view = TryCast(_mainView, ColumnView)
            If view Is Nothing Then Return
            Dim gridColumn = Columns(e.ColumnIndex)
            Dim column = TryCast(gridColumn.Tag, GridColumn)
            If column Is Nothing Then
                ' A column made from the data: describe it by its field.
                column = New GridColumn With {
                    .FieldName = gridColumn.DataPropertyName,
                    .Caption = gridColumn.HeaderText,
                    .Name = gridColumn.Name}
            End If
            view.RaiseCellValueChanged(New CellValueChangedEventArgs(column, Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End Sub
    End Class

    ''' <summary>The views of a grid control.</summary>
    Public Class BaseViewCollection
        Inherits Collection(Of BaseView)

        Public Sub AddRange(views As BaseView())
            For Each view In views
                Add(view)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a grid control.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String

        ''' <summary>The grid control that shows this view.</summary>
        Public Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A view made of columns.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private ReadOnly _columns As GridColumnCollection

        Public Sub New()
            _columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        ''' <summary>Raised when an edited cell value has been committed.</summary>
        Public Event CellValueChanged As CellValueChangedEventHandler

        Friend Sub RaiseCellValueChanged(e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub

        ''' <summary>Value of the column's field in the focused row (Nothing without a focused row).</summary>
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetFocusedRowCellValue(column.FieldName)
        End Function

        ''' <summary>Value of the field in the focused row (Nothing without a focused row).</summary>
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            If GridControl Is Nothing Then Return Nothing
            Return GridControl.GetCurrentRowValue(fieldName)
        End Function

        ''' <summary>Called when columns were added or removed or a column setting changed.</summary>
        Friend Sub OnColumnsChanged()
            If GridControl IsNot Nothing Then GridControl.OnViewChanged(Me)
        End Sub
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(column As GridColumn, value As Object)
            Me.Column = column
            Me.Value = value
        End Sub

        ''' <summary>The column of the edited cell.</summary>
        Public ReadOnly Property Column As GridColumn
        ''' <summary>The new value.</summary>
        Public ReadOnly Property Value As Object
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A table view: rows and columns.</summary>
    Public Class GridView
        Inherits ColumnView

        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property OptionsView As New GridOptionsView()
    End Class

    ''' <summary>Appearance of the view's elements (accepted, not drawn).</summary>
    Public Class GridViewAppearances
        Public ReadOnly Property EvenRow As New AppearanceObject()
    End Class

    ''' <summary>Display options of the view (accepted, not used).</summary>
    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column of a view, showing the data field FieldName.</summary>
    Public Class GridColumn
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _name As String = ""
        Private _visible As Boolean = True
        Private _visibleIndex As Integer = -1
        Private _width As Integer
        Private ReadOnly _optionsColumn As OptionsColumn
        Private ReadOnly _appearanceCell As New AppearanceObject()
        Private ReadOnly _appearanceHeader As New AppearanceObject()

        Public Sub New()
            _optionsColumn = New OptionsColumn(Me)
            AddHandler _appearanceCell.Changed, Sub(s, e) NotifyChanged()
        End Sub

        ''' <summary>The view the column belongs to.</summary>
        Friend Property View As ColumnView

        Friend Sub NotifyChanged()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        ''' <summary>Header text.</summary>
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                NotifyChanged()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = value
                NotifyChanged()
            End Set
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                NotifyChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>Position among the shown columns (-1: after those with a position).</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                NotifyChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                NotifyChanged()
            End Set
        End Property

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return _optionsColumn
            End Get
        End Property

        ''' <summary>Cell appearance (BackColor with Options.UseBackColor colours the cells).</summary>
        Public ReadOnly Property AppearanceCell As AppearanceObject
            Get
                Return _appearanceCell
            End Get
        End Property

        ''' <summary>Header appearance (accepted, not drawn).</summary>
        Public ReadOnly Property AppearanceHeader As AppearanceObject
            Get
                Return _appearanceHeader
            End Get
        End Property
    End Class

    ''' <summary>Column options.</summary>
    Public Class OptionsColumn
        Private ReadOnly _owner As GridColumn
        Private _allowEdit As Boolean = True

        Friend Sub New(owner As GridColumn)
            _owner = owner
        End Sub

        ''' <summary>False makes the column read-only.</summary>
        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value
                _owner.NotifyChanged()
            End Set
        End Property
    End Class

    ''' <summary>The columns of a view.</summary>
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView
        Private _updating As Boolean

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        ''' <summary>The column that shows the given field (Nothing if there is none).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub AddRange(columns As GridColumn())
            _updating = True
            Try
                For Each column In columns
                    Add(column)
                Next
            Finally
                _updating = False
            End Try
            Changed()
        End Sub

        Private Sub Changed()
            If Not _updating Then _view.OnColumnsChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As GridColumn)
            Me(index).View = Nothing
            MyBase.SetItem(index, item)
            item.View = _view
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each column In Me
                column.View = Nothing
            Next
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class

End Namespace
