' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' tables (root and child), their columns, sort keys, format conditions and stored filters.

Namespace Janus.Windows.GridEX

    Public Class GridEXTable
        Private _key As String = ""
        Private _filter As GridEXFilterCondition

        Friend Sub New(grid As GridEX)
            Me.Grid = grid
            Columns = New ColumnCollection(Me)
            ChildTables = New TableCollection(Me)
            SortKeys = New SortKeyCollection(Me)
        End Sub

        Friend ReadOnly Grid As GridEX
        ' Name of the DataRelation or List property that holds a child table's rows, or the
        ' list a root table's layout names.
        Friend DataMember As String = ""
        Friend CheckBoxes As Boolean
        Friend FromLayout As Boolean
        Friend Relation As PropertyDescriptor

        Public Property Key As String
            Get
                Return _key
            End Get
            Friend Set(value As String)
                _key = value
            End Set
        End Property

        Public ReadOnly Property Columns As ColumnCollection
        Public ReadOnly Property ChildTables As TableCollection
        Public ReadOnly Property SortKeys As SortKeyCollection
        Public ReadOnly Property FormatConditions As New List(Of GridEXFormatCondition)
        Public ReadOnly Property StoredFilters As New StoredFilterCollection

        Public Property FilterCondition As GridEXFilterCondition
            Get
                Return _filter
            End Get
            Set(value As GridEXFilterCondition)
                _filter = value
                Grid.Refetch()
            End Set
        End Property

        Public Sub ApplyFilter(condition As GridEXFilterCondition)
            FilterCondition = condition
        End Sub

        Public Sub RemoveFilter()
            FilterCondition = Nothing
        End Sub

        Private _visible As List(Of GridEXColumn)

        Friend ReadOnly Property VisibleColumns As List(Of GridEXColumn)
            Get
                If _visible Is Nothing Then _visible = Columns.Where(Function(c) c.Visible).ToList()
                Return _visible
            End Get
        End Property

        Friend Sub ColumnsChanged()
            _visible = Nothing
        End Sub

        Public Class ColumnCollection
            Implements IEnumerable(Of GridEXColumn)
            Private ReadOnly _table As GridEXTable
            Private ReadOnly _list As New List(Of GridEXColumn)

            Friend Sub New(table As GridEXTable)
                _table = table
            End Sub

            ' A key no column has yet makes a new unbound column (bound later if the data has a
            ' member of that name); it is shown only in tables whose columns come from the data.
            Default Public ReadOnly Property Item(key As String) As GridEXColumn
                Get
                    Dim c = Find(key)
                    If c Is Nothing Then
                        c = Add(key)
                        c.OnDemand = True
                        c.Visible = Not _table.FromLayout
                        _table.Grid.StructureChanged()
                    End If
                    Return c
                End Get
            End Property

            Default Public ReadOnly Property Item(index As Integer) As GridEXColumn
                Get
                    Return _list(index)
                End Get
            End Property

            Public ReadOnly Property Count As Integer
                Get
                    Return _list.Count
                End Get
            End Property

            Public Function Contains(key As String) As Boolean
                Return Find(key) IsNot Nothing
            End Function

            Friend Function Find(key As String) As GridEXColumn
                Return _list.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            End Function

            Friend Function Add(key As String) As GridEXColumn
                Dim c = New GridEXColumn(_table, key)
                _list.Add(c)
                _table.ColumnsChanged()
                Return c
            End Function

            Friend Function IndexOf(column As GridEXColumn) As Integer
                Return _list.IndexOf(column)
            End Function

            Public Function GetEnumerator() As IEnumerator(Of GridEXColumn) Implements IEnumerable(Of GridEXColumn).GetEnumerator
                Return _list.GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return _list.GetEnumerator()
            End Function
        End Class

        ' ChildTables(i) of a table makes the child tables up to i when they are missing; their
        ' rows come from the first list members of the data.
        Public Class TableCollection
            Implements IEnumerable(Of GridEXTable)
            Private ReadOnly _owner As GridEXTable
            Private ReadOnly _list As New List(Of GridEXTable)

            Friend Sub New(owner As GridEXTable)
                _owner = owner
            End Sub

            Friend Sub New(tables As IEnumerable(Of GridEXTable))
                _list.AddRange(tables)
            End Sub

            Default Public ReadOnly Property Item(index As Integer) As GridEXTable
                Get
                    While _owner IsNot Nothing AndAlso _list.Count <= index
                        Add()
                        _owner.Grid.StructureChanged()
                    End While
                    Return _list(index)
                End Get
            End Property

            Default Public ReadOnly Property Item(key As String) As GridEXTable
                Get
                    Return _list.FirstOrDefault(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
                End Get
            End Property

            Public ReadOnly Property Count As Integer
                Get
                    Return _list.Count
                End Get
            End Property

            Friend Function Add() As GridEXTable
                Dim t = New GridEXTable(_owner.Grid)
                _list.Add(t)
                Return t
            End Function

            Public Function GetEnumerator() As IEnumerator(Of GridEXTable) Implements IEnumerable(Of GridEXTable).GetEnumerator
                Return _list.GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return _list.GetEnumerator()
            End Function
        End Class

        Public Class SortKeyCollection
            Implements IEnumerable(Of GridEXSortKey)
            Private ReadOnly _table As GridEXTable
            Private ReadOnly _list As New List(Of GridEXSortKey)

            Friend Sub New(table As GridEXTable)
                _table = table
            End Sub

            Public Sub Add(columnKey As String, sortOrder As SortOrder)
                Add(_table.Columns(columnKey), sortOrder)
            End Sub

            Public Sub Add(column As GridEXColumn, sortOrder As SortOrder)
                _list.Add(New GridEXSortKey(Me, column, sortOrder))
                Changed()
            End Sub

            Public Sub RemoveAt(index As Integer)
                _list.RemoveAt(index)
                Changed()
            End Sub

            Public Sub Clear()
                _list.Clear()
                Changed()
            End Sub

            Public ReadOnly Property Count As Integer
                Get
                    Return _list.Count
                End Get
            End Property

            Default Public ReadOnly Property Item(index As Integer) As GridEXSortKey
                Get
                    Return _list(index)
                End Get
            End Property

            Friend Function IndexOf(key As GridEXSortKey) As Integer
                Return _list.IndexOf(key)
            End Function

            Friend Function Find(column As GridEXColumn) As GridEXSortKey
                Return _list.FirstOrDefault(Function(k) k.Column Is column)
            End Function

            Friend Sub Changed()
                _table.Grid.SortChanged()
            End Sub

            Public Function GetEnumerator() As IEnumerator(Of GridEXSortKey) Implements IEnumerable(Of GridEXSortKey).GetEnumerator
                Return _list.GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return _list.GetEnumerator()
            End Function
        End Class

        ' StoredFilters(key) of a filter the layout does not define has no condition.
        Public Class StoredFilterCollection
            Private ReadOnly _filters As New Dictionary(Of String, StoredFilter)(StringComparer.OrdinalIgnoreCase)

            Default Public ReadOnly Property Item(key As String) As StoredFilter
                Get
                    Dim f As StoredFilter = Nothing
                    If Not _filters.TryGetValue(key, f) Then
                        f = New StoredFilter()
                        _filters(key) = f
                    End If
                    Return f
                End Get
            End Property
        End Class

        Public Class StoredFilter
            Public Property FilterCondition As GridEXFilterCondition
        End Class
    End Class

    Public Class GridEXColumn
        Private _visible As Boolean = True

        Friend Enum Kind
            Text
            CheckBox
            Button
        End Enum

        Friend Sub New(table As GridEXTable, key As String)
            Me.Table = table
            Me.Key = key
            Caption = key
        End Sub

        Friend ReadOnly Table As GridEXTable
        Friend DataMember As String = ""
        Friend Caption As String
        Friend ColumnType As Kind
        Friend ButtonText As String = ""
        Friend DropDownKey As String = ""
        ' The total row shows this total of the column (layout attribute AggregateFunction).
        Friend Aggregate As AggregateFunction?
        Friend Width As Integer
        Friend OnDemand As Boolean
        Friend Descriptor As PropertyDescriptor
        Friend FilterRowComparisonSet As Boolean
        Private _filterRowComparison As ConditionOperator

        Public ReadOnly Property Key As String

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                Table.ColumnsChanged()
                Table.Grid.StructureChanged()
            End Set
        End Property

        ' Value given to this column in a row the user adds (Nothing: none).
        Public Property DefaultValue As Object
        Public Property Selectable As Boolean = True
        Public Property SelectableCells As SelectableCells = CType(31, SelectableCells)

        Public Property FilterRowComparison As ConditionOperator
            Get
                Return _filterRowComparison
            End Get
            Set(value As ConditionOperator)
                _filterRowComparison = value
                FilterRowComparisonSet = True
            End Set
        End Property

        Public ReadOnly Property SortKey As GridEXSortKey
            Get
                Return Table.SortKeys.Find(Me)
            End Get
        End Property

        Friend ReadOnly Property Index As Integer
            Get
                Return Table.Columns.IndexOf(Me)
            End Get
        End Property
    End Class

End Namespace
