' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' the edit controls of Janus.Windows.GridEX.EditControls, on TextBox, NumericUpDown and ComboBox.

Imports System.Globalization
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX.EditControls

    Public Class EditBox
        Inherits TextBox

        ' Settings that only set looks.
        Public Shadows Property BorderStyle As Janus.Windows.GridEX.BorderStyle
        Public Property ButtonFont As Font
        Public Property TextAlignment As TextAlignment
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleManager As Object
    End Class

    ' Value is the number in the text (Decimal, or the type ValueType names; 0 when empty).
    Public Class NumericEditBox
        Inherits TextBox

        Private _lastValue As Object

        Public Property ValueType As NumericEditValueType
        Public Property DecimalDigits As Integer
        Public Property FormatString As String = ""
        Public Property ButtonFont As Font
        Public Property VisualStyleManager As Object

        Public Event ValueChanged As EventHandler

        Public Property Value As Object
            Get
                Dim d As Decimal
                Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, d)
                Select Case ValueType
                    Case NumericEditValueType.UInt16
                        Return CUShort(Math.Max(0, Math.Min(UShort.MaxValue, Math.Round(d))))
                    Case NumericEditValueType.Byte, NumericEditValueType.UInt8
                        Return CByte(Math.Max(0, Math.Min(Byte.MaxValue, Math.Round(d))))
                End Select
                Return d
            End Get
            Set(value As Object)
                Dim d = If(value Is Nothing OrElse TypeOf value Is DBNull, 0D, CDec(value))
                Text = If(FormatString <> "", d.ToString(FormatString), d.ToString("F" & DecimalDigits))
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim v = Value
            If Not v.Equals(_lastValue) Then
                _lastValue = v
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ' Only digits, the decimal separator and the minus sign get in.
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim sep = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "-"c AndAlso Not (DecimalDigits > 0 AndAlso sep.Contains(e.KeyChar)) Then e.Handled = True
        End Sub
    End Class

    Public Class IntegerUpDown
        Inherits NumericUpDown

        Public Property TextAlignment As TextAlignment
        Public Property VisualStyleManager As Object

        ' A value outside Minimum..Maximum is brought to the nearest bound.
        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

    Public Class ComboBase
        Inherits ComboBox
    End Class

    ' A combo over a list (List(Of T), DataTable, ...): it shows each item's DisplayMember and its
    ' Value is the selected item's ValueMember (member names in any case). Typing the text of an
    ' item selects it; other text selects nothing.
    Public Class MultiColumnCombo
        Inherits ComboBase
        Implements ISupportInitialize

        Private _source As Object
        Private _items As IList = New List(Of Object)
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Private _selected As Integer = -1
        Private _filling As Boolean
        Private _readOnly As Boolean
        Private _comboStyle As ComboStyle

        Public Property AutoComplete As Boolean
        ''' <summary>
        ''' Kept but not read: the drop-down lists only each item's DisplayMember text, one line per
        ''' item, whereas the Janus MultiColumnCombo shows the layout's columns as a grid in its
        ''' drop-down.
        ''' </summary>
        Public Property DesignTimeLayout As GridEXLayout
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleManager As Object

        Public Event ValueChanged As EventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Fill()
            End Set
        End Property

        ' The member is used only when it names a list of the source.
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            Dim pd = If(dataSource Is Nothing OrElse String.IsNullOrEmpty(dataMember), Nothing, ListBindingHelper.GetListItemProperties(dataSource).Find(dataMember, True))
            Me.DataSource = If(pd IsNot Nothing AndAlso GetType(IList).IsAssignableFrom(pd.PropertyType), ListBindingHelper.GetList(dataSource, pd.Name), dataSource)
        End Sub

        Public Shadows Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                Fill()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
            End Set
        End Property

        Public Property ComboStyle As ComboStyle
            Get
                Return _comboStyle
            End Get
            Set(value As ComboStyle)
                _comboStyle = value
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Enabled = Not value
            End Set
        End Property

        Public Shadows Property SelectedIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                SelectIndex(value)
            End Set
        End Property

        Public Shadows Property SelectedItem As Object
            Get
                Return If(_selected < 0, Nothing, _items(_selected))
            End Get
            Set(value As Object)
                SelectIndex(If(value Is Nothing, -1, _items.IndexOf(value)))
            End Set
        End Property

        Public Property Value As Object
            Get
                Return If(_selected < 0, Nothing, Member(_items(_selected), _valueMember))
            End Get
            Set(value As Object)
                SelectIndex(IndexOfValue(value))
            End Set
        End Property

        Private Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            For i = 0 To _items.Count - 1
                If CellValues.Compare(Member(_items(i), _valueMember), value) = 0 Then Return i
            Next
            Return -1
        End Function

        Private Shared Function Member(item As Object, name As String) As Object
            If item Is Nothing OrElse name = "" Then Return item
            Dim pd = TypeDescriptor.GetProperties(item).Find(name, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(item))
        End Function

        Private Function Shown(item As Object) As String
            Dim v = Member(item, _displayMember)
            Return If(CellValues.IsNull(v), "", v.ToString())
        End Function

        ' A new list keeps the selected value when it has it, without a ValueChanged.
        Private Sub Fill()
            Dim kept = If(_valueMember = "", Nothing, Value)
            Dim list = If(_source Is Nothing, Nothing, ListBindingHelper.GetList(_source))
            _items = If(TryCast(list, IList), If(TryCast(list, IEnumerable)?.Cast(Of Object).ToList(), New List(Of Object)))
            _filling = True
            Try
                Items.Clear()
                For Each item In _items
                    Items.Add(Shown(item))
                Next
            Finally
                _filling = False
            End Try
            Dim index = IndexOfValue(kept)
            If index >= 0 Then _selected = index
            SelectIndex(index)
        End Sub

        Private Sub SelectIndex(index As Integer)
            If index >= _items.Count Then index = -1
            _filling = True
            Try
                MyBase.SelectedIndex = index
                If index < 0 Then Text = ""
            Finally
                _filling = False
            End Try
            SetSelected(index)
        End Sub

        Private Sub SetSelected(index As Integer)
            If index = _selected Then Return
            _selected = index
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _filling Then SetSelected(MyBase.SelectedIndex)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _filling OrElse DropDownStyle = ComboBoxStyle.DropDownList Then Return
            If _selected >= 0 AndAlso String.Equals(Shown(_items(_selected)), Text, StringComparison.CurrentCultureIgnoreCase) Then Return
            Dim index = -1
            For i = 0 To _items.Count - 1
                If String.Equals(Shown(_items(i)), Text, StringComparison.CurrentCultureIgnoreCase) Then index = i : Exit For
            Next
            SetSelected(index)
        End Sub
    End Class

End Namespace
