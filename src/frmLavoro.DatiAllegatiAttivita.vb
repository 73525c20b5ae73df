' Fills a work-order form from a loaded record, from a record being copied, or with empty grids
' for a new one, and manages its attachment, package and activity grids. VisualizzaDatiLavoro
' picks one of the three sources and then calls the Carica loaders, which bind data from
' LavoroManager and make the matching tab bold when rows exist. Attachments are added and removed
' only by editing rows in AllegatiBindingSource. Removing one stamps EliminatoDa and EliminatoIl
' on the row instead of deleting it, and re-adding a file first stamps its existing active row the
' same way. Grid events on the activity list record who started or finished an activity, and when,
' as its Stato cell changes, and they fill defaults for Stato and Sequenza before a record is
' committed.
Imports System.IO
Imports StatoAttivita.fendalia.common
Imports StatoAttivita.Manager
Imports Janus.Windows.GridEX
Partial Public Class frmLavoro
    Inherits System.Windows.Forms.Form

#Region "Metodi riguardanti i dati del lavoro"

    ''' <summary>
    ''' Lavoro takes precedence over LavoroDaCopiare. When both are Nothing the form is treated as
    ''' new, and the attachment, activity and package grids are all loaded for ID 0.
    ''' </summary>
    Private Sub VisualizzaDatiLavoro()
        If (Lavoro IsNot Nothing) Then
            'visualizzo i dati provenienti da sqlparameter
            comboCliente.Value = Lavoro.CodiceCliente
            comboDocumento.SelectedValue = Lavoro.TipoDocumento
            edDocumento.Text = Lavoro.CodiceDocumento
            calendarDocumento.Value = Lavoro.DataDocumento
            ' The referent change handler rebuilds edRecapitoRef from the contact list, so
            ' edRecapitoRef must be assigned after this line for the stored text to win over that
            ' rebuild.
            comboReferente.SelectedValue = Lavoro.Referente
            edSettore.Text = Lavoro.SettoreCliente
            edRuolo.Text = Lavoro.RuoloCliente
            edNoteAmministrative.Text = Lavoro.NoteAmministrative
            edRecapito.Text = Lavoro.Recapiti
            edRecapitoRef.Text = Lavoro.RecapitiReferente
            calendarCreato.Value = Lavoro.DataCreazione
            edCommessa.Text = Lavoro.NumCommessa


            ' DataConsegna is nullable. With no value, the calendar goes to its null state and the
            ' hour combo is cleared. Otherwise the date goes to the calendar and only the hour
            ' goes to comboOreConsegna, so a delivery at 14:30 selects 14.
            If (Lavoro.DataConsegna.HasValue) Then
                calendarConsegna.Value = Lavoro.DataConsegna.Value.ToShortDateString
                calendarConsegna.IsNullDate = False
                comboOreConsegna.SelectedValue = Lavoro.DataConsegna.Value.Hour
            Else
                calendarConsegna.IsNullDate = True
                comboOreConsegna.SelectedValue = Nothing
            End If

            comboMezzoConsegna.SelectedValue = Lavoro.ConsegnaMezzo

            comboPriorita.SelectedValue = Lavoro.Priorita
            edStatoLavoro.Text = Lavoro.Stato
            chkLavorabile.Checked = Lavoro.Lavorabile
            edLavorazione.Lines = Lavoro.Lavorazioni
            edMateriale.Lines = Lavoro.MaterialeRicevuto

            ' Each loader catches and logs its own exceptions, so a failure loading attachments
            ' does not stop the activities or packages from loading.
            CaricaAllegatiLavoro(Lavoro.ID)
            CaricaAttivitaLavoro(Lavoro.ID)
            CaricaColliLavoro(Lavoro.ID)

            ' Builds FilesArchPath\CodiceCliente\yyyy\MM\dd_TTT_CodiceDocumento. Month 3 becomes
            ' "03". TipoDocumento is left-padded with underscores and cut to three characters, so
            ' "F" becomes "__F" and "FATT" becomes "FAT".
            Dim FolderPath As String = CFGManager.FilesArchPath & "\" & Lavoro.CodiceCliente & "\" & Lavoro.DataDocumento.Year.ToString("0000") & "\" & Lavoro.DataDocumento.Month.ToString("00") & "\" & Lavoro.DataDocumento.Day.ToString("00") & "_" & Lavoro.TipoDocumento.PadLeft(3, "_"c).Substring(0, 3) & "_" & Lavoro.CodiceDocumento

        ElseIf (LavoroDaCopiare IsNot Nothing) Then
            ' A copy takes over only the customer, referent, contact, delivery-method, priority,
            ' processing and material fields. Document number, document date, delivery date and
            ' state keep whatever the form already shows.
            comboCliente.Value = LavoroDaCopiare.CodiceCliente
            comboReferente.SelectedValue = LavoroDaCopiare.Referente
            edNoteAmministrative.Text = LavoroDaCopiare.NoteAmministrative
            edRecapito.Text = LavoroDaCopiare.Recapiti
            edRecapitoRef.Text = LavoroDaCopiare.RecapitiReferente
            edSettore.Text = LavoroDaCopiare.SettoreCliente
            edRuolo.Text = LavoroDaCopiare.RuoloCliente
            comboMezzoConsegna.SelectedValue = LavoroDaCopiare.ConsegnaMezzo

            comboPriorita.SelectedValue = LavoroDaCopiare.Priorita
            edLavorazione.Lines = LavoroDaCopiare.Lavorazioni
            edMateriale.Lines = LavoroDaCopiare.MaterialeRicevuto
            ' Loads the activity table for ID 0 so the binding source has a table that the copied
            ' activities can be appended to.
            CaricaAttivitaLavoro(0)

            Try
                For Each a As Manager.LavoroManager.AttivitaLavoro In LavoroDaCopiare.Attivita
                    Dim attGiaFatta As Manager.AttivitaManager.Attivita = a.Attivita
                    ' AddNew makes the new row Current, so the assignments that follow write into
                    ' it. All IDs are zeroed and Stato is reset to NUOVO with empty start/end
                    ' fields and zero time and packages, so the copy is unstarted and unlinked.
                    ' Code, description, department, notes and sequence are kept from the source.
                    AttivitaBindingSource.AddNew()
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("IDLavoro") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("IDStato") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("IDAttivita") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("CodiceAttivita") = attGiaFatta.Codice
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("Attivita") = attGiaFatta.Descrizione
                    ' An activity with no Reparto gets an empty string rather than a null in the
                    ' row.
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("Reparto") = If(attGiaFatta.Reparto Is Nothing, "", attGiaFatta.Reparto.Descrizione)
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("Stato") = "NUOVO"
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("DataAvvio") = DBNull.Value
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("UtenteAvvio") = DBNull.Value
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("DataFine") = DBNull.Value
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("UtenteFine") = DBNull.Value
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("OreLavoro") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("MinutiLavoro") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("Colli") = 0
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("NoteAttivita") = a.Note
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("NoteOperatore") = ""
                    DirectCast(AttivitaBindingSource.Current, DataRowView).Row("Sequenza") = a.Sequenza
                Next
                ' EndEdit commits the pending new row so it becomes part of the table before
                ' attachments are loaded.
                AttivitaBindingSource.EndEdit()
            Catch ex As Exception
                ' If an error occurs mid-loop it is logged, and any rows added before it stay in
                ' the list.
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in inserimento attivita.", ex)
            End Try

            'copia tra i dati del lavoro da copiare quelli originali
            CaricaAllegatiLavoro(0, True)
            ' Only attachments not marked deleted whose file still exists on disk are copied. The
            ' new row points at the same PathFile and is stamped as inserted now by the current
            ' user.
            If copiaAllegati Then
                Try

                    For Each a As Manager.LavoroManager.Allegato In LavoroDaCopiare.Allegati
                        If (Not a.EliminatoIl.HasValue) AndAlso My.Computer.FileSystem.FileExists(a.PathFile) Then
                            AllegatiBindingSource.AddNew()
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("ID") = 0
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("IDLavoro") = 0
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("PathFile") = a.PathFile
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("Note") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("InseritoDa") = fendalia.common.CurrentUser.GetInstance.Nome
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("InseritoIl") = Now

                        End If
                    Next
                    ' Commits the last added attachment row; with no qualifying attachments
                    ' nothing is pending.
                    AllegatiBindingSource.EndEdit()
                Catch ex As Exception
                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in inserimento allegati.", ex)
                End Try
            End If

            'gestione colli
            CaricaColliLavoro(0)
        Else
            'il lavoro è nuovo
            CaricaAllegatiLavoro(0, True)
            CaricaAttivitaLavoro(0)
            CaricaColliLavoro(0)
        End If
    End Sub

#End Region

#Region "Metodi riguardanti gli allegati"
    ''' <summary>
    ''' Opens a multi-select dialog starting at CFGManager.FilesSrcPath and adds one attachment row
    ''' per chosen file, with PathFile set to the chosen source path. A file counts as already
    ''' attached when an active row (EliminatoDa null) has PathFile equal either to the chosen path
    ''' or to the path it would have in the archive folder. The user is then asked whether to
    ''' overwrite, and on yes that active row is stamped deleted before the new row is added.
    ''' </summary>
    Private Sub AggiungiAllegato()
        Dim ofdAllegati As OpenFileDialog = New OpenFileDialog()
        Try
            ofdAllegati.Title = "Seleziona file da allegare"
            ofdAllegati.InitialDirectory = CFGManager.FilesSrcPath
            ofdAllegati.Multiselect = True
            ofdAllegati.Filter = "All files (*.*)|*.*"
            ofdAllegati.FilterIndex = 1
            ofdAllegati.RestoreDirectory = True

            If ofdAllegati.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Without a loaded Lavoro the archive folder is just FilesArchPath, so the archive
                ' match compares against FilesArchPath\filename.
                Dim FolderPath As String = CFGManager.FilesArchPath
                Dim tipoDoc As String = String.Empty
                If (Lavoro IsNot Nothing) Then
                    FolderPath &= "\" & Lavoro.CodiceCliente
                    tipoDoc = Lavoro.TipoDocumento
                    Dim dt As Date = Lavoro.DataDocumento
                    FolderPath = FolderPath & "\" & dt.Year.ToString("0000") & "\" & dt.Month.ToString("00") & "\" & dt.Day.ToString("00")
                    ' Same folder layout as in VisualizzaDatiLavoro. A two-letter type "AB"
                    ' becomes "_AB" here.
                    FolderPath = FolderPath & "_" & tipoDoc.PadLeft(3, "_"c).Substring(0, 3) & "_" & Lavoro.CodiceDocumento
                End If
                Dim files() As String = ofdAllegati.FileNames
                Dim fp As String
                If (files IsNot Nothing) Then
                    Try
                        For Each s In files
                            fp = s
                            ' fn is the chosen file's name placed under the archive folder. It is
                            ' used only to detect an existing row that already points into the
                            ' archive.
                            Dim fn = My.Computer.FileSystem.CombinePath(FolderPath, My.Computer.FileSystem.GetName(s))

                            ' Each condition also requires EliminatoDa to be null, so rows already
                            ' stamped deleted never count as duplicates.
                            Dim condFindAdd As New GridEXFilterCondition(gridAllegati.RootTable.Columns("PathFile"), ConditionOperator.Equal, fp)
                            condFindAdd.AddCondition(New GridEXFilterCondition(gridAllegati.RootTable.Columns("EliminatoDa"), ConditionOperator.IsNull, Nothing))

                            Dim condFindArch As New GridEXFilterCondition(gridAllegati.RootTable.Columns("PathFile"), ConditionOperator.Equal, fn)
                            condFindArch.AddCondition(New GridEXFilterCondition(gridAllegati.RootTable.Columns("EliminatoDa"), ConditionOperator.IsNull, Nothing))

                            ' Counts matching rows through the NomeFile column. Zero for both
                            ' conditions means the file is new and no question is asked.
                            If CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, condFindAdd)) = 0 AndAlso
                                CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, condFindArch)) = 0 Then

                                ' non fa nulla
                            Else
                                If Not frmMsgBox.MostraMessaggio("Il file selezionato è già presente nella lista degli allegati." & vbCrLf & "Vuoi sovrascriverlo?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                                    ' Answering No skips only this file; the loop continues with
                                    ' the remaining selections.
                                    Continue For
                                End If
                            End If
                            ' The chosen-path match is checked before the archive-path match, so
                            ' when both exist only the chosen-path row is stamped deleted.
                            If (CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, condFindAdd)) > 0) Then
                                ' Find positions the grid on a matching row, and the stamp is
                                ' written through AllegatiBindingSource.Current, which relies on
                                ' the grid being bound to that source.
                                If gridAllegati.Find(condFindAdd, -1, 1) Then
                                    DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") = CurrentUser.GetInstance.Nome
                                    DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") = Now
                                End If
                            ElseIf (CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, condFindArch)) > 0) Then
                                If gridAllegati.Find(condFindArch, -1, 1) Then
                                    DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") = CurrentUser.GetInstance.Nome
                                    DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") = Now
                                End If
                            End If
                            ' The replacement row is always added after any old row is stamped, so
                            ' exactly one active row remains for the file.
                            AllegatiBindingSource.AddNew()
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("ID") = 0
                            ' IDLavoro is 0 when no Lavoro is loaded, the same as for rows copied
                            ' from another record.
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("IDLavoro") = If(Lavoro Is Nothing, 0, Lavoro.ID)
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("PathFile") = fp
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("Note") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") = DBNull.Value
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("InseritoDa") = fendalia.common.CurrentUser.GetInstance.Nome
                            DirectCast(AllegatiBindingSource.Current, DataRowView).Row("InseritoIl") = Now
                        Next
                        AllegatiBindingSource.EndEdit()
                    Catch ex As Exception
                        ' An error here is logged and the remaining files are not added, but the
                        ' grid refresh and the remembered folder below still run.
                        MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in inserimento allegati.", ex)
                    End Try
                    ' Refetch reloads the grid's rows from the source so new rows and deletion
                    ' stamps show. Refresh then repaints.
                    gridAllegati.Refetch()
                    gridAllegati.Refresh()
                    ' The folder of the first chosen file becomes the starting folder for the next
                    ' dialog.
                    CFGManager.FilesSrcPath = Path.GetDirectoryName(Path.GetFullPath(files(0)))
                End If
            End If

        Catch ex As Exception
            ' Errors outside the per-file loop are logged and rethrown wrapped, so the caller sees
            ' them. Finally disposes the dialog on either path.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Eccezione nella selezione dei files da allegare.", ex)
            Throw New Exception("Eccezione nella scelta dei files da allegare", ex)
        Finally
            ofdAllegati.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the current attachment row keeps existing and only gets the user and time
    ''' stamps, so it stays visible, because CaricaAllegatiLavoro loads deleted rows by default. The
    ''' confirmation defaults to Si.
    ''' </summary>
    Private Sub RimuoviAllegato()
        If frmMsgBox.MostraMessaggio("Sei sicuro di voler eliminare l'allegato selezionato?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
            Try
                DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoDa") = CurrentUser.GetInstance.Nome
                DirectCast(AllegatiBindingSource.Current, DataRowView).Row("EliminatoIl") = Now
            Catch ex As Exception
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Eccezione nella rimozione dei files da allegare.", ex)
                Throw New Exception("Eccezione nella rimozione dei files da allegare", ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Binds gridColli directly to the manager result rather than through a binding source, then
    ''' makes the packages tab bold when at least one row exists. Errors are logged and not
    ''' rethrown.
    ''' </summary>
    Private Sub CaricaColliLavoro(ByVal IDLavoro As Long)
        Try
            gridColli.DataSource = LavoroManager.leggiDatiColli(IDLavoro, True)
            If gridColli.GetRows.Length > 0 Then
                tabColli.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                tabColli.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in CaricaColliLavoro", ex)
        End Try
    End Sub

    ''' <summary>
    ''' mostraEliminati defaults to True, so rows stamped deleted are loaded too. The bold check
    ''' reads gridAllegati rows, which depends on the grid being bound to AllegatiBindingSource.
    ''' </summary>
    Private Sub CaricaAllegatiLavoro(ByVal IDLavoro As Long, Optional ByVal mostraEliminati As Boolean = True)
        Try
            AllegatiBindingSource.DataSource = LavoroManager.getAllegatiLavoro(IDLavoro, mostraEliminati)
            If gridAllegati.GetRows.Length > 0 Then
                tabAllegati.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                tabAllegati.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in CaricaAllegatiLavoro", ex)
        End Try

    End Sub

    Private Sub btnAggiungiAllegato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiAllegato.Click
        AggiungiAllegato()
    End Sub

    Private Sub btnRimuoviAllegato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRimuoviAllegato.Click
        RimuoviAllegato()
    End Sub

#End Region

#Region "Metodi riguardanti le attivita"

    ''' <summary>
    ''' Rebuilds edRecapitoRef from the selected referent. The non-blank Telefono, Telefono1,
    ''' Cellulare and EMail values are joined with ", " in that order, so a referent with only
    ''' Telefono1 "123" and EMail "a@b" gives "123, a@b". lstReferenti is indexed by SelectedIndex,
    ''' so its order must match the combo items.
    ''' </summary>
    Private Sub comboReferente_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboReferente.SelectedItemChanged
        edRecapitoRef.Text = ""
        If comboReferente.SelectedItem IsNot Nothing Then
            If lstReferenti(comboReferente.SelectedIndex).Telefono.Trim <> "" Then
                edRecapitoRef.Text = lstReferenti(comboReferente.SelectedIndex).Telefono
            End If
            If lstReferenti(comboReferente.SelectedIndex).Telefono1.Trim <> "" Then
                edRecapitoRef.Text = edRecapitoRef.Text & If(edRecapitoRef.Text.Trim <> "", ", ", "") & lstReferenti(comboReferente.SelectedIndex).Telefono1
            End If
            If lstReferenti(comboReferente.SelectedIndex).Cellulare.Trim <> "" Then
                edRecapitoRef.Text = edRecapitoRef.Text & If(edRecapitoRef.Text.Trim <> "", ", ", "") & lstReferenti(comboReferente.SelectedIndex).Cellulare
            End If
            If lstReferenti(comboReferente.SelectedIndex).EMail.Trim <> "" Then
                edRecapitoRef.Text = edRecapitoRef.Text & If(edRecapitoRef.Text.Trim <> "", ", ", "") & lstReferenti(comboReferente.SelectedIndex).EMail
            End If
        End If
    End Sub

    Private Sub gridAttivita_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridAttivita.RowDoubleClick

    End Sub

    ''' <summary>
    ''' Reacts only to edits of the Stato and Sequenza cells. Cancelling sets e.Cancel and restores
    ''' e.InitialValue so the cell shows its old value.
    ''' </summary>
    Private Sub gridAttivita_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles gridAttivita.UpdatingCell
        'se stato to TERMINATO --> dialog stati
        If (e.Column.Key = "Stato") Then
            ' A state can be changed only on a row that already has an activity Codice; otherwise
            ' a message is shown and the edit is undone.
            If (gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length > 0) Then
                ' For TERMINATO on an activity already saved (IDAttivita > 0),
                ' frmCambioStatoAttivita is shown modally. Cancel undoes the edit; otherwise its
                ' notes, packages, hours and minutes are written with the finishing user and time.
                ' Unsaved rows just get the finishing user and time.
                If (e.Value.ToString = "TERMINATO") Then

                    Dim attivitaSel As Manager.AttivitaManager.Attivita = AttivitaMng.leggi(gridAttivita.CurrentRow.Cells("Codice").Value.ToString)

                    Dim riferimentoDoc As String = comboDocumento.Text & " " & edDocumento.Text & " " & calendarDocumento.Text
                    If (CLng(gridAttivita.GetValue("IDAttivita")) > 0) Then
                        Dim frmStato As New frmCambioStatoAttivita(CLng(gridAttivita.GetValue("IDAttivita")),
                                                                  e.Value.ToString,
                                                                  frmMain.UtenteCorrente.Nome,
                                                                  CLng(gridAttivita.GetValue("IDStatoAttivita")),
                                                                  True)

                        frmStato.ShowDialog(Me)
                        If frmStato.DialogResult = Windows.Forms.DialogResult.Cancel Then
                            e.Cancel = True
                            e.Value = e.InitialValue
                        Else
                            gridAttivita.SetValue("NoteOperatore", frmStato.NoteOperatore)
                            gridAttivita.SetValue("Colli", frmStato.ColliCaricati)
                            gridAttivita.SetValue("OreLavoro", frmStato.Ore)
                            gridAttivita.SetValue("MinutiLavoro", frmStato.Minuti)
                            gridAttivita.SetValue("UtenteFine", frmMain.UtenteCorrente.Nome)
                            gridAttivita.SetValue("DataFine", Now)
                        End If
                        frmStato.Dispose()
                    Else
                        ' non chiede le note
                        gridAttivita.SetValue("UtenteFine", frmMain.UtenteCorrente.Nome)
                        gridAttivita.SetValue("DataFine", Now)
                    End If
                Else
                    ' update data inizio
                    If e.Value.ToString = "INLAVORO" AndAlso (gridAttivita.GetValue("UtenteAvvio") Is Nothing OrElse gridAttivita.GetValue("UtenteAvvio") Is DBNull.Value OrElse CStr(gridAttivita.GetValue("UtenteAvvio")) = "") Then
                        ' INLAVORO records the starting user and time only while UtenteAvvio is
                        ' empty, so moving back to INLAVORO later keeps the first start.
                        gridAttivita.SetValue("UtenteAvvio", frmMain.UtenteCorrente.Nome)
                        gridAttivita.SetValue("DataAvvio", Now)
                    End If
                End If
            Else
                frmMsgBox.MostraMessaggio("Definire prima una attività.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                e.Cancel = True
                e.Value = e.InitialValue
            End If
        ElseIf (e.Column.Key = "Sequenza") Then
            ' aggiornaSequenza receives the old and new positions, and only when an old value
            ' exists, so setting the first Sequenza on a new row does not trigger reordering.
            If e.InitialValue IsNot Nothing AndAlso e.InitialValue IsNot DBNull.Value Then
                aggiornaSequenza(CInt(e.InitialValue), CInt(e.Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before a grid record is committed. A missing Codice cancels the commit, and then Stato
    ''' defaults to NUOVO. A Sequenza that is null or 0 becomes RecordCount + 1, so with 4 records
    ''' it becomes 5.
    ''' </summary>
    Private Sub gridAttivita_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridAttivita.UpdatingRecord
        'controllo se inserita attivita

        If gridAttivita.CurrentRow.Cells("Codice").Value Is Nothing OrElse gridAttivita.CurrentRow.Cells("Codice").Value Is DBNull.Value Then
            frmMsgBox.MostraMessaggio("Nessuna Attività selezionata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            e.Cancel = True
            ' Moves focus to the column at index 3 so the user can enter the missing activity.
            gridAttivita.Col = 3

        End If

        If gridAttivita.CurrentRow.Cells("Stato").Value Is Nothing OrElse gridAttivita.CurrentRow.Cells("Stato").Value Is DBNull.Value Then
            gridAttivita.SetValue("Stato", "NUOVO")
        End If

        If gridAttivita.CurrentRow.Cells("Sequenza").Value Is Nothing OrElse gridAttivita.CurrentRow.Cells("Sequenza").Value Is DBNull.Value OrElse CInt(gridAttivita.CurrentRow.Cells("Sequenza").Value) = 0 Then
            gridAttivita.SetValue("Sequenza", gridAttivita.RecordCount + 1)
        End If
    End Sub

    Private Sub btnInserisciAttivita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisciAttivita.Click
        ' Adding an activity is handled entirely by inserisciAttivita.
        inserisciAttivita()
    End Sub

#End Region

End Class
