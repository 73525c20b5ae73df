' Edits one appointment in a resource schedule: the resource (owner) it belongs to, its start and
' end, its description and an optional recurrence pattern. The caller hands in the schedule and
' either an existing appointment or a start and duration through creaProgrammazione. That call
' fills the controls through the Programmazione setter and then the recurrence controls. The date
' and time pickers' handlers keep start, end and mDurata consistent and refresh the clash or
' past-recurrence warning. They stay inactive while mInitialized is False. Saving moves the
' appointment, writes the owner, description and recurrence, adds it to the schedule if it is new
' and stamps audit values, while deleting removes it; after either, salva reads True.
Imports Janus.Windows.Schedule

Public Class frmPrgRisorse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True only after a save or a delete, and exposed through salva so the caller can tell
    ''' that the schedule was modified.
    ''' </summary>
    Dim mSalva As Boolean = False
    ''' <summary>
    ''' Dirty flag set by the edit handlers and cleared at the end of creaProgrammazione and after a
    ''' save or delete; FormClosing asks whether to save only while it is True.
    ''' </summary>
    Private mChanged As Boolean = False
    ''' <summary>
    ''' Starts False and is held False while the Programmazione setter writes the pickers, so their
    ''' ValueChanged handlers return early instead of recomputing the duration and marking the form
    ''' changed.
    ''' </summary>
    Private mInitialized As Boolean
    Private mSchedule As Schedule
    ''' <summary>
    ''' The appointment being edited, either passed in or newly built in creaProgrammazione; a new
    ''' one joins the schedule only when saved.
    ''' </summary>
    Private mProgrammazione As ScheduleAppointment
    ''' <summary>
    ''' Working recurrence pattern edited by the recurrence panel; Nothing means no recurrence, and
    ''' on save it is assigned to the appointment as is, so Nothing clears any existing pattern.
    ''' </summary>
    Private mRecurrencePattern As RecurrencePattern = Nothing
    ''' <summary>
    ''' Current gap between start and end. Start changes shift the end by this amount, and valid end
    ''' changes recompute it.
    ''' </summary>
    Private mDurata As TimeSpan
    ''' <summary>
    ''' Resource matching the combo's selected value, refreshed by cmbRisorse_SelectedValueChanged.
    ''' </summary>
    Private mRisorsa As PlanningManager.Risorsa

    Public ReadOnly Property salva As Boolean
        Get
            Return Me.mSalva
        End Get
    End Property

    ''' <summary>
    ''' The setter runs only for a different instance. mDurata is read before the pickers are set,
    ''' so the end is start plus duration; for example a 09:00 start with a 26-hour duration gives
    ''' an end date of the next day and an end time of 11:00.
    ''' </summary>
    Private Property Programmazione() As ScheduleAppointment
        Get
            Return mProgrammazione
        End Get
        Set(ByVal Value As ScheduleAppointment)
            If Not mProgrammazione Is Value Then
                mProgrammazione = Value
                If Not mProgrammazione Is Nothing Then
                    mDurata = mProgrammazione.Duration
                    Me.txtDescription.Text = mProgrammazione.Description
                    Me.caricaComboRisorse()
                    Me.mostraTimePanel()
                    ' Each picker write fires its ValueChanged handler, and those handlers would
                    ' otherwise rewrite the end from half-updated values and set mChanged.
                    mInitialized = False
                    Dim inIn As DateTime = Programmazione.StartTime
                    ccStartDate.Value = inIn.Date
                    ccEndDate.Value = inIn.Add(mDurata).Date
                    ccStartTime.Value = inIn
                    ccEndTime.Value = inIn.Add(mDurata)
                    ' Placed after all four pickers hold final values, because the warning reads
                    ' the combined start and end from them.
                    Me.mostraWarningText()
                    mInitialized = True
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lists only visible owners, using each owner's text for display and its value as item value.
    ''' It then selects the item equal to the appointment's Owner. With no owner or no match the
    ''' selection is left unchanged. Items are appended without clearing the list.
    ''' </summary>
    Private Sub caricaComboRisorse()
        Me.cmbRisorse.DisplayMember = "Text"

        For Each ow As ScheduleAppointmentOwner In mSchedule.Owners
            If ow.Visible Then
                Me.cmbRisorse.Items.Add(ow.Text, ow.Value)
            End If
        Next
        If Not Programmazione.Owner Is Nothing Then
            For Each item As Janus.Windows.EditControls.UIComboBoxItem In Me.cmbRisorse.Items
                If Programmazione.Owner.Equals(item.Value) Then
                    Me.cmbRisorse.SelectedItem = item
                    Return
                End If
            Next
        End If
    End Sub

    Private Sub mostraTimePanel()
        ' An Occurrence is one instance of a series, so the editable date/time panel is hidden and
        ' the series description is shown instead.
        If Programmazione.RecurrenceState = Janus.Windows.Schedule.RecurrenceState.Occurrence Then
            Me.pnlTime.Visible = False
            Me.pnlRecurrenceInfo.Visible = True
            Me.lblInfoRicorrenza.Text = PlanningManager.getRecurrenceInfoText(Programmazione.RecurrencePattern)
        Else
            Me.pnlTime.Visible = True
            Me.pnlRecurrenceInfo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the warning shown in pnlInfo. The panel is reset to 35 pixels and grows by the label
    ''' height minus 4 when a second line is appended. Occurrences get no warning at all.
    ''' </summary>
    Private Sub mostraWarningText()
        Dim warning As String = String.Empty
        Me.pnlInfo.Height = 35
        If Programmazione.RecurrenceState = Janus.Windows.Schedule.RecurrenceState.Occurrence Then
            Me.pnlInfo.Visible = False
        Else
            ' Any recurrence state other than None and Occurrence puts the series description on
            ' the first line.
            If Programmazione.RecurrenceState <> Janus.Windows.Schedule.RecurrenceState.None Then
                warning = "  " & PlanningManager.getRecurrenceInfoText(Programmazione.RecurrencePattern) & vbNewLine
            End If

            ' The range is shrunk by one second at each end so neighbours that only touch this
            ' appointment are not counted. For 09:00–10:00 the check covers 09:00:01–09:59:59, so
            ' one ending at 09:00 is not a clash.
            Dim range As Janus.Windows.Schedule.DateRange = New Janus.Windows.Schedule.DateRange( _
                    GetCompleteStartDate().AddSeconds(1), GetCompleteEndDate().AddSeconds(-1))

            ' A non-recurring booking is always checked for clashes. A recurring one whose start
            ' lies before now gets the past line instead.
            If warning.Length = 0 OrElse range.Start < Date.Now Then
                ' Here the booking is recurring and starts in the past, so a second line is added
                ' and the panel grows to fit it.
                If warning.Length > 0 Then
                    Me.pnlInfo.Height += Me.lblInfo.Height - 4
                    warning += "  Questa programmazione ricorre nel passato!"
                Else
                    Dim ow As ScheduleAppointmentOwner = Nothing
                    ' The clash search is limited to the appointment's own owner when it has one.
                    If Not Programmazione.Owner Is Nothing Then ow = mSchedule.Owners(Programmazione.Owner)
                    Dim apps() As Janus.Windows.Schedule.ScheduleAppointment = mSchedule.GetAppointmentsFromRange(range, ow)
                    ' An already saved appointment finds itself in the range, so a single hit that
                    ' is mProgrammazione is not a clash; two or more hits, or one different hit,
                    ' are.
                    If (apps.Length > 1 OrElse (apps.Length = 1 AndAlso Not apps(0) Is mProgrammazione)) Then
                        If warning.Length > 0 Then
                            Me.pnlInfo.Height += Me.lblInfo.Height - 4
                        End If
                        warning += "  Conflitto con un'altra programmazione!"
                    End If
                End If
            End If

            If warning.Length = 0 Then
                Me.pnlInfo.Visible = False
            Else
                Me.pnlInfo.Visible = True
                Me.lblInfo.Text = warning
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins the date picker's date with the time picker's time of day, so day 10 with 09:30 gives
    ''' day 10 at 09:30 whatever date the time picker itself holds.
    ''' </summary>
    Private Function GetCompleteStartDate() As DateTime
        Dim result As DateTime = ccStartDate.Value.Date
        result = result.Add(ccStartTime.Value.TimeOfDay)
        Return result
    End Function

    ''' <summary>
    ''' Same join for the end pickers; paired with GetCompleteStartDate wherever a full interval is
    ''' needed.
    ''' </summary>
    Private Function GetCompleteEndDate() As DateTime
        Dim result As DateTime = ccEndDate.Value.Date
        result = result.Add(ccEndTime.Value.TimeOfDay)
        Return result
    End Function

    ''' <summary>
    ''' Fills the recurrence combos once per creaProgrammazione call. The three group entries carry
    ''' OR-combined day flags: all seven days, Monday–Friday, or Saturday and Sunday. The same
    ''' ComboItem instances are shared by the monthly and yearly day combos, with the monthly list
    ''' starting from Monday and the yearly one from Sunday.
    ''' </summary>
    Private Sub caricaComboRecurrence()
        Const DAY_OF_WEEK_ALL As ScheduleDayOfWeek = ScheduleDayOfWeek.Monday Or ScheduleDayOfWeek.Tuesday Or ScheduleDayOfWeek.Wednesday Or ScheduleDayOfWeek.Thursday Or _
                                                     ScheduleDayOfWeek.Friday Or ScheduleDayOfWeek.Saturday Or ScheduleDayOfWeek.Sunday
        Const DAY_OF_WEEK_WORKDAYS As ScheduleDayOfWeek = ScheduleDayOfWeek.Monday Or ScheduleDayOfWeek.Tuesday Or ScheduleDayOfWeek.Wednesday Or ScheduleDayOfWeek.Thursday Or _
                                                          ScheduleDayOfWeek.Friday
        Const DAY_OF_WEEK_WEEKEND As ScheduleDayOfWeek = ScheduleDayOfWeek.Saturday Or ScheduleDayOfWeek.Sunday
        Dim weekDayItem As ComboItem = New ComboItem("Giorno", DAY_OF_WEEK_ALL)
        Dim weekWorkDayItem As ComboItem = New ComboItem("Giorno lavorativo", DAY_OF_WEEK_WORKDAYS)
        Dim weekWeekendDayItem As ComboItem = New ComboItem("Fine settimana", DAY_OF_WEEK_WEEKEND)
        Dim mondayItem As ComboItem = New ComboItem("Lunedì", ScheduleDayOfWeek.Monday)
        Dim tuesdayItem As ComboItem = New ComboItem("Martedì", ScheduleDayOfWeek.Tuesday)
        Dim wednesdayItem As ComboItem = New ComboItem("Mercoledì", ScheduleDayOfWeek.Wednesday)
        Dim thursdayItem As ComboItem = New ComboItem("Giovedì", ScheduleDayOfWeek.Thursday)
        Dim fridayItem As ComboItem = New ComboItem("Venerdì", ScheduleDayOfWeek.Friday)
        Dim saturdayItem As ComboItem = New ComboItem("Sabato", ScheduleDayOfWeek.Saturday)
        Dim sundayItem As ComboItem = New ComboItem("Domenica", ScheduleDayOfWeek.Sunday)

        cboMonthlyDayWeek.Items.Add(weekDayItem)
        cboMonthlyDayWeek.Items.Add(weekWorkDayItem)
        cboMonthlyDayWeek.Items.Add(weekWeekendDayItem)
        cboMonthlyDayWeek.Items.Add(mondayItem)
        cboMonthlyDayWeek.Items.Add(tuesdayItem)
        cboMonthlyDayWeek.Items.Add(wednesdayItem)
        cboMonthlyDayWeek.Items.Add(thursdayItem)
        cboMonthlyDayWeek.Items.Add(fridayItem)
        cboMonthlyDayWeek.Items.Add(saturdayItem)
        cboMonthlyDayWeek.Items.Add(sundayItem)
        cboMonthlyDayWeek.DisplayMember = "Text"
        cboMonthlyDayWeek.ValueMember = "Value"

        cboYearlyDayOfWeek.Items.Add(weekDayItem)
        cboYearlyDayOfWeek.Items.Add(weekWorkDayItem)
        cboYearlyDayOfWeek.Items.Add(weekWeekendDayItem)
        cboYearlyDayOfWeek.Items.Add(sundayItem)
        cboYearlyDayOfWeek.Items.Add(mondayItem)
        cboYearlyDayOfWeek.Items.Add(tuesdayItem)
        cboYearlyDayOfWeek.Items.Add(wednesdayItem)
        cboYearlyDayOfWeek.Items.Add(thursdayItem)
        cboYearlyDayOfWeek.Items.Add(fridayItem)
        cboYearlyDayOfWeek.Items.Add(saturdayItem)
        cboYearlyDayOfWeek.DisplayMember = "Text"
        cboYearlyDayOfWeek.ValueMember = "Value"

        ' The occurrence combos hold the enum values themselves rather than ComboItem, so the code
        ' reads SelectedItem directly and selects by assigning an enum value.
        cboMonthlyOccurrence.Items.Add(OccurrenceInMonth.First)
        cboMonthlyOccurrence.Items.Add(OccurrenceInMonth.Second)
        cboMonthlyOccurrence.Items.Add(OccurrenceInMonth.Third)
        cboMonthlyOccurrence.Items.Add(OccurrenceInMonth.Fourth)
        cboMonthlyOccurrence.Items.Add(OccurrenceInMonth.Last)
        cboMonthlyOccurrence.SelectedIndex = 0
        cboMonthlyOccurrence.ValueMember = "Value"

        cboYearlyOccurrence.Items.Add(OccurrenceInMonth.First)
        cboYearlyOccurrence.Items.Add(OccurrenceInMonth.Second)
        cboYearlyOccurrence.Items.Add(OccurrenceInMonth.Third)
        cboYearlyOccurrence.Items.Add(OccurrenceInMonth.Fourth)
        cboYearlyOccurrence.Items.Add(OccurrenceInMonth.Last)
        cboYearlyOccurrence.SelectedIndex = 0
        cboYearlyOccurrence.ValueMember = "Value"

        ' Month items carry 1 to 12 as values, matched against the pattern's MonthOfYear by
        ' SelectComboValue.
        cboMonthOfYear.Items.Add(New ComboItem("Gennaio", 1))
        cboMonthOfYear.Items.Add(New ComboItem("Febbraio", 2))
        cboMonthOfYear.Items.Add(New ComboItem("Marzo", 3))
        cboMonthOfYear.Items.Add(New ComboItem("Aprile", 4))
        cboMonthOfYear.Items.Add(New ComboItem("Maggio", 5))
        cboMonthOfYear.Items.Add(New ComboItem("Giugno", 6))
        cboMonthOfYear.Items.Add(New ComboItem("Luglio", 7))
        cboMonthOfYear.Items.Add(New ComboItem("Agosto", 8))
        cboMonthOfYear.Items.Add(New ComboItem("Settembre", 9))
        cboMonthOfYear.Items.Add(New ComboItem("Ottobre", 10))
        cboMonthOfYear.Items.Add(New ComboItem("Novembre", 11))
        cboMonthOfYear.Items.Add(New ComboItem("Dicembre", 12))
        cboMonthOfYear.DisplayMember = "Text"
        cboMonthOfYear.ValueMember = "Value"

        cboMonthOfYearNth.Items.Add(New ComboItem("Gennaio", 1))
        cboMonthOfYearNth.Items.Add(New ComboItem("Febbraio", 2))
        cboMonthOfYearNth.Items.Add(New ComboItem("Marzo", 3))
        cboMonthOfYearNth.Items.Add(New ComboItem("Aprile", 4))
        cboMonthOfYearNth.Items.Add(New ComboItem("Maggio", 5))
        cboMonthOfYearNth.Items.Add(New ComboItem("Giugno", 6))
        cboMonthOfYearNth.Items.Add(New ComboItem("Luglio", 7))
        cboMonthOfYearNth.Items.Add(New ComboItem("Agosto", 8))
        cboMonthOfYearNth.Items.Add(New ComboItem("Settembre", 9))
        cboMonthOfYearNth.Items.Add(New ComboItem("Ottobre", 10))
        cboMonthOfYearNth.Items.Add(New ComboItem("Novembre", 11))
        cboMonthOfYearNth.Items.Add(New ComboItem("Dicembre", 12))
        cboMonthOfYearNth.DisplayMember = "Text"
        cboMonthOfYearNth.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' OR-combines the flags of the checked boxes; Monday and Friday checked gives Monday Or
    ''' Friday, none checked gives None.
    ''' </summary>
    Private Function GetSelectedWeekDays() As ScheduleDayOfWeek
        Dim result As ScheduleDayOfWeek = ScheduleDayOfWeek.None
        If chkMonday.Checked Then result = result Or ScheduleDayOfWeek.Monday
        If chkTuesday.Checked Then result = result Or ScheduleDayOfWeek.Tuesday
        If chkWednesday.Checked Then result = result Or ScheduleDayOfWeek.Wednesday
        If chkThursday.Checked Then result = result Or ScheduleDayOfWeek.Thursday
        If chkFriday.Checked Then result = result Or ScheduleDayOfWeek.Friday
        If chkSaturday.Checked Then result = result Or ScheduleDayOfWeek.Saturday
        If chkSunday.Checked Then result = result Or ScheduleDayOfWeek.Sunday
        Return result
    End Function

    ''' <summary>
    ''' Inverse of GetSelectedWeekDays: each box is checked when its flag is set in the pattern's
    ''' DayOfWeek. It needs mRecurrencePattern to be set.
    ''' </summary>
    Private Sub SelectDaysOfWeek()
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Monday) <> ScheduleDayOfWeek.None Then
            chkMonday.Checked = True
        Else
            chkMonday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Tuesday) <> ScheduleDayOfWeek.None Then
            chkTuesday.Checked = True
        Else
            chkTuesday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Wednesday) <> ScheduleDayOfWeek.None Then
            chkWednesday.Checked = True
        Else
            chkWednesday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Thursday) <> ScheduleDayOfWeek.None Then
            chkThursday.Checked = True
        Else
            chkThursday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Friday) <> ScheduleDayOfWeek.None Then
            chkFriday.Checked = True
        Else
            chkFriday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Saturday) <> ScheduleDayOfWeek.None Then
            chkSaturday.Checked = True
        Else
            chkSaturday.Checked = False
        End If
        If (mRecurrencePattern.DayOfWeek And ScheduleDayOfWeek.Sunday) <> ScheduleDayOfWeek.None Then
            chkSunday.Checked = True
        Else
            chkSunday.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the pattern into the recurrence controls, or sets defaults when there is none.
    ''' Checking a type radio fires its CheckedChanged handler, which fills that group's fields.
    ''' Writing ccStartTime here fires its handler too, because mInitialized is already True.
    ''' </summary>
    Private Sub caricaRecurrenceValues()
        If Not mRecurrencePattern Is Nothing Then
            ccRecurrenceStart.Value = mRecurrencePattern.PatternStartDate
            ccRecurrenceEndDate.Value = mRecurrencePattern.PatternEndDate
            ' The stored start and end times are only times of day, so they are placed on the
            ' pattern's start date.
            ccStartTime.Value = ccRecurrenceStart.Value.Date.Add(mRecurrencePattern.StartTime)
            ccEndTime.Value = ccRecurrenceStart.Value.Date.Add(mRecurrencePattern.EndTime)
            txtOccurrences.Text = mRecurrencePattern.Occurrences.ToString
            ' Daily patterns are reset to the defaults for the appointment's start date before
            ' their mode is read below.
            If mRecurrencePattern.RecurrenceType = Janus.Windows.Schedule.RecurrenceType.Daily Then mRecurrencePattern.SetDefaultValuesForDate(mProgrammazione.StartTime.Date)

            Select Case mRecurrencePattern.RecurrenceType
                Case Janus.Windows.Schedule.RecurrenceType.Daily
                    rdbDaily.Checked = True

                    Select Case mRecurrencePattern.DailyRecurrenceMode
                        Case Janus.Windows.Schedule.DailyRecurrenceMode.Interval
                            rdbDailyInterval.Checked = True
                        Case Janus.Windows.Schedule.DailyRecurrenceMode.WeekDay
                            rdbWeekDay.Checked = True
                        Case Janus.Windows.Schedule.DailyRecurrenceMode.WeekendDay
                            rdbWeekendDay.Checked = True
                    End Select

                Case Janus.Windows.Schedule.RecurrenceType.Weekly
                    rdbWeekly.Checked = True
                    SelectDaysOfWeek()
                    txtWeeklyInterval.Text = mRecurrencePattern.Interval.ToString

                Case Janus.Windows.Schedule.RecurrenceType.Monthly
                    rdbMonthly.Checked = True

                ' Nth variants share the monthly or yearly group, so both the group radio and its
                ' Nth option are checked.
                Case Janus.Windows.Schedule.RecurrenceType.MonthlyNth
                    rdbMonthly.Checked = True
                    rdbMonthNth.Checked = True

                Case Janus.Windows.Schedule.RecurrenceType.Yearly
                    rdbYearly.Checked = True

                Case Janus.Windows.Schedule.RecurrenceType.YearlyNth
                    rdbYearly.Checked = True
                    rdbYearNth.Checked = True
            End Select

            ' An end mode of Forever leaves both end radios as they were.
            If mRecurrencePattern.RecurrenceEndMode = Janus.Windows.Schedule.RecurrenceEndMode.OnDate Then
                rdbPatternEndDate.Checked = True
            ElseIf mRecurrencePattern.RecurrenceEndMode = Janus.Windows.Schedule.RecurrenceEndMode.AfterOccurrences Then
                rdbOccurrences.Checked = True
            End If
        Else
            ' Without a pattern the pickers come from the appointment, and daily is preselected;
            ' its handler only toggles visibility because mRecurrencePattern is Nothing.
            ccStartTime.Value = mProgrammazione.StartTime
            ccEndTime.Value = mProgrammazione.EndTime
            ccRecurrenceStart.Value = mProgrammazione.StartTime.Date
            ' Must follow the previous line. Setting the recurrence start fires
            ' ccRecurrenceStart_ValueChanged, which puts the end 63 days later, and this then
            ' overrides that with 28 days.
            ccRecurrenceEndDate.Value = ccRecurrenceStart.Value.AddDays(28)

            rdbDaily.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the recurrence controls into the working pattern between BeginEdit and EndEdit, then
    ''' assigns it to the appointment. Numeric text boxes are converted implicitly, so a non-numeric
    ''' entry throws. That error is shown and False is returned, which stops the save.
    ''' </summary>
    Private Function impostaRecurrenceValues() As Boolean
        Try
            If Not mRecurrencePattern Is Nothing Then
                mRecurrencePattern.BeginEdit()
                mRecurrencePattern.StartTime = ccStartTime.Value.TimeOfDay

                'La durata di un giorno deve essere indicata all'interno dell'endtime, poichè il time level della pianificazione è DAY
                Dim endDate As New TimeSpan(mProgrammazione.Duration.Days, 0, 0, 0)
                endDate = endDate.Add(ccEndTime.Value.TimeOfDay)
                mRecurrencePattern.EndTime = endDate
                mRecurrencePattern.PatternStartDate = ccRecurrenceStart.Value
                mRecurrencePattern.PatternEndDate = ccRecurrenceEndDate.Value

                ' Only the branch of the checked type radio runs, so fields of the other groups
                ' are ignored.
                If rdbDaily.Checked Then
                    mRecurrencePattern.RecurrenceType = RecurrenceType.Daily
                    mRecurrencePattern.Interval = txtDailyInterval.Text

                    If rdbWeekDay.Checked Then
                        mRecurrencePattern.DailyRecurrenceMode = DailyRecurrenceMode.WeekDay
                    ElseIf rdbWeekendDay.Checked Then
                        mRecurrencePattern.DailyRecurrenceMode = DailyRecurrenceMode.WeekendDay
                    Else
                        mRecurrencePattern.DailyRecurrenceMode = DailyRecurrenceMode.Interval
                    End If

                ElseIf rdbWeekly.Checked Then
                    mRecurrencePattern.RecurrenceType = RecurrenceType.Weekly
                    mRecurrencePattern.Interval = txtWeeklyInterval.Text
                    mRecurrencePattern.DayOfWeek = GetSelectedWeekDays()

                ElseIf rdbMonthly.Checked Then
                    If rdbMonthNth.Checked Then
                        mRecurrencePattern.RecurrenceType = RecurrenceType.MonthlyNth
                        ' The occurrence combo holds raw enum values, so its item is assigned
                        ' without conversion, while the day combo's ComboItem value carries the
                        ' flags.
                        mRecurrencePattern.OccurrenceInMonth = cboMonthlyOccurrence.SelectedItem
                        mRecurrencePattern.DayOfWeek = CType(cboMonthlyDayWeek.SelectedItem, ComboItem).Value
                        mRecurrencePattern.Interval = txtMonthNthInterval.Text
                    Else
                        mRecurrencePattern.RecurrenceType = RecurrenceType.Monthly
                        mRecurrencePattern.DayOfMonth = txtDayOfMonth.Text
                        mRecurrencePattern.Interval = txtMonthlyInterval.Text
                    End If

                ElseIf rdbYearly.Checked Then
                    If rdbYearNth.Checked Then
                        mRecurrencePattern.RecurrenceType = RecurrenceType.YearlyNth
                        mRecurrencePattern.MonthOfYear = CType(cboMonthOfYearNth.SelectedItem, ComboItem).Value
                        mRecurrencePattern.OccurrenceInMonth = cboYearlyOccurrence.SelectedItem
                        mRecurrencePattern.DayOfWeek = CType(cboYearlyDayOfWeek.SelectedItem, ComboItem).Value

                    Else
                        mRecurrencePattern.RecurrenceType = RecurrenceType.Yearly
                        mRecurrencePattern.MonthOfYear = CType(cboMonthOfYear.SelectedItem, ComboItem).Value
                        mRecurrencePattern.DayOfMonth = txtYearlyDayOfMonth.Text
                    End If
                End If

                ' Forever is chosen only by rdbNoEndDate; any state other than it or occurrences
                ' falls back to ending on the chosen date.
                If rdbNoEndDate.Checked Then
                    mRecurrencePattern.RecurrenceEndMode = RecurrenceEndMode.Forever
                ElseIf rdbOccurrences.Checked Then
                    mRecurrencePattern.RecurrenceEndMode = RecurrenceEndMode.AfterOccurrences
                    mRecurrencePattern.Occurrences = txtOccurrences.Text
                Else
                    mRecurrencePattern.RecurrenceEndMode = RecurrenceEndMode.OnDate
                    mRecurrencePattern.PatternEndDate = ccRecurrenceEndDate.Value
                End If

                mRecurrencePattern.EndEdit()
            End If

            ' Runs even when no pattern is being edited, so removing the recurrence in the form
            ' clears it on the appointment.
            mProgrammazione.RecurrencePattern = mRecurrencePattern

        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore nella generazione della ricorsione:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Entry point that must be called before the form is shown. mSchedule is set first because the
    ''' Programmazione setter lists its owners. The recurrence combos are filled before
    ''' caricaRecurrenceValues, whose radio handlers select items in them. With app Nothing, a new
    ''' appointment spanning startDate plus duration is built.
    ''' </summary>
    Public Sub creaProgrammazione(ByVal schedule As Schedule, ByVal startDate As Date, ByVal duration As TimeSpan, ByVal app As ScheduleAppointment)
        mSchedule = schedule
        If app Is Nothing Then
            app = New ScheduleAppointment(startDate, startDate.Add(duration))
            'Non può esserci un appuntamento che non abbia il campo OWNER
            If Not mSchedule.CurrentOwner Is Nothing Then
                ' The new appointment gets the schedule's current owner when there is one.
                app.Owner = mSchedule.CurrentOwner.Value
            End If
        End If
        Me.Programmazione = app
        Me.caricaComboRecurrence()

        If Not mProgrammazione.RecurrencePattern Is Nothing Then
            mRecurrencePattern = mProgrammazione.RecurrencePattern
        End If
        Me.caricaRecurrenceValues()
        ' The add and remove buttons reflect whether the appointment already has a pattern, and
        ' the recurrence panel is usable only when it does.
        Me.btnRimuoviRicorrenza.Enabled = Not mProgrammazione.RecurrencePattern Is Nothing
        Me.btnAggiungiRicorrenza.Enabled = mProgrammazione.RecurrencePattern Is Nothing
        Me.uipRicorrenze.Enabled = btnRimuoviRicorrenza.Enabled

        Me.uipPlan.SelectedPanel = Me.uipMain
        Me.uipMain.BringToFront()
        ' Reset last, because loading values above fires picker handlers that set mChanged.
        Me.mChanged = False
    End Sub

    ''' <summary>
    ''' Asks for confirmation, warning about unsaved edits when there are any. It removes the
    ''' appointment only when it belongs to a schedule, so an unsaved new one is just discarded.
    ''' mChanged is cleared before closing so FormClosing does not prompt again.
    ''' </summary>
    Private Sub CancellaProgrammazione()
        If mChanged Then
            If Not frmMsgBox.MostraMessaggio("La programmazione è stata cambiata." & vbNewLine & _
                    "Sei sicuro di volerla cancellare?", StatoAttivita.frmMsgBox.tipoFinestra.SiNo, StatoAttivita.frmMsgBox.defaultposition.No) Then
                Return
            End If
        Else
            If Not frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare questa programmazione?", StatoAttivita.frmMsgBox.tipoFinestra.SiNo, StatoAttivita.frmMsgBox.defaultposition.No) Then
                Return
            End If
        End If

        'Ho accettato di cancellare l'appuntamento
        If Not mProgrammazione.Schedule Is Nothing Then mSchedule.Appointments.Remove(mProgrammazione)

        'Salvo le modifiche
        mChanged = False

        mSalva = True

        'Esco dal form
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' When the appointment's existing pattern has exceptions and the form's pattern is removed or
    ''' is not equal to it, the user must confirm first, as the message warns the exceptions will be
    ''' discarded. Then the start and end, owner and description are applied before the recurrence.
    ''' If the recurrence fails, the method returns with the form still open.
    ''' </summary>
    Private Sub SalvaProgrammazione(Optional ByVal close As Boolean = True)
        If Not mProgrammazione.RecurrencePattern Is Nothing AndAlso _
            mProgrammazione.RecurrencePattern.Exceptions.Count > 0 AndAlso (Me.mRecurrencePattern Is Nothing OrElse Not Me.mRecurrencePattern.Equals(mProgrammazione.RecurrencePattern)) Then
            If Not frmMsgBox.MostraMessaggio("Attenzione: ci sono delle eccezioni associate alla programmazione." & vbNewLine & _
                    "Vuoi continuare comunque, cancellando le eccezioni presenti?", StatoAttivita.frmMsgBox.tipoFinestra.SiNo, StatoAttivita.frmMsgBox.defaultposition.No) Then
                Return
            End If
        End If
        'Ho accettato di salvare la programmazione, se ci sono delle ricorsioni
        mProgrammazione.Move(Me.GetCompleteStartDate, Me.GetCompleteEndDate)

        ' The owner is the combo's selected value as a String, and the appointment text is the
        ' displayed resource name.
        mProgrammazione.Owner = CType(cmbRisorse.SelectedValue, String)
        mProgrammazione.Text = cmbRisorse.Text
        mProgrammazione.Description = txtDescription.Text
        If Not Me.impostaRecurrenceValues() Then Return

        ' A schedule of Nothing marks an appointment not yet added, so new ones are added once
        ' here.
        If mProgrammazione.Schedule Is Nothing Then
            mSchedule.Appointments.Add(Me.mProgrammazione)
        End If

        ' A missing UserIns value marks a first save, which stamps creator and time; later saves
        ' stamp modifier and time instead.
        If mProgrammazione.GetValue("UserIns") Is Nothing Then
            mProgrammazione.SetValue("UserIns", StatoAttivita.fendalia.common.CurrentUser.GetInstance.Nome)
            mProgrammazione.SetValue("DataIns", Now)
        Else
            mProgrammazione.SetValue("UserMod", StatoAttivita.fendalia.common.CurrentUser.GetInstance.Nome)
            mProgrammazione.SetValue("DataMod", Now)
        End If

        'Salvo le modifiche
        mChanged = False

        mSalva = True

        'Esco dal form
        If close Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.SalvaProgrammazione()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChiudi.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Yes saves without closing again, No lets the form close and drops the edits, Cancel keeps it
    ''' open.
    ''' </summary>
    Private Sub frmPlanningRisorse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If mChanged Then
            Dim a As DialogResult = MessageBox.Show(Me, "Vuoi salvare i cambiamenti effettuati?", "Programmazione Risorse", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If a = Windows.Forms.DialogResult.Yes Then
                Me.SalvaProgrammazione(False)
            ElseIf a = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the end so the duration is kept: a 09:00 start with a 1:30 duration puts the end at
    ''' 10:30. That write fires ccEndTime_ValueChanged, which also syncs the end date.
    ''' </summary>
    Private Sub ccStartTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccStartTime.ValueChanged
        If Not mInitialized Then Return
        'Quando l'ora del timepicker Start viene cambiata, aggiorno automaticamente anche End
        Dim inTime As DateTime = Me.GetCompleteStartDate
        ccEndTime.Value = inTime.Add(mDurata)
        Me.mostraWarningText()
        Me.mChanged = True
    End Sub

    ''' <summary>
    ''' The end date follows the full start plus the duration. ccStartTime is then placed on the new
    ''' date, and when that changes its value its handler moves the end time.
    ''' </summary>
    Private Sub ccStartDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccStartDate.ValueChanged
        If Not mInitialized Then Return
        'Quando la data Start viene cambiata, aggiorno automaticamente anche End
        ccEndDate.Value = Me.GetCompleteStartDate.Add(mDurata)
        ccStartTime.Value = Me.ccStartDate.Value.Date.Add(Me.ccStartTime.Value.TimeOfDay)

        Me.mChanged = True
    End Sub

    ''' <summary>
    ''' An end before the start is reset to start plus the current duration; otherwise the duration
    ''' is recomputed. A start on day 10 at 09:00 and an end on day 12 at 11:00 give 2 days 2 hours.
    ''' </summary>
    Private Sub ccEndDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ccEndDate.ValueChanged
        If Not mInitialized Then Return
        'se la data di fine è PRIMA OVVIAMENTE della data di inizio
        ' => cambiare anche l'ora, la durata e la data finale
        Dim inData, outData As DateTime
        inData = Me.GetCompleteStartDate
        outData = Me.GetCompleteEndDate
        If outData < inData Then
            Me.ccEndTime.Value = inData.Add(mDurata)
            Me.ccEndDate.Value = inData.Add(mDurata)
        Else
            Me.mDurata = outData.Subtract(inData)
            ' Places the end time picker on the new end date so its full value stays in line with
            ' the date picker.
            ccEndTime.Value = ccEndDate.Value.Date.Add(ccEndTime.Value.TimeOfDay)
        End If

        Me.mostraWarningText()
        Me.mChanged = True
    End Sub

    ''' <summary>
    ''' Compares the full values of both time pickers, dates included. An earlier end is reset to
    ''' start plus the duration, otherwise the new gap becomes the duration. The end date is then
    ''' taken from the end time.
    ''' </summary>
    Private Sub ccEndTime_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ccEndTime.ValueChanged
        If Not mInitialized Then Return
        'questa è la parte difficile di tutta questa storia.
        'se l'ora di fine è prima dell'ora di inizio =>
        ' si ricalcola la fine con la durata corrente,
        ' altrimenti si cambia la durata.
        If ccEndTime.Value < ccStartTime.Value Then
            ccEndTime.Value = ccStartTime.Value.Add(mDurata)
        Else
            Me.mDurata = ccEndTime.Value.Subtract(ccStartTime.Value)
        End If
        ccEndDate.Value = ccEndTime.Value.Date

        Me.mostraWarningText()

        Me.mChanged = True
    End Sub

    Private Sub value_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Me.mChanged = True
    End Sub

    ''' <summary>
    ''' Selects the first ComboItem whose value equals value; with no match the selection is left as
    ''' it was. Every item in the combo must be a ComboItem.
    ''' </summary>
    Private Sub SelectComboValue(ByVal comboBox As System.Windows.Forms.ComboBox, ByVal value As Object)
        For Each item As ComboItem In comboBox.Items
            If item.Value = value Then
                comboBox.SelectedItem = item
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each type radio shows its own group while checked, and when checked with a pattern present
    ''' loads that pattern's values into the group.
    ''' </summary>
    Private Sub rdbDaily_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbDaily.CheckedChanged
        grbDailyPattern.Visible = rdbDaily.Checked
        If Not mRecurrencePattern Is Nothing AndAlso rdbDaily.Checked Then
            txtDailyInterval.Text = mRecurrencePattern.Interval.ToString

            Select Case mRecurrencePattern.DailyRecurrenceMode
                Case DailyRecurrenceMode.Interval
                    rdbDailyInterval.Checked = True
                Case DailyRecurrenceMode.WeekDay
                    rdbWeekDay.Checked = True
                Case DailyRecurrenceMode.WeekendDay
                    rdbWeekendDay.Checked = True
            End Select
        End If
    End Sub

    Private Sub rdbWeekly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbWeekly.CheckedChanged
        grbWeekly.Visible = rdbWeekly.Checked
        If Not mRecurrencePattern Is Nothing AndAlso rdbWeekly.Checked Then
            txtWeeklyInterval.Text = mRecurrencePattern.Interval.ToString
            SelectDaysOfWeek()
        End If
    End Sub

    ''' <summary>
    ''' The monthly group holds both the day-of-month and the Nth controls, so both are filled, and
    ''' Interval goes into both interval fields.
    ''' </summary>
    Private Sub rdbMonthly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbMonthly.CheckedChanged
        grbMonthly.Visible = rdbMonthly.Checked
        If rdbMonthly.Checked Then
            txtDayOfMonth.Text = mRecurrencePattern.DayOfMonth.ToString
            SelectComboValue(cboMonthlyDayWeek, mRecurrencePattern.DayOfWeek)
            cboMonthlyOccurrence.SelectedItem = mRecurrencePattern.OccurrenceInMonth
            txtMonthlyInterval.Text = mRecurrencePattern.Interval.ToString
            txtMonthNthInterval.Text = mRecurrencePattern.Interval.ToString
        End If
    End Sub

    ''' <summary>
    ''' Like the monthly handler, fills both the plain yearly fields and the Nth fields, with
    ''' MonthOfYear selected in both month combos.
    ''' </summary>
    Private Sub rdbYearly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbYearly.CheckedChanged
        grbYearly.Visible = rdbYearly.Checked
        If rdbYearly.Checked Then
            txtYearlyDayOfMonth.Text = mRecurrencePattern.DayOfMonth.ToString
            SelectComboValue(cboYearlyDayOfWeek, mRecurrencePattern.DayOfWeek)
            SelectComboValue(cboMonthOfYear, mRecurrencePattern.MonthOfYear)
            SelectComboValue(cboMonthOfYearNth, mRecurrencePattern.MonthOfYear)
            cboYearlyOccurrence.SelectedItem = mRecurrencePattern.OccurrenceInMonth
        End If
    End Sub

    ''' <summary>
    ''' Any change of the recurrence start pushes its end date to 63 days later, replacing a
    ''' previously chosen end.
    ''' </summary>
    Private Sub ccRecurrenceStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccRecurrenceStart.ValueChanged
        ccRecurrenceEndDate.Value = ccRecurrenceStart.Value.AddDays(63)
    End Sub


    ''' <summary>
    ''' Discards the working pattern after confirmation when it has exceptions, then starts a new
    ''' one with defaults for the recurrence start date. The weekday boxes are filled from those
    ''' defaults and the recurrence panel is opened. The appointment receives the pattern only on
    ''' save.
    ''' </summary>
    Private Sub btnAggiungiRicorrenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiRicorrenza.Click
        Try
            If Not mRecurrencePattern Is Nothing AndAlso mRecurrencePattern.Exceptions.Count > 0 Then
                If Not frmMsgBox.MostraMessaggio("Attenzione: ci sono delle eccezioni associate alla programmazione." & vbNewLine & _
                    "Vuoi continuare comunque, cancellando le eccezioni presenti?", StatoAttivita.frmMsgBox.tipoFinestra.SiNo, StatoAttivita.frmMsgBox.defaultposition.No) Then
                    Exit Sub
                End If
            End If
            mRecurrencePattern = New RecurrencePattern
            mRecurrencePattern.SetDefaultValuesForDate(ccRecurrenceStart.Value)

            Me.SelectDaysOfWeek()

            mChanged = True
            btnAggiungiRicorrenza.Enabled = False
            btnRimuoviRicorrenza.Enabled = True
            uipRicorrenze.Enabled = True
            Me.uipPlan.SelectedPanel = Me.uipRicorrenze
            Me.uipRicorrenze.BringToFront()

        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore nella generazione della ricorsione:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Drops only the working pattern; the appointment loses its recurrence when
    ''' impostaRecurrenceValues assigns Nothing during a save.
    ''' </summary>
    Private Sub btnRimuoviRicorrenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRimuoviRicorrenza.Click
        If Not mRecurrencePattern Is Nothing Then
            mRecurrencePattern = Nothing
            mChanged = True
            pnlTime.Visible = True
            pnlRecurrenceInfo.Visible = False
            btnAggiungiRicorrenza.Enabled = True
            btnRimuoviRicorrenza.Enabled = False
            uipRicorrenze.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Text/value pair for the combos; their DisplayMember and ValueMember bind to the Text and
    ''' Value properties.
    ''' </summary>
    Public Class ComboItem
        Dim mValue As Object
        Dim mText As String

        Public Sub New(ByVal text As String, ByVal value As Object)
            Me.mText = text
            Me.mValue = value
        End Sub

        Public Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal Value As Object)
                Me.mValue = Value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return Me.mText
            End Get
            Set(ByVal Value As String)
                Me.mText = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Looks up the resource for the selected value, or clears it when nothing is selected.
    ''' </summary>
    Private Sub cmbRisorse_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRisorse.SelectedValueChanged
        If Not Me.cmbRisorse.SelectedValue Is Nothing Then
            mRisorsa = PlanningManager.getRisorsa(Me.cmbRisorse.SelectedValue)
        Else
            mRisorsa = Nothing
        End If
    End Sub

    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        Me.CancellaProgrammazione()
    End Sub

End Class
