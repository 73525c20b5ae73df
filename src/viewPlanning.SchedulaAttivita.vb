' Routes the planning view's command bar and the activity schedule's editing events to creating,
' saving, checking and printing scheduled work. Each activity appointment is checked in a fixed
' order: first an overdue start, then an end past the delivery day, then, if enabled, fewer
' resource slots than activities in the same window. The first check that fails colours the
' appointment and stops; one that passes every check gets its status colour. Saving pushes the
' chosen schedule's pending edits through its table adapter, and for activities it then reloads
' them. impostaOwner picks a visible owner of a required resource type and adds that type to the
' view when none is visible.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Transactions
Imports Janus.Windows.GridEX
Imports Janus.Windows.Schedule
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.CalendarCombo
Imports StatoAttivita.PlanningManager
Imports log4net
Imports StatoAttivita.fendalia.common

Partial Public Class viewPlanning
    Inherits viewBase

    ''' <summary>
    ''' The selected tab decides which schedule a command targets. On any other tab every command is
    ''' ignored, including the resource and print commands that never use ts.
    ''' </summary>
    Private Sub UiCommandManager1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandManager1.CommandClick
        Dim ts As tipoProgrammazione
        Dim data As Date
        Dim durata As TimeSpan

        If uiTabPlanning.SelectedTab.Key = "tabAttivita" Then
            ts = tipoProgrammazione.Attivita
        ElseIf uiTabPlanning.SelectedTab.Key = "tabRisorse" Then
            ts = tipoProgrammazione.Risorsa
        Else
            Exit Sub
        End If

        Select Case e.Command.Key
            Case "cmdNuovaPrg"
                Dim sc As Schedule = Nothing

                If ts = tipoProgrammazione.Attivita Then
                    sc = ScheduleAttivita
                ElseIf ts = tipoProgrammazione.Risorsa Then
                    sc = ScheduleRisorse
                Else
                    Exit Sub
                End If

                ' The new entry spans the selected days. For example, a selection from 10:00 to
                ' 12:00 gives data = 10:00 and durata = 2 hours.
                data = sc.SelectedDays.Start
                durata = sc.SelectedDays.End.Subtract(data)
                CreaProgrammazione(sc, data, durata, Nothing)

            Case "cmdSalvaPrg"
                SalvaProgrammazione(ts)
            Case "cmdVerificaPrg"
                verificaProgrammazione(avvisa:=True)
            Case "cmdNuovaRisorsa"
                editaRisorsa(nuova:=True)
            Case "cmdEditaRisorsa"
                editaRisorsa()
            Case "cmdStampaPrg"
                Stampa()
        End Select
    End Sub

    ''' <summary>
    ''' The dialog always receives Nothing as the resource, so only the nuova flag differs between
    ''' the new and edit commands. Base resources are reloaded after it closes so that any change
    ''' shows.
    ''' </summary>
    Private Sub editaRisorsa(Optional ByVal nuova As Boolean = False)
        Dim rr As PlanningManager.Risorsa = Nothing
        Dim ffe As New dlgRisorsa(rr, nuova)
        ffe.ShowDialog(Me)
        ffe.Dispose()
        CaricaRisorseBasi()
    End Sub

#Region " Schedule Verifica Programmazioni "


    ''' <summary>
    ''' Runs the single-appointment check on each entry of lstAppointmentsAttivita. With avvisa set,
    ''' each failing appointment raises its own message box.
    ''' </summary>
    Private Sub verificaProgrammazione(Optional ByVal avvisa As Boolean = False)

        For Each app As ScheduleAppointment In lstAppointmentsAttivita
            verificaProgrammazione(app, avvisa)
        Next
    End Sub
    Private Sub verificaProgrammazione(ByVal app As ScheduleAppointment, Optional ByVal avvisa As Boolean = False)
        ' The window is shrunk by one second at each end so that entries which only touch are not
        ' counted as overlapping, e.g. one ending at 10:00 and the next starting at 10:00. The
        ' messages add the second back for display.
        Dim ini As Date = app.StartTime.AddSeconds(1)
        Dim fin As Date = app.StartTime.Add(app.Duration).AddSeconds(-1)
        Dim dr As DateRange = New DateRange(ini, fin)
        Dim attesoA As Integer = 0
        Dim risorsaAttesa As ScheduleAppointmentOwner = Nothing
        ' Owners are keyed by the owner value as a string. An appointment whose owner is not on
        ' the activity schedule is left uncoloured and unchecked.
        If ScheduleAttivita.Owners.Contains(CStr(app.Owner)) Then
            risorsaAttesa = ScheduleAttivita.Owners(CStr(app.Owner))
        End If
        If risorsaAttesa IsNot Nothing Then

            Dim drv = app.GetValue("DataInizioPrevista")
            Dim r As Planning.Attivita_ProgrammateRow = CType(CType(app.DataRow, DataRowView).Row, Planning.Attivita_ProgrammateRow)

            ' An activity is overdue only when its planned start has passed and Avviata is still
            ' null. That case turns coral with image 3, and the later checks are skipped.
            If r.DataInizioPrevista >= Now _
                OrElse Not r.IsAvviataIlNull _
            Then
            Else

                app.FormatStyle.BackColor = Color.Coral
                app.ImageIndex1 = 3
                If avvisa Then
                    MsgBox("Attività SCADUTA per " & risorsaAttesa.Text & ":" & vbCrLf & " inizio previsto alle " & Format(ini.AddSeconds(-1), "dd/MM/yyyy HH:mm") & app.Text & vbCrLf & app.Description)
                End If

                Exit Sub
            End If

            If Not r.IsDataConsegnaNull Then
                ' DataConsegna is compared as a day: adding 23h59 accepts any end on that day.
                ' With a delivery on 5 March, an end at 5 March 18:00 passes and an end at 6 March
                ' 00:00 fails.
                If r.DataFinePrevista > r.DataConsegna.AddMinutes(23 * 60 + 59) Then
                    app.FormatStyle.BackColor = Color.Red
                    app.ImageIndex1 = 2
                    If avvisa Then
                        MsgBox("TERMINE OLTRE la data di CONSEGNA per " & risorsaAttesa.Text & ":" & vbCrLf & "fine attività prevista alle " & Format(fin.AddSeconds(1), "dd/MM/yyyy HH:mm") & vbCrLf & "consegna richiesta il " & r.DataConsegna.ToShortDateString & app.Text & vbCrLf & app.Description)
                    End If

                    Exit Sub
                End If
            End If

            ' Counts this owner's activities in the window, including app itself, against the
            ' availability entries under the same key on the resource schedule. For example, 3
            ' activities and 2 slots mark app as insufficient. The lookup needs the resource
            ' schedule to have an owner with the same key.
            If chkControllaRisorse.Checked Then
                attesoA = Me.ScheduleAttivita.GetAppointmentsFromRange(dr, risorsaAttesa).Length
                Dim disponibileA As Integer = Me.ScheduleRisorse.GetAppointmentsFromRange(dr, Me.ScheduleRisorse.Owners(risorsaAttesa.Key)).Length
                If disponibileA < attesoA Then
                    app.FormatStyle.BackColor = Color.MistyRose
                    app.ImageIndex1 = 1
                    If avvisa Then

                        MsgBox("Risorse INSUFFICIENTI per " & risorsaAttesa.Text & " nell'intervallo " & Format(ini.AddSeconds(-1), "dd/MM/yyyy HH:mm") & " - " & Format(fin.AddSeconds(1), "dd/MM/yyyy HH:mm") & vbCrLf & " (richieste " & attesoA.ToString & " - disponibili " & disponibileA & ") " & vbCrLf & app.Text & vbCrLf & app.Description)
                    End If
                    Exit Sub
                End If
            End If
            ' Passing every check clears the warning icon and restores the status colour, so an
            ' appointment flagged earlier is reset once its problem is gone.
            app.ImageIndex1 = -1
            coloraAttivita(app)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Maps the Stato value to a background colour. Any other value, including an empty one, falls
    ''' back to the schedule's default appointment colour.
    ''' </summary>
    Private Sub coloraAttivita(ByVal app As ScheduleAppointment)
        Dim st As String = app.GetValue("Stato")
        Select Case st
            Case "NUOVO"
                app.FormatStyle.BackColor = Color.White
            Case "DAAVVIARE"
                app.FormatStyle.BackColor = frmMain.colore_DAAVVIARE
            Case "INLAVORO"
                app.FormatStyle.BackColor = frmMain.colore_INLAVORO
            Case "TERMINATO"
                app.FormatStyle.BackColor = frmMain.colore_TERMINATO
            Case "SOSPESO"
                app.FormatStyle.BackColor = frmMain.colore_SOSPESO
            Case Else
                app.FormatStyle.BackColor = app.Schedule.AppointmentsFormatStyle.BackColor
        End Select
    End Sub

    ''' <summary>
    ''' EndEdit commits an in-progress edit or drag into the bound rows before Update writes them.
    ''' AcceptChanges then marks the rows unchanged. If Update throws, AcceptChanges is not reached,
    ''' the rows stay modified, and the error is shown after the cursor is reset.
    ''' </summary>
    Public Sub SalvaProgrammazione(ByVal tipoProg As tipoProgrammazione)
        Try
            Me.Cursor = Cursors.WaitCursor
            Select Case tipoProg
                Case tipoProgrammazione.Attivita
                    ScheduleAttivita.EndEdit()
                    Me.Attivita_ProgrammateTableAdapter.Update(Me.Planning.Attivita_Programmate)
                    Me.Planning.Attivita_Programmate.AcceptChanges()
                    caricaAttivitaProgrammate(True)
                    caricaAttivitaScadute()

                Case tipoProgrammazione.Risorsa
                    ScheduleRisorse.EndEdit()
                    Me.Risorse_ProgrammateTableAdapter.Update(Me.Planning.Planning_Risorse)
                    Me.Planning.Planning_Risorse.AcceptChanges()
            End Select

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            frmMsgBox.MostraMessaggio("Errore nel salvataggio dei dati: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try

    End Sub


#Region " Gestione Eventi Schedula Attivita "

    ''' <summary>
    ''' Newly added appointments are checked without message boxes.
    ''' </summary>
    Private Sub ScheduleAttivita_AppointmentAdded(ByVal sender As Object, ByVal e As Janus.Windows.Schedule.AppointmentEventArgs) Handles ScheduleAttivita.AppointmentAdded
        verificaProgrammazione(e.Appointment)
    End Sub

    ''' <summary>
    ''' For responsabile users a change is neither checked for conflicts nor re-verified. For other
    ''' users EndEdit commits the edit first, so the new time and owner are what get checked.
    ''' </summary>
    Private Sub ScheduleAttivita_AppointmentChanged(ByVal sender As Object, ByVal e As AppointmentChangeEventArgs) Handles ScheduleAttivita.AppointmentChanged
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.responsabile Then
            'solo l'operatore può spostare le attività
            Exit Sub
        End If
        ScheduleAttivita.EndEdit()


        controllaProgrammazioniConcorrenti(e.Appointment.StartTime, e.Appointment.EndTime, CStr(e.Appointment.Owner), e.Appointment)

        verificaProgrammazione(e.Appointment)

    End Sub

    ''' <summary>
    ''' Operators cannot open the editor. The appointment moves only when the dialog returns OK, the
    ''' owner, start or end actually differs, and controllaProgrammazioniConcorrenti returns True.
    ''' The move is then saved at once and re-verified.
    ''' </summary>
    Private Sub ScheduleAttivita_AppointmentDoubleClick(ByVal sender As Object, ByVal e As AppointmentEventArgs) Handles ScheduleAttivita.AppointmentDoubleClick
        If CurrentUser.GetInstance.Tipo <> CurrentUser.TipoUtente.operatore Then
            Dim ap As ScheduleAppointment = e.Appointment
            Dim dlg As New frmSchedulaAttivita(ap)
            dlg.ShowDialog(Me)
            If dlg.DialogResult = Windows.Forms.DialogResult.OK _
                AndAlso (CLng(e.Appointment.Owner) <> CLng(dlg.cmbRisorsaPrg.Value) _
                         OrElse e.Appointment.StartTime <> dlg.ccInizioPrg.Value _
                         OrElse e.Appointment.EndTime <> dlg.ccFinePrg.Value) Then
                If Me.controllaProgrammazioniConcorrenti(dlg.ccInizioPrg.Value, dlg.ccFinePrg.Value, CStr(dlg.cmbRisorsaPrg.Value), e.Appointment) Then
                    ' StartEdit and EndEdit wrap the owner change and the move so that both are
                    ' committed to the row before SalvaProgrammazione writes it.
                    ScheduleAttivita.StartEdit(e.Appointment)
                    e.Appointment.Owner = dlg.cmbRisorsaPrg.Value
                    e.Appointment.Move(dlg.ccInizioPrg.Value, dlg.ccFinePrg.Value)

                    ScheduleAttivita.EndEdit()
                    SalvaProgrammazione(tipoProgrammazione.Attivita)
                    verificaProgrammazione(e.Appointment)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as a change: responsabile users are skipped, and other users commit the drop
    ''' before the conflict and verification checks.
    ''' </summary>
    Private Sub ScheduleAttivita_AppointmentDropped(ByVal sender As Object, ByVal e As AppointmentEventArgs) Handles ScheduleAttivita.AppointmentDropped
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.responsabile Then
            'solo l'operatore può spostare le attività
            Exit Sub
        End If

        ScheduleAttivita.EndEdit()
        controllaProgrammazioniConcorrenti(e.Appointment.StartTime, e.Appointment.EndTime, CStr(e.Appointment.Owner), e.Appointment)
        verificaProgrammazione(e.Appointment)
    End Sub

    ''' <summary>
    ''' Changing the visible dates reloads the scheduled activities for the new range.
    ''' </summary>
    Private Sub ScheduleAttivita_DatesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScheduleAttivita.DatesChanged
        caricaAttivitaProgrammate(True)
    End Sub

#End Region

    ''' <summary>
    ''' Replaces the ByRef owner with one whose Tag equals tipoRichiesto. A numeric owner that
    ''' already has the right Tag is kept. Otherwise the first visible matching owner is used; if
    ''' none exists, the type is enabled in the grid and the lists are reloaded. A positive
    ''' risorsaRichiesta overrides the id that was found. On an exception the owner is left
    ''' unchanged and the error is only logged.
    ''' </summary>
    Private Sub impostaOwner(ByRef ownerSelezionato As ScheduleAppointmentOwner, ByVal tipoRichiesto As String, Optional ByVal risorsaRichiesta As Integer = 0)

        Try
            Dim id As Integer = -1
            'se c'è un valore
            If ownerSelezionato IsNot Nothing AndAlso Integer.TryParse(ownerSelezionato.Value, id) Then
                'se il tipo di risorsa è diverso da quello richiesto
                If Not CStr(ownerSelezionato.Tag) = tipoRichiesto Then
                    'se non è nella vista attuale
                    id = -1
                    ' Because of AndAlso, TryParse runs only for visible owners of the right type.
                    ' id therefore stays -1 when none match, and the id <= 0 test below catches
                    ' that case.
                    For Each owner As ScheduleAppointmentOwner In ScheduleAttivita.Owners
                        If owner.Visible AndAlso CStr(owner.Tag) = tipoRichiesto AndAlso Integer.TryParse(owner.Value, id) Then
                            Exit For
                        End If
                    Next
                    If id <= 0 Then
                        'se esiste nella Vista attuale, se non esiste aggiungere alla vista attuale

                        If gridTipoRisorsa.Find(gridTipoRisorsa.RootTable.Columns("Codice"), ConditionOperator.Equal, tipoRichiesto, -1, 1) Then
                            gridTipoRisorsa.GetRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                            gridTipoRisorsa.GetRow.RowStyle = styleBold
                            lstTipoRisorse.Add(gridTipoRisorsa.GetRow.Cells("Codice").Value)

                            caricaRisorseProgrammate()
                            caricaAttivitaProgrammate(True)
                            caricaAttivitaDaProgrammare()

                            Integer.TryParse(ScheduleAttivita.CurrentOwner.Value, id)
                        End If
                    End If
                    If risorsaRichiesta > 0 Then
                        id = risorsaRichiesta
                    End If
                    ownerSelezionato = ScheduleAttivita.Owners(CStr(id))
                End If
            Else
                ' Reached when there is no owner or its value is not numeric. The search runs the
                ' same way as above, with id starting at -1.
                For Each owner As ScheduleAppointmentOwner In ScheduleAttivita.Owners
                    If owner.Visible AndAlso CStr(owner.Tag) = tipoRichiesto AndAlso Integer.TryParse(owner.Value, id) Then
                        Exit For
                    End If
                Next

                If id <= 0 Then
                    'se esiste nella Vista attuale, se non esiste aggiungere alla vista attuale

                    If gridTipoRisorsa.Find(gridTipoRisorsa.RootTable.Columns("Codice"), ConditionOperator.Equal, tipoRichiesto, -1, 1) Then
                        gridTipoRisorsa.GetRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                        gridTipoRisorsa.GetRow.RowStyle = styleBold
                        lstTipoRisorse.Add(gridTipoRisorsa.GetRow.Cells("Codice").Value)

                        caricaRisorseProgrammate()
                        caricaAttivitaProgrammate(True)
                        caricaAttivitaDaProgrammare()

                        Integer.TryParse(ScheduleAttivita.CurrentOwner.Value, id)
                    End If
                End If

                If risorsaRichiesta > 0 Then
                    id = risorsaRichiesta
                End If
                ownerSelezionato = ScheduleAttivita.Owners(CStr(id))
            End If
        Catch ex As Exception
            ' Failures are logged under viewPlanning rather than rethrown, so the calling event
            ' carries on.
            MyLog.SystemError("viewPlanning", "Errore in impostaOwner:" & ex.Message, ex)

        End Try
    End Sub

End Class
