''' <summary>
''' Editing dialog for one activity: it creates a new activity or loads an existing one by code,
''' edits its department, description, notes, sequence and flags, then saves, replaces, deletes or
''' cancels. The constructor fills AttivitaSel and the controls, then loads the departments, which
''' can then preselect the activity's own department. Save and delete go through AttivitaMng, reload
''' frmMain.lstAttivita and close with OK. Editing events tell frmMain the program is in use.
''' Ticking the disabled box sets the sequence to 99, and clearing it restores a sequence.
''' </summary>
Public Class frmAttivita
    'variabile locale di servizio
    Private lstReparti As List(Of Manager.RepartoManager.Reparto)
    ''' <summary>
    ''' Stays Nothing for a new activity; Salva and chkDisabilitata_CheckedChanged use this to tell
    ''' the new case from the edit case.
    ''' </summary>
    Private AttivitaSel As Manager.AttivitaManager.Attivita = Nothing
    Private AttivitaMng As Manager.AttivitaManager

    Public Sub New(Optional ByVal CodiceAttivita As String = "")
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        AttivitaMng = New Manager.AttivitaManager
        'carico (eventualmente) l'attivita richiesta
        If CodiceAttivita <> "" Then
            ' The code below reads AttivitaSel's fields without a Nothing check, so it expects
            ' leggi to find the code.
            AttivitaSel = AttivitaMng.leggi(CodiceAttivita)
            'visualizzo i dati della attivita richiesta (solo dati sono prensenti)
            edCodiceAttivita.Text = CodiceAttivita
            edDescrAttivita.Text = AttivitaSel.Descrizione
            edNoteAttivita.Text = AttivitaSel.Note
            SequenzaUpDown.Value = AttivitaSel.Sequenza
            chkProponiSempre.Checked = AttivitaSel.ProponiSempre
            chkRichiestaColli.Checked = AttivitaSel.RichiediColli
            chkVerificaColli.Checked = AttivitaSel.VerificaColli
            chkInProduzione.Checked = AttivitaSel.InProduzione
            ' Set after SequenzaUpDown: checking it fires chkDisabilitata_CheckedChanged, which
            ' overwrites the loaded sequence with 99.
            chkDisabilitata.Checked = AttivitaSel.Disabilitata
        Else
            'altrimenti mi limito a proporre l'ultima Sequenza registrata
            SequenzaUpDown.Value = AttivitaMng.UltimaSequenza + 1
        End If

        'Carico i reparti
        CaricaReparti()

    End Sub

    ''' <summary>
    ''' Runs after AttivitaSel is loaded so the combo can preselect the activity's department; it is
    ''' left unselected for a new activity.
    ''' </summary>
    Sub CaricaReparti()
        Dim repMng As New Manager.RepartoManager
        'prevedo ERR se reparti nn definiti
        Try
            lstReparti = repMng.elenca
            Me.cmbReparto.DataSource = lstReparti
            Me.cmbReparto.DisplayMember = "Descrizione"
            Me.cmbReparto.ValueMember = "Codice"
            ' Preselection needs an existing activity and at least one department in the list.
            If (Not AttivitaSel Is Nothing) AndAlso (lstReparti.Count > 0) Then
                cmbReparto.Value = AttivitaSel.Reparto.Codice
            End If
        Catch ex As Exception
            ' A failure is only logged, with machine name and version; the dialog stays open with
            ' an empty department list and shows no message.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmAttivita" _
                                         , "Errore in CaricaReparti", ex)
        End Try
    End Sub


    'Annulla la richiesta
    Private Sub Annulla()
        ' DialogResult is set before Close so the caller sees Cancel rather than OK.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Annulla()
    End Sub


    'Salva l'attività corrente
    Private Sub Salva()
        'se attivita modificata:
        '   Se stessa :              salvo
        '   Se altra (non ancora presente): chiedo se sostituire attivita
        '   Se altra (gia esistente)      : Sostituisco come sopra
        'se attivita nuova
        '   salvo
        Try
            ' AndAlso short-circuits, so the question appears only when an existing activity's
            ' code was edited. Yes saves with the old code as the last argument (replace). No
            ' falls through to the Else branch and saves with an empty old code, so the original
            ' activity is left in place.
            If Not AttivitaSel Is Nothing _
                AndAlso edCodiceAttivita.Text <> AttivitaSel.Codice _
                AndAlso frmMsgBox.MostraMessaggio("Sostiuire l'attività  " & AttivitaSel.Codice & "?" & Chr(13) & _
                                        "(se rispondi 'NO' verrà inserita una nuova attività )" _
                                        , frmMsgBox.tipoFinestra.SiNo _
                                        , frmMsgBox.defaultposition.No) Then
                'Sostituisco ( inserisco Nuova e Cancello Vecchia)
                AttivitaMng.salva(edCodiceAttivita.Text _
                                  , CStr(Me.cmbReparto.Value) _
                                  , edDescrAttivita.Text _
                                  , SequenzaUpDown.Value _
                                  , chkProponiSempre.Checked _
                                  , chkInProduzione.Checked _
                                  , chkRichiestaColli.Checked _
                                  , chkVerificaColli.Checked _
                                  , edNoteAttivita.Text _
                                  , chkDisabilitata.Checked _
                                  , AttivitaSel.Codice)
                ' The main form's activity list is reloaded after every successful save so it
                ' shows the change.
                frmMain.lstAttivita = AttivitaMng.elenca
                'Esco
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Close()

            Else
                'sono qui se CODICE attivita nn modificato o se se ne inserisce una nuova, solo nuova
                AttivitaMng.salva(edCodiceAttivita.Text _
                                  , CStr(Me.cmbReparto.Value) _
                                  , edDescrAttivita.Text _
                                  , SequenzaUpDown.Value _
                                  , chkProponiSempre.Checked _
                                  , chkInProduzione.Checked _
                                  , chkRichiestaColli.Checked _
                                  , chkVerificaColli.Checked _
                                  , edNoteAttivita.Text _
                                  , chkDisabilitata.Checked _
                                  , "")
                ' Same refresh as the replace branch; DialogResult OK tells the caller a save
                ' happened.
                frmMain.lstAttivita = AttivitaMng.elenca
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Close()
            End If
        Catch ex As Exception
            ' A failed save is logged and shown, and the form stays open with its data so the user
            ' can retry.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmAttivita" _
                                         , "Errore in salvataggio Attivita", ex)
            frmMsgBox.MostraMessaggio("Errore nel salvataggio dell'Attività: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Salva()
    End Sub

    'Cancella l'attività corrente 
    Private Sub cancella()
        Try
            ' A blank or whitespace-only code does nothing; the confirmation defaults to No.
            If edCodiceAttivita.Text.Trim <> "" Then
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare l'attività " & edCodiceAttivita.Text & "?" _
                                    , frmMsgBox.tipoFinestra.SiNo _
                                    , frmMsgBox.defaultposition.No) Then
                    AttivitaMng.cancella(edCodiceAttivita.Text)
                    frmMain.lstAttivita = AttivitaMng.elenca
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        Catch ex As Manager.AttivitaManager.AttivitaUtilizzata_Exception
            ' Must stay before the generic Catch: an activity that is still in use gives a plain
            ' message and is not logged as a system error.
            frmMsgBox.MostraMessaggio("Impossibile cancellare l'Attività richiesta." & Chr(13) & Chr(10) & ex.Message _
                            , frmMsgBox.tipoFinestra.Ok _
                            , frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmAttivita" _
                                         , "Errore in cancellazione Attivita", ex)
            frmMsgBox.MostraMessaggio("Errore nel cancellazione dell'Attività: " & ex.Message _
                            , frmMsgBox.tipoFinestra.Ok _
                            , frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        cancella()
    End Sub

    Private Sub cmbReparto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReparto.ValueChanged
        If Not Me.cmbReparto.SelectedItem Is Nothing Then
            ' The cast holds because the DataSource is lstReparti, so each item is a Reparto.
            Me.lblNoteReparto.Text = CType(Me.cmbReparto.SelectedItem, Manager.RepartoManager.Reparto).Note
        Else
            Me.lblNoteReparto.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Any edit, including the programmatic fills in the constructor, notifies frmMain via
    ''' programmaInUtilizzo.
    ''' </summary>
    Private Sub InUtilizzo() Handles edNoteAttivita.TextChanged, edDescrAttivita.TextChanged, edCodiceAttivita.TextChanged, _
                                     cmbReparto.ValueChanged, SequenzaUpDown.ValueChanged, chkProponiSempre.CheckedChanged, _
                                     chkRichiestaColli.CheckedChanged, chkVerificaColli.CheckedChanged
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub chkDisabilitata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisabilitata.CheckedChanged
        ' A disabled activity gets sequence 99.
        If chkDisabilitata.Checked Then
            'la Sequenza viene subito messa a 99
            SequenzaUpDown.Value = 99
        Else
            'quando rimossa la Disablitazione propongo
            '   1) la sequenza, se attivita esistente (rimettendolo vecchio)
            '   2) la SEQ nuova, se si è proceduto con NUOVO inserimento
            If Not AttivitaSel Is Nothing Then
                ' Restores the sequence stored for the loaded activity, not any value typed since.
                SequenzaUpDown.Value = AttivitaSel.Sequenza
            Else
                ' For a new activity the next free sequence is proposed again, e.g. UltimaSequenza
                ' 7 gives 8.
                SequenzaUpDown.Value = AttivitaMng.UltimaSequenza + 1
            End If
        End If
    End Sub
End Class
