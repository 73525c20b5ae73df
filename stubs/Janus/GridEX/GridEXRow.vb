' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' grid rows, their cells, and the items of SelectedItems.

Imports Microsoft.VisualBasic.CompilerServices

Namespace Janus.Windows.GridEX

    Public Class GridEXRow
        Private ReadOnly _cellMap As New Dictionary(Of GridEXColumn, GridEXCell)
        Private _expanded As Boolean
        Private _checkState As RowCheckState
        Private _rowStyle As GridEXFormatStyle

        Friend Sub New(grid As GridEX, table As GridEXTable, rowType As RowType, item As Object, parent As GridEXRow)
            GridEX = grid
            Me.Table = table
            Me.RowType = rowType
            Me.Item = item
            Me.Parent = parent
            Cells = New CellCollection(Me)
        End Sub

        ' The bound item: a DataRowView for DataTable/DataView/BindingSource data, the object
        ' itself for a List(Of T).
        Friend Item As Object
        Friend ListIndex As Integer = -1
        Friend DisplayIndex As Integer = -1
        Friend ReadOnly Children As New List(Of GridEXRow)
        Friend PaintStyle As GridEXFormatStyle

        Public ReadOnly Property GridEX As GridEX
        Public ReadOnly Property Table As GridEXTable
        Public ReadOnly Property RowType As RowType
        Public ReadOnly Property Parent As GridEXRow
        Public ReadOnly Property Cells As CellCollection

        Public ReadOnly Property DataRow As Object
            Get
                Return Item
            End Get
        End Property

        Public ReadOnly Property Position As Integer
            Get
                Return GridEX.PositionOf(Me)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If _expanded = value Then Return
                _expanded = value
                GridEX.Reflow()
            End Set
        End Property

        Friend Sub SetExpanded(value As Boolean)
            _expanded = value
        End Sub

        Public Property CheckState As RowCheckState
            Get
                Return _checkState
            End Get
            Set(value As RowCheckState)
                _checkState = value
                GridEX.CheckStateSet(Me)
            End Set
        End Property

        Friend Sub SetCheckState(value As RowCheckState)
            _checkState = value
        End Sub

        Public Property RowStyle As GridEXFormatStyle
            Get
                Return _rowStyle
            End Get
            Set(value As GridEXFormatStyle)
                _rowStyle = value
                GridEX.InvalidateRow(Me)
            End Set
        End Property

        Public Sub BeginEdit()
            Dim e = TryCast(Item, IEditableObject)
            If e IsNot Nothing Then e.BeginEdit()
        End Sub

        Public Sub EndEdit()
            Dim e = TryCast(Item, IEditableObject)
            If e IsNot Nothing Then e.EndEdit()
            GridEX.ItemEdited(Me)
        End Sub

        Public Sub CancelEdit()
            Dim e = TryCast(Item, IEditableObject)
            If e IsNot Nothing Then e.CancelEdit()
            GridEX.ItemEdited(Me)
        End Sub

        Public Sub Delete()
            GridEX.DeleteRows({Me})
        End Sub

        ' Text overrides, cell styles and the row style come from LoadingRow/FormattingRow
        ' handlers; a reload starts them afresh.
        Friend Sub ResetLooks()
            _rowStyle = Nothing
            For Each c In _cellMap.Values
                c.TextOverride = Nothing
                c.FormatStyle = Nothing
            Next
        End Sub

        Friend Function Cell(column As GridEXColumn) As GridEXCell
            Dim c As GridEXCell = Nothing
            If Not _cellMap.TryGetValue(column, c) Then
                c = New GridEXCell(Me, column)
                _cellMap(column) = c
            End If
            Return c
        End Function

        Friend Function GetValue(column As GridEXColumn) As Object
            If RowType = RowType.Record AndAlso column.Descriptor IsNot Nothing AndAlso Item IsNot Nothing Then
                Return column.Descriptor.GetValue(Item)
            End If
            If RowType = RowType.TotalRow AndAlso column.Aggregate.HasValue AndAlso Cell(column).StoredValue Is Nothing Then Return GridEX.GetTotal(column, column.Aggregate.Value)
            Return Cell(column).StoredValue
        End Function

        Friend Sub SetValue(column As GridEXColumn, value As Object)
            If RowType = RowType.Record AndAlso column.Descriptor IsNot Nothing AndAlso Item IsNot Nothing Then
                Dim pd = column.Descriptor
                Dim t = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                If CellValues.IsNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso t IsNot GetType(String)) Then
                    value = If(TypeOf Item Is DataRowView, DBNull.Value, Nothing)
                ElseIf t IsNot GetType(Object) AndAlso Not t.IsInstanceOfType(value) Then
                    value = Conversions.ChangeType(value, t)
                End If
                pd.SetValue(Item, value)
            Else
                Cell(column).StoredValue = value
            End If
            GridEX.InvalidateRow(Me)
        End Sub

        ' Cells("Key") or Cells(i) (i: position of the column in its table).
        Public Class CellCollection
            Private ReadOnly _row As GridEXRow

            Friend Sub New(row As GridEXRow)
                _row = row
            End Sub

            Default Public ReadOnly Property Item(key As String) As GridEXCell
                Get
                    Return _row.Cell(_row.Table.Columns(key))
                End Get
            End Property

            Default Public ReadOnly Property Item(index As Integer) As GridEXCell
                Get
                    Return _row.Cell(_row.Table.Columns(index))
                End Get
            End Property
        End Class
    End Class

    Public Class GridEXCell
        Private ReadOnly _row As GridEXRow
        Private ReadOnly _column As GridEXColumn
        Friend StoredValue As Object
        Friend TextOverride As String

        Friend Sub New(row As GridEXRow, column As GridEXColumn)
            _row = row
            _column = column
        End Sub

        Public Property Value As Object
            Get
                Return _row.GetValue(_column)
            End Get
            Set(value As Object)
                _row.SetValue(_column, value)
            End Set
        End Property

        ' The text shown: a text set here (it never reaches the data), else the value as shown.
        Public Property Text As String
            Get
                If TextOverride IsNot Nothing Then Return TextOverride
                Return _row.GridEX.DisplayText(_column, Value)
            End Get
            Set(value As String)
                TextOverride = If(value, "")
                _row.GridEX.InvalidateRow(_row)
            End Set
        End Property

        Public Property FormatStyle As GridEXFormatStyle
    End Class

    Public Class GridEXSelectedItem
        Private ReadOnly _row As GridEXRow

        Friend Sub New(row As GridEXRow)
            _row = row
        End Sub

        Public Function GetRow() As GridEXRow
            Return _row
        End Function

        Public ReadOnly Property Table As GridEXTable
            Get
                Return _row.Table
            End Get
        End Property
    End Class

End Namespace
