' Part of the replacement for the Janus WinForms controls, written from the program's own calls.
' Janus.Windows.Schedule: appointments, owners, dates and recurrence patterns kept as plain data.
' The Schedule shows its appointments as a plain list; the Calendar is a MonthCalendar.
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Janus.Windows.Common

Namespace Janus.Windows.Schedule

    Public Enum AddNewMode
        Schedule
    End Enum

    Public Enum AllowAppointmentDrag
        SourceAndDestination
        None
    End Enum

    Public Enum Appearance
        Flat
    End Enum

    Public Enum CalendarDayOfWeek
        Monday
    End Enum

    Public Enum CalendarSelectionStyle
        Day
    End Enum

    Public Enum ClockStyle
        Flat
    End Enum

    Public Enum DailyRecurrenceMode
        Daily
        EveryWeekDay
        EveryWeekendDay
        Interval
        WeekDay
        WeekendDay
    End Enum

    Public Enum DayViewPrintMode
        CurrentDay
    End Enum

    Public Enum HitTest
        Appointment = 1
        TimeNavigator
        TimeSlot
        Title
    End Enum

    Public Enum HourEvenOdd
        Odd
    End Enum

    ' The values are the minutes of each interval.
    Public Enum Interval
        FiveMinutes = 5
        TenMinutes = 10
        QuarterHour = 15
        HalfHour = 30
        Minutes30 = 30
        Hour = 60
    End Enum

    Public Enum LayoutPages
        CurrentDay
    End Enum

    Public Enum OccurrenceInMonth
        First = 1
        Second
        Third
        Fourth
        Last
    End Enum

    Public Enum RecurrenceEndMode
        Forever
        AfterOccurrences
        OnDate
    End Enum

    Public Enum RecurrenceState
        None
        Occurrence
    End Enum

    ' The program writes MonthlyNth/YearlyNth and reads MonthNth/YearNth: they are one value each.
    Public Enum RecurrenceType
        Daily
        Weekly
        Monthly
        MonthlyNth
        MonthNth = MonthlyNth
        Yearly
        YearlyNth
        YearNth = YearlyNth
    End Enum

    <Flags>
    Public Enum ScheduleDayOfWeek
        None = 0
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    Public Enum ScheduleView
        Day
        WorkWeek
    End Enum

    Public Enum TimeFormat
        Time24
    End Enum

    Public Enum TimeHintOnAppointments
        Floating
    End Enum

    Public Enum TriState
        [True] = 1
    End Enum

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public Sub New(appointment As ScheduleAppointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As ScheduleAppointment
    End Class

    Public Class AppointmentChangeEventArgs
        Inherits AppointmentEventArgs
        Public Sub New(appointment As ScheduleAppointment)
            MyBase.New(appointment)
        End Sub
    End Class

    Public Class AppointmentCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(appointment As ScheduleAppointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As ScheduleAppointment
    End Class

    Public Class ScheduleFormatStyle
        Public Property BackColor As Color
        Public Property Blend As Single
        Public Property BlendGradient As Single
        Public Property FontBold As TriState
    End Class

    Public Class ScheduleLayout
        Public Property DataSource As Object
        Public Property LayoutString As String
    End Class

    Public Class DateRange
        Public Sub New(start As Date, [end] As Date)
            Me.Start = start
            Me.End = [end]
        End Sub
        Public ReadOnly Property Start As Date
        Public ReadOnly Property [End] As Date
    End Class

    Public Class RecurrencePattern
        Public Property DailyRecurrenceMode As DailyRecurrenceMode
        Public Property DayOfMonth As Integer
        Public Property DayOfWeek As ScheduleDayOfWeek
        Public Property EndTime As TimeSpan
        Public ReadOnly Property Exceptions As New List(Of Date)
        Public Property Interval As Integer = 1
        Public Property MonthOfYear As Integer
        Public Property OccurrenceInMonth As OccurrenceInMonth
        Public Property Occurrences As Integer
        Public Property PatternEndDate As Date
        Public Property PatternStartDate As Date
        Public Property RecurrenceEndMode As RecurrenceEndMode
        Public Property RecurrenceType As RecurrenceType
        Public Property StartTime As TimeSpan

        Public Sub BeginEdit()
        End Sub

        Public Sub EndEdit()
        End Sub

        Public Sub SetDefaultValuesForDate(day As Date)
            PatternStartDate = day.Date
            DayOfWeek = CType(1 << CInt(day.DayOfWeek), ScheduleDayOfWeek)
            DayOfMonth = day.Day
            MonthOfYear = day.Month
            OccurrenceInMonth = CType(Math.Min((day.Day - 1) \ 7 + 1, 5), OccurrenceInMonth)
        End Sub

        Private Function Fields() As Object()
            Return {DailyRecurrenceMode, DayOfMonth, DayOfWeek, EndTime, Interval, MonthOfYear, OccurrenceInMonth,
                    Occurrences, PatternEndDate, PatternStartDate, RecurrenceEndMode, RecurrenceType, StartTime}
        End Function

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other = TryCast(obj, RecurrencePattern)
            Return other IsNot Nothing AndAlso Fields().SequenceEqual(other.Fields())
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return PatternStartDate.GetHashCode() Xor StartTime.GetHashCode()
        End Function
    End Class

    Public Class ScheduleAppointmentOwner
        Public Sub New(value As Object, text As String, tag As Object)
            Me.Value = value
            Me.Text = text
            Me.Tag = tag
        End Sub

        Public Property Key As String
        Public Property Tag As Object
        Public ReadOnly Property Text As String
        Public ReadOnly Property Value As Object
        Public Property Visible As Boolean = True

        Friend Function Owns(owner As Object) As Boolean
            If owner Is Nothing Then Return False
            Return owner.Equals(Value) OrElse Convert.ToString(owner) = Convert.ToString(Value) OrElse Convert.ToString(owner) = Key
        End Function
    End Class

    ' Owners are found by Key or by Value.
    Public Class ScheduleAppointmentOwnerCollection
        Implements IEnumerable(Of ScheduleAppointmentOwner)

        Private ReadOnly mList As New List(Of ScheduleAppointmentOwner)

        Public Property Capacity As Integer
            Get
                Return mList.Capacity
            End Get
            Set(value As Integer)
                mList.Capacity = Math.Max(value, mList.Count)
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Public Function Add(owner As ScheduleAppointmentOwner) As ScheduleAppointmentOwner
            mList.Add(owner)
            Return owner
        End Function

        Public Function Contains(key As Object) As Boolean
            Return Item(key) IsNot Nothing
        End Function

        Default Public ReadOnly Property Item(key As Object) As ScheduleAppointmentOwner
            Get
                If key Is Nothing Then Return Nothing
                Return If(mList.FirstOrDefault(Function(o) o.Key IsNot Nothing AndAlso o.Key = Convert.ToString(key)), mList.FirstOrDefault(Function(o) o.Owns(key)))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ScheduleAppointmentOwner) Implements IEnumerable(Of ScheduleAppointmentOwner).GetEnumerator
            Return mList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class ScheduleAppointmentCollection
        Inherits Collection(Of ScheduleAppointment)

        Private ReadOnly mOwner As Schedule

        Friend Sub New(owner As Schedule)
            mOwner = owner
        End Sub

        Public Shadows Function Add(appointment As ScheduleAppointment) As ScheduleAppointment
            MyBase.Add(appointment)
            Return appointment
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As ScheduleAppointment)
            item.Schedule = mOwner
            MyBase.InsertItem(index, item)
            mOwner.OnAppointmentsChanged(item, True)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            item.Schedule = Nothing
            MyBase.RemoveItem(index)
            mOwner.OnAppointmentsChanged(item, False)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each a In Me
                a.Schedule = Nothing
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    ' A bound appointment reads and writes its row through the schedule's member names.
    Public Class ScheduleAppointment
        Private ReadOnly mValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private mStart, mEnd As Date
        Private mOwner As Object
        Private mText, mDescription As String

        Public Sub New(startTime As Date, endTime As Date)
            mStart = startTime
            mEnd = endTime
        End Sub

        Friend Sub New(row As Object, schedule As Schedule)
            DataRow = row
            mStart = CDate(If(BoundMember.GetValue(row, schedule.StartTimeMember), Date.MinValue))
            mEnd = CDate(If(BoundMember.GetValue(row, schedule.EndTimeMember), mStart))
            mOwner = BoundMember.GetValue(row, schedule.OwnerMember)
            mText = Convert.ToString(BoundMember.GetValue(row, schedule.TextMember))
            mDescription = Convert.ToString(BoundMember.GetValue(row, schedule.DescriptionMember))
        End Sub

        Public Property Schedule As Schedule
            Get
                Return mSchedule
            End Get
            Friend Set(value As Schedule)
                mSchedule = value
            End Set
        End Property
        Private mSchedule As Schedule

        Public ReadOnly Property DataRow As Object
        Public ReadOnly Property FormatStyle As New ScheduleFormatStyle
        Public Property ImageIndex1 As Integer
        Public Property RecurrencePattern As RecurrencePattern

        Public ReadOnly Property StartTime As Date
            Get
                Return mStart
            End Get
        End Property

        Public ReadOnly Property EndTime As Date
            Get
                Return mEnd
            End Get
        End Property

        Public ReadOnly Property Duration As TimeSpan
            Get
                Return mEnd - mStart
            End Get
        End Property

        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return RecurrencePattern IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property MasterAppointment As ScheduleAppointment
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' RecurrenceState is always None in this stub, and nothing expands RecurrencePattern into
        ''' occurrences. A recurring appointment is therefore listed once, at its own start time,
        ''' and MasterAppointment is the appointment itself. The library control lists each
        ''' occurrence of the pattern separately.
        ''' </summary>
        Public ReadOnly Property RecurrenceState As RecurrenceState
            Get
                Return RecurrenceState.None
            End Get
        End Property

        Public Property Owner As Object
            Get
                Return mOwner
            End Get
            Set(value As Object)
                mOwner = value
                WriteMember(Function(s) s.OwnerMember, value)
            End Set
        End Property

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                WriteMember(Function(s) s.TextMember, value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return mDescription
            End Get
            Set(value As String)
                mDescription = value
                WriteMember(Function(s) s.DescriptionMember, value)
            End Set
        End Property

        Public Sub Move(startTime As Date, endTime As Date)
            mStart = startTime
            mEnd = endTime
            WriteMember(Function(s) s.StartTimeMember, startTime)
            WriteMember(Function(s) s.EndTimeMember, endTime)
        End Sub

        Public Function GetValue(name As String) As Object
            If DataRow IsNot Nothing Then Return BoundMember.GetValue(DataRow, name)
            Dim v As Object = Nothing
            mValues.TryGetValue(name, v)
            Return v
        End Function

        Public Sub SetValue(name As String, value As Object)
            If DataRow IsNot Nothing Then BoundMember.SetValue(DataRow, name, value) Else mValues(name) = value
        End Sub

        Private Sub WriteMember(member As Func(Of Schedule, String), value As Object)
            If DataRow IsNot Nothing AndAlso Schedule IsNot Nothing Then BoundMember.SetValue(DataRow, member(Schedule), value)
            If Schedule IsNot Nothing Then Schedule.ShowAppointments()
        End Sub

        Public Overrides Function ToString() As String
            Dim who = If(Schedule Is Nothing, Nothing, Schedule.Owners(Owner))
            Return String.Format("{0:g} - {1:t}  {2}  {3}", mStart, mEnd, mText, If(who Is Nothing, "", who.Text))
        End Function
    End Class

    Public Class Schedule
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mList As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Private mDataSource As Object
        Private mDate As Date = Date.Today
        Private mLastMouse As Point

        Public Event AppointmentAdded As EventHandler(Of AppointmentEventArgs)
        Public Event AppointmentChanged As EventHandler(Of AppointmentChangeEventArgs)
        Public Event AppointmentDoubleClick As EventHandler(Of AppointmentEventArgs)
        Public Event AppointmentDropped As EventHandler(Of AppointmentEventArgs)
        Public Event EditingAppointment As EventHandler(Of AppointmentCancelEventArgs)
        Public Event DatesChanged As EventHandler

        Public Sub New()
            Appointments = New ScheduleAppointmentCollection(Me)
            Controls.Add(mList)
            AddHandler mList.MouseDown, Sub(s, e)
                                            mLastMouse = e.Location
                                            OnMouseDown(e)
                                        End Sub
            AddHandler mList.MouseMove, Sub(s, e) mLastMouse = e.Location
            AddHandler mList.DoubleClick, AddressOf ListDoubleClick
            AddHandler mList.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler mList.DragDrop, Sub(s, e) OnDragDrop(e)
        End Sub

        Public ReadOnly Property Appointments As ScheduleAppointmentCollection
        Public ReadOnly Property Owners As New ScheduleAppointmentOwnerCollection
        Public ReadOnly Property Dates As New List(Of Date)
        Public ReadOnly Property AppointmentsFormatStyle As New ScheduleFormatStyle
        Public ReadOnly Property SelectedFormatStyle As New ScheduleFormatStyle
        ''' <summary>
        ''' This property and the others below it, up to WorkEndTime, are only stored. None of them
        ''' changes the plain list or its mouse handling, whereas the library control uses them to
        ''' lay out its views and to limit what the user may do.
        ''' </summary>
        Public Property AddNewMode As AddNewMode
        Public Property AllowAppointmentDrag As AllowAppointmentDrag
        Public Property AllowDelete As Boolean = True
        Public Property AllowDragInNonWorkingTime As Boolean = True
        Public Property AllowEdit As Boolean = True
        Public Property ClockStyle As ClockStyle
        Public Property CompressWeekEnds As Boolean
        Public Property CurrentOwner As ScheduleAppointmentOwner
        Public Property DayFont As Font
        Public Property DayNavigationButtons As Boolean
        Public Property DayStartHour As Integer
        Public Property DesignTimeLayout As ScheduleLayout
        Public Property FirstDayOfWeek As ScheduleDayOfWeek
        Public Property FirstVisibleTime As TimeSpan
        Public Property FromText As String
        Public Property HeaderAppearance As Appearance
        Public Property HighlightCurrentTime As TriState
        Public Property HourEvenOdd As HourEvenOdd
        Public Property ImageList As ImageList
        Public Property Interval As Interval = Interval.HalfHour
        Public Property MultiOwner As Boolean
        Public Property NewAppointmentText As String
        Public Property NextAppointmentText As String
        Public Property PreviousAppointmentText As String
        Public Property RecurrenceInfoMember As String
        Public Property SelectedDays As DateRange
        Public Property ShowAllDayArea As Boolean
        Public Property ShowMinutesInTimeNavigator As Boolean
        Public Property ShowTimeAsClocks As Boolean
        Public Property ShowTimeHintOnAppointments As TimeHintOnAppointments
        Public Property ShowWeekHeaders As TriState
        Public Property TimeFormat As TimeFormat
        Public Property ToText As String
        Public Property View As ScheduleView
        Public Property ViewNavigationMode As TriState
        Public Property VisualStyleManager As VisualStyleManager
        Public Property WorkStartTime As TimeSpan
        Public Property WorkEndTime As TimeSpan
        Public Property StartTimeMember As String
        Public Property EndTimeMember As String
        Public Property TextMember As String
        Public Property DescriptionMember As String
        Public Property OwnerMember As String

        Public ReadOnly Property MinuteInterval As Integer
            Get
                Return CInt(Interval)
            End Get
        End Property

        Public Property [Date] As Date
            Get
                Return mDate
            End Get
            Set(value As Date)
                mDate = value.Date
                Dates.Clear()
                Dates.Add(mDate)
                SelectedDays = New DateRange(mDate, mDate.AddDays(1))
                ShowAppointments()
            End Set
        End Property

        ' Rows of a bound list become appointments; a reset of the list reads them again.
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                If TypeOf mDataSource Is IBindingList Then RemoveHandler DirectCast(mDataSource, IBindingList).ListChanged, AddressOf SourceChanged
                mDataSource = value
                If TypeOf value Is IBindingList Then AddHandler DirectCast(value, IBindingList).ListChanged, AddressOf SourceChanged
                LoadRows()
            End Set
        End Property

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.Reset Then LoadRows()
        End Sub

        Private Sub LoadRows()
            Appointments.Clear()
            Dim list = If(TypeOf mDataSource Is IListSource, DirectCast(mDataSource, IListSource).GetList(), TryCast(mDataSource, IEnumerable))
            If list IsNot Nothing AndAlso Not String.IsNullOrEmpty(StartTimeMember) Then
                For Each row In list
                    Appointments.Add(New ScheduleAppointment(row, Me))
                Next
            End If
            ShowAppointments()
        End Sub

        Friend Sub OnAppointmentsChanged(appointment As ScheduleAppointment, added As Boolean)
            ShowAppointments()
            If added Then RaiseEvent AppointmentAdded(Me, New AppointmentEventArgs(appointment))
        End Sub

        Friend Sub ShowAppointments()
            mList.BeginUpdate()
            mList.Items.Clear()
            For Each a In Appointments.OrderBy(Function(x) x.StartTime)
                mList.Items.Add(a)
            Next
            mList.EndUpdate()
        End Sub

        Public Function GetAppointment(row As Object) As ScheduleAppointment
            Return Appointments.FirstOrDefault(Function(a) a.DataRow Is row OrElse Equals(a.DataRow, row))
        End Function

        Public Function GetAppointmentsFromRange(range As DateRange, owner As ScheduleAppointmentOwner) As ScheduleAppointment()
            Return Appointments.Where(Function(a) a.StartTime < range.End AndAlso a.EndTime > range.Start AndAlso
                                          (owner Is Nothing OrElse owner.Owns(a.Owner))).ToArray()
        End Function

        Private Function AppointmentAt(p As Point) As ScheduleAppointment
            Dim i = mList.IndexFromPoint(p)
            Return If(i >= 0, TryCast(mList.Items(i), ScheduleAppointment), Nothing)
        End Function

        Public Function HitTest() As Global.Janus.Windows.Schedule.HitTest
            Return HitTest(mLastMouse.X, mLastMouse.Y)
        End Function

        ''' <summary>
        ''' Only Appointment or TimeSlot can come back from this stub, because the list has no title
        ''' or time navigator to hit.
        ''' </summary>
        Public Function HitTest(x As Integer, y As Integer) As Global.Janus.Windows.Schedule.HitTest
            Return If(AppointmentAt(New Point(x, y)) IsNot Nothing, Global.Janus.Windows.Schedule.HitTest.Appointment, Global.Janus.Windows.Schedule.HitTest.TimeSlot)
        End Function

        ''' <summary>
        ''' Gives the schedule's current date wherever the mouse is, where the library control
        ''' reports the date under the pointer.
        ''' </summary>
        Public Function GetDateAt() As Date
            Return mDate
        End Function

        Public Function GetTimeAt() As TimeSpan
            Dim a = AppointmentAt(mLastMouse)
            Return If(a Is Nothing, WorkStartTime, a.StartTime.TimeOfDay)
        End Function

        Public Function GetDateTimeAt(p As Point) As Date
            Dim a = AppointmentAt(p)
            Return If(a Is Nothing, mDate.Add(WorkStartTime), a.StartTime)
        End Function

        Public Function GetOwnerAt(p As Point) As ScheduleAppointmentOwner
            Dim a = AppointmentAt(p)
            Return If(a Is Nothing, CurrentOwner, Owners(a.Owner))
        End Function

        Public Sub StartEdit(appointment As ScheduleAppointment)
            Dim e As New AppointmentCancelEventArgs(appointment)
            RaiseEvent EditingAppointment(Me, e)
        End Sub

        Public Sub EndEdit()
            ShowAppointments()
        End Sub

        Friend Sub SetDates(range As SelectionRange)
            Dates.Clear()
            Dim d = range.Start.Date
            Do While d <= range.End.Date
                Dates.Add(d)
                d = d.AddDays(1)
            Loop
            mDate = range.Start.Date
            SelectedDays = New DateRange(range.Start.Date, range.End.Date.AddDays(1))
            RaiseEvent DatesChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ListDoubleClick(sender As Object, e As EventArgs)
            Dim a = AppointmentAt(mLastMouse)
            If a IsNot Nothing Then RaiseEvent AppointmentDoubleClick(Me, New AppointmentEventArgs(a))
            OnDoubleClick(e)
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                mList.AllowDrop = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Calendar
        Inherits MonthCalendar
        Implements ISupportInitialize

        Public Event DatesChanged As EventHandler

        Public ReadOnly Property AlternatingMonthBackgroundStyle As New ScheduleFormatStyle
        ''' <summary>
        ''' Shadows MonthCalendar.FirstDayOfWeek and is only stored. The calendar's first column
        ''' keeps the MonthCalendar default instead of following this value, as the library calendar
        ''' does.
        ''' </summary>
        Public Shadows Property FirstDayOfWeek As CalendarDayOfWeek
        Public Property FirstMonth As Date
        Public Property HeaderFont As Font
        Public Property Schedule As Schedule
        Public Property SelectionStyle As CalendarSelectionStyle
        Public Property VisualStyleManager As VisualStyleManager
        Public Property WeekNumbers As Boolean
        Public Property WeekRule As Globalization.CalendarWeekRule

        Public WriteOnly Property CurrentDate As Date
            Set(value As Date)
                SetDate(value)
            End Set
        End Property

        Public ReadOnly Property DatesRange As DateRange
            Get
                Return New DateRange(SelectionStart.Date, SelectionEnd.Date)
            End Get
        End Property

        Protected Overrides Sub OnDateChanged(e As DateRangeEventArgs)
            MyBase.OnDateChanged(e)
            If Schedule IsNot Nothing Then Schedule.SetDates(SelectionRange)
            RaiseEvent DatesChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Prints the schedule's appointments of its dates as lines of text.
    Public Class SchedulePrintDocument
        Inherits PrintDocument

        Public Property CompressWeekEnds As Boolean
        Public Property DateHeadingsFont As Font
        Public Property DayViewPrintMode As DayViewPrintMode
        Public Property FooterRight As String
        Public Property LayoutPages As LayoutPages
        Public Property Schedule As Schedule

        ''' <summary>
        ''' Everything goes on one page because HasMorePages is never set, so lines past the bottom
        ''' margin are not printed. Appointments come out as text lines, where the library document
        ''' draws its schedule views.
        ''' </summary>
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If Schedule Is Nothing Then Return
            Dim y As Single = e.MarginBounds.Top
            Using f As New Font(FontFamily.GenericSansSerif, 9)
                e.Graphics.DrawString(DocumentName, If(DateHeadingsFont, f), Brushes.Black, e.MarginBounds.Left, y)
                y += If(DateHeadingsFont, f).GetHeight(e.Graphics) * 2
                For Each a In Schedule.Appointments.Where(Function(x) Schedule.Dates.Count = 0 OrElse Schedule.Dates.Contains(x.StartTime.Date)).OrderBy(Function(x) x.StartTime)
                    e.Graphics.DrawString(a.ToString(), f, Brushes.Black, e.MarginBounds.Left, y)
                    y += f.GetHeight(e.Graphics)
                Next
            End Using
        End Sub
    End Class

End Namespace
