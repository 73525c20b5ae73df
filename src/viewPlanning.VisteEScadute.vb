' Drives the planning view: it colours the activity grids, loads the activity and resource
' schedules for the selected resource types, and handles menus, tab switching, printing and edits
' in the expired-activities grid. lstTipoRisorse is the shared filter. impostaUtenteCorrente fills
' it from the checked rows of gridTipoRisorsa. The load methods then join it into a
' comma-separated argument for the table adapters and compare it with each schedule owner's Tag to
' decide visibility. impostaUtenteCorrente also fills ScheduleAttivita.Dates, which
' caricaAttivitaProgrammate needs before it can build its date range. scheduleAttivo is set by
' impostaVista or a right click, and is the schedule the context-menu handler changes.
Imports StatoAttivita.fendalia
Imports StatoAttivita.fendalia.common
Imports Janus.Windows.Schedule
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.Common

Partial Public Class viewPlanning
    Inherits viewBase
    ''' <summary>
    ''' Codes of the checked resource types. They are joined as "A,B" for the FillByTipo calls and
    ''' matched exactly, case-sensitively, against owner Tags to show or hide schedule owners.
    ''' </summary>
    Dim lstTipoRisorse As List(Of String) = New List(Of String)
    Dim lstRisorse As New List(Of Planning.RisorseRow)
    ''' <summary>
    ''' State codes toggled by the four state checkboxes. Add runs on check and Remove takes out the
    ''' first match on uncheck, so each code appears at most once as long as every toggle raises
    ''' CheckedChanged.
    ''' </summary>
    Dim lstStatiAttivita As New List(Of String)
    ''' <summary>
    ''' Rebuilt on every caricaAttivitaProgrammate call with the appointments of the visible owners
    ''' inside the displayed date range.
    ''' </summary>
    Dim lstAppointmentsAttivita As List(Of ScheduleAppointment) = New List(Of ScheduleAppointment)

    ''' <summary>
    ''' These fields are passed to FillByTipo in caricaRisorseProgrammate, endDate first. The locals
    ''' of the same name in caricaAttivitaProgrammate hide them, so that method never reads them.
    ''' </summary>
    Dim startDate As DateTime = Now()
    Dim endDate As DateTime = Now()
    Dim init As Boolean = False


    ''' <summary>
    ''' Adds conditional formats to both grids: a background colour for four Stato values and a text
    ''' colour for two Priorita values. Every call adds new conditions on top of any already
    ''' present.
    ''' </summary>
    Private Sub ColoraGriglie()
        Try

            'Colorazione griglie in base allo Stato dell'Attività
            Dim fmt As GridEXFormatCondition
            ' Each condition compares the Stato cell with a literal code. Rows with any other
            ' code, such as NUOVO, keep the grid's default background.
            fmt = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_DAAVVIARE
            gridAttivita.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_INLAVORO
            gridAttivita.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_TERMINATO
            gridAttivita.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_SOSPESO
            gridAttivita.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridScadute.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_DAAVVIARE
            gridScadute.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridScadute.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_INLAVORO
            gridScadute.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridScadute.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_TERMINATO
            gridScadute.RootTable.FormatConditions.Add(fmt)

            fmt = New GridEXFormatCondition(gridScadute.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fmt.FormatStyle.BackColor = My.Forms.frmMain.colore_SOSPESO
            gridScadute.RootTable.FormatConditions.Add(fmt)

            'Colorazione griglie in base alla Priorità dell'Attività
            Dim CFCell As GridEXFormatCondition

            ' Priority conditions set only the text colour, while the state conditions above set
            ' only the background.
            CFCell = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Priorita"), ConditionOperator.Equal, "URGENTE")
            CFCell.FormatStyle.ForeColor = My.Forms.frmMain.colore_URGENTE
            gridAttivita.RootTable.FormatConditions.Add(CFCell)

            CFCell = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Priorita"), ConditionOperator.Equal, "TASSATIVO")
            CFCell.FormatStyle.ForeColor = My.Forms.frmMain.colore_TASSATIVO
            gridAttivita.RootTable.FormatConditions.Add(CFCell)

            CFCell = New GridEXFormatCondition(gridScadute.RootTable.Columns("Priorita"), ConditionOperator.Equal, "URGENTE")
            CFCell.FormatStyle.ForeColor = My.Forms.frmMain.colore_URGENTE
            gridScadute.RootTable.FormatConditions.Add(CFCell)

            CFCell = New GridEXFormatCondition(gridScadute.RootTable.Columns("Priorita"), ConditionOperator.Equal, "TASSATIVO")
            CFCell.FormatStyle.ForeColor = My.Forms.frmMain.colore_TASSATIVO
            gridScadute.RootTable.FormatConditions.Add(CFCell)

        Catch ex As Exception
            ' Failures are only logged; the grids simply stay uncoloured.
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewLavori", "Errore in colorazione griglia", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Planning_Risorse for the selected types, then shows only the ScheduleRisorse owners
    ''' whose Tag is one of those types. MultiOwner is switched off while visibility changes and
    ''' back on afterwards. With lstTipoRisorse empty, strTipo is empty and every owner is hidden.
    ''' </summary>
    Private Sub caricaRisorseProgrammate()
        Try
            Cursor = Cursors.WaitCursor
            Dim strTipo As String = String.Join(",", lstTipoRisorse.ToArray)
            Risorse_ProgrammateTableAdapter.FillByTipo(Planning.Planning_Risorse, endDate, startDate, strTipo)
            ScheduleRisorse.MultiOwner = False
            ScheduleRisorse.CurrentOwner = Nothing
            For Each ownerItem As Janus.Windows.Schedule.ScheduleAppointmentOwner In ScheduleRisorse.Owners
                ' Example: with lstTipoRisorse {"A","B"}, an owner tagged "C" or with no Tag is
                ' hidden.
                If lstTipoRisorse.Contains(ownerItem.Tag) Then
                    ownerItem.Visible = True
                Else
                    ownerItem.Visible = False
                End If
            Next
            ScheduleRisorse.MultiOwner = True
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore in caricamento Risorse Programmate:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewPlanning", "Errore in caricaRisorseProgrammate:" & ex.Message, ex)
        Finally
            ' Runs on success and failure alike, so the wait cursor never stays on screen.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets the visible days from the user type, restores the user's preferred resource types, and
    ''' then reloads every schedule and list in the order their inputs need.
    ''' </summary>
    Sub impostaUtenteCorrente()
        Dim curDate As DateTime = Now().Date
        Calendar.CurrentDate = Now()

        ' Non-operators get the Monday-to-Friday week. Example: on Thursday curDate moves back 3
        ' days to Monday; on Sunday it moves back 6 days to the previous Monday. The loop then
        ' adds Monday plus 0 to 4 days.
        If CurrentUser.GetInstance.Tipo <> CurrentUser.TipoUtente.operatore Then
            Select Case Now().DayOfWeek
                Case System.DayOfWeek.Sunday
                    curDate = curDate.AddDays(-6)
                Case System.DayOfWeek.Monday
                    'do nothing
                Case System.DayOfWeek.Tuesday
                    curDate = curDate.AddDays(-1)
                Case System.DayOfWeek.Wednesday
                    curDate = curDate.AddDays(-2)
                Case System.DayOfWeek.Thursday
                    curDate = curDate.AddDays(-3)
                Case System.DayOfWeek.Friday
                    curDate = curDate.AddDays(-4)
                Case System.DayOfWeek.Saturday
                    curDate = curDate.AddDays(-5)
            End Select

            'ottieni settimana corrente
            For idx As Integer = 0 To 4
                ScheduleAttivita.Dates.Add(curDate.AddDays(idx))
                ScheduleRisorse.Dates.Add(curDate.AddDays(idx))
            Next
        Else
            ' Operators see only today on ScheduleAttivita. Today is added first, then every other
            ' date is removed, walking backwards so RemoveAt doesn't shift indices still to be
            ' checked. ScheduleRisorse is left untouched for operators.
            ScheduleAttivita.Dates.Add(curDate)
            For idx As Integer = ScheduleAttivita.Dates.Count - 1 To 0 Step -1
                If ScheduleAttivita.Dates(idx) <> curDate Then
                    ScheduleAttivita.Dates.RemoveAt(idx)
                End If
            Next
        End If

        'panna attività non programmate
        uipAttDaProg.AutoHide = True

        'panna attività scadute 
        uipAttScadute.AutoHide = True

        ' The selection is rebuilt from scratch: checks and the list are cleared, then only rows
        ' whose Codice is in the user's TipoRisorsePlanning are checked, bolded and collected. If
        ' the user has no preferences, nothing is checked and lstTipoRisorse stays empty.
        gridTipoRisorsa.UnCheckAllRecords()
        lstTipoRisorse.Clear()

        If Not CurrentUser.GetInstance.TipoRisorsePlanning Is Nothing AndAlso CurrentUser.GetInstance.TipoRisorsePlanning.Count > 0 Then
            For Each row As GridEXRow In gridTipoRisorsa.GetDataRows
                If CurrentUser.GetInstance.TipoRisorsePlanning.Contains(row.Cells("Codice").Value) Then
                    row.CheckState = RowCheckState.Checked
                    row.RowStyle = styleBold
                    lstTipoRisorse.Add(row.Cells("Codice").Value)
                Else
                    row.RowStyle = styleNormal
                End If
            Next
        Else
            For Each row As GridEXRow In gridTipoRisorsa.GetDataRows
                row.RowStyle = styleNormal
            Next
        End If

        ' These loads read lstTipoRisorse and ScheduleAttivita.Dates as set above, so they must
        ' run after them.
        caricaRisorseProgrammate()
        caricaAttivitaProgrammate()

        caricaAttivitaDaProgrammare()

        caricaAttivitaScadute()

    End Sub

    ''' <summary>
    ''' Fills Attivita_Programmate for the selected types and hides every ScheduleAttivita owner. It
    ''' then re-shows the owners that match the type filter, and for operators only those whose Key
    ''' is in IdRisorsePlanning. It collects the appointments of the shown owners and finally runs
    ''' verificaProgrammazione(False) unless verifica is False.
    ''' </summary>
    Public Sub caricaAttivitaProgrammate(Optional ByVal verifica As Boolean = True)
        Try
            Cursor = Cursors.WaitCursor
            Dim strTipo As String = String.Join(",", lstTipoRisorse.ToArray)

            Attivita_ProgrammateTableAdapter.FillByTipo(Planning.Attivita_Programmate, strTipo)

            'sistemo appuntamenti memorizzati in lista
            lstAppointmentsAttivita.Clear()

            ' The range runs from the first shown date to midnight after the last. Example: Monday
            ' to Friday gives Monday 00:00 up to Saturday 00:00, so Friday appointments are
            ' included. If Dates is empty, Dates(0) throws and the Catch reports the error.
            Dim startDate As Date = ScheduleAttivita.Dates(0)
            Dim endDate As Date = ScheduleAttivita.Dates(ScheduleAttivita.Dates.Count - 1).AddDays(1)
            Dim range As New DateRange(startDate, endDate)
            ScheduleAttivita.MultiOwner = False
            ScheduleAttivita.CurrentOwner = Nothing
            For Each ownerItem As Janus.Windows.Schedule.ScheduleAppointmentOwner In ScheduleAttivita.Owners
                ownerItem.Visible = False
            Next
            ScheduleAttivita.MultiOwner = True
            For Each ownerItem As ScheduleAppointmentOwner In ScheduleAttivita.Owners
                If lstTipoRisorse.Contains(ownerItem.Tag) Then
                    If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then
                        ' An operator with no IdRisorsePlanning list sees no owner at all, even
                        ' for selected types.
                        If (CurrentUser.GetInstance.IdRisorsePlanning Is Nothing OrElse Not CurrentUser.GetInstance.IdRisorsePlanning.Contains(ownerItem.Key)) Then
                            ownerItem.Visible = False
                        Else
                            ownerItem.Visible = True
                        End If
                    Else
                        ownerItem.Visible = True
                    End If

                    If ownerItem.Visible Then
                        ' Only owners that passed both the type check and the operator check add
                        ' appointments to the list.
                        lstAppointmentsAttivita.AddRange(ScheduleAttivita.GetAppointmentsFromRange(range, ownerItem))
                    End If
                End If
            Next

            If verifica Then verificaProgrammazione(False)

        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore in caricamento Attivita Programmate:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewPlanning", "Errore in caricaAttivitaProgrammate:" & ex.Message, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps lstStatiAttivita in step with whichever state checkbox changed, then reloads the
    ''' activities to schedule. A sender that is none of the four checkboxes exits without
    ''' reloading.
    ''' </summary>
    Private Sub statoAttivita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNuovo.CheckedChanged, chkDaAvviare.CheckedChanged, chkInLavoro.CheckedChanged, chkSospeso.CheckedChanged
        If sender Is chkNuovo Then
            If chkNuovo.Checked Then
                lstStatiAttivita.Add("NUOVO")
            Else
                lstStatiAttivita.Remove("NUOVO")
            End If
        ElseIf sender Is chkDaAvviare Then
            If chkDaAvviare.Checked Then
                lstStatiAttivita.Add("DAAVVIARE")
            Else
                lstStatiAttivita.Remove("DAAVVIARE")
            End If
        ElseIf sender Is chkInLavoro Then
            If chkInLavoro.Checked Then
                lstStatiAttivita.Add("INLAVORO")
            Else
                lstStatiAttivita.Remove("INLAVORO")
            End If
        ElseIf sender Is chkSospeso Then
            If chkSospeso.Checked Then
                lstStatiAttivita.Add("SOSPESO")
            Else
                lstStatiAttivita.Remove("SOSPESO")
            End If
        Else
            Exit Sub
        End If

        caricaAttivitaDaProgrammare()
    End Sub

    ''' <summary>
    ''' Cancelling every edit makes appointments read-only on this schedule.
    ''' </summary>
    Private Sub ScheduleAttivita_EditingAppointment(ByVal sender As System.Object, ByVal e As Janus.Windows.Schedule.AppointmentCancelEventArgs) Handles ScheduleAttivita.EditingAppointment
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same rule for the resource schedule: appointments can't be edited in place.
    ''' </summary>
    Private Sub ScheduleRisorse_EditingAppointment(ByVal sender As System.Object, ByVal e As Janus.Windows.Schedule.AppointmentCancelEventArgs) Handles ScheduleRisorse.EditingAppointment
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' On a right click, records which schedule was clicked so ContextMenu_Click acts on it. It
    ''' picks the time-navigator menu or the normal menu depending on the area hit. Left clicks
    ''' leave scheduleAttivo unchanged.
    ''' </summary>
    Private Sub Schedule1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScheduleAttivita.MouseDown, ScheduleRisorse.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            scheduleAttivo = sender
            If scheduleAttivo.HitTest(e.X, e.Y) = HitTest.TimeNavigator Then
                'show the TimeNavigator Context menu
                scheduleAttivo.ContextMenu = ctmTimeNavigator
            Else
                'right click on the schedule shows normal context menu
                scheduleAttivo.ContextMenu = ctmSchedule
            End If
        End If
    End Sub

    ''' <summary>
    ''' All five interval items are unchecked first, so exactly one stays checked after an interval
    ''' choice.
    ''' </summary>
    Private Sub ContextMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fiveminutes.Click, tenminutes.Click, fifteenminutes.Click, thirtyminutes.Click, sixtyminutes.Click, ctmToday.Click
        sixtyminutes.Checked = False
        thirtyminutes.Checked = False
        fifteenminutes.Checked = False
        tenminutes.Checked = False
        fiveminutes.Checked = False
        If sender Is sixtyminutes Then
            scheduleAttivo.Interval = Interval.Hour
            sixtyminutes.Checked = True
        ElseIf sender Is thirtyminutes Then
            scheduleAttivo.Interval = Interval.HalfHour
            thirtyminutes.Checked = True
        ElseIf sender Is fifteenminutes Then
            scheduleAttivo.Interval = Interval.QuarterHour
            fifteenminutes.Checked = True
        ElseIf sender Is tenminutes Then
            scheduleAttivo.Interval = Interval.TenMinutes
            tenminutes.Checked = True
        ElseIf sender Is fiveminutes Then
            scheduleAttivo.Interval = Interval.FiveMinutes
            fiveminutes.Checked = True
        ElseIf sender Is ctmToday Then
            ' Moves the active schedule to today and selects the single day from today's midnight
            ' to tomorrow's.
            scheduleAttivo.Date = Date.Today
            scheduleAttivo.SelectedDays = New DateRange(Date.Today, DateTime.Today.AddDays(1))
        End If
    End Sub

    ''' <summary>
    ''' Shows a landscape print preview of whichever schedule impostaVista last assigned to
    ''' SchedulePrint. The preview window gets the view's size and position, and each margin is 10
    ''' hundredths of an inch.
    ''' </summary>
    Private Sub Stampa()

        Dim preview As PrintPreviewDialog = New PrintPreviewDialog()
        preview.Width = Me.Width
        preview.Height = Me.Height
        preview.Left = Me.Left
        preview.Top = Me.Top
        Me.SchedulePrint.DefaultPageSettings.Landscape = True
        Me.SchedulePrint.DefaultPageSettings.Margins.Bottom = 10
        Me.SchedulePrint.DefaultPageSettings.Margins.Top = 10
        Me.SchedulePrint.DefaultPageSettings.Margins.Left = 10
        Me.SchedulePrint.DefaultPageSettings.Margins.Right = 10
        preview.Document = Me.SchedulePrint

        preview.UseAntiAlias = True
        Try
            ' Call ShowDialog to show the PrintPreviewDialog
            preview.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Janus Schedule Net", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Disposing in Finally releases the dialog even when ShowDialog throws.
            preview.Dispose()
        End Try
    End Sub

   
    Private Sub uiTabPlanning_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles uiTabPlanning.SelectedTabChanged
        impostaVista()
    End Sub

    ''' <summary>
    ''' Points the calendar, the print document and scheduleAttivo at the schedule for the selected
    ''' tab, and sets the commands and side panes to match. Any tab key other than the two handled
    ''' leaves everything unchanged.
    ''' </summary>
    Private Sub impostaVista()
        Select Case uiTabPlanning.SelectedTab.Key
            Case "tabAttivita"
                'abilita verifica programmazione
                cmdVerificaPrg.Enabled = Janus.Windows.UI.InheritableBoolean.True
                'nascondi programmazione risorsa
                cmdPrgRisorsa.Visible = Janus.Windows.UI.InheritableBoolean.False
                'nascondi dati risorsa
                cmdDatiRisorsa.Visible = Janus.Windows.UI.InheritableBoolean.False

                ' Both side panes are reopened because the resources tab closes them.
                uipAttDaProg.Closed = False
                uipAttScadute.Closed = False

                scheduleAttivo = ScheduleAttivita
                Calendar.Schedule = scheduleAttivo
                SchedulePrint.Schedule = scheduleAttivo
                SchedulePrint.DocumentName = "Schedulazione Attivita"
            Case "tabRisorse"
                'disabilita verifica programmazione
                cmdVerificaPrg.Enabled = Janus.Windows.UI.InheritableBoolean.False
                'mostra programmazione risorsa
                cmdPrgRisorsa.Visible = Janus.Windows.UI.InheritableBoolean.True
                'mostra dati risorsa
                cmdDatiRisorsa.Visible = Janus.Windows.UI.InheritableBoolean.True
                'chiudi panne non utili
                uipAttScadute.Closed = True
                uipAttDaProg.Closed = True

                scheduleAttivo = ScheduleRisorse
                Calendar.Schedule = scheduleAttivo
                SchedulePrint.Schedule = scheduleAttivo
                SchedulePrint.DocumentName = "Schedulazione Risorse"
        End Select
    End Sub

    ''' <summary>
    ''' Each tick swaps the label between red-on-yellow and yellow-on-red, producing a blink. The
    ''' first tick from any non-red background turns it red.
    ''' </summary>
    Private Sub tmrScaduti_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrScaduti.Tick
        lblScaduti.Visible = True
        If lblScaduti.BackColor = Color.Red Then
            lblScaduti.BackColor = Color.Yellow
            lblScaduti.ForeColor = Color.Red
        Else
            lblScaduti.BackColor = Color.Red
            lblScaduti.ForeColor = Color.Yellow
        End If
    End Sub

    Private Sub gridScadute_DropDown(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridScadute.DropDown

    End Sub

    ''' <summary>
    ''' styleNormal and styleBold must exist before impostaUtenteCorrente assigns them to the
    ''' resource-type rows.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione componenti.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        styleNormal = New Janus.Windows.GridEX.GridEXFormatStyle
        styleNormal.FontBold = Janus.Windows.GridEX.TriState.False

        styleBold = New Janus.Windows.GridEX.GridEXFormatStyle
        styleBold.FontBold = Janus.Windows.GridEX.TriState.True

    End Sub

    ''' <summary>
    ''' Pressing on a data cell starts a drag of the current row, which the schedules can receive as
    ''' a drop; any other area is ignored.
    ''' </summary>
    Private Sub gridScadute_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridScadute.MouseDown
        If gridScadute.HitTest(e.X, e.Y) = GridArea.Cell Then
            gridScadute.DoDragDrop(gridScadute.GetRow(), DragDropEffects.All)
        End If
    End Sub

    ''' <summary>
    ''' Validates edits on record rows only: the resource must match the row's required type, and
    ''' the start date needs a resource first. A valid start change also moves the end date.
    ''' </summary>
    Private Sub gridScadute_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles gridScadute.UpdatingCell
        If gridScadute.GetRow IsNot Nothing AndAlso gridScadute.GetRow.RowType = RowType.Record Then
            Select Case e.Column.Key
                Case "ID_Risorsa"
                    Dim tipoRisorsa As String = gridScadute.GetValue("TipoRisorsa")
                    ' The chosen resource's Tipo comes from the current row of the Risorsa
                    ' drop-down. On a mismatch the value reverts to the one the cell had before
                    ' the edit.
                    If gridScadute.GetValue("ID_Risorsa") IsNot DBNull.Value AndAlso CType(gridScadute.DropDowns("Risorsa").CurrentRow.Cells("Tipo").Value, String) <> tipoRisorsa Then
                        frmMsgBox.MostraMessaggio("La risorsa programmata non è del tipo richiesto!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        e.Value = e.InitialValue
                        gridScadute.GetRow.EndEdit()
                    End If
                Case "DataInizioPrevista"
                    If e.Column.Key = "DataInizioPrevista" AndAlso gridScadute.GetValue("ID_Risorsa") Is DBNull.Value Then
                        frmMsgBox.MostraMessaggio("Selezionare una risorsa!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        e.Value = e.InitialValue
                        gridScadute.GetRow.EndEdit()
                    Else

                        ' Keeps the duration by shifting the end by the same number of minutes as
                        ' the start. Example: initial start 09:00, new start 10:30, diff 90, so an
                        ' end of 11:00 becomes 12:30. Without an earlier start or end, the end is
                        ' left as is.
                        If gridScadute.GetValue("DataInizioPrevista") IsNot DBNull.Value Then
                            If e.InitialValue IsNot Nothing AndAlso e.InitialValue IsNot DBNull.Value AndAlso gridScadute.GetValue("DataFinePrevista") IsNot DBNull.Value Then
                                Dim diffTime As Long = DateDiff(DateInterval.Minute, CDate(e.InitialValue), CDate(gridScadute.GetValue("DataInizioPrevista")))
                                gridScadute.SetValue("DataFinePrevista", CDate(gridScadute.GetValue("DataFinePrevista")).AddMinutes(diffTime))
                            End If
                            gridScadute.GetRow.EndEdit()
                        Else
                            ' Clearing the start also clears the end, so no end can exist without
                            ' a start.
                            gridScadute.SetValue("DataFinePrevista", DBNull.Value)
                            gridScadute.GetRow.EndEdit()
                        End If
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the expired alert collapses the unscheduled pane and brings the
    ''' expired-activities pane forward with focus.
    ''' </summary>
    Private Sub lblScaduti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblScaduti.DoubleClick
        uipAttDaProg.AutoHide = True
        uipAttDaProg.SendToBack()
        uipAttScadute.AutoHide = False
        uipAttScadute.BringToFront()
        uipAttScadute.Focus()
        uipAttScadute.Select()
    End Sub
End Class
