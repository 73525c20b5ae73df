' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.CalendarCombo: a DateTimePicker with a null state (IsNullDate), which shows as
' an empty box until a date is set or picked.
Imports System.Windows.Forms
Imports Janus.Windows.Common

Namespace Janus.Windows.CalendarCombo

    Public Enum BorderStyle
        Flat
        None
    End Enum

    Public Enum DateFormat
        [Long] = 1
        Custom
        TimeOnly
    End Enum

    Public Enum VisualStyle
        Office2003
        Office2007
        VisualStudio2005
    End Enum

    Public Class CalendarDropDown
        Public Property Name As String
        Public Property VisualStyle As VisualStyle
    End Class

    Public Class CalendarCombo
        Inherits DateTimePicker

        Private mNull As Boolean
        Private mDateFormat As DateFormat
        Private mCustomFormat As String
        Private mReadOnly As Boolean
        Private mSvuota As Boolean
        Private mCalendario As Boolean

        Public Sub New()
            ApplyFormat()
        End Sub

        Public Property BorderStyle As BorderStyle
        Public ReadOnly Property DropDownCalendar As New CalendarDropDown
        Public Property Nullable As Boolean
        Public Property NullButtonText As String
        Public Property ShowDropDown As Boolean = True
        Public Property ShowNullButton As Boolean
        Public Property TodayButtonText As String
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleManager As VisualStyleManager

        Public Property IsNullDate As Boolean
            Get
                Return mNull
            End Get
            Set(value As Boolean)
                ' An empty box holds no time of day: a date then picked or typed is that day at 00:00.
                If value Then
                    mSvuota = True
                    MyBase.Value = MyBase.Value.Date
                    mSvuota = False
                End If
                mNull = value
                ApplyFormat()
            End Set
        End Property

        Public Property DateFormat As DateFormat
            Get
                Return mDateFormat
            End Get
            Set(value As DateFormat)
                mDateFormat = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return mCustomFormat
            End Get
            Set(value As String)
                mCustomFormat = value
                ApplyFormat()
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

        ' Dates outside MinDate..MaxDate are kept at the nearest bound instead of throwing.
        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                If value < MinDate Then value = MinDate
                If value > MaxDate Then value = MaxDate
                MyBase.Value = value
                IsNullDate = False
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(mNull, "", MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Private Sub ApplyFormat()
            Format = DateTimePickerFormat.Custom
            If mNull Then
                MyBase.CustomFormat = " "
            ElseIf mDateFormat = DateFormat.Long Then
                Format = DateTimePickerFormat.Long
            ElseIf mDateFormat = DateFormat.Custom AndAlso Not String.IsNullOrEmpty(mCustomFormat) Then
                MyBase.CustomFormat = mCustomFormat
            ElseIf mDateFormat = DateFormat.TimeOnly Then
                MyBase.CustomFormat = If(mCustomFormat, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern)
            Else
                Format = DateTimePickerFormat.Short
            End If
        End Sub

        ' A date picked by the user ends the null state.
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If mSvuota Then Return
            IsNullDate = False
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            IsNullDate = False
            MyBase.OnCloseUp(e)
        End Sub

        ' Mono's drop-down calendar raises no CloseUp, nor ValueChanged when the date already held
        ' is picked; it hands the focus back as it closes, and that ends the null state.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            mCalendario = e.X >= Width - Height
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If mCalendario Then IsNullDate = False
            mCalendario = False
            MyBase.OnGotFocus(e)
        End Sub
    End Class

End Namespace
