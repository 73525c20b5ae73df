' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' filter and format conditions, format styles, sort keys, and how cell values are compared.

Imports Microsoft.VisualBasic.CompilerServices

Namespace Janus.Windows.GridEX

    Public Class GridEXFilterCondition
        Private ReadOnly _column As GridEXColumn
        Private ReadOnly _operator As ConditionOperator
        Private ReadOnly _value As Object
        Private ReadOnly _and As New List(Of GridEXFilterCondition)

        Public Sub New(column As GridEXColumn, conditionOperator As ConditionOperator, value As Object)
            _column = column
            _operator = conditionOperator
            _value = value
        End Sub

        ' Conditions added here must hold as well (AND).
        Public Sub AddCondition(condition As GridEXFilterCondition)
            _and.Add(condition)
        End Sub

        Friend ReadOnly Property Column As GridEXColumn
            Get
                Return _column
            End Get
        End Property

        Friend Function Matches(row As GridEXRow) As Boolean
            If Not CellValues.Test(row.Cells(_column.Key).Value, _operator, _value) Then Return False
            For Each c In _and
                If Not c.Matches(row) Then Return False
            Next
            Return True
        End Function
    End Class

    Public Class GridEXFormatCondition
        Private ReadOnly _condition As GridEXFilterCondition

        Public Sub New(column As GridEXColumn, conditionOperator As ConditionOperator, value As Object)
            _condition = New GridEXFilterCondition(column, conditionOperator, value)
        End Sub

        Public ReadOnly Property FormatStyle As New GridEXFormatStyle

        ''' <summary>
        ''' A match styles the whole row, since GridEX merges it into the row's style; this stub has
        ''' no TargetColumn, with which a Janus format condition styles the cells of one column
        ''' only.
        ''' </summary>
        Friend Function Matches(row As GridEXRow) As Boolean
            Return _condition.Matches(row)
        End Function
    End Class

    ' BackColor, ForeColor and FontBold are applied to the rows and cells that carry the style;
    ' the other members only set looks and are kept.
    Public Class GridEXFormatStyle
        Private _fontBold As TriState
        Friend FontBoldSet As Boolean

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property FontBold As TriState
            Get
                Return _fontBold
            End Get
            Set(value As TriState)
                _fontBold = value
                FontBoldSet = True
            End Set
        End Property
        Public Property Appearance As Appearance
        Public Property Font As Font
        Public Property FontSize As Single
        Public Property FontUnderline As TriState
        Public Property LineAlignment As TextAlignment
        Public Property TextAlignment As TextAlignment

        ' Lays this style over another: colours and boldness set here win.
        Friend Sub MergeInto(target As GridEXFormatStyle)
            If BackColor <> Color.Empty Then target.BackColor = BackColor
            If ForeColor <> Color.Empty Then target.ForeColor = ForeColor
            If FontBoldSet Then target.FontBold = FontBold
        End Sub
    End Class

    Public Class GridEXSortKey
        Private ReadOnly _keys As GridEXTable.SortKeyCollection
        Private _sortOrder As SortOrder

        Friend Sub New(keys As GridEXTable.SortKeyCollection, column As GridEXColumn, sortOrder As SortOrder)
            _keys = keys
            Me.Column = column
            _sortOrder = sortOrder
        End Sub

        Friend ReadOnly Property Column As GridEXColumn

        Public ReadOnly Property Index As Integer
            Get
                Return _keys.IndexOf(Me)
            End Get
        End Property

        Public Property SortOrder As SortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As SortOrder)
                _sortOrder = value
                _keys.Changed()
            End Set
        End Property
    End Class

    ' Cell values meet condition values of other types (a Boolean column against "True", an
    ' Integer against a Long): the condition value is converted to the cell's type first.
    Friend Module CellValues
        Friend Function IsNull(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function

        Friend Function Compare(a As Object, b As Object) As Integer
            If IsNull(a) OrElse IsNull(b) Then Return If(IsNull(a), 0, 1) - If(IsNull(b), 0, 1)
            If a.GetType() IsNot b.GetType() Then
                Try
                    b = Conversions.ChangeType(b, a.GetType())
                Catch ex As Exception
                    Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
                End Try
            End If
            If TypeOf a Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            If TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
            Return If(a.Equals(b), 0, String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase))
        End Function

        Friend Function Test(value As Object, op As ConditionOperator, conditionValue As Object) As Boolean
            Select Case op
                Case ConditionOperator.IsNull
                    Return IsNull(value)
                Case ConditionOperator.NotIsNull
                    Return Not IsNull(value)
                Case ConditionOperator.Equal
                    Return Compare(value, conditionValue) = 0
                Case ConditionOperator.NotEqual
                    Return Compare(value, conditionValue) <> 0
                Case ConditionOperator.GreaterThanOrEqualTo
                    Return Not IsNull(value) AndAlso Not IsNull(conditionValue) AndAlso Compare(value, conditionValue) >= 0
                Case ConditionOperator.BeginsWith
                    Return Not IsNull(value) AndAlso value.ToString().StartsWith(If(conditionValue, "").ToString(), StringComparison.CurrentCultureIgnoreCase)
            End Select
            Return False
        End Function
    End Module

End Namespace
