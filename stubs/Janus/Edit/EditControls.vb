' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.EditControls: button, check box and group box on their WinForms namesakes; the
' combo box holds UIComboBoxItems, filled from a data source or added one by one.
Imports System.Windows.Forms
Imports Janus.Windows.Common
Imports Janus.Windows.UI

Namespace Janus.Windows.EditControls

    Public Enum ButtonStyle
        Button
        Borderless
    End Enum

    Public Enum ComboStyle
        DropDown
        DropDownList
    End Enum

    Public Enum FrameStyle
        None = 1
    End Enum

    Public Enum ImageHorizontalAlignment
        Near
        Far
    End Enum

    Public Enum ImageVerticalAlignment
        Far
        Bottom
    End Enum

    Public Enum TextAlignment
        Near
        Far
    End Enum

    Public Class ControlAppearance
        Public Property HoverBaseColor As Color
        Public Property HoverBlend As Single
        Public Property HoverBlendColor As Color
    End Class

    Public Class UIButton
        Inherits Button

        Public Property ButtonStyle As ButtonStyle
        ''' <summary>
        ''' Icon and ImageSize are only stored and never drawn in this stub, whereas the Janus
        ''' UIButton shows its Icon on the button.
        ''' </summary>
        Public Property Icon As Icon
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
        Public Property ImageSize As Size
        Public Property ImageVerticalAlignment As ImageVerticalAlignment
        Public ReadOnly Property StateStyles As New UIStateStyles
        Public Property TextHorizontalAlignment As TextAlignment
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property VisualStyleManager As VisualStyleManager

        ' Mono's button draws no text when it is lower than its font's height plus 9 pixels (many of
        ' the program's buttons are 20 pixels high): such a button draws its text itself.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Height < Font.Height + 9 Then TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                                                   TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox

        Public Property TextAlignment As TextAlignment
        Public Property VisualStyleManager As VisualStyleManager
    End Class

    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property FrameStyle As FrameStyle
        Public Property TextOffset As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIComboBoxItem
        Private ReadOnly mText As String

        Friend Sub New(text As String, value As Object, dataRow As Object)
            mText = text
            Me.Value = value
            Me.DataRow = dataRow
        End Sub

        Public ReadOnly Property Value As Object
        Public ReadOnly Property DataRow As Object

        Public Overrides Function ToString() As String
            Return mText
        End Function
    End Class

    Public Class UIComboBoxItemCollection
        Implements IEnumerable(Of UIComboBoxItem)

        Private ReadOnly mItems As ComboBox.ObjectCollection

        Friend Sub New(items As ComboBox.ObjectCollection)
            mItems = items
        End Sub

        Public Function Add(value As Object) As UIComboBoxItem
            Dim item = TryCast(value, UIComboBoxItem)
            If item Is Nothing Then item = New UIComboBoxItem(Convert.ToString(value), value, value)
            mItems.Add(item)
            Return item
        End Function

        Public Function Add(text As String, value As Object) As UIComboBoxItem
            Dim item As New UIComboBoxItem(text, value, Nothing)
            mItems.Add(item)
            Return item
        End Function

        Public Sub Clear()
            mItems.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UIComboBoxItem) Implements IEnumerable(Of UIComboBoxItem).GetEnumerator
            Return mItems.Cast(Of UIComboBoxItem)().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UIComboBox
        Inherits ComboBox

        Private mDataSource As Object
        Private mDisplayMember As String
        Private mValueMember As String
        Private mComboStyle As ComboStyle
        Private mReadOnly As Boolean

        Public Shadows Event SelectedValueChanged As EventHandler
        Public Event SelectedItemChanged As EventHandler

        Public Sub New()
            Items = New UIComboBoxItemCollection(MyBase.Items)
        End Sub

        Public Shadows ReadOnly Property Items As UIComboBoxItemCollection
        Public Property BorderStyle As Janus.Windows.UI.BorderStyle
        Public ReadOnly Property ControlAppearance As New ControlAppearance
        Public Property DropListFont As Font
        Public Property TextAlignment As TextAlignment
        Public Property VisualStyle As Janus.Windows.UI.VisualStyle
        Public Property VisualStyleManager As VisualStyleManager

        Public Property ComboStyle As ComboStyle
            Get
                Return mComboStyle
            End Get
            Set(value As ComboStyle)
                mComboStyle = value
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value
                Enabled = Not value
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                Fill()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(value As String)
                mDisplayMember = value
                Fill()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(value As String)
                mValueMember = value
                Fill()
            End Set
        End Property

        Private Sub Fill()
            If mDataSource Is Nothing Then Return
            Dim source = If(TypeOf mDataSource Is IListSource, DirectCast(mDataSource, IListSource).GetList(), mDataSource)
            BeginUpdate()
            MyBase.Items.Clear()
            For Each row In DirectCast(source, IEnumerable)
                Dim text = If(String.IsNullOrEmpty(mDisplayMember), row, BoundMember.GetValue(row, mDisplayMember))
                Dim value = If(String.IsNullOrEmpty(mValueMember), row, BoundMember.GetValue(row, mValueMember))
                MyBase.Items.Add(New UIComboBoxItem(Convert.ToString(text), value, row))
            Next
            EndUpdate()
        End Sub

        Public Shadows Property SelectedItem As UIComboBoxItem
            Get
                Return TryCast(MyBase.SelectedItem, UIComboBoxItem)
            End Get
            Set(value As UIComboBoxItem)
                If value Is Nothing Then SelectedIndex = -1 Else MyBase.SelectedItem = value
            End Set
        End Property

        Public Shadows Property SelectedValue As Object
            Get
                Return If(SelectedItem Is Nothing, Nothing, SelectedItem.Value)
            End Get
            Set(value As Object)
                Dim found = Items.FirstOrDefault(Function(i) SameValue(i.Value, value))
                If found Is Nothing Then SelectedIndex = -1 Else SelectedItem = found
            End Set
        End Property

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return False
            If a.Equals(b) Then Return True
            If TypeOf a Is [Enum] Then a = Convert.ToInt64(a)
            If TypeOf b Is [Enum] Then b = Convert.ToInt64(b)
            Return String.Equals(Convert.ToString(a, Globalization.CultureInfo.InvariantCulture), Convert.ToString(b, Globalization.CultureInfo.InvariantCulture))
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedItemChanged(Me, e)
            RaiseEvent SelectedValueChanged(Me, e)
        End Sub
    End Class

End Namespace
