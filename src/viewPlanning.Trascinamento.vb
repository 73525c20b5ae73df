' Handles drag-and-drop scheduling on the Janus Schedule control of the planning view. A row
' dragged from gridAttivita creates one new appointment for each unit of its quantity. A row from
' gridScadute moves its existing appointment to the drop point. Both paths check the resource
' type, record the appointment in lstAppointmentsAttivita, save, and reload the grid the row came
' from. New appointments first pass controllaProgrammazioniConcorrenti, which either asks for
' confirmation or, when chkAccodaPrg is checked, shifts times to queue appointments one after
' another. Checking resource types rebuilds lstTipoRisorse, and the data loads that follow it
' filter by that list.
Imports Janus.Windows
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.GridEX
Imports Janus.Windows.Schedule
Imports StatoAttivita.fendalia.common
Imports StatoAttivita.fendalia.common.CurrentUser

Partial Public Class viewPlanning
    Inherits viewBase

    Private Sub ScheduleAttivita_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ScheduleAttivita.DragDrop
        Try
            ' Users whose Tipo is responsabile get DragDropEffects.None and nothing is scheduled;
            ' every other type continues.
            If fendalia.common.CurrentUser.GetInstance.Tipo <> CurrentUser.TipoUtente.responsabile Then
                If e.Data.GetDataPresent(GetType(GridEXRow)) Then
                    Dim rw As GridEXRow = CType(e.Data.GetData(GetType(GridEXRow)), GridEXRow)
                    Dim tipoRisorsa As String = rw.Cells("TipoRisorsa").Value
                    Dim IDRisorsaOwner As Integer = 0
                    ' An owner id is read only for rows from gridScadute; for gridAttivita rows
                    ' IDRisorsaOwner stays 0 when passed to impostaOwner.
                    If (rw.GridEX.Name = "gridScadute") Then
                        IDRisorsaOwner = rw.Cells("ID_Risorsa").Value
                    End If

                    ' e.X and e.Y are screen coordinates, so they are converted to client
                    ' coordinates before the date and owner lookups under the cursor.
                    Dim screenPoint = ScheduleAttivita.PointToClient(New Point(e.X, e.Y))
                    Dim sd = ScheduleAttivita.GetDateTimeAt(screenPoint)
                    ' The default length is one grid interval: with MinuteInterval 30, a drop at
                    ' 09:00 gives 09:00-09:30. Both grid branches below may replace it.
                    Dim ed = sd.AddMinutes(ScheduleAttivita.MinuteInterval)
                    ' A slot before the current time needs a Yes from the user; No refuses the
                    ' drop before any appointment is touched.
                    If sd < Now Then
                        If Not frmMsgBox.MostraMessaggio("ATTENZIONE: stai programmando un'attività nel passato!" & vbNewLine & _
                                                         "Sei proprio sicuro di voler inserire l'attività il " & sd.ToShortDateString & " alle " & _
                                                         sd.ToShortTimeString & "?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                            e.Effect = DragDropEffects.None
                            Exit Sub
                        End If
                    End If

                    impostaOwner(ScheduleAttivita.GetOwnerAt(screenPoint), tipoRisorsa, IDRisorsaOwner)

                    Dim ikey As Integer = -1
                    ' The owner value must parse as an integer; ikey then serves both as the
                    ' appointment Owner and, as a string, as the key into Owners.
                    If ScheduleAttivita.GetOwnerAt(screenPoint) IsNot Nothing AndAlso Integer.TryParse(ScheduleAttivita.GetOwnerAt(screenPoint).Value, ikey) Then
                        'verifico che la risorsa abbia lo stesso tipo di quella che ho trascinato nello schedulatore
                        If CStr(rw.Cells("TipoRisorsa").Value) = CStr(ScheduleAttivita.Owners(CStr(ikey)).Tag) Then
                            ' The branch depends on which grid the dragged row came from.
                            Select Case rw.GridEX.Name
                                Case "gridAttivita"
                                    ' The duration comes from Ore and Minuti only when both are
                                    ' non-null and their raw sum is positive. For example, Ore 1
                                    ' and Minuti 30 give 90 minutes, so 09:00-10:30. Otherwise the
                                    ' one-interval default stays.
                                    If rw.Cells("Ore").Value IsNot DBNull.Value AndAlso rw.Cells("Minuti").Value IsNot DBNull.Value _
                                    AndAlso CInt(rw.Cells("Ore").Value) + CInt(rw.Cells("Minuti").Value) > 0 Then
                                        ed = sd.AddMinutes(CInt(rw.Cells("Ore").Value) * 60 + CInt(rw.Cells("Minuti").Value))
                                    End If
                                    ' sd and ed are passed ByRef, so in queue mode the
                                    ' appointments below use the shifted slot. False means the
                                    ' user declined an overlap.
                                    If Not controllaProgrammazioniConcorrenti(sd, ed, ikey) Then
                                        e.Effect = DragDropEffects.None
                                        Exit Sub
                                    End If
                                    'schedulo un tot attività pari alla quantità presente sulla riga
                                    Dim qtaAttivita As Integer = 1
                                    ' On a value that is not numeric, TryParse sets qtaAttivita to
                                    ' 0, so the loop adds nothing and the row is not deleted.
                                    Integer.TryParse(rw.Cells("Qta").Value, qtaAttivita)
                                    ' Every copy gets the same owner and the same sd-ed slot, so
                                    ' Qta 3 gives three appointments at identical times.
                                    For i As Integer = 1 To qtaAttivita

                                        Dim sch As New Janus.Windows.Schedule.ScheduleAppointment(sd, ed)
                                        sch.Owner = ikey
                                        sch.Text = CStr(rw.Cells("Lavoro").Value) & " - Att." & CStr(rw.Cells("Sequenza").Value) & " - " & CStr(rw.Cells("Attivita").Value)
                                        ' A null Consegna becomes Nothing, so the delivery part of
                                        ' the description is left blank instead of failing CStr.
                                        sch.Description = "cli." & CStr(rw.Cells("Cliente").Value) & " - cons." & CStr(IIf(rw.Cells("Consegna").Value Is DBNull.Value, Nothing, rw.Cells("Consegna").Value)) & _
                                                          " " & CStr(rw.Cells("Priorita").Value)
                                        ' The appointment is added to the control first; the saved
                                        ' values are attached to it afterwards.
                                        ScheduleAttivita.Appointments.Add(sch)

                                        'Aggiunta variabile salvataggio dati
                                        sch.SetValue("ID_Attivita_Risorse", CInt(rw.Cells("IDAttivitaRisorse").Value))
                                        sch.SetValue("TipoRisorsa", CStr(rw.Cells("TipoRisorsa").Value))
                                        sch.SetValue("Stato", CStr(rw.Cells("Stato").Value))
                                        sch.SetValue("UserIns", fendalia.common.CurrentUser.GetInstance.Nome)
                                        sch.SetValue("DataIns", Now)

                                        ' The grid row is read on every pass, so it is deleted
                                        ' only after the last copy has been built.
                                        If i = qtaAttivita Then rw.Delete()
                                        lstAppointmentsAttivita.Add(sch)
                                        verificaProgrammazione(sch, False)
                                    Next
                                    ' Saving happens once after all copies exist. The to-plan list
                                    ' is then refilled, which reapplies its filter and updates the
                                    ' caption count.
                                    SalvaProgrammazione(PlanningManager.tipoProgrammazione.Attivita)
                                    caricaAttivitaDaProgrammare()
                                Case "gridScadute"
                                    ' The row's IDPlanning is looked up as ID in
                                    ' AttivitaProgrammateBindingSource. The item found there is
                                    ' what GetAppointment maps back to the existing appointment.
                                    Dim gridPrgIndex As Integer = AttivitaProgrammateBindingSource.Find("ID", rw.Cells("IDPlanning").Value)
                                    'prendo il tempo di programmazione per impostarlo
                                    Dim minuti As Long = DateDiff(DateInterval.Minute, CType(rw.Cells("DataInizioPrevista").Value, DateTime), CType(rw.Cells("DataFinePrevista").Value, DateTime))
                                    ed = sd.AddMinutes(minuti)
                                    ' sALVO APPOINTMENTO MODIFICATO IN ARRAY DI APPOINTMENT
                                    Dim aux_sch = ScheduleAttivita.GetAppointment(AttivitaProgrammateBindingSource.Item(gridPrgIndex))
                                    aux_sch.Owner = ikey
                                    aux_sch.Move(sd, ed)
                                    aux_sch.SetValue("UserMod", fendalia.common.CurrentUser.GetInstance.Nome)
                                    aux_sch.SetValue("DataMod", Now)
                                    ' The expired row is removed and the expired list refilled
                                    ' after saving, so the moved activity leaves that grid.
                                    rw.Delete()
                                    lstAppointmentsAttivita.Add(aux_sch)
                                    verificaProgrammazione(aux_sch, False)

                                    SalvaProgrammazione(PlanningManager.tipoProgrammazione.Attivita)
                                    caricaAttivitaScadute()
                            End Select
                        Else
                            frmMsgBox.MostraMessaggio("La risorsa selezionata non è del tipo richiesto:" & vbCrLf & _
                                                      "tipo selezionato: " & CStr(ScheduleAttivita.Owners(CStr(ikey)).Tag).ToUpper & vbCrLf & _
                                                      "tipo richiesto  : " & CStr(rw.Cells("TipoRisorsa").Value).ToUpper & " !", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        End If
                    Else
                        frmMsgBox.MostraMessaggio("Nessuna risorsa selezionata per lo schedulatore", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End If
                End If
            Else
                e.Effect = System.Windows.Forms.DragDropEffects.None
            End If
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore in inserimento schedulazione: " & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Returns whether the caller may go on with the slot startDate-endDate for ownerKey. startDate
    ''' and endDate are ByRef and may come back shifted. tempoInMinuti holds the original length
    ''' before any change.
    ''' </summary>
    Private Function controllaProgrammazioniConcorrenti(ByRef startDate As DateTime, ByRef endDate As DateTime, ByVal ownerKey As String, Optional ByVal app As ScheduleAppointment = Nothing) As Boolean
        Dim temp As Date = startDate
        Dim temp2 As Date = endDate
        Dim tempoInMinuti As Long = DateDiff(DateInterval.Minute, temp, temp2)
        Dim maxEndApp As ScheduleAppointment = Nothing
        Dim lstprg As List(Of ScheduleAppointment) = getProgrammazioniConcorrenti(startDate, endDate, ownerKey, app)
        ' With no overlapping appointments the slot is accepted unchanged.
        If lstprg.Count > 0 Then
            ' Without queueing, the user decides: Yes keeps the overlap, No rejects it.
            If Not chkAccodaPrg.Checked Then
                If Not frmMsgBox.MostraMessaggio("Ci sono " & lstprg.Count & " attività programmate nell'intervallo richiesto." & vbNewLine & _
                                                 "Sei sicuro di voler " & CStr(IIf(app Is Nothing, "inserire", "modificare")) & " l'attività?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                    Return False
                Else
                    Return True
                End If
            Else
                ' In queue mode it first looks for appointments covering the first minute of the
                ' new slot.
                Dim lst As List(Of ScheduleAppointment) = getProgrammazioniConcorrenti(startDate, startDate.AddMinutes(1), ownerKey, app)
                If lst.Count > 0 Then
                    maxEndApp = getMaxDataFineApp(lst)
                    If maxEndApp IsNot Nothing Then
                        ' If the latest-ending of those started earlier, the new slot begins at
                        ' its end with the same length. Example: new 09:00-10:00 against existing
                        ' 08:30-09:30 becomes 09:30-10:30. A given app is moved there too.
                        If maxEndApp.StartTime < startDate Then
                            startDate = maxEndApp.EndTime
                            endDate = startDate.AddMinutes(tempoInMinuti)
                            If app IsNot Nothing Then
                                app.Move(maxEndApp.EndTime, maxEndApp.EndTime.AddMinutes(tempoInMinuti))
                            End If
                        Else

                            ' Otherwise that existing appointment starts at or after startDate, so
                            ' it is moved to begin at the new endDate, keeping its own length.
                            ' Example: existing 09:00-09:45 with new 09:00-10:00 becomes
                            ' 10:00-10:45.
                            tempoInMinuti = DateDiff(DateInterval.Minute, maxEndApp.StartTime, maxEndApp.EndTime)
                            maxEndApp.Move(endDate, endDate.AddMinutes(tempoInMinuti))
                        End If
                    End If

                End If
                Dim dr As New DateRange(endDate.AddMinutes(-1), endDate)
                ' It then checks the last minute of the slot, which may already be shifted. Any
                ' overlap there pushes later work forward.
                lst = getProgrammazioniConcorrenti(endDate.AddMinutes(-1), endDate, ownerKey, app)
                If lst.Count > 0 Then
                    maxEndApp = getMaxDataFineApp(lst)
                    If maxEndApp IsNot Nothing Then
                        ' The shift is the gap from the latest-ending overlap's start to endDate.
                        ' Example: new ends 10:30 and the overlap starts 10:00, so everything from
                        ' 10:00 to 23:59 of that day moves 30 minutes.
                        tempoInMinuti = DateDiff(DateInterval.Minute, maxEndApp.StartTime, endDate)
                        lst = getProgrammazioniConcorrenti(maxEndApp.StartTime, endDate.Date.AddMinutes(1439), ownerKey, app)
                        spostaProgrammazioni(lst, tempoInMinuti)
                    End If
                End If

                ' Queue mode always accepts, because conflicts have been resolved by moving
                ' appointments.
                Return True
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Moves every appointment in the list by the same number of minutes. Each Move is wrapped in
    ''' StartEdit and EndEdit of the appointment's own Schedule.
    ''' </summary>
    Private Sub spostaProgrammazioni(ByVal lstPrg As List(Of ScheduleAppointment), ByVal tempoInMinuti As Long)
        For Each prg As ScheduleAppointment In lstPrg
            prg.Schedule.StartEdit(prg)
            prg.Move(prg.StartTime.AddMinutes(tempoInMinuti), prg.EndTime.AddMinutes(tempoInMinuti))
            prg.Schedule.EndEdit()
        Next
    End Sub

    ''' <summary>
    ''' Returns the appointment with the latest EndTime. The strict comparison keeps the first of
    ''' equal end times, and an empty list returns Nothing.
    ''' </summary>
    Private Function getMaxDataFineApp(ByVal lstApp As List(Of ScheduleAppointment)) As ScheduleAppointment
        Dim maxDateEnd As Date = Date.MinValue
        Dim counter As Integer = -1
        Dim maxIndex As Integer = -1

        For Each app In lstApp
            counter += 1
            If app.EndTime > maxDateEnd Then
                maxDateEnd = app.EndTime
                maxIndex = counter
            End If
        Next
        If maxIndex <> -1 Then
            Return lstApp(maxIndex)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Mirror of getMaxDataFineApp for the earliest StartTime: the first of equal start times wins,
    ''' and an empty list returns Nothing.
    ''' </summary>
    Private Function getMinDataInizioApp(ByVal lstApp As List(Of ScheduleAppointment)) As ScheduleAppointment
        Dim minDateEnd As Date = Date.MaxValue
        Dim counter As Integer = -1
        Dim maxIndex As Integer = -1

        For Each app In lstApp
            counter += 1
            If app.StartTime < minDateEnd Then
                minDateEnd = app.StartTime
                maxIndex = counter
            End If
        Next
        If maxIndex <> -1 Then
            Return lstApp(maxIndex)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Collects the owner's appointments that truly overlap startDate-endDate, leaving out app
    ''' itself. The ByRef dates are only read here.
    ''' </summary>
    Private Function getProgrammazioniConcorrenti(ByRef startDate As DateTime, ByRef endDate As DateTime, ByVal ownerKey As String, Optional ByVal app As ScheduleAppointment = Nothing) As List(Of ScheduleAppointment)
        Dim lstAppsConcorrenti = New List(Of ScheduleAppointment)
        Dim owner As ScheduleAppointmentOwner = ScheduleAttivita.Owners(ownerKey)
        ' The range stops one minute before endDate, so an appointment starting exactly at endDate
        ' is not fetched.
        Dim dr As New DateRange(startDate, endDate.AddMinutes(-1))
        Dim lstApps = ScheduleAttivita.GetAppointmentsFromRange(dr, owner)
        For i As Integer = 0 To lstApps.Length - 1
            'gestioni di appuntamenti sovrapposte -esclusa la app di input
            If (app Is Nothing OrElse _
                CType(CType(lstApps(i).DataRow, DataRowView).Row, StatoAttivita.Planning.Attivita_ProgrammateRow).ID <> CType(CType(app.DataRow, DataRowView).Row, Planning.Attivita_ProgrammateRow).ID) AndAlso lstApps(i).EndTime <> startDate AndAlso lstApps(i).StartTime <> endDate Then
                lstAppsConcorrenti.Add(lstApps(i))
            End If
        Next
        Return lstAppsConcorrenti
    End Function

    ''' <summary>
    ''' Fills the display column from Ore and Minuti. Minuti Mod 60 passes 15 for 75. Errors here
    ''' are logged and the row still loads.
    ''' </summary>
    Private Sub gridAttivita_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.LoadingRow
        Try
            e.Row.Cells("OreFormattate").Text = frmMain.getOreFormattate(CInt(e.Row.Cells("Ore").Value), CInt(e.Row.Cells("Minuti").Value) Mod 60)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewPanning", "Errore in formattazioneDurata", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only a press on a cell starts a drag. The current row is the drag data that
    ''' ScheduleAttivita_DragDrop reads back as GridEXRow.
    ''' </summary>
    Private Sub gridLavori_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridAttivita.MouseDown
        If gridAttivita.HitTest(e.X, e.Y) = GridArea.Cell Then
            gridAttivita.DoDragDrop(gridAttivita.GetRow, DragDropEffects.All)
        End If
    End Sub

    ''' <summary>
    ''' Users of type operatore are always refused here. Everyone else gets an effect only while the
    ''' schedule's HitTest reports an appointment.
    ''' </summary>
    Private Sub ScheduleAttivita_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ScheduleAttivita.DragOver
        If fendalia.common.CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then
            e.Effect = DragDropEffects.None
        ElseIf ScheduleAttivita.HitTest = Janus.Windows.Schedule.HitTest.Appointment Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Styles the row whose check changed, then rebuilds the resource-type selection from every
    ''' checked row and reloads all planning data with it.
    ''' </summary>
    Private Sub gridTipoRisorsa_RowCheckStateChanged(ByVal sender As Object, ByVal e As RowCheckStateChangeEventArgs) Handles gridTipoRisorsa.RowCheckStateChanged
        Dim row As GridEXRow
        If e.CheckState = RowCheckState.Checked Then
            'do style al ttipo risorsa selezionato
            e.Row.RowStyle = styleBold
        Else
            'rendo normale il tipo risorsa
            e.Row.RowStyle = styleNormal
        End If

        ' The list is cleared first so it reflects only the current checks, and unchecked rows are
        ' reset to normal style.
        lstTipoRisorse.Clear()
        For Each row In gridTipoRisorsa.GetUncheckedRows
            row.RowStyle = styleNormal
        Next
        ' When the user has a TipoRisorsePlanning list, only checked codes that appear in it are
        ' selected and bolded. Without that list, every checked code is selected.
        If fendalia.common.CurrentUser.GetInstance.TipoRisorsePlanning IsNot Nothing AndAlso fendalia.common.CurrentUser.GetInstance.TipoRisorsePlanning.Count > 0 Then
            For Each row In gridTipoRisorsa.GetCheckedRows
                If fendalia.common.CurrentUser.GetInstance.TipoRisorsePlanning.Contains(CStr(row.Cells("Codice").Value)) Then
                    'do style al ttipo risorsa selezionato
                    row.RowStyle = styleBold
                    lstTipoRisorse.Add(CStr(row.Cells("Codice").Value))
                Else
                    'rendo normale il tipo risorsa
                    row.RowStyle = styleNormal
                End If
            Next
        Else
            For Each row In gridTipoRisorsa.GetCheckedRows
                'do style al ttipo risorsa selezionato
                row.RowStyle = styleBold
                lstTipoRisorse.Add(CStr(row.Cells("Codice").Value))
            Next
        End If

        ' The four loads run after lstTipoRisorse is rebuilt, because the to-plan load builds its
        ' filter from that list.
        caricaRisorseProgrammate()
        caricaAttivitaProgrammate(True)
        caricaAttivitaDaProgrammare()
        caricaAttivitaScadute()
    End Sub

    ''' <summary>
    ''' Builds a filter from lstTipoRisorse and lstStatiAttivita, refills the to-plan table, and
    ''' shows the number of rows in the panel caption.
    ''' </summary>
    Private Sub caricaAttivitaDaProgrammare()
        Dim numAttDaProg As Long
        Dim strFltTipoRisorse As String
        Dim strFltStatiAttivita As String
        Try

            Cursor = Cursors.WaitCursor
            'Costruisco e imposto il filtro da applicare alle attività
            strFltTipoRisorse = If(lstTipoRisorse.Count > 0, "TipoRisorsa IN ('" & String.Join("','", lstTipoRisorse.ToArray) & "')", "TipoRisorsa=''")
            strFltStatiAttivita = If(lstStatiAttivita.Count > 0, "Stato IN ('" & String.Join("','", lstStatiAttivita.ToArray) & "')", "")
            ' Example: types A and B with state X give "TipoRisorsa IN ('A','B') AND Stato IN
            ' ('X')". AND is added only when both parts exist.
            AttivitaDaProgrammareBindingSource.Filter = strFltTipoRisorse & If(strFltTipoRisorse <> "" AndAlso strFltStatiAttivita <> "", " AND ", "") & strFltStatiAttivita
            Me.Attivita_DaProgrammareTableAdapter.Fill(Me.Planning.Attivita_DaProgrammare)
            'Imposto il valore delle attività da proggrammare
            numAttDaProg = gridAttivita.GetDataRows.Length
            If numAttDaProg > 0 Then
                uipAttDaProg.Text = numAttDaProg & " attività da programmare."
                uipAttDaProg.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                uipAttDaProg.Text = "nessuna attività da programmare."
                uipAttDaProg.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore in caricamento Attivita Da Programmare:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewPlanning", "Errore in caricaAttivitaDaProgrammare:" & ex.Message, ex)
        Finally
            ' The cursor is restored in Finally, so it resets even after an error.
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
