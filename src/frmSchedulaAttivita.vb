' Dialog for rescheduling an appointment on a resource. The constructor loads the appointment's
' text, start and end times, and the owner's resources, and remembers the original duration in
' minutes. The OK button checks that a resource is chosen and that the end is not before the
' start. If the duration has changed, it asks for confirmation before closing with
' DialogResult.OK.
Imports System.ComponentModel
Imports Janus.Windows.Schedule
Public Class frmSchedulaAttivita

    Private durataIni As Long = 0

    Public Sub New(ByVal app As ScheduleAppointment)
        ' La chiamata è richiesta da Progettazione 
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata InizializzaComponent
        lblLavoro.Text = app.Description + vbCrLf + app.Text
        ccInizioPrg.Value = app.StartTime
        ccFinePrg.Value = app.EndTime
        ' Kept for the comparison in btnOK_Click; for example, 9:00 to 10:30 gives 90.
        durataIni = DateDiff(DateInterval.Minute, app.StartTime, app.EndTime)
        lblDurata.Text = "(durata " & durataIni & " min.)"
        ' The owner's Tag is the resource type filter, and the owner key is the resource to
        ' preselect.
        caricaRisorse(app.Schedule.Owners(app.Owner).Tag, app.Owner)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click

        If cmbRisorsaPrg.SelectedItem Is Nothing Then
            frmMsgBox.MostraMessaggio("ATTENZIONE: nessuna risorsa selezionata!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            cmbRisorsaPrg.Focus()
        ElseIf ccFinePrg.Value < ccInizioPrg.Value Then
            frmMsgBox.MostraMessaggio("ATTENZIONE: la data di fine attività è precedente a quella di inizio!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            ccFinePrg.Focus()
        Else
            Dim durataCur As Long = DateDiff(DateInterval.Minute, ccInizioPrg.Value, ccFinePrg.Value)
            ' Moving the appointment without changing its length skips the confirmation.
            If durataCur <> durataIni Then
                If Not frmMsgBox.MostraMessaggio("ATTENZIONE: la durata attuale è diversa da quella originale!" & vbCrLf & "(attuale " & durataCur & " min. - originale " & durataIni & " min.)" & vbCrLf & "Confermi la nuova durata?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    ' Answering No leaves the dialog open so the end can be corrected.
                    ccFinePrg.Focus()
                    Exit Sub
                End If
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub caricaRisorse(Optional ByVal tipo As String = Nothing, Optional ByVal id As Long = -1)
        'Inserisce nella combo Risorse
        Dim lista As New List(Of PlanningManager.Risorsa)
        lista = PlanningManager.getRisorse(tipo, False)
        cmbRisorsaPrg.DataSource = lista
        cmbRisorsaPrg.ValueMember = "ID"
        cmbRisorsaPrg.DisplayMember = "Nome"
        lista = Nothing
        ' Zero or negative ids, including the default -1, skip preselection.
        If id > 0 Then
            Try
                ' An id that cannot be assigned shows its message instead of stopping the form
                ' from opening.
                cmbRisorsaPrg.Value = id
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
