' Shows departments and their activities in two GridEX grids and lets the user edit, reorder, save
' and delete departments. CaricaReparti fills two binding sources from the database. Selecting a
' department copies its fields into edit controls and filters the activity grid to that
' department. Edits then flow back from those controls into the current grid row. The
' abilitaModifiche flag is cleared whenever code, not the user, fills controls or rewrites cells,
' so the change handlers don't echo values back. Saving goes row by row through RepartoManager,
' and deletion removes the row locally only after the manager call succeeds.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports StatoAttivita.fendalia.common.SQLDatabase.DLookup
Imports Janus.Windows.GridEX

Public Class viewReparti

    Private repartoDaAttivare As String = Nothing
    Private attivitaDaAttivare As String = Nothing

    ''' <summary>
    ''' Acts as a guard shared by the edit-control handlers: they copy user input into the grid only
    ''' while this is True. VisualizzaDatiReparto, gridReparto_CellUpdated and aggiornaSequenza set
    ''' it to False while they work and restore it in Finally blocks.
    ''' </summary>
    Private abilitaModifiche As Boolean = False

    ''' <summary>
    ''' Detaches itself before doing anything else, so it runs at most once for each handler
    ''' attached in viewReparto_Load. It loads data only when the loaded view's name contains this
    ''' form's Name.
    ''' </summary>
    Private Sub VistaCaricata(ByVal NomeVista As String)
        RemoveHandler frmMain.objCurrentView.LoadedObjectView, New CurrentView.LoadedObjectViewEventHandler(AddressOf VistaCaricata)
        If NomeVista.Contains(Me.Name) Then
            CaricaReparti()
        End If
        uipTabs.Height = 165
    End Sub

    ''' <summary>
    ''' Runs two queries on one open connection and binds the results. The query built as
    ''' cmd_attivita reads defReparto and feeds RepartoBindingSource. The query built as cmd_reparto
    ''' reads defAttivita and feeds AttivitaBindingSource. Any failure is logged and not rethrown,
    ''' so the binding sources keep whatever data they had before.
    ''' </summary>
    Public Sub CaricaReparti()
        'Attività
        Dim cmd_attivita As New SqlCommand(("" + "SELECT ROW_NUMBER() OVER(ORDER BY Sequenza) AS ID, Codice, Descrizione, Sequenza, ProponiSempre, Note, UserIns, DataIns, UserMod, DataMod" + _
                                            " FROM defReparto" + _
                                            " ORDER BY Sequenza" _
                                            ))
        ' ID comes from ROW_NUMBER over Sequenza, so it is a position at load time, not a stored
        ' key. A null Disabilitata is returned as 0.
        Dim cmd_reparto As New SqlCommand(("" + "SELECT ROW_NUMBER() OVER(ORDER BY Sequenza) AS ID, Codice, Reparto, Descrizione, ProponiSempre, ISNULL(Disabilitata,0) AS Disabilitata, InProduzione, Note, " + _
                                            " UserIns, DataIns, UserMod, DataMod" + _
                                            " FROM defAttivita" + _
                                            " ORDER BY Sequenza" _
                                            ))

        Dim da_reparto As New SqlDataAdapter(cmd_attivita)
        Dim da_attivita As New SqlDataAdapter(cmd_reparto)

        Dim dt_reparto As New Data.DataTable
        Dim dt_attivita As New Data.DataTable

        Try
            ' Both commands get the connection before their Fill. The Using block closes the
            ' connection once both tables are filled and bound.
            Using cn As SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd_attivita.Connection = cn
                da_reparto.Fill(dt_reparto)

                cmd_reparto.Connection = cn
                da_attivita.Fill(dt_attivita)


                RepartoBindingSource.DataSource = dt_reparto
                AttivitaBindingSource.DataSource = dt_attivita
            End Using

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewReparto", "Errore in CaricaReparto", ex)
        Finally
            da_reparto = Nothing
            da_attivita = Nothing
            dt_reparto = Nothing
            dt_attivita = Nothing
        End Try

        Return
    End Sub

    ''' <summary>
    ''' Does nothing when no row is current. Any exception is swallowed, but the Finally block still
    ''' turns the guard back on.
    ''' </summary>
    Private Sub VisualizzaDatiReparto()
        If gridReparto.GetRow Is Nothing = False Then
            Try
                ' Prevents the TextChanged, ValueChanged and CheckedChanged handlers from writing
                ' these same values back into the grid while the controls are being filled.
                abilitaModifiche = False

                Me.edCodiceReparto.Text = Me.gridReparto.GetValue("Codice").ToString
                Me.edDescrReparto.Text = Me.gridReparto.GetValue("Descrizione").ToString
                Me.edNoteReparto.Text = Me.gridReparto.GetValue("Note").ToString
                Me.SequenzaUpDown.Value = Me.gridReparto.GetValue("Sequenza")
                Me.ProponiSempreCheckBox.Checked = Me.gridReparto.GetValue("ProponiSempre")

                ' Filters the activity rows to those whose Reparto equals the shown department
                ' code. The value is inserted into the filter expression between single quotes.
                AttivitaBindingSource.Filter = "Reparto = '" + Me.edCodiceReparto.Text + "'"

                Me.gridAttivita.MoveFirst()
            Catch ex As Exception

            Finally
                abilitaModifiche = True
            End Try
        End If
    End Sub

    Private Sub viewReparto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        AddHandler frmMain.objCurrentView.LoadedObjectView, New CurrentView.LoadedObjectViewEventHandler(AddressOf VistaCaricata)
    End Sub

    Private Sub gridReparto_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridReparto.CellUpdated
        Try
            abilitaModifiche = False

            ' Only a committed change to Sequenza triggers renumbering. Other columns need no
            ' extra work here.
            Select Case e.Column.Key
                Case "Sequenza"
                    Me.aggiornaSequenza()
            End Select

        Catch ex As Exception

        Finally
            abilitaModifiche = True

        End Try

    End Sub

    Private Sub gridReparto_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridReparto.CellValueChanged
        Select Case e.Column.Key
            Case "ProponiSempre"
                ' Copies the department's ProponiSempre value into every row of gridAttivita,
                ' which is filtered to the selected department. UpdateData then pushes those edits
                ' to the data source.
                Dim riga_attivita() As GridEXRow = Me.gridAttivita.GetRows

                For i As Integer = 0 To riga_attivita.Length - 1
                    With riga_attivita(i)
                        .BeginEdit()
                        .Cells("ProponiSempre").Value = Me.gridReparto.GetValue("ProponiSempre")
                        .EndEdit()
                    End With
                Next
                Me.gridAttivita.UpdateData()

                Me.ProponiSempreCheckBox.Checked = Me.gridReparto.GetValue("ProponiSempre")
            Case "Sequenza"
                Me.SequenzaUpDown.Value = Me.gridReparto.GetValue("Sequenza")

            Case "Descrizione"
                Me.edDescrReparto.Text = Me.gridReparto.GetValue("Descrizione").ToString

            Case "Note"
                Me.edNoteReparto.Text = Me.gridReparto.GetValue("Note").ToString
        End Select
    End Sub

    Private Sub gridReparto_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridReparto.SelectionChanged
        Me.VisualizzaDatiReparto()
    End Sub

    ''' <summary>
    ''' Moves the edited row to its new Sequenza value and renumbers all rows as 1..n. It first
    ''' searches forward from the edited row's position for a row with the same value, then
    ''' backward, and takes the found row's position as SequenzaRepartoCercato. If no row is found,
    ''' rows are only re-sorted and renumbered.
    ''' </summary>
    Private Sub aggiornaSequenza()
        Try
            abilitaModifiche = False

            Dim sequenza As Integer
            Dim CurrentPosition As Integer = gridReparto.CurrentRow.Position

            ' The ROW_NUMBER ID is what identifies the edited row in the loop below.
            Dim IDReparto As Integer = gridReparto.CurrentRow.Cells("ID").Value
            Dim SequenzaReparto As Integer = gridReparto.CurrentRow.Cells("Sequenza").Value

            Dim SequenzaRepartoCercato As Integer = -1
            If gridReparto.Find(gridReparto.RootTable.Columns("Sequenza"), Janus.Windows.GridEX.ConditionOperator.Equal, SequenzaReparto, CurrentPosition, 1) Then
                SequenzaRepartoCercato = gridReparto.CurrentRow.Position
            ElseIf gridReparto.Find(gridReparto.RootTable.Columns("Sequenza"), Janus.Windows.GridEX.ConditionOperator.Equal, SequenzaReparto, CurrentPosition, -1) Then
                SequenzaRepartoCercato = gridReparto.CurrentRow.Position
            End If
            ' Clears the sort so that rows don't reorder under the loop while their Sequenza
            ' values change.
            Me.RepartoBindingSource.Sort = String.Empty

            If Not SequenzaRepartoCercato = -1 Then
                Dim row_Data() As GridEXRow = Me.gridReparto.GetDataRows

                For i As Integer = 0 To row_Data.Length - 1
                    With row_Data(i)
                        ' Rows above the new value shift up by one and rows below shift down by
                        ' one. A row tied with the new value goes below it when the match lies
                        ' after the edited row, and above it otherwise. Example: values 1,2,3,4
                        ' with the first row set to 3 and the match found at position 2 become
                        ' 3,1,2,5. After sorting and renumbering below, that is 1,2,3,4, with the
                        ' edited row third.
                        If Not CInt(.Cells("ID").Value) = IDReparto AndAlso CInt(.Cells("Sequenza").Value) > SequenzaReparto Then
                            .BeginEdit()
                            .Cells("Sequenza").Value = CInt(.Cells("Sequenza").Value) + 1
                            .EndEdit()
                        ElseIf Not CInt(.Cells("ID").Value) = IDReparto AndAlso CInt(.Cells("Sequenza").Value) < SequenzaReparto Then
                            .BeginEdit()
                            .Cells("Sequenza").Value = CInt(.Cells("Sequenza").Value) - 1
                            .EndEdit()
                        ElseIf Not CInt(.Cells("ID").Value) = IDReparto AndAlso CInt(.Cells("Sequenza").Value) = SequenzaReparto Then
                            .BeginEdit()
                            If CurrentPosition < SequenzaRepartoCercato Then
                                .Cells("Sequenza").Value = CInt(.Cells("Sequenza").Value) - 1
                            Else
                                .Cells("Sequenza").Value = CInt(.Cells("Sequenza").Value) + 1
                            End If
                            .EndEdit()
                        End If
                    End With
                Next

            End If
            Me.gridReparto.UpdateData()

            ' Re-sorts by the shifted values, then overwrites Sequenza with consecutive numbers
            ' starting at 1. Gaps and duplicates left by the shifting are removed this way.
            Me.RepartoBindingSource.Sort = "Sequenza"

            sequenza = 0
            Dim row_Reparto() As GridEXRow = Me.gridReparto.GetDataRows

            For i As Integer = 0 To row_Reparto.Length - 1
                With row_Reparto(i)
                    sequenza += 1
                    .BeginEdit()
                    .Cells("Sequenza").Value = sequenza
                    .EndEdit()
                End With
            Next
            Me.gridReparto.UpdateData()

        Catch ex As Exception

        Finally
            abilitaModifiche = True

        End Try
    End Sub

    ''' <summary>
    ''' Turns off grid editing, then calls RepartoManager.salva once per grid row, passing an empty
    ''' string as the last argument. An exception stops the loop and is logged and shown. Rows
    ''' already passed to salva are not undone.
    ''' </summary>
    Public Sub salva()
        Dim manager As New StatoAttivita.Manager.RepartoManager
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.gridReparto.EditMode = Janus.Windows.GridEX.EditMode.EditOff

            Dim row_Data() As GridEXRow = Me.gridReparto.GetRows
            For i As Integer = 0 To row_Data.Length - 1
                With row_Data(i)
                    manager.salva(.Cells("Codice").Value.ToString, _
                                  .Cells("Descrizione").Value.ToString, _
                                  .Cells("Sequenza").Value, _
                                  .Cells("ProponiSempre").Value, _
                                  .Cells("Note").Value.ToString, _
                                  String.Empty)
                End With
            Next


            frmMsgBox.MostraMessaggio("Salvataggio effettuato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewReparti", "Errore in salvataggio reparti", ex)
            frmMsgBox.MostraMessaggio("Errore in salvataggio reparti:" + vbCrLf + ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            manager = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Nuovo=True opens frmReparto with an empty code for insertion. Otherwise it opens frmReparto
    ''' with the selected row's Codice. In both cases the grids are reloaded only when the dialog
    ''' returns OK.
    ''' </summary>
    Public Sub edita(Optional ByVal Nuovo As Boolean = True)
        If Nuovo Then
            Dim f As New frmReparto("")
            f.Text = "INSERIMENTO NUOVO REPARTO"

            f.ShowDialog(Me)
            If f.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.CaricaReparti()
            End If
        Else
            If Me.gridReparto.GetRow Is Nothing Then
                frmMsgBox.MostraMessaggio("Nessuna Reparto selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Else
                Dim CodiceReparto As String = Me.gridReparto.GetValue("Codice")
                Dim f As New frmReparto(CodiceReparto)
                f.Text = "MODIFICA REPARTO"

                f.ShowDialog(Me)
                If f.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.CaricaReparti()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation using the department description and deletes by Codice.
    ''' </summary>
    Public Sub cancella()
        If Me.gridReparto.GetRow Is Nothing Then
            frmMsgBox.MostraMessaggio("Nessun Reparto selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Else
            Dim CodiceReparto As String = Me.gridReparto.GetValue("Codice")
            Dim DescrizioneReparto As String = Me.gridReparto.GetValue("Descrizione")
            If frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare il reparto '" + DescrizioneReparto + "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then

                Dim manager As New StatoAttivita.Manager.RepartoManager
                Try
                    ' The grid row is removed only after the manager call returns. A failed delete
                    ' therefore leaves the list unchanged.
                    manager.cancella(CodiceReparto)

                    RepartoBindingSource.RemoveCurrent()
                    gridReparto.Refetch()
                Catch ex As StatoAttivita.Manager.RepartoManager.RepartoUtilizzato_Exception
                    frmMsgBox.MostraMessaggio("Impossibile cancellare un reparto con delle attività ad esso collegate." + _
                                    vbCrLf + "Cancellare le attività collegate al reparto prima di cancellare il reparto.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Catch ex As Exception
                    frmMsgBox.MostraMessaggio("Errore nella cancellazione del reparto: " + vbCrLf + ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Finally
                    manager = Nothing
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the user's typing into the current grid row. It is skipped while the guard is off, as
    ''' when VisualizzaDatiReparto fills the box.
    ''' </summary>
    Private Sub edDescrReparto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescrReparto.TextChanged
        If abilitaModifiche Then
            Me.gridReparto.SetValue("Descrizione", Me.edDescrReparto.Text)
        End If
    End Sub
    ''' <summary>
    ''' The same guarded write-back applies to Sequenza. Only CellUpdated, not this handler, starts
    ''' aggiornaSequenza.
    ''' </summary>
    Private Sub SequenzaUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SequenzaUpDown.ValueChanged
        If abilitaModifiche Then
            Me.gridReparto.SetValue("Sequenza", Me.SequenzaUpDown.Value)
        End If
    End Sub

    Private Sub ProponiSempreCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProponiSempreCheckBox.CheckedChanged
        If abilitaModifiche Then
            Me.gridReparto.SetValue("ProponiSempre", Me.ProponiSempreCheckBox.Checked)
        End If
    End Sub

    Private Sub edNoteReparto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edNoteReparto.TextChanged
        If abilitaModifiche Then
            Me.gridReparto.SetValue("Note", Me.edNoteReparto.Text)
        End If
    End Sub

    ''' <summary>
    ''' Restores the tab panel height of 165 after every resize, matching the value set in
    ''' VistaCaricata.
    ''' </summary>
    Private Sub viewReparti_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        uipTabs.Height = 165
    End Sub

    ''' <summary>
    ''' Has an empty body, so these grid, text box and tab events run no code here.
    ''' </summary>
    Private Sub InUtilizzo() Handles gridReparto.GroupsChanged, gridReparto.CurrentCellChanged, gridReparto.SelectionChanged, gridReparto.MouseEnter, _
                                     edNoteReparto.TextChanged, edDescrReparto.TextChanged, edCodiceReparto.TextChanged, uipTabs.SelectedPanelChanged, _
                                     gridAttivita.GroupsChanged, gridAttivita.CurrentCellChanged, gridAttivita.SelectionChanged, gridAttivita.MouseEnter
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the edit dialog for it, through the same path as edita(False).
    ''' </summary>
    Private Sub gridReparto_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridReparto.RowDoubleClick
        Me.edita(False)
    End Sub

End Class
