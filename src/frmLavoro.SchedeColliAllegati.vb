' Drives the activities, packages and attachments tabs of the work-order form. The selected tab
' decides which action buttons are visible. Activity rows are added and removed through
' AttivitaBindingSource and renumbered through gridAttivita, keeping Sequenza a 1-based running
' order: after a removal every data row is renumbered, and the two-argument overload shifts rows
' when one moves. Package loading and unloading go through a modal dialog that rebinds gridColli
' on OK, and attachments open by their stored path. Several handlers read Lavoro.ID with no
' Nothing check, while inserisciAttivita falls back to IDLavoro 0 when Lavoro is Nothing.
Partial Public Class frmLavoro
    Inherits System.Windows.Forms.Form

#Region "variabili globali"

#End Region

#Region "Gestione delle Tab"
    ''' <summary>
    ''' Each pair of buttons is shown only while its own tab is selected, compared by tab Name, so
    ''' switching tabs hides the pairs of the other tabs.
    ''' </summary>
    Private Sub tabsGrLavoro_SelectedTabChanged(sender As Object, e As Janus.Windows.UI.Tab.TabEventArgs) Handles tabsGrLavoro.SelectedTabChanged
        btnInserisciAttivita.Visible = tabsGrLavoro.SelectedTab.Name = tabAttivita.Name
        btnCancellaAttivita.Visible = tabsGrLavoro.SelectedTab.Name = tabAttivita.Name
        btnCaricaColli.Visible = tabsGrLavoro.SelectedTab.Name = tabColli.Name
        btnScaricaColli.Visible = tabsGrLavoro.SelectedTab.Name = tabColli.Name
        btnAggiungiAllegato.Visible = tabsGrLavoro.SelectedTab.Name = tabAllegati.Name
        btnRimuoviAllegato.Visible = tabsGrLavoro.SelectedTab.Name = tabAllegati.Name
    End Sub

    Private Sub cancellaAttivita()
        ' Nothing happens when no row is selected or when the user answers no.
        If gridAttivita.SelectedItems.Count > 0 Then
            If frmMsgBox.MostraMessaggio("Sei sicuro di voler rimuovere le attività selezionate?", _
                                         frmMsgBox.tipoFinestra.SiNo, _
                                         frmMsgBox.defaultposition.Si) Then
                ' Removes the binding source's current row, then aggiornaSequenza closes the gap;
                ' rows numbered 1, 2, 3 with 2 removed become 1, 2.
                AttivitaBindingSource.RemoveCurrent()
                aggiornaSequenza()
            End If
        End If
    End Sub

    Private Sub inserisciAttivita()
        ' The dialog is told whether the activity list is still empty.
        Dim selezioneAttività As New InserisciAttivita(AttivitaBindingSource.Count = 0)
        selezioneAttività.ShowDialog(Me)

        If selezioneAttività.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Try
                Dim idAttivita As Long = CLng(gridAttivita.GetTotal(gridAttivita.RootTable.Columns("IDAttivita"), Janus.Windows.GridEX.AggregateFunction.Max))

                ' New numbers continue after the existing data rows: with 3 rows and 2 chosen
                ' activities the new rows get Sequenza 4 and 5.
                Dim nuovaSequenza As Integer = gridAttivita.GetDataRows.Length
                For Each attivita In selezioneAttività.attivitaSelezionate
                    nuovaSequenza += 1
                    idAttivita += 1

                    ' AddNew makes the new row Current, so the assignments below fill that row.
                    ' Each new activity starts as NUOVO with state 0, IDAttivita 0, no start or
                    ' end data and zero hours, minutes and packages.
                    AttivitaBindingSource.AddNew()
                    ' IDLavoro is 0 when no work order is loaded yet.
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("IDLavoro") = If(Lavoro Is Nothing, 0, Lavoro.ID)
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("IDStato") = 0
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("IDAttivita") = 0
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("CodiceAttivita") = attivita.Codice
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("Attivita") = attivita.Descrizione
                    ' A missing department or missing notes become empty strings rather than
                    ' nulls.
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("Reparto") = If(attivita.Reparto Is Nothing, "", attivita.Reparto.Descrizione)
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("Stato") = "NUOVO"
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("DataAvvio") = DBNull.Value
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("UtenteAvvio") = DBNull.Value
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("DataFine") = DBNull.Value
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("UtenteFine") = DBNull.Value
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("OreLavoro") = 0
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("MinutiLavoro") = 0
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("Colli") = 0
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("NoteAttivita") = If(attivita.Note Is Nothing, "", attivita.Note)
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("NoteOperatore") = ""
                    CType(AttivitaBindingSource.Current, DataRowView).Row.Item("Sequenza") = nuovaSequenza

                Next
                ' EndEdit commits the last added row, and Refetch makes the grid show the new
                ' rows.
                AttivitaBindingSource.EndEdit()

                gridAttivita.Refetch()

            Catch ex As Exception
                ' Failures are only logged; the user sees no message.
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro",
                                         "Errore in inserimento attivita.",
                                         ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Numbers every data row 1..n in the grid's current display order, then UpdateData pushes the
    ''' cell edits back to the bound data.
    ''' </summary>
    Private Sub aggiornaSequenza()
        Dim nuovaSequenza As Integer = 0
        For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows
            nuovaSequenza += 1
            riga.BeginEdit()
            riga.Cells("Sequenza").Value = nuovaSequenza
            riga.EndEdit()
        Next
        gridAttivita.UpdateData()
    End Sub

    ''' <summary>
    ''' Moves the row numbered attuale to position nuova and shifts the rows in between by one.
    ''' Moving 2 to 4: row 2 becomes 4, and rows 3 and 4 become 2 and 3. Moving 4 to 2: rows 2 and 3
    ''' become 3 and 4, and row 4 becomes 2. With equal values no row changes, but the data is still
    ''' updated and sorted.
    ''' </summary>
    Private Sub aggiornaSequenza(ByVal attuale As Integer, ByVal nuova As Integer)
        If attuale < nuova Then
            For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows
                ' Adding nuova - attuale to attuale gives exactly nuova.
                If CInt(riga.Cells("Sequenza").Value) = attuale Then
                    riga.BeginEdit()
                    riga.Cells("Sequenza").Value = CType(riga.Cells("Sequenza").Value, Integer) + nuova - attuale
                    riga.EndEdit()
                ElseIf CType(riga.Cells("Sequenza").Value, Integer) > attuale AndAlso CType(riga.Cells("Sequenza").Value, Integer) <= nuova Then
                    riga.BeginEdit()
                    riga.Cells("Sequenza").Value = CType(riga.Cells("Sequenza").Value, Integer) - 1
                    riga.EndEdit()
                End If
            Next
        ElseIf attuale > nuova Then
            For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows
                ' The moved row holds attuale, which fails the < attuale test, so it falls through
                ' to the ElseIf below.
                If CType(riga.Cells("Sequenza").Value, Integer) >= nuova AndAlso CType(riga.Cells("Sequenza").Value, Integer) < attuale Then
                    riga.BeginEdit()
                    riga.Cells("Sequenza").Value = CType(riga.Cells("Sequenza").Value, Integer) + 1
                    riga.EndEdit()
                ElseIf CType(riga.Cells("Sequenza").Value, Integer) = attuale Then
                    riga.BeginEdit()
                    riga.Cells("Sequenza").Value = CType(riga.Cells("Sequenza").Value, Integer) + nuova - attuale
                    riga.EndEdit()
                End If
            Next
        End If
        gridAttivita.UpdateData()
        ' Sorting by Sequenza reorders the bound rows to match the new numbers.
        AttivitaBindingSource.Sort = "Sequenza"
    End Sub
#End Region

    Private Sub btnCancellaAttivita_Click(sender As System.Object, e As System.EventArgs) Handles btnCancellaAttivita.Click
        cancellaAttivita()
    End Sub

#Region "COLLI"
    ''' <summary>
    ''' Fills only the total row. Scaricato and Eliminato count just the rows whose flag is True,
    ''' and Codice shows all rows minus the eliminated ones. With 10 packages, 3 unloaded and 2
    ''' eliminated, the totals read Codice 8, Scaricato 3, Eliminato 2.
    ''' </summary>
    Private Sub gridColli_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridColli.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.TotalRow Then

            Dim condizioneCollScaric As New Janus.Windows.GridEX.GridEXFilterCondition(gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.ConditionOperator.Equal, True)
            Dim condizioneCollElimnat As New Janus.Windows.GridEX.GridEXFilterCondition(gridColli.RootTable.Columns("Eliminato"), Janus.Windows.GridEX.ConditionOperator.Equal, True)

            gridColli.GetTotalRow.Cells("Scaricato").Value = gridColli.GetTotal(gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.AggregateFunction.Count, condizioneCollScaric)
            gridColli.GetTotalRow.Cells("Eliminato").Value = gridColli.GetTotal(gridColli.RootTable.Columns("Eliminato"), Janus.Windows.GridEX.AggregateFunction.Count, condizioneCollElimnat)
            ' Reads the Eliminato total written on the line before, so that line must run first.
            gridColli.GetTotalRow.Cells("Codice").Value = CInt(gridColli.GetTotal(gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.AggregateFunction.Count)) - CInt(gridColli.GetTotalRow.Cells("Eliminato").Value)

        End If
    End Sub

    ''' <summary>
    ''' Opens frmInserisciColli modally with the work order, the unload flag and a package count,
    ''' which default to loading and 0. On OK the grid is rebound to freshly read package data.
    ''' frmMain.programmaInUtilizzo runs whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub gestisciColli(ByVal IDLavoro As Long, Optional ByVal scarica As Boolean = False, Optional ByVal ncolli As Integer = 0)
        Dim frmInserimentoColli As New frmInserisciColli(IDLavoro, 0, scarica, ncolli)
        frmInserimentoColli.ShowDialog()

        If frmInserimentoColli.DialogResult = System.Windows.Forms.DialogResult.OK Then

            gridColli.DataSource = Manager.LavoroManager.leggiDatiColli(IDLavoro, False)

        End If

        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub btnCaricaColli_Click(sender As System.Object, e As System.EventArgs) Handles btnCaricaColli.Click
        ' Lavoro must be set here, as must it be in the unload, print and label handlers.
        gestisciColli(Lavoro.ID)
    End Sub

    Private Sub btnScaricaColli_Click(sender As System.Object, e As System.EventArgs) Handles btnScaricaColli.Click
        gestisciColli(Lavoro.ID, True)
    End Sub
#End Region


    Private Sub gridAttivita_LoadingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.LoadingRow
    End Sub

#Region "Funzioni Allegati"
    Private Sub gridAllegati_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAllegati.FormattingRow
        ' The display cell shows only the file-name part of the stored full path.
        e.Row.Cells("NomeFile").Text = IO.Path.GetFileName(CStr(e.Row.Cells("PathFile").Value))
    End Sub

    Private Sub btnVisualizzaAllegato_Click(sender As Object, e As System.EventArgs) Handles btnVisualizzaAllegato.Click
        If gridAllegati.GetRow IsNot Nothing Then
            Try
                ' Process.Start opens the path with the program associated to it by the shell. Any
                ' failure, such as a missing file or no associated program, is shown to the user
                ' with the exception text.
                Process.Start(CStr(gridAllegati.GetRow.Cells("PathFile").Value))
            Catch ex As Exception
                frmMsgBox.MostraMessaggio(ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try
        End If
    End Sub

    Private Sub gridAllegati_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridAllegati.RowDoubleClick
        ' Double-clicking reuses the view button's logic on the current row.
        btnVisualizzaAllegato_Click(Me, New System.EventArgs)
    End Sub
#End Region

    Private Sub edDocumento_TextChanged(sender As System.Object, e As System.EventArgs) Handles edDocumento.TextChanged

        ' Strips every character listed in escudiCaratteri. Setting Text raises TextChanged again,
        ' and that nested run finds nothing left to remove, so it stops.
        For Each carattere In escudiCaratteri
            If edDocumento.Text.Contains(carattere) Then
                edDocumento.Text = edDocumento.Text.Replace(carattere, "")
            End If
        Next

    End Sub

    Private Sub btnStampa_Click(sender As Object, e As System.EventArgs) Handles btnStampa.Click
        frmMain.stampaLavoro(Lavoro.ID)
    End Sub

    Private Sub gridAttivita_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.FormattingRow
        ' OreFormattate is a display-only cell built from the row's OreLavoro and MinutiLavoro.
        e.Row.Cells("OreFormattate").Text = frmMain.getOreFormattate(CInt(e.Row.Cells("OreLavoro").Value), CInt(e.Row.Cells("MinutiLavoro").Value))
    End Sub

    Private Sub btnCreaEtichette_Click(sender As System.Object, e As System.EventArgs) Handles btnCreaEtichette.Click
        ' The label dialog receives the customer name, a document caption of the form "type code
        ' del date", and the delivery date as a short date, or empty when it has none.
        Dim etichetteForm As New frmCreaEtichette(Lavoro.ID, Lavoro.RagioneSocialeCliente, Lavoro.TipoDocumento & " " & Lavoro.CodiceDocumento & " del " & Lavoro.DataDocumento, If(Lavoro.DataConsegna Is Nothing, "", Lavoro.DataConsegna.Value.ToShortDateString))
        etichetteForm.ShowDialog(Me)
    End Sub

    Private Sub gridAttivita_SortKeysChanged(sender As Object, e As System.EventArgs) Handles gridAttivita.SortKeysChanged
        ' Each change of sort keys is passed to frmMain.sortByOre with the grid's root table.
        frmMain.sortByOre(gridAttivita.RootTable)
    End Sub

    Private Sub gridAttivita_GroupsChanged(sender As Object, e As Janus.Windows.GridEX.GroupsChangedEventArgs) Handles gridAttivita.GroupsChanged
        ' After regrouping, group header rows get their OreFormattate text built the same way data
        ' rows get it in FormattingRow.
        For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetRows
            If riga.RowType = Janus.Windows.GridEX.RowType.GroupHeader Then
                riga.Cells("OreFormattate").Text = frmMain.getOreFormattate(CInt(riga.Cells("OreLavoro").Value), CInt(riga.Cells("MinutiLavoro").Value))
            End If
        Next
    End Sub
End Class
