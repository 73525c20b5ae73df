' Partial form logic that validates and saves a job built from the form's controls, deletes the
' loaded job, and reacts to grid and combo events. The constructor creates the three managers,
' loads the client list, fills the delivery-hour combo and sets either Lavoro (edit) or
' LavoroDaCopiare (copy). The controls are filled later, when Shown calls VisualizzaDatiLavoro.
' SalvaLavoro reads Lavoro to decide between a new job (ID 0, with a duplicate check) and an
' update. Adding, updating or deleting activity rows always calls ValutaStatoLavoro.
Imports Janus.Windows.GridEX
Imports StatoAttivita.fendalia.common

Partial Public Class frmLavoro
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Set only by the constructor, and only when a job to copy is given. Otherwise it keeps False,
  ''' even though the constructor's parameter defaults to True.
  ''' </summary>
  Private copiaAllegati As Boolean = False



  ''' <summary>
  ''' The nine characters that Windows does not allow in file names.
  ''' </summary>
  Private escudiCaratteri As String() = {"\", "/", ":", "*", "?", """", "<", ">", "|"}

  '==============================================================================
#Region "SUBs"
  '=====================================================================
  Private Sub SalvaLavoro()
    ' Checks the input, gathers every control into a Lavoro and hands it to LavoroMng.salvaLavoro.
    ' On success it sets DialogResult to OK and closes the form. Any exception is logged and
    ' shown, and the form stays open. Finally restores the cursor on every path, including the
    ' early Returns.
    Try
      Dim IDCliente As String
      Dim NomeCliente As String
      Dim Tipo As String

      Dim NrDocumento As String = edDocumento.Text.Trim
      ' The client is checked before the document number. Each failure switches to the data tab
      ' and focuses the field that is missing.
      If comboCliente.SelectedItem Is Nothing Then
        tabsGrLavoro.SelectedTab = tabDatiLavoro
        tabDatiLavoro.BringToFront()
        frmMsgBox.MostraMessaggio("Selezionare un cliente!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        comboCliente.Select()
        Return
      End If
      If NrDocumento.Length = 0 Then
        tabsGrLavoro.SelectedTab = tabDatiLavoro
        tabDatiLavoro.BringToFront()
        edDocumento.Select()
        frmMsgBox.MostraMessaggio("Numero Documento non inserito!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Return
      Else
        IDCliente = comboCliente.Value.ToString
        NomeCliente = comboCliente.Text
        Tipo = If(comboDocumento.SelectedValue IsNot Nothing, comboDocumento.SelectedValue.ToString, "")
        ' The duplicate check runs only for a new job. When editing (Lavoro set), a job that
        ' matches another client/type/number/date is not checked here.
        If Lavoro Is Nothing Then
          If Manager.LavoroManager.lavoroEsistente(IDCliente, Tipo, NrDocumento, calendarDocumento.Value) Then
            frmMsgBox.MostraMessaggio("Il lavoro '" & Tipo & " " & NrDocumento & " del " & calendarDocumento.Value & "' per il cliente '" & NomeCliente & "' esiste già!" & vbCrLf & "Impossibile duplicare un lavoro esistente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Return
          End If
        End If
      End If

      Cursor.Current = Cursors.WaitCursor

      ' 0 marks a new job. The same ID is also stamped on every attachment and activity row below.
      Dim IDLavoro As Long = 0
      If Not Lavoro Is Nothing Then IDLavoro = Lavoro.ID 'In caso di modifica lavoro

      Dim Materiale As String = ""
      ' Joins the text box lines with ';' and then drops the trailing separator. For example,
      ' lines "a" and "b" give "a;b;" and then "a;b". An empty box stays "".
      For Each riga In edMateriale.Lines
        Materiale &= riga & ";"
      Next
      If Materiale.Length > 0 Then Materiale = Materiale.Substring(0, Materiale.Length - 1)

      Dim Lavorazione As String = ""
      For Each riga In edLavorazione.Lines
        Lavorazione &= riga & ";"
      Next
      If Lavorazione.Length > 0 Then Lavorazione = Lavorazione.Substring(0, Lavorazione.Length - 1)

      Dim nomeRef As String
      Dim recapitoRef As String
      Dim MezzoConsegna As String
      Dim IDPriorita As String
      Dim lstAllegati As New List(Of Manager.LavoroManager.Allegato)
      ' A referent typed by hand (no list item chosen) is saved by its text. Otherwise the bound
      ' value, the referent's Nome, is used.
      If comboReferente.SelectedItem Is Nothing Then
        nomeRef = comboReferente.Text
      Else
        nomeRef = comboReferente.SelectedValue.ToString
      End If
      MezzoConsegna = If(comboMezzoConsegna.SelectedItem Is Nothing, "", comboMezzoConsegna.SelectedValue.ToString)
      IDPriorita = If(comboPriorita.SelectedItem Is Nothing, "", comboPriorita.SelectedValue.ToString)
      ' DBNull cells become Nothing for the note and deletion fields. A missing ID becomes 0.
      ' InseritoIl must hold a date, or CDate throws and the save is aborted by the Catch.
      For Each Row As GridEXRow In gridAllegati.GetDataRows
        lstAllegati.Add(New Manager.LavoroManager.Allegato(Row.Cells("PathFile").Value, Row.Cells("InseritoDa").Value, CDate(Row.Cells("InseritoIl").Value), IIf(Row.Cells("Note").Value Is DBNull.Value, Nothing, Row.Cells("Note").Value), IIf(Row.Cells("EliminatoDa").Value Is DBNull.Value, Nothing, Row.Cells("EliminatoDa").Value), IIf(Row.Cells("EliminatoIl").Value Is DBNull.Value, Nothing, Row.Cells("EliminatoIl").Value), IDLavoro, IIf(Row.Cells("ID").Value Is DBNull.Value, 0, Row.Cells("ID").Value)))
      Next

      Dim lstAttivita As New List(Of Manager.LavoroManager.AttivitaLavoro)
      For Each Row As GridEXRow In gridAttivita.GetDataRows
        ' The third argument is always 0. Note, NoteOperatore and OperatorePref default to "" and
        ' Colli defaults to "0". Codice, Sequenza, Stato, ore/minuti and IDAttivita are passed as
        ' they are.
        lstAttivita.Add(New Manager.LavoroManager.AttivitaLavoro(Row.Cells("Codice").Value, Row.Cells("Sequenza").Value, 0, IIf(Row.Cells("Note").Value Is DBNull.Value, "", Row.Cells("Note").Value), Row.Cells("Stato").Value, IIf(Row.Cells("UtenteAvvio").Value Is DBNull.Value, Nothing, Row.Cells("UtenteAvvio").Value), IIf(Row.Cells("DataAvvio").Value Is DBNull.Value, Nothing, Row.Cells("DataAvvio").Value), IIf(Row.Cells("UtenteFine").Value Is DBNull.Value, Nothing, Row.Cells("UtenteFine").Value), IIf(Row.Cells("DataFine").Value Is DBNull.Value, Nothing, Row.Cells("DataFine").Value), IIf(Row.Cells("NoteOperatore").Value Is DBNull.Value, "", Row.Cells("NoteOperatore").Value), Row.Cells("OreLavoro").Value, Row.Cells("MinutiLavoro").Value, IIf(Row.Cells("OperatorePref").Value Is DBNull.Value, "", Row.Cells("OperatorePref").Value), IIf(Row.Cells("Colli").Value Is DBNull.Value, "0", Row.Cells("Colli").Value), Row.Cells("IDAttivita").Value, IDLavoro))
      Next

      'Comporre eventuale data di consegna
      Dim DataConsegna As Nullable(Of Date)
      ' The time is removed by round-tripping through the short date string, and then the selected
      ' hour (0–23) is added. For example, a value at 10:42 with hour 14 selected becomes that day
      ' at 14:00. With no hour selected it stays at midnight.
      If Not calendarConsegna.IsNullDate Then
        Dim DataGiorno As Date = calendarConsegna.Value
        DataConsegna = CDate(DataGiorno.ToShortDateString)
        If Not comboOreConsegna.SelectedValue Is Nothing Then DataConsegna = DataConsegna.Value.AddHours(CInt(comboOreConsegna.SelectedValue))
      End If

      ' The message box appears only after Close, so the user sees it once the form is gone.
      LavoroMng.salvaLavoro(New Manager.LavoroManager.Lavoro(IDCliente, NomeCliente, Tipo, NrDocumento, calendarDocumento.Value, edCommessa.Text, edSettore.Text, edRuolo.Text, edRecapito.Text, nomeRef, edRecapitoRef.Text, Materiale, lstAllegati, Lavorazione, edNoteAmministrative.Text, calendarCreato.Value, If(DataConsegna Is Nothing, Nothing, DataConsegna.Value), MezzoConsegna, IDPriorita, Nothing, 0, chkLavorabile.Checked, lstAttivita, IDLavoro))
      DialogResult = Windows.Forms.DialogResult.OK
      Close()
      frmMsgBox.MostraMessaggio("Dati Lavoro salvati.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
    Catch ex As Exception
      ' The log entry carries the machine name and the application version.
      MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLavoro", "Errore in salvataggio Dati Lavoro", ex)
      frmMsgBox.MostraMessaggio("Errore in salvataggio Dati Lavoro: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
    Finally
      Cursor.Current = Cursors.Default
    End Try
  End Sub
  Private Sub CancellaLavoro()
    ' Acts only on a loaded job, and only after the user answers Yes. The form is not closed here.
    Try
      If Not Lavoro Is Nothing Then
        If frmMsgBox.MostraMessaggio("Vuoi veramente cancellare il lavoro selezionato?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
          Cursor.Current = Cursors.WaitCursor
          LavoroMng.cancella(Lavoro)
        End If
      End If
    Catch ex As Exception
      MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmLAvoro", "Errore in salvataggio Dati Lavoro", ex)
      frmMsgBox.MostraMessaggio("Errore in cancellazione Lavoro: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
    Finally
      Cursor.Current = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Adds one background colour per Stato value: SOSPESO, DAAVVIARE, INLAVORO and TERMINATO. Any
  ''' other value, such as the NUOVO given to new rows, keeps the default colour.
  ''' </summary>
  Private Sub ColoraGriglia()
    Dim cond As GridEXFormatCondition
    '----------------------------------------------------------------------------------------
    '-Stato della Attivita'
    cond = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
    cond.FormatStyle.BackColor = Color.LightPink
    gridAttivita.RootTable.FormatConditions.Add(cond)
    cond = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
    cond.FormatStyle.BackColor = Color.Yellow
    gridAttivita.RootTable.FormatConditions.Add(cond)
    cond = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
    cond.FormatStyle.BackColor = Color.GreenYellow
    gridAttivita.RootTable.FormatConditions.Add(cond)
    cond = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
    cond.FormatStyle.BackColor = Color.Gainsboro
    gridAttivita.RootTable.FormatConditions.Add(cond)
  End Sub
#End Region
  '=====================================================================
#Region "EVENTI"
  Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
    ' Closing with Cancel lets the caller tell an abandoned edit from a saved one.
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
    SalvaLavoro()
  End Sub

#Region "NEW"
  ''' <summary>
  ''' InitializeComponent must run first, because the lines after it fill controls it creates. An ID
  ''' to edit takes priority over an ID to copy.
  ''' </summary>
  Public Sub New(Optional IDLavoroSelezionato As Integer = 0, Optional ByVal IDLavoroDaCopiare As Integer = 0, Optional copiaAllegati As Boolean = True)

    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

    LavoroMng = New Manager.LavoroManager()
    AttivitaMng = New Manager.AttivitaManager()
    ClientiMng = New Manager.ClientiManager()

    lstClienti = ClientiMng.elenca()
    'OreConsegna
    For i = 0 To 23
      ' The item values 0–23 are later added as hours to the delivery date in SalvaLavoro.
      comboOreConsegna.Items.Add(i)
    Next

    'Se il parametro IDLavoro non è 0, allora l'entity Lavoro viene attribuita
    'a quella contenuta nella lista Lavoro del Manager, per poi pre-caricare la Form
    'nel metodo di 'shown della Form
    If IDLavoroSelezionato <> 0 Then
      Lavoro = Manager.LavoroManager.getLavoro(IDLavoroSelezionato, False)
    Else
      Lavoro = Nothing
      ' A copy source is loaded only when no job is being edited. Lavoro stays Nothing, so saving
      ' creates a new job.
      If IDLavoroDaCopiare <> 0 Then
        LavoroDaCopiare = Manager.LavoroManager.getLavoro(IDLavoroDaCopiare, True)
        Me.copiaAllegati = copiaAllegati
      End If
    End If

  End Sub

  Private Sub gridAttivita_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridAttivita.AddingRecord
    ' A row without Codice is refused, and the cursor moves to column 3. The defaults below are
    ' still written even when the add is cancelled.
    If gridAttivita.CurrentRow.Cells("Codice").Value IsNot Nothing AndAlso Not gridAttivita.CurrentRow.Cells("Codice").Value Is DBNull.Value Then
    Else
      frmMsgBox.MostraMessaggio("Nessuna Attività selezionata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
      e.Cancel = True
      gridAttivita.Col = 3
    End If
    '----------------------------------------------------------------------------------------
    '-Stato della Attivita'
    If gridAttivita.CurrentRow.Cells("Stato").Value IsNot Nothing AndAlso Not gridAttivita.CurrentRow.Cells("Stato").Value Is DBNull.Value Then
    Else
      gridAttivita.SetValue("Stato", "NUOVO")
    End If
    '----------------------------------------------------------------------------------------
    '-Sequenza'
    If gridAttivita.CurrentRow.Cells("Sequenza").Value Is Nothing OrElse gridAttivita.CurrentRow.Cells("Sequenza").Value Is DBNull.Value _
     OrElse CInt(gridAttivita.CurrentRow.Cells("Sequenza").Value) = 0 Then
      gridAttivita.SetValue("Sequenza", gridAttivita.RecordCount + 1)
    End If
    ' The new IDAttivita is one above the current maximum. For example, existing IDs 1, 2 and 5
    ' give 6, so IDs are not reused after deletions.
    Dim IDAttivita As Long = gridAttivita.GetTotal(gridAttivita.RootTable.Columns("IDAttivita"), AggregateFunction.Max)
    gridAttivita.SetValue("IDAttivita", IDAttivita + 1)
  End Sub

  Private Sub gridAttivita_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.CellValueChanged
    ' Picking an activity code copies the department description and the note from the row
    ' currently selected in the "Attivita" dropdown. That row is cast to AttivitaManager.Attivita.
    Select Case e.Column.Key
      Case "Codice"
        gridAttivita.SetValue("Reparto", CType(CType(Me.gridAttivita.DropDowns("Attivita"), Janus.Windows.GridEX.GridEX).CurrentRow.DataRow, Manager.AttivitaManager.Attivita).Reparto.Descrizione)
        gridAttivita.SetValue("Note", CType(CType(Me.gridAttivita.DropDowns("Attivita"), Janus.Windows.GridEX.GridEX).CurrentRow.DataRow, Manager.AttivitaManager.Attivita).Note)
    End Select
  End Sub

  Private Sub gridAttivita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridAttivita.KeyDown
    ' Delete (or Cancel) goes through cancellaAttivita. SuppressKeyPress keeps the grid from doing
    ' its own delete as well.
    If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Cancel Then
      e.SuppressKeyPress = True
      cancellaAttivita()
    End If
  End Sub

  ''' <summary>
  ''' Every change to the activity rows re-evaluates the job state.
  ''' </summary>
  Private Sub gridAttivita_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridAttivita.RecordAdded
    ValutaStatoLavoro()
  End Sub

  Private Sub gridAttivita_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridAttivita.RecordsDeleted
    ValutaStatoLavoro()
  End Sub

  Private Sub gridAttivita_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridAttivita.RecordUpdated
    ValutaStatoLavoro()
  End Sub

  ''' <summary>
  ''' Filling the controls waits for Shown, so it runs after the constructor has set Lavoro or
  ''' LavoroDaCopiare.
  ''' </summary>
  Private Sub frmLavoro_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    VisualizzaDatiLavoro()
  End Sub

  Private Sub comboCliente_TextChanged(sender As Object, e As EventArgs) Handles comboCliente.TextChanged
    ' Closes the list while typing so that it does not cover the following fields.
    comboCliente.DroppedDown = False
  End Sub

  ' Enter moves on from the customer to the job's next field.
  Private Sub comboCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles comboCliente.KeyDown
    If e.KeyCode = Keys.Enter Then comboDocumento.Focus()
  End Sub

  ''' <summary>
  ''' Fills the contact field from Telefono and Telefono2. For example, an empty Telefono and "123"
  ''' give "123", while "111" and "123" give "111, 123". It also fills sector and role, loads the
  ''' referents and preselects the first one. Clearing the client empties the contact fields.
  ''' </summary>
  Private Sub comboCliente_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboCliente.ValueChanged
    If comboCliente.SelectedItem IsNot Nothing Then
      If CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Telefono IsNot Nothing Then
        edRecapito.Text = CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Telefono
      Else
        edRecapito.Text = ""
      End If
      If CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Telefono2 IsNot Nothing AndAlso CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Telefono2.Trim <> "" Then
        edRecapito.Text &= If(edRecapito.Text.Trim <> "", ", ", "") & CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Telefono2
      End If
      edSettore.Text = CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Settore
      edRuolo.Text = CType(comboCliente.SelectedItem, Manager.ClientiManager.Cliente).Ruolo

      lstReferenti = ClientiMng.elencaReferenti(comboCliente.Value.ToString)
      comboReferente.DataSource = lstReferenti
      comboReferente.DisplayMember = "Nome"
      comboReferente.ValueMember = "Nome"
      ' With no referents, SelectedValue is cleared so that no referent from a previous client
      ' remains.
      If lstReferenti.Count > 0 Then
        comboReferente.SelectedValue = lstReferenti(0).Nome
      Else
        comboReferente.SelectedValue = Nothing
      End If
      comboCliente.SelectAll()
    Else
      Me.comboReferente.SelectedValue = Nothing
      edRecapito.Text = ""
      edRecapitoRef.Text = ""
    End If
  End Sub

  ''' <summary>
  ''' Routes the button to CancellaLavoro, which asks for confirmation itself.
  ''' </summary>
  Private Sub btnCancella_Click(sender As Object, e As EventArgs)
    CancellaLavoro()
  End Sub


#End Region

#End Region
  '=====================================================================

End Class
