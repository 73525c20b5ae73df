' Loads the job list into gridLavori from a SQL query built from a view type and optional filters,
' and reloads the activity, parcel and attachment grids for one job. CaricaLavori puts WHERE
' fragments and their numbered parameters on a single SqlCommand, fills a DataTable and binds it,
' then searches all four grids for the rows that were selected before the reload.
' ValutaStatoLavoro recomputes the selected job's state, saves any change, and either drops the
' row from the current view or updates the state box. The three detail loaders capture the current
' row's ID, rebind, and search for that ID again only when their tab is showing. Timer1 is paused
' while CaricaLavori runs and restarted only if it had been running.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports StatoAttivita.Manager

Partial Public Class viewLavori
    Inherits viewBase


    ''' <summary>
    ''' The view type sets the base WHERE and, for the two active views, an inner join that limits
    ''' jobs to that list. Filters are then appended in a fixed order: sqlWhere (with the activity
    ''' IN list), sqlAvviatoDa, sqlOperatore, sqlStato, and finally the Lavorabile test for
    ''' operators. Every fragment starts with AND, so each one narrows the result independently.
    ''' </summary>
    Public Sub CaricaLavori(ByVal tipoVista As frmMain.tipoVistaLavoro, Optional ByVal listaAttivita As List(Of String) = Nothing, Optional ByVal perOperatore As String = Nothing, Optional ByVal perStato As String = Nothing, Optional ByVal avviateDa As String = Nothing)
        Dim cmdLavori As New SqlCommand
        Dim daLavori As SqlDataAdapter
        Dim dtLavori As DataTable

        ' -1 means nothing to reselect; each grid is searched only when its ID is above zero.
        Dim IDLavoro As Integer = -1
        Dim IDAttivita As Integer = -1
        Dim IDAllegato As Integer = -1
        Dim IDCollo As Integer = -1

        Dim sqlJoin As String
        Dim sqlWhere As String = Nothing
        Dim sqlOperatore As String = ""

        Dim sqlAvviatoDa As String = ""
        Dim sqlStato As String = ""

        sqlJoin = ""
        ' Any other view value leaves before a query runs, so gridLavori keeps its previous
        ' contents.
        Select Case tipoVista
            Case frmMain.tipoVistaLavoro.IN_CONSEGNA
                sqlWhere = " WHERE (Lavoro.EliminatoIl IS NULL) AND (Lavoro.Stato <> 'TERMINATO') "
                sqlJoin = " INNER JOIN LavoriInConsegna ON Lavoro.ID =LavoriInConsegna.IDLavoro "
            Case frmMain.tipoVistaLavoro.IN_PRODUZIONE
                sqlWhere = " WHERE (Lavoro.EliminatoIl IS NULL) AND (Lavoro.Stato <> 'TERMINATO') "
                sqlJoin = " INNER JOIN LavoriInProduzione ON Lavoro.ID =LavoriInProduzione.IDLavoro "
            Case frmMain.tipoVistaLavoro.TERMINATI
                sqlWhere = " WHERE (Lavoro.EliminatoIl IS NULL) AND (Lavoro.Stato ='TERMINATO') "
            Case Else
                Exit Sub
        End Select

        ' With no operator filter, avviateDa becomes its own AND condition. With operators given,
        ' it is OR'd into the operator group further down instead, so jobs started by that user
        ' appear next to jobs preferred by the listed operators.
        If perOperatore Is Nothing OrElse perOperatore.Trim = "" Then

            If avviateDa Is Nothing OrElse avviateDa.Trim = "" Then
            Else
                sqlAvviatoDa = " AND StatoLavori.UtenteAvvio = @avviateDa "
                cmdLavori.Parameters.AddWithValue("@avviateDa", avviateDa)
            End If

        Else
            ' The split does not trim. For "ROSSI,IS NULL," the pieces are "ROSSI", "IS NULL" and
            ' "", and only @operatore0 is added. Parameter numbers follow each piece's position,
            ' so they can skip (for example @operatore0 and @operatore2), and the SQL and its
            ' parameters still match.
            Dim stringaOperatori() As String = perOperatore.Split(",")
            For i As Integer = 0 To stringaOperatori.GetUpperBound(0)
                If stringaOperatori(i) = "" OrElse stringaOperatori(i) = "IS NULL" Then
                Else
                    sqlOperatore = sqlOperatore & " OR StatoLavori.OperatorePref = @operatore" & i
                    cmdLavori.Parameters.AddWithValue("@operatore" & i, stringaOperatori(i))
                End If
            Next
            ' The test runs on the whole string, so an "IS NULL" token anywhere adds one clause
            ' matching both null and empty preferred operators.
            If perOperatore.Contains("IS NULL") Then
                sqlOperatore = sqlOperatore & " OR StatoLavori.OperatorePref IS NULL OR StatoLavori.OperatorePref = ''"
            End If


            If avviateDa Is Nothing OrElse avviateDa.Trim = "" Then
            Else
                sqlOperatore = sqlOperatore & " OR StatoLavori.UtenteAvvio = @avviateDa "
                cmdLavori.Parameters.AddWithValue("@avviateDa", avviateDa)
            End If


            ' Every piece starts with " OR", which is three characters, and Substring(3) removes
            ' the first one. For example " OR A OR B" becomes " AND ( A OR B)". If nothing was
            ' appended the length is zero and the fragment is cleared, so no empty parentheses
            ' reach the SQL.
            If sqlOperatore.Length > 3 Then
                sqlOperatore = " AND (" & sqlOperatore.Substring(3) & ")"
            Else
                sqlOperatore = ""
            End If
        End If

        If perStato Is Nothing OrElse perStato.Trim = "" Then
        Else
            ' Unlike the operator loop, every split piece becomes a parameter, empty ones
            ' included. "A," produces @stato0 = "A" and @stato1 = "".
            Dim stringaStati() As String = perStato.Split(",")
            For i As Integer = 0 To stringaStati.GetUpperBound(0)
                sqlStato = sqlStato & " OR StatoLavori.Stato = @stato" & i
                cmdLavori.Parameters.AddWithValue("@stato" & i, stringaStati(i))
            Next

            ' Split always returns at least one element, so the loop above has added at least one
            ' " OR" clause and the first branch is the one taken here.
            If sqlStato.Length > 3 Then
                sqlStato = " AND (" & sqlStato.Substring(3) & ")"
            Else
                sqlStato = ""
            End If

        End If

        ' Each activity code gets its own parameter, and Nothing entries are sent as empty
        ' strings. Two codes give "IN (@attivita0,@attivita1)".
        If listaAttivita IsNot Nothing AndAlso listaAttivita.Count > 0 Then
            Dim parametriAttivita As New List(Of String)
            For i As Integer = 0 To listaAttivita.Count - 1
                parametriAttivita.Add("@attivita" & i)
                cmdLavori.Parameters.AddWithValue("@attivita" & i, If(listaAttivita(i), ""))
            Next
            sqlWhere = sqlWhere & " AND (StatoLavori.CodiceAttivita IN (" & Join(parametriAttivita.ToArray, ",") & "))"
        End If


        ' If StatoLavori or StatiAttivitaLavori holds several rows for one job, the left joins
        ' repeat that job. GROUP BY on every selected Lavoro column folds them back into one row
        ' per job, so the StatoLavori filters match a job when any of its rows matches. The two
        ' Sequenza columns are grouped because ORDER BY uses them. Rows are ordered by priority
        ' sequence (high first), then by earliest delivery, then by state sequence, then by ID.
        ' Users of operator type only get rows with Lavorabile <> 0.
        cmdLavori.CommandText = "SELECT Lavoro.ID AS IDLavoro, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente," & _
                                    " Lavoro.TipoDocumento, SUBSTRING(ISNULL(Lavoro.TipoDocumento,'   '),1,3) AS TipoDocumento1," & _
                                    " Lavoro.CodiceDocumento, Lavoro.DataDocumento, Lavoro.DataConsegna, " & _
                                    " DATEPART(HOUR,Lavoro.DataConsegna) AS OraConsegna,  " & _
                                    " Lavoro.Priorita, SUBSTRING(ISNULL(Lavoro.Priorita,'   '),1,3) AS Priorita1," & _
                                    " dbo.getStatoLavoro(Lavoro.ID) AS Stato, Lavoro.RecapitiCliente, Lavoro.ReferenteCliente, Lavoro.RecapitiReferenteCliente," & _
                                    " Lavoro.MaterialeRicevuto, Lavoro.Lavorazione, Lavoro.NoteAmministrative, " & _
                                    " ISNULL(Lavoro.SettoreCliente,'') AS SettoreCliente, ISNULL(Lavoro.RuoloCliente,'') AS RuoloCliente, ISNULL(Lavoro.NumCommessa,'') AS NumCommessa, " & _
                                    " Lavoro.ConsegnaAMezzo, SUBSTRING(ISNULL(Lavoro.ConsegnaAMezzo,'   '),1,3) AS ConsegnaAMezzo1," & _
                                    " Lavoro.OrdineEsecuzione, Lavoro.Lavorabile," & _
                                    " StatiAttivitaLavori.INLAVORO, StatiAttivitaLavori.DAAVVIARE, StatiAttivitaLavori.TERMINATO " & _
                                    " FROM Lavoro " & sqlJoin & " LEFT OUTER JOIN StatoLavori ON Lavoro.ID = StatoLavori.IDLavoro " & _
                                    "LEFT OUTER JOIN StatiAttivitaLavori ON Lavoro.ID = StatiAttivitaLavori.IDLAVORO " & _
                                    " LEFT OUTER JOIN tblPriorita ON Lavoro.Priorita = tblPriorita.Codice LEFT OUTER JOIN tblStato ON Lavoro.Stato = tblStato.Codice " & _
                                    sqlWhere & sqlAvviatoDa & sqlOperatore & sqlStato & If(frmMain.UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore, " AND  (Lavoro.Lavorabile <> 0) ", "") & _
                                    " GROUP BY Lavoro.ID, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente, Lavoro.TipoDocumento, Lavoro.CodiceDocumento, Lavoro.DataDocumento, Lavoro.DataConsegna," & _
                                    " Lavoro.Priorita, Lavoro.Stato, Lavoro.SettoreCliente, Lavoro.RuoloCliente, Lavoro.NumCommessa, " & _
                                    " Lavoro.RecapitiCliente, Lavoro.ReferenteCliente, " & _
                                    " Lavoro.RecapitiReferenteCliente, Lavoro.MaterialeRicevuto, Lavoro.Lavorazione," & _
                                    " Lavoro.NoteAmministrative, Lavoro.ConsegnaAMezzo, Lavoro.OrdineEsecuzione," & _
                                    " Lavoro.Lavorabile, tblPriorita.Sequenza, tblStato.Sequenza " & _
                                    ", StatiAttivitaLavori.INLAVORO, StatiAttivitaLavori.DAAVVIARE, StatiAttivitaLavori.TERMINATO" & _
                                    " ORDER BY tblPriorita.Sequenza DESC, Lavoro.DataConsegna ASC, tblStato.Sequenza DESC, Lavoro.ID"

        ' Stores the timer's state so Finally restarts it only if it had been running, and keeps
        ' it from firing while the grids are rebound.
        Dim timerAttivo As Boolean = Timer1.Enabled
        Try
            If Timer1.Enabled Then Timer1.Stop()

            ' The IDs are read before the new DataSource is bound, because rebinding moves the
            ' grid's position.
            If Not gridLavori.GetRow Is Nothing Then IDLavoro = gridLavori.GetValue("IDLavoro")
            If Not gridAttivita.GetRow Is Nothing Then IDAttivita = gridAttivita.GetValue("IDAttivita")
            If Not gridAllegati.GetRow Is Nothing Then IDAllegato = gridAllegati.GetValue("ID")
            If Not gridColli.GetRow Is Nothing Then IDCollo = gridColli.GetValue("ID")

            ' The connection opened here is disposed when the Using ends, right after Fill and the
            ' reselection.
            Using mycnn = fendalia.common.SQLDatabase.getNewOpenConnection
                cmdLavori.Connection = mycnn
                daLavori = New SqlDataAdapter(cmdLavori)
                dtLavori = New DataTable()
                daLavori.Fill(dtLavori)
                gridLavori.DataSource = dtLavori
                gridLavori.Refresh()

                ' Whether the delivery date cell can be selected depends on the role.
                ' Amministratore, gestore and responsabile get the same setting as OraConsegna,
                ' and all other roles get a different one for DataConsegna only.
                If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse _
                  fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore OrElse _
                  fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.responsabile Then
                    gridLavori.RootTable.Columns("DataConsegna").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
                    gridLavori.RootTable.Columns("OraConsegna").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
                Else
                    gridLavori.RootTable.Columns("DataConsegna").SelectableCells = CType(4, Janus.Windows.GridEX.SelectableCells)
                    gridLavori.RootTable.Columns("OraConsegna").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
                End If
                ' A failed search is swallowed so that a row that disappeared does not abort the
                ' load.
                Try
                    If IDLavoro > 0 Then
                        gridLavori.Find(gridLavori.RootTable.Columns("IDLavoro"), ConditionOperator.Equal, IDLavoro, -1, 1)
                    End If
                    If IDAttivita > 0 Then
                        gridAttivita.Find(gridAttivita.RootTable.Columns("IDAttivita"), ConditionOperator.Equal, IDAttivita, -1, 1)
                    End If
                    If IDAllegato > 0 Then
                        gridAllegati.Find(gridAllegati.RootTable.Columns("ID"), ConditionOperator.Equal, IDAllegato, -1, 1)
                    End If
                    If IDCollo > 0 Then
                        gridColli.Find(gridColli.RootTable.Columns("ID"), ConditionOperator.Equal, IDCollo, -1, 1)
                    End If
                Catch ex As Exception
                End Try
            End Using


            ' Operators only receive jobs with Lavorabile <> 0, so the column is hidden for them;
            ' all other roles see it.
            If frmMain.UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
                gridLavori.RootTable.Columns("Lavorabile").Visible = False
            Else
                gridLavori.RootTable.Columns("Lavorabile").Visible = True
            End If


        Catch ex As Exception
            ' Errors are logged and not shown, and the grids keep whatever state they had reached.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaLavori", ex)
        Finally
            ' Finally restarts the timer even when the load failed, so the periodic refresh is not
            ' lost.
            dtLavori = Nothing
            daLavori = Nothing
            If timerAttivo Then
                Timer1.Start()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Reads the stored state from gridLavori's current row and recomputes it: "NUOVO" when there
    ''' are no activity rows, otherwise LavoroManager.getStatoLavoro for IDLavoroSelezionato. That
    ''' ID and the current row must refer to the same job. The function returns the recomputed
    ''' state, or Nothing if an exception was logged.
    ''' </summary>
    Private Function ValutaStatoLavoro() As String
        Dim statoCorretto As String = ""
        Dim statoAttuale As String

        ' This read sits outside the Try, so any exception it raises reaches the caller instead of
        ' the log.
        statoAttuale = gridLavori.GetValue("Stato").ToString

        Try
            If gridAttivita.GetDataRows.Length = 0 Then
                statoCorretto = "NUOVO"
            Else
                statoCorretto = LavoroManager.getStatoLavoro(IDLavoroSelezionato)
            End If

            ' The database and the UI are touched only when the state actually changed.
            If statoAttuale <> statoCorretto Then
                LavoroManager.aggiornaStatoLavoro(IDLavoroSelezionato, statoCorretto)
                'Verifica se si è terminato o ripristinato un lavoro dalla vista "TERMINATI"
                If (frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI AndAlso statoCorretto <> "TERMINATO") OrElse _
                   (frmMain.vistaLavori <> frmMain.tipoVistaLavoro.TERMINATI AndAlso statoCorretto = "TERMINATO") Then
                    ' The row is removed in both directions. In the TERMINATI view, a job that
                    ' becomes INLAVORO disappears. In IN_PRODUZIONE, a job that becomes TERMINATO
                    ' disappears. Only the bound row is deleted here; the state was already saved
                    ' by aggiornaStatoLavoro.
                    gridLavori.GetRow.Delete()
                    gridLavori.Refresh()
                Else
                    gridLavori.SetValue("Stato", statoCorretto)

                    ' The description comes from frmMain.lstStato. If no code matches,
                    ' edStatoLavoro keeps its previous text but still gets the colour below.
                    For Each stato As fendalia.common.DesvarManager.DesVar In frmMain.lstStato
                        If stato.Codice = statoCorretto Then
                            edStatoLavoro.Text = stato.Descrizione
                            Exit For
                        End If
                    Next

                    ' States not listed here, such as NUOVO, get a white background.
                    Select Case statoCorretto
                        Case "SOSPESO"
                            edStatoLavoro.BackColor = Color.LightPink
                        Case "DAAVVIARE"
                            edStatoLavoro.BackColor = Color.Yellow
                        Case "INLAVORO"
                            edStatoLavoro.BackColor = Color.GreenYellow
                        Case "TERMINATO"
                            edStatoLavoro.BackColor = Color.Gainsboro
                        Case Else
                            edStatoLavoro.BackColor = Color.White
                    End Select
                End If
            End If

            Return statoCorretto

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in valutazione stato lavoro", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only amministratore and gestore can delete; other roles return silently. The confirmation
    ''' defaults to No. After deletion, IDLavoroSelezionato is set to 0 and the list is reloaded for
    ''' the current view, so no stale job remains selected.
    ''' </summary>
    Public Sub CancellaLavoro()
        If fendalia.common.CurrentUser.GetInstance.Tipo <> fendalia.common.CurrentUser.TipoUtente.amministratore AndAlso _
             fendalia.common.CurrentUser.GetInstance.Tipo <> fendalia.common.CurrentUser.TipoUtente.gestore Then Exit Sub
        Dim lavoro As LavoroManager.Lavoro
        Dim manager As LavoroManager

        Try
            ' Only record rows are handled, so group or header rows never reach the confirmation.
            If Not gridLavori.GetRow Is Nothing AndAlso gridLavori.GetRow.RowType = RowType.Record Then

                If frmMsgBox.MostraMessaggio("Vuoi veramente cancellare il lavoro selezionato: " & vbCrLf & _
                                                                        "'" & gridLavori.GetRow.Cells("RagioneSociale").Value & "~" _
                                                                        & gridLavori.GetRow.Cells("TipoDocumento1").Value & "~" _
                                                                        & gridLavori.GetRow.Cells("CodiceDocumento").Value & "'?", _
                                                frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    ' The wait cursor is reset in Finally on every path, including errors.
                    Cursor.Current = Cursors.WaitCursor
                    manager = New LavoroManager
                    lavoro = LavoroManager.getLavoro(gridLavori.GetRow.Cells("IDLavoro").Value, False)

                    manager.cancella(lavoro)
                    IDLavoroSelezionato = 0
                    CaricaLavori(frmMain.vistaLavori)
                End If

            End If
        Catch ex As Exception
            ' Unlike the loaders, a deletion error is both logged and shown to the user.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavoro", "Errore in cancellazione Dati Lavoro", ex)
            frmMsgBox.MostraMessaggio("Errore in cancellazione Lavoro: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Public Sub StampaLavoro()
        ' Prints only when the current row is a real record, passing its IDLavoro to
        ' frmMain.stampaLavoro.
        If gridLavori.GetRow Is Nothing OrElse gridLavori.GetRow.RowType <> RowType.Record Then
        Else
            frmMain.stampaLavoro(gridLavori.GetRow.Cells("IDLavoro").Value)
        End If
    End Sub

    ''' <summary>
    ''' The current activity is kept only if it belongs to the job being loaded. When the user
    ''' switches jobs, no ID from another job is searched for. The sort by Sequenza is reapplied
    ''' after each rebind, and the tab title turns bold when any rows exist.
    ''' </summary>
    Private Sub CaricaAttivitaLavoro(ByVal IDLavoro As Long)
        Dim IDselezionato As Long = 0

        ' This capture runs before the Try, so a failure here is not logged by this method.
        If Not gridAttivita.CurrentRow Is Nothing AndAlso gridAttivita.CurrentRow.RowType = RowType.Record AndAlso CLng(gridAttivita.CurrentRow.Cells("IDLavoro").Value) = IDLavoro Then
            IDselezionato = gridAttivita.CurrentRow.Cells("IDAttivita").Value
        End If
        Try


            ' The new DataSource replaces the previous one, which is why the ID was captured
            ' first.
            gridAttivita.DataSource = LavoroManager.getAttivitaLavoro(IDLavoro)
            gridAttivita.RootTable.SortKeys.Clear()
            gridAttivita.RootTable.SortKeys.Add("Sequenza", SortOrder.Ascending)

            ' Reselection happens only while the activities tab is the selected panel.
            If uipTabs.SelectedPanel Is uipAttivita AndAlso (IDselezionato > 0) Then
                gridAttivita.Find(gridAttivita.RootTable.Columns("IDAttivita"), ConditionOperator.Equal, IDselezionato, -1, 1)
            End If

            If gridAttivita.GetRows.Length > 0 Then
                uipAttivita.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                uipAttivita.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAttivitaLavoro", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same capture, rebind and reselect pattern as the activities, keyed on the parcel ID. Here
    ''' the capture sits inside the Try, so any error it raises is logged.
    ''' </summary>
    Private Sub CaricaColliLavoro(ByVal IDLavoro As Long)
        Dim IDselezionato As Long

        Try
            IDselezionato = 0
            If Not gridColli.CurrentRow Is Nothing AndAlso gridColli.CurrentRow.RowType = RowType.Record AndAlso CLng(gridColli.CurrentRow.Cells("IDLavoro").Value) = IDLavoro Then
                IDselezionato = gridColli.CurrentRow.Cells("ID").Value
            End If
            ' Parcels come from LavoroManager.leggiDatiColli for this job and are bound straight
            ' to gridColli.
            gridColli.DataSource = LavoroManager.leggiDatiColli(IDLavoro, False)
            If uipTabs.SelectedPanel Is uipColli AndAlso (IDselezionato > 0) Then
                gridColli.Find(gridColli.RootTable.Columns("ID"), ConditionOperator.Equal, IDselezionato, -1, 1)
            End If
            ' A bold tab title signals that the job has at least one parcel.
            If gridColli.GetRows.Length > 0 Then
                uipColli.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                uipColli.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaColliLavoro", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Attachments follow the same pattern as parcels, keyed on the attachment ID and shown only
    ''' through the attachments tab.
    ''' </summary>
    Private Sub CaricaAllegatiLavoro(ByVal IDLavoro As Long)
        Dim IDselezionato As Long
        Try
            IDselezionato = 0
            If Not gridAllegati.CurrentRow Is Nothing AndAlso gridAllegati.CurrentRow.RowType = RowType.Record AndAlso CLng(gridAllegati.CurrentRow.Cells("IDLavoro").Value) = IDLavoro Then
                IDselezionato = gridAllegati.CurrentRow.Cells("ID").Value
            End If
            ' Attachments are bound through AllegatiBindingSource, which feeds gridAllegati,
            ' rather than being set directly as the grid's DataSource.
            AllegatiBindingSource.DataSource = LavoroManager.getAllegatiLavoro(IDLavoro, False)

            If uipTabs.SelectedPanel Is uipAllegati AndAlso (IDselezionato > 0) Then
                gridAllegati.Find(gridAllegati.RootTable.Columns("ID"), ConditionOperator.Equal, IDselezionato, -1, 1)
            End If
            If gridAllegati.GetRows.Length > 0 Then
                uipAllegati.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                uipAllegati.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            ' Failures are only logged, so the tab keeps its previous rows and bold state.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAllegatiLavoro", ex)
        End Try
    End Sub

End Class
