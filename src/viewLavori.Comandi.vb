' Handles the commands of the jobs view: creating, duplicating and editing a job, setting or
' clearing the job filter, changing an activity's state, and managing parcels, attachments, labels
' and delivery dates typed in the grid. Most handlers follow the same path: check that the grid's
' current row is a data record, apply the role rules, open a modal dialog, and reload the affected
' grid only when the dialog returns OK. The fields filtraAttivita, filtraPerOperatore,
' filtraPerStato and filtraAvviateDa are shared state: filtraLavori writes them, and each reload
' passes them to CaricaLavori with frmMain.vistaLavori, so a reload keeps the active filter. After
' state, parcel and attachment commands the code calls InUtilizzo or frmMain.programmaInUtilizzo
' to send the in-use notice.
Imports StatoAttivita.Manager.LavoroManager
Imports StatoAttivita.frmMsgBox
Imports Janus.Windows.GridEX

Partial Public Class viewLavori
    Inherits viewBase

    ''' <summary>
    ''' Three paths: Nuovo with duplicaSelezionato asks to confirm and whether to copy attachments,
    ''' then opens frmLavoro(0, source ID, copiaAllegati); Nuovo alone opens frmLavoro(0, 0, True);
    ''' Nuovo=False opens frmLavoro(ID of the selected job, 0, True), so editing job 42 builds
    ''' frmLavoro(42, 0, True). On each path the list is reloaded only when the editor closes with
    ''' OK.
    ''' </summary>
    Public Sub EditaLavoro(Optional ByVal Nuovo As Boolean = True, Optional ByVal duplicaSelezionato As Boolean = False)

        Dim copiaAllegati As Boolean

        Dim IDduplica As Integer

        ' Operators can neither create nor edit jobs; the method returns before Timer1 is touched.
        If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            Return
        End If

        ' The timer's state is captured before stopping it, so it is restarted only if it was
        ' running on entry; Timer1 does not fire while the modal editor is open.
        Dim timerAttivo As Boolean = Timer1.Enabled
        Try

            If Timer1.Enabled Then
                Me.Timer1.Stop()
            End If

            If Nuovo Then

                If duplicaSelezionato Then

                    ' GetRow can be Nothing or a group, filter or total row; only a record row
                    ' carries an IDLavoro to duplicate.
                    If gridLavori.GetRow Is Nothing OrElse gridLavori.GetRow.RowType <> RowType.Record Then

                        MostraMessaggio("Nessun Lavoro selezionato.", tipoFinestra.Ok, defaultposition.Si)

                    Else

                        ' The question shows the selected row's company, document type and
                        ' document code joined by "~"; the default button is No.
                        If MostraMessaggio("Vuoi veramente duplicare il lavoro selezionato: " & vbCrLf & "'" & CStr(gridLavori.GetRow.Cells("RagioneSociale").Value) & "~" & CStr(gridLavori.GetRow.Cells("TipoDocumento1").Value) & "~" & CStr(gridLavori.GetRow.Cells("CodiceDocumento").Value) & "'?", tipoFinestra.SiNo, defaultposition.No) Then

                            Dim elObj As frmLavoro

                            ' The answer becomes the third argument to frmLavoro; the other two
                            ' paths always pass True there.
                            If MostraMessaggio("Vuoi copiare anche gli allegati del lavoro selezionato?", tipoFinestra.SiNo, defaultposition.No) Then
                                copiaAllegati = True
                            Else
                                copiaAllegati = False
                            End If

                            ' The selected job's ID becomes the duplication source. The first
                            ' argument stays 0, the same value the plain insert path passes, while
                            ' editing passes the job's own ID.
                            IDduplica = gridLavori.GetValue("IDLavoro")

                            elObj = New frmLavoro(0, IDduplica, copiaAllegati)

                            elObj.Text = "INSERIMENTO NUOVO LAVORO"

                            elObj.ShowDialog(Me)

                            If elObj.DialogResult = Windows.Forms.DialogResult.OK Then

                                ' Reloading with the current view kind and filter fields keeps the
                                ' filter the user had set.
                                CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)

                            End If

                        End If

                    End If

                Else

                    'inserimento nuovo lavoro
                    Dim elObj As New frmLavoro(0, 0, True)

                    elObj.Text = "INSERIMENTO NUOVO LAVORO"

                    elObj.ShowDialog(Me)

                    If elObj.DialogResult = Windows.Forms.DialogResult.OK Then

                        CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)

                    End If


                End If

            Else
                'modifica lavoro
                If gridLavori.GetRow Is Nothing OrElse gridLavori.GetRow.RowType <> RowType.Record Then

                    MostraMessaggio("Nessun Lavoro selezionato.", tipoFinestra.Ok, defaultposition.Si)

                Else
                    ' The ID is read from the current grid row, which was checked above to be a
                    ' record.
                    Dim idLavoro As Integer = gridLavori.GetValue("IDLavoro")

                    Dim elObj As New frmLavoro(idLavoro, 0, True)

                    elObj.Text = "MODIFICA LAVORO"

                    elObj.ShowDialog(Me)

                    If elObj.DialogResult = Windows.Forms.DialogResult.OK Then

                        CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)

                    End If
                End If

            End If

            ' Runs only when the Try body completes; the flag restores the timer to its state on
            ' entry.
            If timerAttivo Then
                Me.Timer1.Start()
            End If

        Catch ex As Exception

            ' The log source joins machine name and application version so the entry shows where
            ' the error came from.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in Editazione Lavoro", ex)

            MostraMessaggio("Errore in apertura finestra editazione lavoro: " & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try


    End Sub


    ''' <summary>
    ''' With rimuoviFiltro all four filter fields are cleared and the list is reloaded at once.
    ''' Otherwise frmFiltraLavori opens with the current user name and the current activity
    ''' selection, and its choices replace the fields only on OK, so Cancel keeps the previous
    ''' filter. Errors here are only logged, never shown.
    ''' </summary>
    Public Sub filtraLavori(Optional ByVal rimuoviFiltro As Boolean = False)

        Try

            If rimuoviFiltro Then

                ' The activity list is emptied in place, unlike the other three fields which
                ' become Nothing, and is passed on empty to CaricaLavori.
                filtraAttivita.Clear()

                filtraPerOperatore = Nothing

                filtraAvviateDa = Nothing

                filtraPerStato = Nothing

                CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)


            Else

                Dim elObj As New frmFiltraLavori(fendalia.common.CurrentUser.GetInstance.Nome, filtraAttivita)

                elObj.ShowDialog()

                If elObj.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The field now refers to the dialog's own collection of selected activities.
                    filtraAttivita = elObj.attivitaSelezionate

                    filtraPerOperatore = elObj.perOperatore

                    filtraAvviateDa = elObj.iniziateDaOperatore

                    filtraPerStato = elObj.perStato

                    CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)

                End If

            End If


        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in Filtra Dati Lavoro", ex)

        End Try

    End Sub


    ''' <summary>
    ''' Requests state DAAVVIARE for the current activity. The request goes out only for a record
    ''' row whose Codice cell is not blank once trimmed, so a row holding only spaces is skipped.
    ''' InUtilizzo runs after the Try, even when nothing was selected or the change failed.
    ''' </summary>
    Private Sub btnDaAvviare_Click(sender As System.Object, e As System.EventArgs) Handles btnDaAvviare.Click

        Try

            If gridAttivita.GetRow IsNot Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then

                If Not gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length = 0 Then

                    cambiaStatoAttivita(gridAttivita.CurrentRow.Cells("IDAttivita").Value, "DAAVVIARE")

                End If

            End If

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in cambio stato attivita", ex)

            MostraMessaggio("Errore in Cambio Stato Attivita: " & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

        'aggiorno per altri utenti
        InUtilizzo()

    End Sub

    ''' <summary>
    ''' Same checks as btnDaAvviare_Click, requesting state INLAVORO.
    ''' </summary>
    Private Sub btnInLavoro_Click(sender As System.Object, e As System.EventArgs) Handles btnInLavoro.Click

        Try

            If gridAttivita.GetRow IsNot Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then

                If Not gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length = 0 Then

                    cambiaStatoAttivita(gridAttivita.CurrentRow.Cells("IDAttivita").Value, "INLAVORO")

                End If

            End If

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in cambio stato attivita", ex)

            MostraMessaggio("Errore in Cambio Stato Attivita: " & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

        'aggiorno per altri utenti
        InUtilizzo()

    End Sub

    ''' <summary>
    ''' Same checks as btnDaAvviare_Click, requesting state TERMINATO.
    ''' </summary>
    Private Sub btnTerminato_Click(sender As System.Object, e As System.EventArgs) Handles btnTerminato.Click

        Try

            If gridAttivita.GetRow IsNot Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then

                If Not gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length = 0 Then

                    cambiaStatoAttivita(gridAttivita.CurrentRow.Cells("IDAttivita").Value, "TERMINATO")

                End If

            End If

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in cambio stato attivita", ex)

            MostraMessaggio("Errore in cambio stato Attivita: " & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

        'aggiorno per altri utenti
        InUtilizzo()

    End Sub


    ''' <summary>
    ''' Does nothing when the ID is not positive or when Find matches no row; in those cases no
    ''' notice is sent either. The dialog gets the target state, the current user's name and the
    ''' activity's present state; only on OK is the job's activity grid reloaded, followed by
    ''' ValutaStatoLavoro.
    ''' </summary>
    Private Sub cambiaStatoAttivita(ByVal IDAttivita As Long, ByVal Stato As String)

        'nella vista dei lavori terminati l'operatore non può cambiare lo stato delle attività
        If frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI AndAlso
        fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            'nessun pulsante di modifica attivita qui funziona
            Exit Sub
        End If

        If IDAttivita > 0 Then

            Dim ret As Boolean

            ' Find returns True on a match and makes the matching row current, so the GetValue
            ' below reads that activity rather than whatever row was selected before.
            ret = gridAttivita.Find(gridAttivita.RootTable.Columns("IDAttivita"), Janus.Windows.GridEX.ConditionOperator.Equal, IDAttivita, -1, 1)

            If ret Then

                Dim StatoAttivita As Long
                StatoAttivita = gridAttivita.GetValue("IDStatoAttivita")

                Dim f As New frmCambioStatoAttivita(IDAttivita, Stato, frmMain.UtenteCorrente.Nome, StatoAttivita, True)

                f.ShowDialog(Me)

                ' Errors from the reload or the job-state evaluation are only logged, because the
                ' dialog has already closed with OK.
                If f.DialogResult = Windows.Forms.DialogResult.OK Then

                    Try

                        'aggiorno la vista delle attivita/lavoro
                        CaricaAttivitaLavoro(IDLavoroSelezionato)

                        'controllo se sistemare lo stato del lavoro
                        ValutaStatoLavoro()

                    Catch ex As Exception

                        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ViewLavori", "Errore in cambio stato attività.", ex)

                    End Try

                End If

                'notifica a muso    
                frmMain.programmaInUtilizzo()

            End If

        End If

    End Sub


    ''' <summary>
    ''' On the total row the Scaricato cell shows how many rows have Scaricato = True, not the row
    ''' count: with 5 parcels of which 3 are unloaded it shows 3.
    ''' </summary>
    Private Sub gridColli_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridColli.FormattingRow

        If e.Row.RowType = Janus.Windows.GridEX.RowType.TotalRow Then

            'dati colli scaricati
            Dim conditionfiltro As New Janus.Windows.GridEX.GridEXFilterCondition(gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.ConditionOperator.Equal, True)

            gridColli.GetTotalRow.Cells("Scaricato").Value = gridColli.GetTotal(gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.AggregateFunction.Count, conditionfiltro)

        End If


    End Sub

    ''' <summary>
    ''' Operators in the finished-jobs view get no dialog, but the notice at the end is still sent.
    ''' Otherwise frmInserisciColli opens for the job with the given scarica flag and parcel count,
    ''' and on OK the parcel grid is rebound to freshly read data. Every caller in this class passes
    ''' False and 0.
    ''' </summary>
    Private Sub gestisciColli(ByVal IDLavoro As Long, Optional ByVal scarica As Boolean = False, Optional ByVal ncolli As Integer = 0)

        'nella vista dei lavori terminati l'operatore non può gestire i colli
        If frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI AndAlso
        fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            'nessun pulsante di modifica attivita qui funziona
        Else

            Dim elObj As New frmInserisciColli(IDLavoro, 0, scarica, ncolli)

            elObj.ShowDialog()

            'aggiorno la griglia colli e non occorre valutare lo stato del lavoro
            If elObj.DialogResult = Windows.Forms.DialogResult.OK Then

                gridColli.DataSource = leggiDatiColli(IDLavoro, False)

            End If

        End If

        'notifica a muso    
        frmMain.programmaInUtilizzo()

    End Sub

    ''' <summary>
    ''' Opens parcel management for the job selected in the jobs grid.
    ''' </summary>
    Private Sub btnCaricaColli_Click(sender As System.Object, e As System.EventArgs) Handles btnCaricaColli.Click

        gestisciColli(IDLavoroSelezionato, False, 0)
    End Sub

    ''' <summary>
    ''' Each tab change sends the notice. Parcel data is read only when the parcel tab becomes
    ''' selected, so it is not loaded while hidden.
    ''' </summary>
    Private Sub uipTabs_SelectedPanelChanged(sender As System.Object, e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles uipTabs.SelectedPanelChanged

        'gestisco l'apertura, notifica a muso    
        frmMain.programmaInUtilizzo()

        'riempio la griglia solo se visibile
        If uipTabs.SelectedPanel Is uipColli Then
            gridColli.DataSource = leggiDatiColli(IDLavoroSelezionato, False)
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking a parcel row opens the same dialog as the load button, for the whole job
    ''' rather than the clicked row.
    ''' </summary>
    Private Sub gridColli_RowDoubleClick(sender As System.Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridColli.RowDoubleClick


        gestisciColli(IDLavoroSelezionato, False, 0)

    End Sub

    ''' <summary>
    ''' NomeFile is display text only and is derived from PathFile. Backslashes become the platform
    ''' separator so GetFileName splits correctly: "arch\ordini\doc.pdf" gives "doc.pdf".
    ''' </summary>
    Private Sub gridAllegati_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAllegati.FormattingRow

        'non faccio updating nel database ma mi serve per le etichette grafiche
        e.Row.Cells("NomeFile").Text = System.IO.Path.GetFileName(CStr(e.Row.Cells("PathFile").Value).Replace("\"c, IO.Path.DirectorySeparatorChar))

    End Sub

    Private Sub btnAggiungiAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnAggiungiAllegato.Click

        AggiungiAllegato()

    End Sub
    Private Sub btnRimuoviAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnRimuoviAllegato.Click

        ' Requires a current row whose PathFile is neither Nothing nor empty; the confirmation's
        ' default button is Yes.
        If Not gridAllegati.GetRow Is Nothing AndAlso gridAllegati.GetRow.Cells("PathFile").Value IsNot Nothing AndAlso gridAllegati.GetRow.Cells("PathFile").Value <> "" Then

            If MostraMessaggio("Sei sicuro di voler eliminare l'allegato '" & System.IO.Path.GetFileName(gridAllegati.GetRow.Cells("PathFile").Value) & "'?", tipoFinestra.SiNo, defaultposition.Si) Then

                RimuoviAllegato()

            End If

        End If

    End Sub


    ''' <summary>
    ''' Asks for a destination folder and appends the attachment's file name to it. An existing file
    ''' there is overwritten only if the user agrees; otherwise the method exits without copying.
    ''' The copy goes through My.Computer.Network.UploadFile with the archive user and password from
    ''' the configuration. fpathdestinazione is declared before the Try so the error log can include
    ''' it; it is still empty if the failure came before it was built.
    ''' </summary>
    Private Sub scaricaAllegato(ByVal pathfile As String)

        Dim fldBrowser As New FolderBrowserDialog

        Dim fpathdestinazione As String = ""

        Try

            If fldBrowser.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' Backslashes are normalised as in gridAllegati_FormattingRow before taking the
                ' file name.
                fpathdestinazione = My.Computer.FileSystem.CombinePath(fldBrowser.SelectedPath, System.IO.Path.GetFileName(pathfile.Replace("\"c, IO.Path.DirectorySeparatorChar)))

                If My.Computer.FileSystem.FileExists(fpathdestinazione) Then

                    If Not MostraMessaggio("Il file è già presente nella directory." & vbCrLf & "Vuoi sovrascriverlo?", tipoFinestra.SiNo, defaultposition.Si) Then
                        Exit Sub
                    End If

                End If

                My.Computer.Network.UploadFile(pathfile, fpathdestinazione, fendalia.common.CFGManager.UserArchPath, fendalia.common.CFGManager.PwsArchPath)

                ' Waits half a second before showing the success message.
                System.Threading.Thread.Sleep(500)

                MostraMessaggio("Copia correttamente avvenuta", tipoFinestra.Ok, defaultposition.Si)

            End If


        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore nella copia del file " & pathfile & " in " & fpathdestinazione, ex)

            MostraMessaggio("Errore nella copia del file: " & vbCrLf & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same non-empty PathFile check as removal; InUtilizzo runs after the Try whatever
    ''' the outcome.
    ''' </summary>
    Private Sub btnScaricaAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnScaricaAllegato.Click

        Try

            If Not gridAllegati.GetRow Is Nothing AndAlso gridAllegati.GetRow.Cells("PathFile").Value IsNot Nothing AndAlso gridAllegati.GetRow.Cells("PathFile").Value <> "" Then

                scaricaAllegato(gridAllegati.GetValue("PathFile"))

            End If

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in scarico allegato", ex)

            MostraMessaggio("Errore nello scarico del file allegato:" & vbCrLf & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

        ' notifica a muso    
        InUtilizzo()

    End Sub

    ''' <summary>
    ''' Operators in the finished-jobs view cannot open the label dialog. The dialog receives the
    ''' job ID, the company, a description built as document type, code, "del" and document date
    ''' from the detail fields, and the delivery date text.
    ''' </summary>
    Private Sub btnCreaEtichette_Click(sender As System.Object, e As System.EventArgs) Handles btnCreaEtichette.Click


        'nella vista dei lavori terminati l'operatore non può creare etichette
        If frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI AndAlso
        fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            'nessun pulsante di modifica attivita qui funziona
            Exit Sub
        End If

        Dim f As New frmCreaEtichette(IDLavoroSelezionato, edSocieta.Text, edTipoDocumento.Text & " " & edCodiceDocumento.Text & " del " & edDataDocumento.Text, edDataConsegna.Text)
        f.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' A double click acts like the view button, opening the attachment of the current row.
    ''' </summary>
    Private Sub gridAllegati_RowDoubleClick(sender As System.Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridAllegati.RowDoubleClick

        btnVisualizzaAllegato_Click(Me, New EventArgs)

    End Sub

    ''' <summary>
    ''' Only the Note and PathFile columns are handled. A Note edit is saved only when
    ''' controllaOperatore returns a non-empty message for the current user; otherwise the old value
    ''' is restored and the row edit cancelled. PathFile edits are always rejected.
    ''' </summary>
    Private Sub gridAllegati_UpdatingCell(sender As System.Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles gridAllegati.UpdatingCell

        If e.Column.Key = "Note" Then

            Dim message As String

            message = frmMain.controllaOperatore(fendalia.common.CurrentUser.GetInstance.Nome, "")

            If Not message Is Nothing AndAlso message <> "" Then

                ' The attachment is rebuilt from the current bound row with e.Value as the new
                ' note. DBNull becomes Nothing for EliminatoDa and EliminatoIl and 0 for IDLavoro
                ' and ID.
                Dim olAll As New Allegato(CType(AllegatiBindingSource.Current, DataRowView).Row("PathFile"), CType(AllegatiBindingSource.Current, DataRowView).Row("InseritoDa"), CType(AllegatiBindingSource.Current, DataRowView).Row("InseritoIl"), e.Value, IIf(CType(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") Is DBNull.Value, Nothing, CType(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa")), IIf(CType(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") Is DBNull.Value, Nothing, CType(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl")), IIf(CType(AllegatiBindingSource.Current, DataRowView).Row("IDLavoro") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row("IDLavoro")), IIf(CType(AllegatiBindingSource.Current, DataRowView).Row("ID") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row("ID")))

                'salvo il nuovo valore nell'allegato
                salvaAllegato(olAll, IDLavoroSelezionato, mFilesArchivePath)

            Else

                'annullo la modifica 
                MostraMessaggio("Inserire un utente valido.", tipoFinestra.Ok, defaultposition.Si)
                ' Restoring InitialValue and cancelling the row edit keeps the refused note out of
                ' the grid.
                e.Value = e.InitialValue
                gridAllegati.GetRow.CancelEdit()

            End If

        ElseIf e.Column.Key = "PathFile" Then

            ' Setting Cancel refuses the edit, so the stored path can never be changed from the
            ' grid.
            e.Value = e.InitialValue
            e.Cancel = True

        End If

    End Sub

    Private Sub gridLavori_UpdatingCell(sender As System.Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles gridLavori.UpdatingCell

    End Sub

    ''' <summary>
    ''' Opens the attachment with the program the system associates with its path. Failures are
    ''' shown but not logged, and no empty-path check is made here.
    ''' </summary>
    Private Sub btnVisualizzaAllegato_Click(sender As System.Object, e As System.EventArgs) Handles btnVisualizzaAllegato.Click

        If Not gridAllegati.GetRow Is Nothing Then

            Try

                System.Diagnostics.Process.Start(gridAllegati.GetRow.Cells("PathFile").Value)

            Catch ex As Exception

                MostraMessaggio(ex.Message, tipoFinestra.Ok, defaultposition.Si)

            End Try

        End If

    End Sub

    Private Sub gridAttivita_UpdatingCell(sender As System.Object, e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles gridAttivita.UpdatingCell

        If e.Column.Key = "OperatorePref" Then

            ' The "(nessuno)" choice is stored as an empty string rather than as that text.
            If e.Value = "(nessuno)" Then

                e.Value = ""

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the DataDocumento filter to "on or after" today minus MesiArchivioLavori months, date
    ''' only. With 3 months the list keeps documents dated from midnight of the same day three
    ''' months ago.
    ''' </summary>
    Private Sub mostraIntervalloPredefinito()

        Try

            'mostro sempre dall'ultimo periodo di archivio nel filtro
            gridLavori.RootTable.Columns("DataDocumento").FilterRowComparison = ConditionOperator.GreaterThanOrEqualTo

            ' The filter row must be current for SetValue to write into it; UpdateData then
            ' applies the value.
            gridLavori.Row = gridLavori.FilterRow.Position

            gridLavori.SetValue("DataDocumento", Now.AddMonths(-1 * fendalia.common.CFGManager.MesiArchivioLavori).Date)

            gridLavori.UpdateData()

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in mostraIntervalloPredefinito", ex)

            MostraMessaggio("Errore in caricamento finestra:" & vbCrLf & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

    End Sub

    ''' <summary>
    ''' Each change of sort keys hands the root table to frmMain.sortByOre.
    ''' </summary>
    Private Sub gridAttivita_SortKeysChanged(sender As Object, e As EventArgs) Handles gridAttivita.SortKeysChanged

        'ordinamento per ore impegnato attivita
        frmMain.sortByOre(gridAttivita.RootTable)

    End Sub

    ''' <summary>
    ''' Same checks as btnDaAvviare_Click, requesting state SOSPESO.
    ''' </summary>
    Private Sub btnFermo_Click(sender As System.Object, e As System.EventArgs) Handles btnFermo.Click


        Try

            If gridAttivita.GetRow IsNot Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then

                If Not gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length = 0 Then

                    cambiaStatoAttivita(gridAttivita.CurrentRow.Cells("IDAttivita").Value, "SOSPESO")

                End If

            End If

        Catch ex As Exception

            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in cambio stato attivita", ex)

            MostraMessaggio("Errore in Cambio Stato Attivita: " & ex.Message, tipoFinestra.Ok, defaultposition.Si)

        End Try

        'aggiorno per altri utenti
        InUtilizzo()

    End Sub

    ''' <summary>
    ''' Enter on a record row in DataConsegna or OraConsegna commits the delivery date. For
    ''' OraConsegna the date part of DataConsegna gets OraConsegna added as whole hours, so
    ''' OraConsegna 14 gives that day at 14:00. If DataConsegna is DBNull, Date.MinValue is written
    ''' and no hours are added. Enter on the filter row only applies the filter.
    ''' </summary>
    Private Sub gridLavori_KeyDown(sender As Object, e As KeyEventArgs) Handles gridLavori.KeyDown
        ' With no current row there is nothing to commit, and the CurrentColumn checks below are
        ' not reached.
        If gridLavori.GetRow Is Nothing Then Exit Sub

        'con Invio su data o ora di consegna aggiorno la data di consegna
        If e.KeyCode = Keys.Enter AndAlso (gridLavori.GetRow.RowType = Janus.Windows.GridEX.RowType.Record AndAlso _
                                           (gridLavori.CurrentColumn.Key = "DataConsegna" OrElse gridLavori.CurrentColumn.Key = "OraConsegna")) Then

            Dim ladata As Date

            If gridLavori.CurrentColumn.Key = "OraConsegna" Then

                'compongo la data di consegna con l'ora indicata
                ladata = If(gridLavori.GetValue("DataConsegna") IsNot DBNull.Value, CDate(CDate(gridLavori.GetValue("DataConsegna")).ToShortDateString), Date.MinValue)

                If ladata > Date.MinValue Then
                    ' A DBNull hour counts as 0, leaving the time at midnight.
                    ladata = ladata.AddHours(CInt(If(gridLavori.GetValue("OraConsegna") Is DBNull.Value, 0, gridLavori.GetValue("OraConsegna"))))
                End If

                gridLavori.SetValue("DataConsegna", ladata)

            End If

            ' The cell and the row edit are committed before dtaConsegnavariata is set and
            ' aggiornaDataConsegna runs.
            gridLavori.UpdateData()

            gridLavori.GetRow.EndEdit()

            dtaConsegnavariata = True

            aggiornaDataConsegna()


        ElseIf e.KeyCode = Keys.Enter AndAlso gridLavori.GetRow.RowType = RowType.FilterRow Then

            ' Committing the filter row applies the values typed into it.
            gridLavori.UpdateData()

            gridLavori.GetRow.EndEdit()

        End If

    End Sub

End Class
