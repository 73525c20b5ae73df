' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' the enumerations and event arguments of Janus.Windows.GridEX.

Namespace Janus.Windows.GridEX

    Public Enum AggregateFunction
        Count
        Max
        Sum
    End Enum

    Public Enum Appearance
        Custom
        FlatBorderless
    End Enum

    Public Enum BorderStyle
        VistaSunken
        FixedSingle
    End Enum

    Public Enum CellToolTip
        FullText
    End Enum

    Public Enum ColumnAutoSizeMode
        DataSource
    End Enum

    Public Enum ComboStyle
        Combo
        DropDownList
    End Enum

    Public Enum ConditionOperator
        Equal
        NotEqual
        BeginsWith
        GreaterThanOrEqualTo
        IsNull
        NotIsNull
    End Enum

    Public Enum EditMode
        EditOn
        EditOff
    End Enum

    Public Enum EnterKeyBehavior
        None
        NextCell
        MoveToNextCellOrRow
        ExitInControl
    End Enum

    Public Enum FilterConditionOperator
        Contains
    End Enum

    Public Enum FilterMode
        Manual
        Automatic
        Excel
    End Enum

    Public Enum FilterRowButtonStyle
        ConditionOperatorDropDown
        ConditionalOperator
        SortMenu
    End Enum

    Public Enum FocusCellDisplayMode
        UseFormatStyle
        EditControl
    End Enum

    Public Enum FocusStyle
        None
        Solid
        SolidThick
    End Enum

    ' HitTest gives Cell over a data cell and 0 anywhere else.
    Public Enum GridArea
        Cell = 1
    End Enum

    Public Enum GridLineStyle
        Solid
        Dotted
    End Enum

    Public Enum HideSelection
        Highlight
        HighlightInactive
    End Enum

    Public Enum InheritableBoolean
        [False]
        [True]
    End Enum

    Public Enum NewRowPosition
        BottomRow
        AboveRoot
        BeforeCurrentRow
    End Enum

    Public Enum NumericEditValueType
        FloatValue
        [Byte]
        UInt8
        UInt16
    End Enum

    ' Same numbers as System.Windows.Forms.CheckState (frmUtente assigns CheckState.Unchecked).
    Public Enum RowCheckState
        Unchecked = 0
        Checked = 1
    End Enum

    Public Enum RowHeaderContent
        RowCurrentArrow
    End Enum

    Public Enum RowType
        Record
        GroupHeader
        TotalRow
        FilterRow
    End Enum

    ' The program sets CType(31, SelectableCells) for users who may edit a column and
    ' CType(4, SelectableCells) for those who may not; SingleCell is the editable bit.
    <Flags>
    Public Enum SelectableCells
        SingleCell = 1
    End Enum

    Public Enum SelectionMode
        SingleSelection
        MultipleSelection
    End Enum

    ' SortOrder sits in a module: viewLavori.Caricamento.vb imports both Janus.Windows.GridEX and
    ' System.Data.SqlClient and writes SortOrder.Ascending. A type straight in this namespace
    ' would make that name ambiguous; a module's nested type is found only after the namespaces'
    ' own types, so there the SqlClient enum wins (same numbers as this one), while
    ' Janus.Windows.GridEX.SortOrder and the files importing only this namespace get this enum.
    Public Module GridEXSortOrder
        Public Enum SortOrder
            Ascending = 0
            Descending = 1
        End Enum
    End Module

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum TotalRowPosition
        BottomFixed
    End Enum

    Public Enum TriState
        [False]
        [True]
    End Enum

    Public Enum UpdateMode
        [Default]
        Cell
        CellUpdate
        FieldLeaveCellEditing
    End Enum

    Public Enum VisualStyle
        Office2003
        Office2007
    End Enum

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Public Sub New(column As GridEXColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridEXColumn
    End Class

    Public Class GroupsChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class RowActionEventArgs
        Inherits EventArgs
        Public Sub New(row As GridEXRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As GridEXRow
    End Class

    Public Class RowLoadEventArgs
        Inherits EventArgs
        Public Sub New(row As GridEXRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As GridEXRow
    End Class

    Public Class RowCheckStateChangeEventArgs
        Inherits EventArgs
        Public Sub New(row As GridEXRow, checkState As RowCheckState, oldCheckState As RowCheckState)
            Me.Row = row
            Me.CheckState = checkState
            Me.OldCheckState = oldCheckState
        End Sub
        Public ReadOnly Property Row As GridEXRow
        Public ReadOnly Property CheckState As RowCheckState
        Public ReadOnly Property OldCheckState As RowCheckState
    End Class

    Public Class UpdatingCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(column As GridEXColumn, value As Object, initialValue As Object)
            Me.Column = column
            Me.Value = value
            Me.InitialValue = initialValue
        End Sub
        Public ReadOnly Property Column As GridEXColumn
        Public Property Value As Object
        Public ReadOnly Property InitialValue As Object
    End Class

End Namespace
