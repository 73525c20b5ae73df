' Handles adding and removing attachments for the selected activity in the attachments grid.
' Attachments are never deleted outright: removing one stamps the current row's EliminatoDa and
' EliminatoIl fields, builds a LavoroManager.Allegato from the row and passes it to salvaAllegato.
' Adding works the same way when a file with the same name is already attached: the old row is
' marked deleted first, and then a new row is added and saved. Both actions first check the view
' and the user type, then need a user name back from frmMain.controllaOperatore, and finally
' reapply the grid's stored NON_ELI filter.
Imports StatoAttivita.frmMain
Imports StatoAttivita.Manager.CommessaManager
Imports StatoAttivita.Manager.LavoroManager
Imports StatoAttivita.Database.dsDatabase

Imports Janus.Windows.GridEX
Imports StatoAttivita.Database

Partial Public Class viewLavori
    Inherits viewBase

#Region "Chiamate da Controller"

#Region "Toolbar/menù"
    ''' <summary>
    ''' Aggiunge un allegato alla lista dell'attività selezionata
    ''' </summary>
    Private Sub AggiungiAllegato()
        ' Un operatore, in vista terminati, non può inserire/eliminare allegati
        If frmMain.vistaLavori = tipoVistaLavoro.TERMINATI AndAlso fendalia.common.CurrentUser.GetInstance().Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            ' An operator in the finished-activities view leaves silently here, with no message.
            Exit Sub
        End If

        ' The operator name is recorded as InseritoDa on new rows and EliminatoDa on replaced
        ' ones; only a Nothing result stops the add.
        Dim mValore As String = frmMain.controllaOperatore(fendalia.common.CurrentUser.GetInstance.Nome, "")
        If mValore Is Nothing Then
            frmMsgBox.MostraMessaggio("Inserire un utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Exit Sub
        End If

        ' The Using block disposes the dialog even when the outer Catch rethrows.
        Using OpenFileDialog1 As New OpenFileDialog
        Try
            OpenFileDialog1.Title = "Seleziona file da allegare"
            OpenFileDialog1.InitialDirectory = fendalia.common.CFGManager.FilesSrcPath
            OpenFileDialog1.Multiselect = True
            OpenFileDialog1.Filter = "All files (*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If OpenFileDialog1.FileNames IsNot Nothing Then
                    Try
                        ' Each selected file is confirmed on its own, so declining one skips only
                        ' that file and the loop goes on.
                        For Each mFile As String In OpenFileDialog1.FileNames
                            ' ***** 20120201 Nuovo salvataggio allegati *****
                            'Controllo se il file inserito esiste già tra i file meteo allegati
                            'se esiste già e non è stato eliminato classico messaggio di sovrascrittura
                            If frmMsgBox.MostraMessaggio("Sei sicuro di voler aggiungere l'allegato '" & mFile & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                                ' Duplicates are matched by file name inside the archive folder,
                                ' not by source path: for example, "C:\docs\a.pdf" becomes
                                ' mFilesArchivePath combined with "a.pdf".
                                Dim cmpFilename As String = My.Computer.FileSystem.GetName(mFile)
                                Dim cmpPath As String = My.Computer.FileSystem.CombinePath(mFilesArchivePath, cmpFilename)

                                Dim cmpFilterCondition As New GridEXFilterCondition(gridAllegati.RootTable.Columns("PathFile"), ConditionOperator.Equal, cmpPath)
                                cmpFilterCondition.AddCondition(New GridEXFilterCondition(gridAllegati.RootTable.Columns("EliminatoDa"), ConditionOperator.IsNull, Nothing))
                                ' OrElse means the overwrite question appears only when a live
                                ' duplicate exists; its default button is No, so pressing Enter
                                ' skips the file.
                                If CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, cmpFilterCondition)) = 0 OrElse frmMsgBox.MostraMessaggio("Il file selezionato è già presente nella lista degli allegati." & vbCrLf & "Vuoi sovrascriverlo?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                                    'Vedo se esistono record non eliminati con lo stesso nome file in modo tale da segnarli come eliminati
                                    If CInt(gridAllegati.GetTotal(gridAllegati.RootTable.Columns("NomeFile"), AggregateFunction.Count, cmpFilterCondition)) > 0 Then
                                        ' The writes that follow go through
                                        ' AllegatiBindingSource.Current, so they depend on Find
                                        ' having moved the current position onto the duplicate
                                        ' row.
                                        If gridAllegati.Find(cmpFilterCondition, -1, 1) Then
                                            CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa") = mValore
                                            CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl") = Now

                                            ' The Allegato mirrors the row: DBNull in Note,
                                            ' EliminatoDa and EliminatoIl becomes a null string,
                                            ' and DBNull in IDLavoro and ID becomes 0.
                                            Dim mAllegatoEliminato As New StatoAttivita.Manager.LavoroManager.Allegato(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("PathFile"),
                                                                                                              CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoDa"),
                                                                                                              CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoIl"),
                                                                                                              CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("Note") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("Note"))),
                                                                                                              CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa"))),
                                                                                                              CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl"))),
                                                                                                              CLng(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("IDLavoro") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("IDLavoro"))),
                                                                                                              CLng(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID"))))
                                            ' The old record is saved as deleted before the
                                            ' replacement row is created, so the archive never
                                            ' holds two live entries with the same name.
                                            salvaAllegato(mAllegatoEliminato, IDLavoroSelezionato, mFilesArchivePath)
                                            ' Reapplying the stored NON_ELI filter lets the grid
                                            ' pick up the row that has just been stamped.
                                            gridAllegati.RootTable.ApplyFilter(gridAllegati.RootTable.StoredFilters("NON_ELI").FilterCondition)
                                        End If
                                    End If
                                    AllegatiBindingSource.AddNew()
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID") = 0
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("IDLavoro") = IDLavoroSelezionato
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("PathFile") = mFile
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("Note") = DBNull.Value
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa") = DBNull.Value
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl") = DBNull.Value
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoDa") = mValore
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoIl") = Now

                                    ' The new Allegato has no note or deletion data and ID 0, tied
                                    ' to the selected activity.
                                    Dim mAllegato As New Manager.LavoroManager.Allegato(mFile, mValore, Now, Nothing, Nothing, Nothing, IDLavoroSelezionato, 0L)
                                    Dim mID As Long = salvaAllegato(mAllegato, IDLavoroSelezionato, mFilesArchivePath)
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID") = mID
                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("PathFile") = mAllegato.PathFile
                                End If
                            End If
                        Next
                        ' EndEdit commits the rows added with AddNew; if it did not run, the last
                        ' new row would stay pending in the binding source.
                        AllegatiBindingSource.EndEdit()

                        ' Refetch reloads the grid from its data source, and Refresh then repaints
                        ' it.
                        gridAllegati.Refetch()
                        gridAllegati.Refresh()
                    Catch ex As Exception
                        ' An exception stops the remaining files; it is logged and shown to the user.
                        ' The rows added so far are committed and the grid is reloaded.
                        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in inserimento allegati.", ex)
                        AllegatiBindingSource.EndEdit()
                        gridAllegati.Refetch()
                        gridAllegati.Refresh()
                        frmMsgBox.MostraMessaggio("Errore nell'inserimento degli allegati:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End Try
                End If
                ' This runs only after OK, and it stores the folder of the first selected file so
                ' the next dialog opens there.
                fendalia.common.CFGManager.FilesSrcPath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileNames(0))
            End If
        Catch ex As Exception
            ' This outer handler logs the error and then wraps and rethrows it without showing a
            ' message, so the caller has to handle the failure.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Eccezione nella selezione dei files da allegare.", ex)
            Throw New Exception("Eccezione nella scelta dei files da allegare", ex)
        End Try
        End Using
    End Sub

    ''' <summary>
    ''' Rimuove un allegato dalla lista dell'attività selezionata
    ''' </summary>
    Private Sub RimuoviAllegato()
        ' Un operatore, in vista terminati, non può inserire/eliminare allegati
        If frmMain.vistaLavori = tipoVistaLavoro.TERMINATI AndAlso fendalia.common.CurrentUser.GetInstance().Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
            ' This uses the same rule as adding: an operator in the finished-activities view
            ' cannot remove attachments.
            Exit Sub
        End If

        ' Unlike adding, both Nothing and an empty string count here as no valid user.
        Dim mValore As String = frmMain.controllaOperatore(fendalia.common.CurrentUser.GetInstance.Nome, "")
        If mValore IsNot Nothing AndAlso mValore <> "" Then
            Try
                ' *** 20120201 Nuovo salvataggio allegati ***
                CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa") = mValore
                CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl") = Now
                ' The Allegato carries the row's own ID and IDLavoro, with DBNull mapped to 0,
                ' together with the new deletion stamp.
                Dim mAllegato As New Manager.LavoroManager.Allegato(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("PathFile"),
                                                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoDa"),
                                                                    CType(AllegatiBindingSource.Current, DataRowView).Row.Item("InseritoIl"),
                                                                    CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("Note") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("Note"))),
                                                                    CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoDa"))),
                                                                    CStr(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl") Is DBNull.Value, vbNullString, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("EliminatoIl"))),
                                                                    CLng(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("IDLavoro") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("IDLavoro"))),
                                                                    CLng(IIf(CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID") Is DBNull.Value, 0, CType(AllegatiBindingSource.Current, DataRowView).Row.Item("ID"))))
                salvaAllegato(mAllegato, IDLavoroSelezionato, mFilesArchivePath)
                ' Reapplying NON_ELI after saving refreshes the grid's view of the row that has
                ' just been stamped as deleted.
                gridAllegati.RootTable.ApplyFilter(gridAllegati.RootTable.StoredFilters("NON_ELI").FilterCondition)
            Catch ex As Exception
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Eccezione nella rimozione dei files da allegare.", ex)
                ' Failures here are logged and shown to the user, not rethrown, so a failed
                ' removal never reaches the caller.
                frmMsgBox.MostraMessaggio("Errore nella rimozione del file allegato:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try
        Else
            frmMsgBox.MostraMessaggio("Inserire un utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End If
    End Sub
#End Region

#End Region

#Region "Parametri Interni"

#End Region


End Class
