' Shows activity definitions from defAttivita, joined with their department, in a grid with a
' detail panel, and lets the user add, edit, delete, reorder and save them. CaricaAttivita's query
' fills a DataTable behind AttivitaBindingSource. Selecting a row copies its values into the
' detail editors, and editor changes are written back into the current grid row. Grid cell changes
' are in turn mirrored into the editors. The abilitaModifiche flag stops editor-to-grid writes
' while code fills editors or renumbers rows. Committing a Sequenza cell renumbers all rows, and
' salva then sends every grid row to AttivitaManager.
Imports System.Globalization.CultureInfo
Imports StatoAttivita.fendalia.common
Imports System.Data.SqlClient
Imports StatoAttivita.Manager

Public Class viewAttivita
    Inherits viewBase

    ''' <summary>
    ''' When False, the editor change handlers skip writing into the grid; VisualizzaDatiAttivita
    ''' and aggiornaSequenza clear it while they set values and restore it in Finally.
    ''' </summary>
    Private abilitaModifiche As Boolean = True

    ''' <summary>
    ''' The handler unhooks itself before doing anything else, so it runs only once per Load
    ''' registration; data is loaded only when the reported view name contains this control's name.
    ''' </summary>
    Private Sub VistaCaricata(ByVal NomeVista As String)
        RemoveHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata
        If NomeVista.Contains(Me.Name) Then
            CaricaAttivita()
        End If
        ' The panel height is fixed at 165 here and again on every resize.
        uiPanel1.Height = 165
    End Sub

    ''' <summary>
    ''' With the default Nuova = True, frmAttivita opens with an empty code for a new record; with
    ''' False it opens on the selected row's Codice. Either way the grid reloads only when the
    ''' dialog returns OK, and the form is disposed afterwards.
    ''' </summary>
    Public Sub edita(Optional ByVal Nuova As Boolean = True)
        If Nuova Then
            Dim f As New frmAttivita("")
            f.Text = "INSERIMENTO NUOVA ATTIVITA'"
            f.ShowDialog(Me)
            If f.DialogResult = System.Windows.Forms.DialogResult.OK Then
                CaricaAttivita()
            End If
            f.Dispose()
        Else
            If gridAttivita.GetRow Is Nothing Then
                frmMsgBox.MostraMessaggio("Nessuna Attività selezionata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Else
                Dim Codice As String = gridAttivita.GetValue("Codice")
                Dim f As New frmAttivita(Codice)
                f.Text = "MODIFICA ATTIVITA'"
                f.ShowDialog(Me)
                If f.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    CaricaAttivita()
                End If
                f.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends every data row to AttivitaManager.salva, changed or not, reading each cell by column
    ''' key. A cell that can't be converted, or a manager failure, stops the loop with earlier rows
    ''' already passed on, and the error is logged and shown.
    ''' </summary>
    Public Sub salva()


        Dim Manager As New Manager.AttivitaManager

        Try
            Me.Cursor = Cursors.WaitCursor
            gridAttivita.EditMode = Janus.Windows.GridEX.EditMode.EditOn

            For Each Riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows()
                Manager.salva(Riga.Cells("Codice").Value.ToString, _
                              Riga.Cells("Reparto").Value.ToString, _
                              Riga.Cells("Descrizione").Value.ToString, _
                              CType(Riga.Cells("Sequenza").Value, Integer), _
                              CType(Riga.Cells("ProponiSempre").Value, Boolean), _
                              CType(Riga.Cells("InProduzione").Value, Boolean), _
                              CType(Riga.Cells("RichiediColli").Value, Boolean), _
                              CType(Riga.Cells("VerificaColli").Value, Boolean), _
                              Riga.Cells("Note").Value.ToString, _
                              CType(Riga.Cells("Disabilitata").Value, Boolean), _
                              "")
            Next

            frmMsgBox.MostraMessaggio("Salvataggio effettuato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewReparti", "Errore in salvataggio Attività", ex)
            frmMsgBox.MostraMessaggio("Errore in salvataggio Attività:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            Manager = Nothing

            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button; the row leaves the binding source only
    ''' after the manager's delete succeeds, so any failure leaves the grid as it was.
    ''' </summary>
    Public Sub cancella()

        If gridAttivita.GetRow Is Nothing Then
            frmMsgBox.MostraMessaggio("Nessuna Attività selezionata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Else
            Dim Codice As String = gridAttivita.GetValue("Codice")
            Dim Descrizione As String = gridAttivita.GetValue("Descrizione")

            Dim risp As Boolean = frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare l'attivita '" & Descrizione & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No)

            If risp Then
                Dim Manager As New Manager.AttivitaManager
                Try
                    Manager.cancella(Codice)
                    AttivitaBindingSource.RemoveCurrent()
                    gridAttivita.Refetch()
                Catch ex As AttivitaManager.AttivitaUtilizzata_Exception
                    frmMsgBox.MostraMessaggio("Impossibile cancellare una attività con dei lavori ad essa collegati." & vbCrLf, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Catch ex As Exception
                    frmMsgBox.MostraMessaggio("Errore nella cancellazione dell'attività: " & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Finally
                    Manager = Nothing
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the binding source's data with a fresh query result; on failure the error is only
    ''' logged and the previous data stays bound.
    ''' </summary>
    Public Sub CaricaAttivita()

        ' ISNULL defaults cover activities with no matching department: empty description and
        ' notes, sequence 99 and ProponiSempre 0, and a null Disabilitata reads as 0. IDAttivita
        ' is a row number in Sequenza order recomputed on each load, so it identifies rows only
        ' within the current grid contents.
        Dim cmd As New SqlClient.SqlCommand("SELECT  ROW_NUMBER() OVER(ORDER BY defAttivita.Sequenza) AS IDAttivita, defAttivita.Codice, defAttivita.Reparto, defAttivita.Descrizione, defAttivita.Note, defAttivita.InProduzione, defAttivita.RichiediColli, defAttivita.VerificaColli,  defAttivita.Sequenza, defAttivita.ProponiSempre, ISNULL(defAttivita.Disabilitata,0) AS Disabilitata, ISNULL(defReparto.Descrizione,'') AS DescrizioneReparto, ISNULL(defReparto.Note,'') AS NoteReparto, ISNULL(defReparto.Sequenza,99) AS SequenzaReparto, ISNULL(defReparto.ProponiSempre,0) AS ProponiSempreReparto FROM defAttivita LEFT OUTER JOIN defReparto ON defAttivita.Reparto = defReparto.Codice ORDER BY defAttivita.Sequenza")
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(cmd)

        Try
            ' The connection is already open when Fill runs and is closed by Using once the table
            ' is filled.
            Using cn As SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = cn
                da.Fill(dt)

                AttivitaBindingSource.DataSource = dt
                AttivitaBindingSource.Sort = "Sequenza"
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewAttivita", "Errore in CaricaAttivita", ex)
        Finally
            dt = Nothing
            da = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current row into the detail editors with abilitaModifiche off, so the editors'
    ''' change handlers don't write the same values back. Both edRepartoAttivita and edDescrReparto
    ''' show the department description, while edCodiceReparto shows its code. An exception is
    ''' swallowed, leaving later editors with their earlier values, and the flag is restored in
    ''' Finally.
    ''' </summary>
    Private Sub VisualizzaDatiAttivita()

        Try
            abilitaModifiche = False
            If gridAttivita.GetRow IsNot Nothing Then
                edCodiceAttivita.Text = gridAttivita.GetValue("Codice").ToString
                edRepartoAttivita.Text = gridAttivita.GetValue("DescrizioneReparto").ToString
                edDescrAttivita.Text = gridAttivita.GetValue("Descrizione").ToString
                edNoteAttivita.Text = gridAttivita.GetValue("Note").ToString
                edCodiceReparto.Text = gridAttivita.GetValue("Reparto").ToString
                edDescrReparto.Text = gridAttivita.GetValue("DescrizioneReparto").ToString
                edNoteReparto.Text = gridAttivita.GetValue("NoteReparto").ToString
                updownSequenzaReparto.Value = gridAttivita.GetValue("SequenzaReparto")
                chkProponiSempreReparto.Checked = gridAttivita.GetValue("ProponiSempreReparto")
                chkInProduzione.Checked = gridAttivita.GetValue("InProduzione")
                chkRichiestaColli.Checked = gridAttivita.GetValue("RichiediColli")
                chkVerificaColli.Checked = gridAttivita.GetValue("VerificaColli")
                chkProponiSempre.Checked = gridAttivita.GetValue("ProponiSempre")
                SequenzaUpDown.Value = gridAttivita.GetValue("Sequenza")
                chkDisabilitata.Checked = gridAttivita.GetValue("Disabilitata")
            End If
        Catch ex As Exception
        Finally
            abilitaModifiche = True
        End Try
    End Sub

    ''' <summary>
    ''' Moves the current row to its new Sequenza, then renumbers enabled rows from 1. Example: with
    ''' A1 B2 C3 D4, D (position 3) is set to 2 and B matches at position 1. A goes to 0, C to 4, B
    ''' (equal, pos &gt; posrighe) to 3, and D stays 2. After sorting, A0 D2 B3 C4 become A1 D2 B3
    ''' C4, so D lands before B.
    ''' </summary>
    Private Sub aggiornaSequenza(ByVal nuovasequenza As Integer)
        'Non abilito modifiche perchè così scatena il CellUpdate, ma per gestire la nuova sequenza
        'aggiorno manualmente i valori senza scatenare l'evento delle modifiche singole
        Try
            abilitaModifiche = False
            Dim pos As Integer = gridAttivita.CurrentRow.Position
            Dim IDAttivita As Integer = gridAttivita.CurrentRow.Cells("IDAttivita").Value
            Dim newseq As Integer = gridAttivita.CurrentRow.Cells("Sequenza").Value
            Dim posrighe As Integer = -1

            ' Searches the Sequenza column for newseq, first downward from pos and then upward.
            ' The code then reads gridAttivita.CurrentRow as the matching row. A disabled match
            ' leaves posrighe at -1, which skips the shift step.
            If gridAttivita.Find(gridAttivita.RootTable.Columns("Sequenza"), Janus.Windows.GridEX.ConditionOperator.Equal, newseq, pos, 1) Then 'cerca verso il basso
                If Not CBool(gridAttivita.CurrentRow.Cells("Disabilitata").Value) Then
                    posrighe = gridAttivita.CurrentRow.Position
                End If
            ElseIf gridAttivita.Find(gridAttivita.RootTable.Columns("Sequenza"), Janus.Windows.GridEX.ConditionOperator.Equal, newseq, pos, -1) Then
                If Not CBool(gridAttivita.CurrentRow.Cells("Disabilitata").Value) Then
                    posrighe = gridAttivita.CurrentRow.Position
                End If
            End If

            ' Rows above newseq gain 1 and rows below lose 1. A row equal to newseq loses 1 when
            ' the match lies below the edited row (pos < posrighe) and gains 1 otherwise. Example:
            ' with A1 B2 C3 D4, A at position 0 is set to 3 and C matches at position 2. B becomes
            ' 1, C becomes 2 and D becomes 5, which renumber to B1 C2 A3 D4.
            If posrighe <> -1 Then
                'Qui aggiorno manualemnte tutte le sequenze successive alla nuova
                For Each Riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows()
                    If CInt(Riga.Cells("IDAttivita").Value) <> IDAttivita AndAlso CInt(Riga.Cells("Sequenza").Value) > newseq Then
                        'Incremento di 1 le sequenze maggiori della newseq
                        Riga.BeginEdit()
                        Riga.Cells("Sequenza").Value = CInt(Riga.Cells("Sequenza").Value) + 1
                        Riga.EndEdit()
                    ElseIf CInt(Riga.Cells("IDAttivita").Value) <> IDAttivita AndAlso CInt(Riga.Cells("Sequenza").Value) < newseq Then
                        'Decremento le regole minori
                        Riga.BeginEdit()
                        Riga.Cells("Sequenza").Value = CInt(Riga.Cells("Sequenza").Value) - 1
                        Riga.EndEdit()
                    ElseIf CInt(Riga.Cells("IDAttivita").Value) <> IDAttivita AndAlso CInt(Riga.Cells("Sequenza").Value) = newseq Then
                        'Qui gestico quelle uguali o posizionate prima di quella modificata (che devono essere minori)
                        Riga.BeginEdit()
                        If pos < posrighe Then
                            Riga.Cells("Sequenza").Value = CInt(Riga.Cells("Sequenza").Value) - 1
                        Else
                            Riga.Cells("Sequenza").Value = CInt(Riga.Cells("Sequenza").Value) + 1
                        End If
                        Riga.EndEdit()
                    End If
                Next
            End If

            gridAttivita.UpdateData()
            ' Re-sorting before the final loop makes the 1-based numbering follow the adjusted
            ' values.
            AttivitaBindingSource.Sort = "Sequenza"

            ' Disabled rows are skipped and keep their current value, so only enabled rows get
            ' consecutive numbers from 1.
            Dim i As Integer = 0
            'Infine riordino al base 1
            For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetDataRows()
                If Not CBool(riga.Cells("Disabilitata").Value) Then
                    i += 1
                    riga.BeginEdit()
                    riga.Cells("Sequenza").Value = i
                    riga.EndEdit()
                End If
            Next
            gridAttivita.UpdateData()
        Catch ex As Exception
        Finally
            abilitaModifiche = True
        End Try
    End Sub

    ''' <summary>
    ''' Registers VistaCaricata so that data loads once frmMain reports the view as loaded, not
    ''' during Load itself.
    ''' </summary>
    Private Sub viewAttivita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)

        AddHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata

    End Sub

    ''' <summary>
    ''' Only a committed Sequenza edit triggers renumbering; the new value is read from the current
    ''' row.
    ''' </summary>
    Private Sub gridAttivita_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.CellUpdated

        Select Case e.Column.Key
            Case "Sequenza"
                aggiornaSequenza(gridAttivita.CurrentRow.Cells("Sequenza").Value)
        End Select
    End Sub

    Private Sub gridAttivita_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridAttivita.SelectionChanged
        VisualizzaDatiAttivita()
    End Sub

    Private Sub viewAttivita_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        uiPanel1.Height = 165
    End Sub

    ''' <summary>
    ''' Each editor handler writes into the current grid row only while abilitaModifiche is True, so
    ''' values filled in by VisualizzaDatiAttivita or aggiornaSequenza aren't written back.
    ''' </summary>
    Private Sub edDescrAttivita_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edDescrAttivita.TextChanged

        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("Descrizione", Me.edDescrAttivita.Text)
        End If
    End Sub

    Private Sub edNoteAttivita_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edNoteAttivita.TextChanged

        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("Note", Me.edNoteAttivita.Text)
        End If

        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub chkProponiSempre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProponiSempre.CheckedChanged
        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("ProponiSempre", Me.chkProponiSempre.Checked)
        End If
    End Sub

    Private Sub chkRichiestaColli_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRichiestaColli.CheckedChanged

        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("RichiediColli", Me.chkRichiestaColli.Checked)
        End If

    End Sub

    ''' <summary>
    ''' The up-down is also set by chkDisabilitata, and this handler carries that value into the
    ''' row's Sequenza cell.
    ''' </summary>
    Private Sub SequenzaUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SequenzaUpDown.ValueChanged
        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("Sequenza", Me.SequenzaUpDown.Value)
        End If
        frmMain.programmaInUtilizzo()
    End Sub

    ''' <summary>
    ''' One handler for grid interaction and editor change events, each reporting use through
    ''' frmMain.programmaInUtilizzo; several of these events also have their own handlers in this
    ''' class.
    ''' </summary>
    Private Sub InUtilizzo() Handles gridAttivita.GroupsChanged, gridAttivita.CurrentCellChanged, gridAttivita.SelectionChanged, gridAttivita.MouseEnter, edDescrAttivita.TextChanged, chkRichiestaColli.CheckedChanged, chkProponiSempre.CheckedChanged, SequenzaUpDown.ValueChanged, chkVerificaColli.CheckedChanged
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub chkVerificaColli_CheckedChanged(sender As Object, e As EventArgs) Handles chkVerificaColli.CheckedChanged
        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("VerificaColli", Me.chkVerificaColli.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors grid cell changes into the matching detail editor. abilitaModifiche is normally True
    ''' here, so an editor whose value actually changes runs its own handler, which writes the same
    ''' value back into the cell.
    ''' </summary>
    Private Sub gridAttivita_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.CellValueChanged
        Select Case e.Column.Key
            Case "ProponiSempre"
                Me.chkProponiSempre.Checked = Me.gridAttivita.GetValue("ProponiSempre")
            Case "InProduzione"
                Me.chkInProduzione.Checked = Me.gridAttivita.GetValue("InProduzione")
            Case "RichiediColli"
                Me.chkRichiestaColli.Checked = Me.gridAttivita.GetValue("RichiediColli")
            Case "VerificaColli"
                Me.chkVerificaColli.Checked = Me.gridAttivita.GetValue("VerificaColli")
            Case "Sequenza"
                Dim Valore As String = gridAttivita.GetValue("Sequenza")
                ' The property is passed ByRef, so VB copies the parse result back into the
                ' up-down; text that doesn't parse yields 0.
                Integer.TryParse(Valore, Me.SequenzaUpDown.Value)
            Case "Descrizione"
                Me.edDescrAttivita.Text = gridAttivita.GetValue("Descrizione").ToString
            Case "Note"
                Me.edNoteAttivita.Text = gridAttivita.GetValue("Note").ToString
            Case "Disabilitata"
                Me.chkDisabilitata.Checked = gridAttivita.GetValue("Disabilitata")
        End Select
    End Sub

    Private Sub chkInProduzione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInProduzione.CheckedChanged
        If Me.abilitaModifiche Then
            Me.gridAttivita.SetValue("InProduzione", Me.chkInProduzione.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens it in the edit dialog, the same as edita(False).
    ''' </summary>
    Private Sub gridAttivita_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridAttivita.RowDoubleClick
        edita(False)
    End Sub

    ''' <summary>
    ''' Only changes made while abilitaModifiche is True are written to the grid.
    ''' </summary>
    Private Sub chkDisabilitata_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisabilitata.CheckedChanged
        If Not abilitaModifiche Then Exit Sub
        gridAttivita.SetValue("Disabilitata", chkDisabilitata.Checked)
        ' The up-down's ValueChanged then writes 99, or the 1-based row position, into the row's
        ' Sequenza.
        If chkDisabilitata.Checked Then
            SequenzaUpDown.Value = 99
        Else
            SequenzaUpDown.Value = gridAttivita.CurrentRow.Position + 1
        End If
    End Sub
End Class
