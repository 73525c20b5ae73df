' A dialog that loads activity definitions and departments from SQL Server into a Janus GridEX
' grid, lets the user check activities and order them through the Sequenza column, and returns the
' checked ones. On load, departments and activities are bound to the grid's drop-downs, rows are
' pre-checked from ProponiSempre when the constructor flag allows it, and assegnaSequenza numbers
' them. Checked rows carry sequences 1..n, while unchecked rows are pushed to 1000 or above and
' shown blank. Check-state changes and edits to Sequenza renumber rows through assegnaSequenza and
' aggiornaSequenza. On OK, the checked rows become Attivita objects in lstAttivita, which
' attivitaSelezionate exposes.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Partial Public Class InserisciAttivita

    ''' <summary>
    ''' Set by the constructor; when True, selezionaRighe checks rows whose ProponiSempre is true,
    ''' otherwise every row starts unchecked.
    ''' </summary>
    Private attivitaDiDefault As Boolean
    ''' <summary>
    ''' Running counter shared by assegnaSequenza and aggiornaSequenza; each resets it to 0 before
    ''' numbering the checked rows.
    ''' </summary>
    Private sequenza As Int32 = 0
    ''' <summary>
    ''' Filled only in btnOK_Click, so after Cancel it stays empty.
    ''' </summary>
    Private lstAttivita As New List(Of Manager.AttivitaManager.Attivita)

    ''' <summary>
    ''' Restituisce la lista delle attività selezionate nel form
    ''' </summary>
    Public ReadOnly Property attivitaSelezionate() As List(Of Manager.AttivitaManager.Attivita)
        Get
            ' Returns the field's own list rather than a new one, so the caller sees what
            ' btnOK_Click added.
            Return lstAttivita
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' With nothing checked the user must confirm; answering No keeps the dialog open, Yes
        ' closes it with OK and an empty list.
        If (gridAttivita.GetCheckedRows.Length = 0) Then
            If (Not frmMsgBox.MostraMessaggio("Nessuna attività selezionata!" & vbNewLine & "Sei sicuro di voler uscire?", _
                                             frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No)) Then Exit Sub
        End If

        Dim row As GridEXRow
        For Each row In gridAttivita.GetCheckedRows

            ' Each checked row gives its Codice, its Sequenza (already renumbered 1..n) and its
            ' Note, with a Nothing Note turned into ""; the second argument is passed as Nothing.
            lstAttivita.Add(New Manager.AttivitaManager.Attivita(row.Cells("Codice").Value.ToString, Nothing, _
                                                                 CInt(row.Cells("Sequenza").Value), _
                                                                 If(row.Cells("Note").Value Is Nothing, "", row.Cells("Note").Value.ToString)))

        Next

        ' An OK result tells the caller that attivitaSelezionate holds the selection.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Cancel closes without touching lstAttivita.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InserisciAttivita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order matters: the data must be bound before rows are checked, and check states must be
        ' set before assegnaSequenza, which numbers only checked rows.
        caricaReparti()
        caricaAttivita()
        selezionaRighe()
        assegnaSequenza()
    End Sub

    Private Sub caricaAttivita()

        ' ROW_NUMBER gives each activity an IDAttivita, which aggiornaSequenza uses to tell the
        ' edited row apart from the others; disabled activities are excluded, and the LEFT JOIN
        ' keeps activities without a department, with null department columns.
        Dim SQLc As New SqlClient.SqlCommand("SELECT ROW_NUMBER() OVER(ORDER BY defAttivita.Sequenza) AS IDAttivita, " & _
                                             "defAttivita.Codice, defAttivita.Descrizione, defAttivita.Sequenza, " & _
                                             "defAttivita.ProponiSempre, defAttivita.Note, defAttivita.Reparto, " & _
                                             "defReparto.Descrizione AS DescrizioneReparto, defReparto.Sequenza AS SequenzaReparto, " & _
                                             "defReparto.Note AS NoteReparto " & _
                                             "FROM defAttivita LEFT OUTER JOIN " & _
                                             "defReparto ON defAttivita.Reparto = defReparto.Codice " & _
                                             "WHERE defAttivita.Disabilitata <> 1 ORDER BY defAttivita.Sequenza")
        Dim SQLdt As New DataTable
        Dim SQLda As New SqlClient.SqlDataAdapter(SQLc)

        Try
            Using SQLconn As SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection

                SQLc.Connection = SQLconn

                ' On any exception the error is logged and the Attivita drop-down stays unbound.
                SQLda.Fill(SQLdt)
                AttivitaBindingSource.DataSource = SQLdt
                gridAttivita.DropDowns("Attivita").SetDataBinding(AttivitaBindingSource, "Attivita")

            End Using
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "viewReparto", "Errore in CaricaReparto", ex)
        Finally
            SQLda = Nothing
            SQLdt = Nothing
        End Try
    End Sub

    Private Sub caricaReparti()

        ' Departments come ordered by their own Sequenza for the Reparto drop-down.
        Dim SQLc As New SqlClient.SqlCommand("SELECT Codice, Descrizione, Sequenza, ProponiSempre, Note FROM defReparto ORDER BY Sequenza")
        Dim SQLdt As New DataTable
        Dim SQLda As New SqlClient.SqlDataAdapter(SQLc)

        Try
            Using SQLconn As SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection

                SQLc.Connection = SQLconn

                SQLda.Fill(SQLdt)
                RepartoBindingSource.DataSource = SQLdt
                gridAttivita.DropDowns("Reparto").SetDataBinding(RepartoBindingSource, "Reparto")

            End Using
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "inserisciAttivita", "Errore in CaricaReparto", ex)
        Finally
            SQLda = Nothing
            SQLdt = Nothing
        End Try
    End Sub

    Private Sub selezionaRighe()

        Try

            ' Without default selection every record is explicitly unchecked.
            If (attivitaDiDefault = False) Then
                gridAttivita.UnCheckAllRecords()
            Else
                Dim row As GridEXRow
                For Each row In gridAttivita.GetDataRows
                    ' A NULL ProponiSempre leaves the row unchecked.
                    If ((Not IsDBNull(row.Cells("ProponiSempre").Value)) AndAlso CBool(row.Cells("ProponiSempre").Value) = True) Then
                        row.CheckState = RowCheckState.Checked
                    Else
                        row.CheckState = RowCheckState.Unchecked
                    End If
                Next
            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub

    Private Sub assegnaSequenza()
        sequenza = 0
        Dim row As GridEXRow
        ' Checked rows are numbered 1, 2, 3… in grid order, and every other row is
        ' pushed past 1000. For example, three such rows get 1, 2 and 3, while another row with
        ' Sequenza 5 becomes 1005.
        For Each row In gridAttivita.GetDataRows
            If (row.CheckState = RowCheckState.Checked) Then
                sequenza += 1
                row.BeginEdit()
                row.Cells("Sequenza").Value = sequenza
                row.EndEdit()
            Else
                ' The offset is added only once, so rows already at 1000 or more keep their value
                ' on repeated calls.
                If (CInt(row.Cells("Sequenza").Value) < 1000) Then
                    row.BeginEdit()
                    row.Cells("Sequenza").Value = 1000 + CInt(row.Cells("Sequenza").Value)
                    row.EndEdit()
                End If
            End If
        Next
    End Sub

    Private Sub aggiornaSequenza()

        ' Position and IDAttivita identify the edited row; nuovaSequenza is the value the user
        ' just typed.
        Dim posizioneCorrente As Int32 = gridAttivita.CurrentRow.Position
        Dim IDCorrente As Int32 = CInt(gridAttivita.CurrentRow.Cells("IDAttivita").Value)
        Dim nuovaSequenza As Int32 = CInt(gridAttivita.CurrentRow.Cells("Sequenza").Value)

        'ricerco l'altra riga con quella sequenza
        'se la trovo è scritto dopo se ho scritto prima = esiste già quella sequenza ho checcato una riga sbagliata
        Dim posizioneCercata As Integer = -1

        ' Searches forward, then backward, from the edited row for a row with the same Sequenza;
        ' after a successful Find the match's position is read from CurrentRow.
        If (gridAttivita.Find(gridAttivita.RootTable.Columns("Sequenza"), ConditionOperator.Equal, nuovaSequenza, posizioneCorrente, 1)) Then
            posizioneCercata = gridAttivita.CurrentRow.Position
        ElseIf (gridAttivita.Find(gridAttivita.RootTable.Columns("Sequenza"), ConditionOperator.Equal, nuovaSequenza, posizioneCorrente, -1)) Then
            posizioneCercata = gridAttivita.CurrentRow.Position
        End If

        ' Example: the edited row at position 0 is set to 3 and a row at position 2 already holds
        ' 3; since 0 < 2 that row becomes 2, a row holding 5 becomes 6 and one holding 1 becomes
        ' 0, and the renumbering below closes the gaps.
        If (posizioneCercata <> -1) Then
            Dim row As GridEXRow
            For Each row In gridAttivita.GetDataRows
                If (CInt(row.Cells("IDAttivita").Value) <> IDCorrente) Then

                    If (CInt(row.Cells("Sequenza").Value) > nuovaSequenza) Then
                        row.BeginEdit()
                        row.Cells("Sequenza").Value = CInt(row.Cells("Sequenza").Value) + 1
                        row.EndEdit()
                    ElseIf (CInt(row.Cells("Sequenza").Value) < nuovaSequenza) Then
                        row.BeginEdit()
                        row.Cells("Sequenza").Value = CInt(row.Cells("Sequenza").Value) - 1
                        row.EndEdit()
                    ElseIf (CInt(row.Cells("Sequenza").Value) = nuovaSequenza) Then
                        'se è uguale e ho già aggiornato quella che volevo allora aggiorno questa. Se questa l'ho già fatta l'evento viene lanciato 2 volte
                        row.BeginEdit()
                        If (posizioneCorrente < posizioneCercata) Then
                            row.Cells("Sequenza").Value = CInt(row.Cells("Sequenza").Value) - 1
                        Else
                            row.Cells("Sequenza").Value = CInt(row.Cells("Sequenza").Value) + 1
                        End If
                        row.EndEdit()
                    End If

                End If
            Next
        End If

        ' Commits the cell edits to the data source before it is sorted.
        gridAttivita.UpdateData()

        'ora va riassegnata la squenza alle cose checcate
        AttivitaBindingSource.Sort = "Sequenza"
        sequenza = 0
        Dim row2 As GridEXRow
        ' After the sort, the checked rows are renumbered 1..n to remove the gaps and
        ' duplicates left above.
        For Each row2 In gridAttivita.GetDataRows
            If (row2.CheckState = RowCheckState.Checked) Then
                sequenza += 1
                row2.BeginEdit()
                row2.Cells("Sequenza").Value = sequenza
                row2.EndEdit()
            End If
        Next

        ' Pushes the final numbering back to the data source.
        gridAttivita.UpdateData()

    End Sub

    Private Sub gridAttivita_CellUpdated(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.CellUpdated

        ' Only Sequenza edits trigger reordering; Note edits are just committed.
        Select Case e.Column.Key
            Case "Sequenza"
                aggiornaSequenza()
            Case "Note"
                gridAttivita.Update()
        End Select

    End Sub

    Private Sub gridAttivita_LoadingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.LoadingRow
        ' Values of 1000 or more mark unchecked rows and are displayed blank; the stored value is
        ' unchanged.
        If (CInt(e.Row.Cells("Sequenza").Value) >= 1000) Then
            e.Row.Cells("Sequenza").Text = ""
        End If
    End Sub

    Private Sub gridAttivita_RowCheckStateChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gridAttivita.RowCheckStateChanged
        'le attività non checcate si mettono in coda per numero di sequenza
        'quelle checcate vanno acchiappate dalla testa
        'quando riassegno i numeri di sequeza controllo se c'è 1 > x < 1000
        If ((e.OldCheckState = RowCheckState.Unchecked) AndAlso (Not e.Row Is Nothing) AndAlso (CInt(e.Row.Cells("Sequenza").Value) > 1000)) Then
            e.Row.BeginEdit()
            e.Row.Cells("Sequenza").Value = CInt(e.Row.Cells("Sequenza").Value) - 1000
            e.Row.EndEdit()
            assegnaSequenza()
        ElseIf ((e.OldCheckState = RowCheckState.Checked) AndAlso (Not e.Row Is Nothing) AndAlso (CInt(e.Row.Cells("Sequenza").Value) < 1000)) Then
            e.Row.BeginEdit()
            e.Row.Cells("Sequenza").Value = CInt(e.Row.Cells("Sequenza").Value) + 1000
            e.Row.Cells("Sequenza").Text = ""
            e.Row.EndEdit()
            assegnaSequenza()
        End If

    End Sub

    ''' <summary>
    ''' With the default True, rows flagged ProponiSempre start checked.
    ''' </summary>
    Public Sub New(Optional ByVal inserisciDefault As Boolean = True)

        InitializeComponent()

        ' Stored before Load runs, because selezionaRighe reads it there.
        Me.attivitaDiDefault = inserisciDefault

    End Sub

    ''' <summary>
    ''' A second handler on the same event notifies the main form on every check change.
    ''' </summary>
    Private Sub InUtilizzo() Handles gridAttivita.RowCheckStateChanged

        frmMain.programmaInUtilizzo()

    End Sub
End Class
