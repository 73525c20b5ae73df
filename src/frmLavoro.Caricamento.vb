' Sets up and tears down the job editing form and shows the job's current status. On load it hides
' the activity, parcel and attachment buttons, binds the combos and the activity grid dropdowns to
' lists held by frmMain and the form, then sets the grid's new-row defaults from the current job.
' Loading a job's activities also refreshes the status box, whose text and colour come from the
' status code LavoroManager computes. Closing the form drops the manager and job references.
Imports StatoAttivita.Manager
Imports StatoAttivita.Manager.LavoroManager.Lavoro
Imports StatoAttivita.fendalia.common

Partial Public Class frmLavoro
    Inherits System.Windows.Forms.Form

    'Dati relativi ad un lavoro

    'Dati relativi a tutti i clienti

    Private Sub frmLavoro_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LavoroMng = Nothing
        AttivitaMng = Nothing
        Lavoro = Nothing
    End Sub
    Private Sub frmLavoro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)

        ' These buttons start hidden, and nothing here shows them again.
        btnInserisciAttivita.Visible = False
        btnCancellaAttivita.Visible = False
        btnCaricaColli.Visible = False
        btnScaricaColli.Visible = False

        btnAggiungiAllegato.Visible = False
        btnRimuoviAllegato.Visible = False

        comboCliente.DataSource = lstClienti
        comboCliente.DisplayMember = "RagioneSociale"
        comboCliente.ValueMember = "IDCliente"

        comboDocumento.DataSource = frmMain.lstDocumenti
        comboDocumento.DisplayMember = "Descrizione"
        comboDocumento.ValueMember = "Codice"

        comboMezzoConsegna.DataSource = frmMain.lstConsegna
        comboMezzoConsegna.DisplayMember = "Descrizione"
        comboMezzoConsegna.ValueMember = "Codice"
        ' Index 0 is only selected when the list has items, because setting SelectedIndex on an
        ' empty data source throws.
        If frmMain.lstConsegna.Count > 0 Then
            comboMezzoConsegna.SelectedIndex = 0
        End If

        ' The delivery date starts empty rather than on today's date.
        calendarConsegna.IsNullDate = True

        comboPriorita.DataSource = frmMain.lstPriorita
        comboPriorita.DisplayMember = "Descrizione"
        comboPriorita.ValueMember = "Codice"
        If frmMain.lstPriorita.Count > 0 Then
            comboPriorita.SelectedIndex = 0
        End If

        gridAttivita.DropDowns("Attivita").SetDataBinding(frmMain.lstAttivita, "Attivita")
        gridAttivita.DropDowns("Stato").SetDataBinding(frmMain.lstStato, "Stato")
        gridAttivita.DropDowns("Operatori").SetDataBinding(UtenteManager.elenca, "Nome")

        ' Defaults are set after the bindings and read Me.Lavoro, so Lavoro must already be
        ' assigned before the form loads.
        ColoraGriglia()
        defaultValue()

        ' A form opened without a job (Lavoro is Nothing) cannot print, load or unload parcels, or
        ' create labels.
        btnStampa.Enabled = Not (Me.Lavoro Is Nothing)
        btnCaricaColli.Enabled = Not (Me.Lavoro Is Nothing)
        btnScaricaColli.Enabled = Not (Me.Lavoro Is Nothing)
        btnCreaEtichette.Enabled = Not (Me.Lavoro Is Nothing)
    End Sub

    Private Sub defaultValue()
        ' With no job, new activity rows get IDLavoro 0L. For a job with ID 42, new rows get 42.
        gridAttivita.RootTable.Columns("IDLavoro").DefaultValue = If(Me.Lavoro Is Nothing, 0L, Me.Lavoro.ID)
        ' A new activity starts as NUOVO, with no start or end user or date and zero hours,
        ' minutes and parcels.
        gridAttivita.RootTable.Columns("Stato").DefaultValue = "NUOVO"
        gridAttivita.RootTable.Columns("DataAvvio").DefaultValue = Nothing
        gridAttivita.RootTable.Columns("UtenteAvvio").DefaultValue = Nothing
        gridAttivita.RootTable.Columns("DataFine").DefaultValue = Nothing
        gridAttivita.RootTable.Columns("UtenteFine").DefaultValue = Nothing
        gridAttivita.RootTable.Columns("OreLavoro").DefaultValue = 0
        gridAttivita.RootTable.Columns("MinutiLavoro").DefaultValue = 0
        gridAttivita.RootTable.Columns("Colli").DefaultValue = 0
        gridAttivita.RootTable.Columns("NoteOperatore").DefaultValue = Nothing

        gridAllegati.RootTable.Columns("IDLavoro").DefaultValue = If(Me.Lavoro Is Nothing, 0L, Me.Lavoro.ID)
    End Sub
    Private Sub Esci()
        Me.Close()
    End Sub
    Private Sub CaricaAttivitaLavoro(Optional IDLavoro As Long = 0)
        Try
            Dim dt As DataTable = LavoroManager.getAttivitaLavoro(IDLavoro)
            ' The grid shows whatever table is bound here, so each reload replaces all activity
            ' rows.
            AttivitaBindingSource.DataSource = LavoroManager.getAttivitaLavoro(IDLavoro)

            ValutaStatoLavoro()

            ' The tab caption turns bold only when the bound grid has at least one activity row.
            If gridAttivita.GetRows.Length > 0 Then
                tabAttivita.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
            Else
                tabAttivita.StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown. If the query fails, the grid keeps its earlier
            ' rows.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAttivitaLavoro", ex)
        End Try
    End Sub

    Private Function ValutaStatoLavoro() As String
        Dim strResult As String = ""

        Try
            ' The code is matched against Codice in frmMain.lstStato to show its description. If
            ' nothing matches, the box keeps its previous text.
            strResult = LavoroManager.getStatoLavoro(Me.Lavoro)

            For Each stato As DesvarManager.DesVar In frmMain.lstStato
                If stato.Codice = strResult Then
                    edStatoLavoro.Text = stato.Descrizione
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' Any failure clears the code, so the box falls back to white below.
            strResult = ""
        End Try

        ' For example, "INLAVORO" gives green-yellow, while an unknown or empty code gives white.
        Select Case strResult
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

        ' Returns the status code, not the description shown to the user.
        Return strResult
    End Function
End Class
