' Loads the planning resources into two Janus schedules and the programming grids, prepares the
' view once it has loaded, and opens the resource-programming dialog from double-clicks on the
' resources schedule. Load subscribes vistaCaricata to the main form's view-loaded event. That
' handler removes itself, and when the loaded view name contains this form's name it fills the
' dropdowns, calls CaricaRisorseBasi and builds the list of activity states. Both double-click
' handlers end in CreaProgrammazione, which saves only when the dialog reports salva. Operator
' users get read-only schedules and grids, and the double-click handlers return at once for them.
Imports Janus.Windows.Schedule
Imports StatoAttivita.PlanningManager
Imports StatoAttivita.fendalia.common

Partial Public Class viewPlanning
    Inherits viewBase

    ''' <summary>
    ''' Grid of overdue activities; its dropdowns are bound here, and its data row count drives the
    ''' overdue warning in caricaAttivitaScadute.
    ''' </summary>
    Public WithEvents gridScadute As Janus.Windows.GridEX.GridEX

#Region "Programmazione"

    ''' <summary>
    ''' Fills the resource type and resource tables, copies each resource row into lstRisorse, and
    ''' registers every resource as a hidden owner on both schedules. Owners are keyed by the ID as
    ''' text, so the Contains check skips IDs already present and a repeat call adds no duplicate
    ''' owners, while lstRisorse is appended to on every call.
    ''' </summary>
    Private Sub CaricaRisorseBasi()
        'carica le risorse nelle griglie
        '-------------------------------
        TipoRisorsaTableAdapter.Fill(Me.Planning.TipoRisorsa)
        RisorseTableAdapter.Fill(Me.Planning.Risorse)

        'Carica le liste per le SCHEDULE
        '--------------------------------
        For Each rigaRisorsa As Planning.RisorseRow In Me.Planning.Risorse.Rows
            ' lstRisorse is later the data source of the overdue grid's Risorsa dropdown.
            lstRisorse.Add(rigaRisorsa)
        Next

        'carica le risorse nella schedule Risorse
        '-----------------------------------------
        ScheduleRisorse.MultiOwner = False
        ' MultiOwner stays off while owners are added and is switched back on after the loop;
        ' Capacity is presized to the resource count.
        ScheduleRisorse.Owners.Capacity = Me.Planning.Risorse.Rows.Count

        Dim risorseOwner As Janus.Windows.Schedule.ScheduleAppointmentOwner

        For Each rigaRisorsa As Planning.RisorseRow In Me.Planning.Risorse.Rows
            If Not ScheduleRisorse.Owners.Contains(CStr(rigaRisorsa.ID)) Then
                ' The owner takes the ID, name and type ID; it starts hidden, and Tag keeps the
                ' resource type.
                risorseOwner = New ScheduleAppointmentOwner(rigaRisorsa.ID, rigaRisorsa.Nome, rigaRisorsa.IDTipo)
                risorseOwner.Key = CStr(rigaRisorsa.ID)
                risorseOwner.Visible = False
                risorseOwner.Tag = rigaRisorsa.Tipo
                ScheduleRisorse.Owners.Add(risorseOwner)
            End If
        Next
        ScheduleRisorse.MultiOwner = True

        'carica le risorse nella schedule attivita
        '------------------------------------------
        ScheduleAttivita.MultiOwner = False
        ScheduleAttivita.Owners.Capacity = Me.Planning.Risorse.Rows.Count

        ' The same owner set is built again for the activities schedule, so each schedule holds
        ' its own owner objects.
        For Each rigaRisorsa As Planning.RisorseRow In Me.Planning.Risorse.Rows
            If Not ScheduleAttivita.Owners.Contains(CStr(rigaRisorsa.ID)) Then
                risorseOwner = New ScheduleAppointmentOwner(rigaRisorsa.ID, rigaRisorsa.Nome, rigaRisorsa.IDTipo)
                risorseOwner.Key = CStr(rigaRisorsa.ID)
                risorseOwner.Visible = False
                risorseOwner.Tag = rigaRisorsa.Tipo
                ScheduleAttivita.Owners.Add(risorseOwner)
            End If
        Next
        ScheduleAttivita.MultiOwner = True

        'assegna i datasource della gridEX di programmazione
        '-----------------------------------------
        gridAttivita.DropDowns("TipoRisorsa").SetDataBinding(TipoRisorsaBindingSource, "TipoRisorsa")
        gridScadute.DropDowns("TipoRisorsa").SetDataBinding(TipoRisorsaBindingSource, "TipoRisorsa")
        ' This binding only has content because lstRisorse was filled at the top of this method.
        gridScadute.DropDowns("Risorsa").SetDataBinding(lstRisorse, "Risorsa")
    End Sub

    ''' <summary>
    ''' programmazione is Nothing when called from an empty time slot, and holds the clicked
    ''' appointment or its series master otherwise.
    ''' </summary>
    Private Sub CreaProgrammazione(ByVal schedule As Janus.Windows.Schedule.Schedule, _
    ByVal startDate As Date, ByVal durata As TimeSpan, Optional ByVal programmazione As ScheduleAppointment = Nothing)
        Cursor = Cursors.WaitCursor
        Dim box As New frmPrgRisorse
        box.creaProgrammazione(schedule, startDate, durata, programmazione)
        box.ShowDialog(Me)
        ' Saving as resource programming happens only when the dialog sets salva; otherwise
        ' nothing is saved here.
        If box.salva Then
            SalvaProgrammazione(tipoProgrammazione.Risorsa)
        End If
        box.Dispose()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' tabKey must match a key in uiTabPlanning.TabPages.
    ''' </summary>
    Public Sub visualizzaTab(ByVal tabKey As String)
        uiTabPlanning.SelectedTab = uiTabPlanning.TabPages(tabKey)
    End Sub
#End Region

#Region "Eventi"
    Private Sub viewPlanning_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' The handler must be attached before the main form raises its view-loaded notification;
        ' vistaCaricata removes it on its first call.
        AddHandler frmMain.objCurrentView.LoadedObjectView, AddressOf vistaCaricata
        ' Operators get a read-only planning: command bar hidden, no drag, drop, delete or edit on
        ' either schedule or grid, and Day view.
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then
            UiCommandBar1.Visible = False
            ScheduleAttivita.AllowAppointmentDrag = Janus.Windows.Schedule.AllowAppointmentDrag.None

            ScheduleAttivita.AllowDelete = False
            ScheduleAttivita.AllowDragInNonWorkingTime = False
            ScheduleAttivita.AllowDrop = False
            ScheduleAttivita.AllowEdit = False

            ScheduleRisorse.AllowAppointmentDrag = Janus.Windows.Schedule.AllowAppointmentDrag.None
            ScheduleRisorse.AllowDelete = False
            ScheduleRisorse.AllowDragInNonWorkingTime = False
            ScheduleRisorse.AllowDrop = False
            ScheduleRisorse.AllowEdit = False

            gridScadute.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
            gridAttivita.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False

            ScheduleAttivita.View = Janus.Windows.Schedule.ScheduleView.Day
            ScheduleRisorse.View = Janus.Windows.Schedule.ScheduleView.Day
        End If

        ' Both schedules open on today's date for every user.
        ScheduleAttivita.Date = Now.Date
        ScheduleRisorse.Date = Now.Date

        uipAttDaProg.AutoHide = True
        uipAttScadute.AutoHide = True

    End Sub

    Private Sub caricaAttivitaScadute()
        ' Fills the overdue table using today's date, then takes the count from the rows shown in
        ' gridScadute rather than from the table.
        AttivitaScaduteTableAdapter.Fill(Planning.AttivitaScadute, Now.Date)
        Dim attScadute As Long = gridScadute.GetDataRows.Length
        If attScadute > 0 Then
            uipAttScadute.Text = "ATTENZIONE: " & attScadute & " attività SCADUTE !"
            uipAttScadute.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.True
            lblScaduti.Text = "ATTENZIONE: " & attScadute & " attività SCADUTE !!!"
            lblScaduti.Visible = True
            tmrScaduti.Enabled = True
            ' Non-operators get the overdue panel pinned open, in front and focused; operators
            ' only see the label and caption while the panel stays auto-hidden.
            If CurrentUser.GetInstance.Tipo <> CurrentUser.TipoUtente.operatore Then
                uipAttScadute.AutoHide = False
                uipAttDaProg.SendToBack()
                uipAttScadute.BringToFront()
                uipAttScadute.Select()
            Else
                uipAttScadute.AutoHide = True
            End If
        Else
            ' With no overdue rows, caption, label and timer return to the normal state, including
            ' the panel manager's default caption colour.
            uipAttScadute.Text = "nessuna attività scaduta."
            uipAttScadute.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.False
            uipAttScadute.CaptionFormatStyle.ForeColor = UiPanelManager1.DefaultPanelSettings.CaptionFormatStyle.ForeColor
            lblScaduti.Text = "nessuna attività scaduta"
            lblScaduti.Visible = False
            tmrScaduti.Enabled = False
            uipAttScadute.AutoHide = True
        End If
    End Sub

    Private Sub vistaCaricata(ByVal nomeVista As String)
        Try
            ' Removing the handler first makes this run once, even when the loaded view's name
            ' does not match.
            RemoveHandler frmMain.objCurrentView.LoadedObjectView, AddressOf vistaCaricata

            ' Only a loaded view whose name contains this form's Name triggers the data load.
            If nomeVista.Contains(Me.Name) Then

                chkControllaRisorse.Checked = CFGManager.checkRisorsePlanning
                chkAccodaPrg.Checked = CFGManager.checkSingolaAttivitaPlanning

                ' startDate and endDate take the calendar's range as it is at load time.
                startDate = Calendar.DatesRange.Start
                endDate = Calendar.DatesRange.End

                'carica le varie liste
                impostaUtenteCorrente()
                caricaDropDowns()
                CaricaRisorseBasi()

                'crea stati attività
                If chkNuovo.Checked Then lstStatiAttivita.Add("NUOVO")
                ' Together with NUOVO above, each state checkbox ticked at load time adds its code
                ' to lstStatiAttivita.
                If chkDaAvviare.Checked Then lstStatiAttivita.Add("DAAVVIARE")
                If chkInLavoro.Checked Then lstStatiAttivita.Add("INLAVORO")
                If chkSospeso.Checked Then lstStatiAttivita.Add("SOSPESO")

                ColoraGriglie()

            End If
            ' init becomes True whether or not the name matched; on an exception it is not set,
            ' and the error is logged with the machine name and application version.
            init = True
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - viewPlanning", "Errore in carico dati finestra", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The operator list is read once and shared by both grids, while the processing list is read
    ''' separately for each grid.
    ''' </summary>
    Private Sub caricaDropDowns()
        'carica le liste
        gridAttivita.DropDowns("Stato").SetDataBinding(frmMain.lstStato, "Descrizione")
        gridScadute.DropDowns("Stato").SetDataBinding(frmMain.lstStato, "Descrizione")
        gridAttivita.DropDowns("Priorita").SetDataBinding(frmMain.lstPriorita, "Descrizione")
        gridScadute.DropDowns("Priorita").SetDataBinding(frmMain.lstPriorita, "Descrizione")
        gridAttivita.DropDowns("Attivita").SetDataBinding(frmMain.lstAttivita, "Descrizione")
        gridScadute.DropDowns("Attivita").SetDataBinding(frmMain.lstAttivita, "Descrizione")

        Dim lstOperatori = UtenteManager.elenca()
        gridAttivita.DropDowns("Operatore").SetDataBinding(lstOperatori, "Nome")
        gridScadute.DropDowns("Operatore").SetDataBinding(lstOperatori, "Nome")

        'lavorazioni
        Dim lav As New DesvarManager
        gridAttivita.DropDowns("Lavorazione").SetDataBinding(lav.leggi("LAVORAZIONI"), "LAVORAZIONI")
        gridScadute.DropDowns("Lavorazioni").SetDataBinding(lav.leggi("LAVORAZIONI"), "LAVORAZIONI")
        lav = Nothing
    End Sub
#Region "Eventi Callendar"
    ''' <summary>
    ''' Double-click on an existing appointment reopens it in the programming dialog.
    ''' </summary>
    Private Sub ScheduleRisorse_AppointmentDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.Schedule.AppointmentEventArgs) Handles ScheduleRisorse.AppointmentDoubleClick
        Dim schedule As Janus.Windows.Schedule.Schedule = ScheduleRisorse

        'apre ogni volta un nuovo controllo
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then Exit Sub
        Dim appointment As ScheduleAppointment
        appointment = e.Appointment

        ' For a recurring appointment the user picks the occurrence or the series; cancelling
        ' aborts, and picking the series passes the master, so start and duration come from the
        ' master.
        If appointment.IsRecurring Then
            Using recurringDlg As New frmApriPrgRicorrente
                recurringDlg.ShowRecurrenceOptionDialog(appointment.Text, False)
                If recurringDlg.DialogResult <> DialogResult.OK Then
                    Exit Sub
                Else
                    If recurringDlg.ApplyToTheSeries Then
                        appointment = appointment.MasterAppointment
                    End If
                End If
            End Using
        End If

        CreaProgrammazione(schedule, appointment.StartTime, appointment.Duration, appointment)
    End Sub


    ''' <summary>
    ''' On the title in Day view this switches to WorkWeek; on a time slot it starts a new
    ''' programming, and any other hit does nothing.
    ''' </summary>
    Private Sub ScheduleRisorse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScheduleRisorse.DoubleClick
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then Exit Sub
        Dim schedule As Janus.Windows.Schedule.Schedule = ScheduleRisorse
        If schedule.HitTest = HitTest.Title Then
            If schedule.View = ScheduleView.Day Then
                schedule.View = ScheduleView.WorkWeek
            End If
        ElseIf schedule.HitTest = HitTest.TimeSlot Then
            ' GetDateAt gives the day and GetTimeAt the time of day, so d.Add(tempo) is the slot
            ' start.
            Dim d As Date = schedule.GetDateAt
            Dim tempo As TimeSpan = schedule.GetTimeAt
            ' The new programming lasts one slot: clicking the 09:30 slot with MinuteInterval 30
            ' opens the dialog for 09:30 to 10:00.
            Dim durata = New TimeSpan(0, ScheduleRisorse.MinuteInterval, 0)
            CreaProgrammazione(schedule, d.Add(tempo), durata)

        End If
    End Sub
#End Region
#End Region

End Class
