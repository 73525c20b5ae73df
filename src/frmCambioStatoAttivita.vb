Imports StatoAttivita.Manager.LavoroManager

''' <summary>
''' Modal dialog that changes the state of one activity, edits its notes, worked time, packages and
''' preferred operator, and saves them only after the user's credentials pass the main form's
''' operator check. The constructor loads the stored data before any control is filled, Salva
''' validates in a fixed order, and on success the caller reads the final values through the
''' read-only properties once DialogResult is OK.
''' </summary>
Public Class frmCambioStatoAttivita

    ''' <summary>
    ''' Key of the edited activity, used for loading, for both save calls and for reading nothing
    ''' else.
    ''' </summary>
    Private IDAttivita As Long
    ''' <summary>
    ''' Passed through unchanged to aggiornaStatoAttivita; it defaults to 0 when the caller omits
    ''' it.
    ''' </summary>
    Private IDStato As Long
    ''' <summary>
    ''' Activity as loaded by caricaDatiAttivita; when it is Nothing, saving and the package dialogs
    ''' are refused.
    ''' </summary>
    Private mAttivita As StatoAttivita.Manager.LavoroManager.AttivitaLavoro

    ''' <summary>
    ''' State chosen by the caller and later by the user in cmbStato; compared with mStato to decide
    ''' whether the state really changes.
    ''' </summary>
    Private mNuovoStato As String = ""
    Private mNuovoOperatorePref As String = ""
    Private mOperatore As String = Nothing
    Private mLavoro As String = ""
    Private mDescrizioneAttivita As String = ""
    Private mNoteAmministrative As String = ""
    ''' <summary>
    ''' Flags copied from the activity type: mRichiediColli demands at least one loaded package
    ''' before TERMINATO, and mScaricaColli demands unloaded equal to loaded.
    ''' </summary>
    Private mRichiediColli As Boolean = False
    Private mScaricaColli As Boolean = False

    ''' <summary>
    ''' Values as stored when the form opened; Salva compares them with the controls to detect edits
    ''' and then overwrites them with what it saves.
    ''' </summary>
    Private mStato As String = ""
    Private mPriorita As String = ""
    Private mNoteOperatore As String = ""
    Private mColliCaricati As Integer = 0
    Private mColliScaricati As Integer = 0
    Private mOre As Integer = 0
    Private mMinuti As Integer = 0
    Private mAvviataDa As String = Nothing
    Private mAvviataIl As DateTime? = Nothing
    Private mTerminataDa As String = Nothing
    Private mTerminataIl As DateTime? = Nothing
    Private mOperatorePreferenziale As String = ""



    ''' <summary>
    ''' Returns the constructor's Stato until Salva runs, then the value picked in cmbStato.
    ''' </summary>
    Public ReadOnly Property Stato() As String
        Get
            Return Me.mNuovoStato
        End Get
    End Property

    Public ReadOnly Property NoteAmministrative() As String
        Get
            Return Me.mNoteAmministrative
        End Get
    End Property


    Public ReadOnly Property NoteOperatore() As String
        Get
            Return Me.mNoteOperatore
        End Get
    End Property

    Public ReadOnly Property ColliCaricati() As Integer
        Get
            Return mColliCaricati
        End Get
    End Property

    Public ReadOnly Property ColliScaricati() As Integer
        Get
            Return mColliScaricati
        End Get
    End Property

    Public ReadOnly Property Ore() As Integer
        Get
            Return Me.mOre
        End Get
    End Property

    Public ReadOnly Property Minuti() As Integer
        Get
            Return Me.mMinuti
        End Get
    End Property

    ''' <summary>
    ''' Starts as the Utente passed to the constructor and becomes the name returned by the
    ''' credential check once Salva gets that far.
    ''' </summary>
    Public ReadOnly Property Operatore() As String
        Get
            Return Me.mOperatore
        End Get
    End Property

    ''' <summary>
    ''' Updated only when Salva finds changes; "(nessuno)" is reported as an empty string.
    ''' </summary>
    Public ReadOnly Property OperatorePreferenziale() As String
        Get
            Return Me.mOperatorePreferenziale
        End Get
    End Property


    Public ReadOnly Property AvviataDa() As String
        Get
            Return Me.mAvviataDa
        End Get
    End Property

    Public ReadOnly Property AvviataIl() As DateTime?
        Get
            Return Me.mAvviataIl
        End Get
    End Property

    Public ReadOnly Property TerminataDa() As String
        Get
            Return Me.mTerminataDa
        End Get
    End Property

    Public ReadOnly Property TerminataIl() As DateTime?
        Get
            Return Me.mTerminataIl
        End Get
    End Property

    'Constructor
    Public Sub New(ByVal IDAttivita As Long, ByVal Stato As String, ByVal Utente As String, Optional ByVal IDStato As Long = 0, Optional ByVal cambiaStato As Boolean = True)

        ' Aggiunge qualsiasi inizializzazione dopo la chiamata a InitializeComponent().
        InitializeComponent()

        Me.IDAttivita = IDAttivita
        ' Must run after InitializeComponent, because caricaDatiAttivita enables btnScaricaColli,
        ' and before the controls below are filled, because it sets mLavoro, mPriorita and the
        ' other fields they read.
        Me.mAttivita = caricaDatiAttivita(IDAttivita)
        Me.IDStato = IDStato
        Me.mNuovoStato = Stato
        Me.mOperatore = Utente

        Me.cmbStato.DataSource = frmMain.lstStato
        Me.cmbStato.DisplayMember = "Descrizione"
        Me.cmbStato.ValueMember = "Codice"
        ' The combo shows the Stato argument, not the stored mStato, so if the two differ Salva
        ' sees a state change even when nothing else is edited.
        Me.cmbStato.SelectedValue = Me.mNuovoStato

        If cambiaStato Then
            Me.cmbStato.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDown

        Else
            Me.cmbStato.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        End If

        ' With cambiaStato False the state is shown but cannot be changed or reached with Tab.
        Me.cmbStato.ReadOnly = Not cambiaStato
        Me.cmbStato.TabStop = cambiaStato

        Me.lblLavoro.Text = Me.mLavoro
        Select Case Me.mPriorita
            Case "TASSATIVO"
                Me.lblLavoro.ForeColor = Color.Fuchsia
            Case "URGENTE"
                Me.lblLavoro.ForeColor = Color.Red
            Case Else
                Me.lblLavoro.ForeColor = Color.Black
        End Select
        Me.lblAttivita.Text = Me.mDescrizioneAttivita.ToUpper
        Me.edNoteAmministrative.Text = Me.mNoteAmministrative
        Me.edUtente.Text = Utente
        Me.edColliCaricati.Value = Me.mColliCaricati
        Me.edColliScaricati.Value = Me.mColliScaricati
        Me.edOre.Text = Me.mOre.ToString
        Me.edMinuti.Text = Me.mMinuti.ToString
        Me.edNoteOperatore.Text = Me.mNoteOperatore

        ' These run after the state is selected, so they take precedence over whatever the
        ' selection-change handler set if it fired; here only hours follow the TERMINATO rule.
        Me.edColliScaricati.Enabled = False
        Me.edColliCaricati.Enabled = False
        Me.edOre.Enabled = (Stato = "TERMINATO")



        Select Case Stato
            Case "SOSPESO"
                Me.cmbStato.BackColor = Color.LightPink
            Case "DAAVVIARE"
                Me.cmbStato.BackColor = Color.Yellow
            Case "INLAVORO"
                Me.cmbStato.BackColor = Color.GreenYellow
            Case "TERMINATO"
                Me.cmbStato.BackColor = Color.Gainsboro
            Case Else
                Me.cmbStato.BackColor = Color.White
        End Select

        Me.cmbOperatore.ValueMember = "nome"
        Me.cmbOperatore.DisplayMember = "nome"

        Dim listaUtenti As List(Of UtenteManager.Utente) = UtenteManager.elenca()
        ' Adds a pseudo-user so the combo can express "no preferred operator"; Salva turns its
        ' value back into an empty string.
        listaUtenti.Add(New UtenteManager.Utente("(nessuno)", "(nessuno)"))
        Me.cmbOperatore.DataSource = listaUtenti

        ' Only the amministratore, gestore and responsabile user types may reassign the preferred
        ' operator.
        If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.responsabile Then
            Me.cmbOperatore.ReadOnly = False
            Me.cmbOperatore.TabStop = True
        Else
            Me.cmbOperatore.ReadOnly = True
            Me.cmbOperatore.TabStop = False
        End If

        ' mOperatorePreferenziale is never Nothing here, because caricaDatiAttivita copies it only
        ' when the stored value is not Nothing, so Trim cannot fail on a null.
        If Not Me.mOperatorePreferenziale.Trim = "" Then
            Me.cmbOperatore.SelectedValue = Me.mOperatorePreferenziale.Trim
        Else
            Me.cmbOperatore.SelectedValue = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Reads the activity and its job, filling the form's fields as a side effect; it returns the
    ''' activity, or Nothing when it is not found or when any exception is logged.
    ''' </summary>
    Private Function caricaDatiAttivita(ByVal IDAttivita As Long) As AttivitaLavoro
        Dim lMan As New Manager.LavoroManager
        Dim att As AttivitaLavoro
        Dim lav As Manager.LavoroManager.Lavoro

        Try
            att = Manager.LavoroManager.leggiDatiAttivita(IDAttivita)
            If Not att Is Nothing Then
                mDescrizioneAttivita = att.Attivita.Descrizione
                mNoteAmministrative = att.Note

                mRichiediColli = att.Attivita.RichiediColli
                mScaricaColli = att.Attivita.VerificaColli
                ' The unload button is enabled only for activity types that verify packages.
                btnScaricaColli.Enabled = mScaricaColli

                If Not att.OperatorePreferenziale Is Nothing Then
                    mOperatorePreferenziale = att.OperatorePreferenziale
                End If

                ' The new preferred operator starts equal to the stored one, so Salva only sees a
                ' difference if the user picks another.
                Me.mNuovoOperatorePref = Me.mOperatorePreferenziale

                mStato = att.Stato
                mNoteOperatore = att.NoteOperatore

                ' Normalises stored time into whole hours and minutes; for example 1 hour and 75
                ' minutes gives 135 minutes, so mOre is 2 and mMinuti is 15.
                Dim minuti As Long = att.OreLavoro * 60 + att.MinutiLavoro
                mOre = minuti \ 60 'divisione intera
                mMinuti = minuti Mod 60

                lav = getLavoro(att.IDLavoro, False)
                If Not lav Is Nothing Then
                    ' Builds the multi-line job caption: document type, code and date, then the
                    ' customer on a second line.
                    mLavoro = lav.TipoDocumento & " " & lav.CodiceDocumento & " del " & lav.DataDocumento.ToShortDateString & vbNewLine & "Cliente: " & lav.CodiceCliente & " " & lav.RagioneSocialeCliente
                    ' Processing steps, when present, are appended on a third line separated by
                    ' semicolons.
                    If lav.Lavorazioni.Length > 0 Then
                        mLavoro = mLavoro & "" & vbNewLine & String.Join(";", lav.Lavorazioni)
                    End If

                    mColliCaricati = lav.ColliCaricati
                    mColliScaricati = lav.ColliScaricati
                    mPriorita = lav.Priorita

                End If
            End If

            ' The Finally block runs after this Return has taken att, so clearing att there does
            ' not change the returned reference.
            Return att

        Catch ex As Exception
            ' The error is logged rather than shown; the caller gets Nothing and the form still
            ' opens with its default field values.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmCambioStatoAttivita", "Errore nella lettura delle attività.", ex)
            Return Nothing

        Finally
            lav = Nothing
            att = Nothing
            lMan = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Closes with Cancel, so the caller does not read the properties; Salva also uses it when
    ''' nothing changed.
    ''' </summary>
    Private Sub Annulla()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Annulla()
    End Sub

    ''' <summary>
    ''' Checks run in this order: state chosen, packages loaded, packages unloaded, time entered,
    ''' credentials; any failure leaves the dialog open.
    ''' </summary>
    Private Sub Salva()

        If Me.cmbStato.SelectedValue Is Nothing Then
            frmMsgBox.MostraMessaggio("Selezionare uno stato valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbStato.Focus()
            Exit Sub
        End If

        Me.mNuovoStato = Me.cmbStato.SelectedValue.ToString

        ' An empty selection or "(nessuno)" both become an empty preferred operator.
        If Not Me.cmbOperatore.SelectedValue Is Nothing AndAlso Not Me.cmbOperatore.SelectedValue.ToString.Trim = "" Then
            Me.mNuovoOperatorePref = Me.cmbOperatore.SelectedValue.ToString
            If Me.mNuovoOperatorePref = "(nessuno)" Then
                Me.mNuovoOperatorePref = ""
            End If
        Else
            Me.mNuovoOperatorePref = ""
        End If

        ' Before an activity type that requires packages can be terminated, the load dialog opens;
        ' if the count is still 0 after it closes, saving stops.
        If Me.mNuovoStato = "TERMINATO" AndAlso mRichiediColli AndAlso (CInt(Me.edColliCaricati.Value) = 0) Then
            frmMsgBox.MostraMessaggio("E' necessario caricare i colli per terminare l'attività!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            gestisciColli()

            If CInt(Me.edColliCaricati.Value) = 0 Then
                Exit Sub
            End If
        End If

        ' For activity types that verify packages, unloaded must equal loaded; for example 5
        ' loaded and 3 unloaded opens the unload dialog, and saving stops if they still differ.
        If Me.mNuovoStato = "TERMINATO" AndAlso mScaricaColli AndAlso (CInt(Me.edColliScaricati.Value) <> CInt(Me.edColliCaricati.Value)) Then
            frmMsgBox.MostraMessaggio("E' necessario scaricare tutti i colli per terminare l'attività!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            gestisciColli(True)

            If CInt(Me.edColliScaricati.Value) <> CInt(Me.edColliCaricati.Value) Then
                Exit Sub
            End If
        End If

        ' Time is summed as fractional hours; 0 h 0 min gives 0 and asks for confirmation, while 0
        ' h 30 min gives 0.5 and passes.
        If Me.mNuovoStato = "TERMINATO" AndAlso (CDec(Me.edOre.Value) + CDec(Me.edMinuti.Value) / 60) <= 0 Then
            If Not frmMsgBox.MostraMessaggio("Non hai inserito le ore impiegate! Terminare ugualmente l'attività?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                Me.edOre.SelectAll()
                Exit Sub
            End If
        End If

        'controllo utente e password, aggiorno con nome utente
        Dim utente As String = frmMain.controllaOperatore(Me.edUtente.Text, Me.edPassword.Text)

        ' An empty or Nothing result from controllaOperatore counts as failed credentials; on
        ' success the field shows the returned name.
        If Not utente Is Nothing AndAlso Not utente = "" Then
            Me.edUtente.Text = utente
        Else
            frmMsgBox.MostraMessaggio("Inserire un codice utente valido o nome e password validi.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.edUtente.Focus()
            Me.edUtente.SelectAll()
            Exit Sub
        End If

        Me.mOperatore = utente

        ' Edits are detected on state, operator notes, hours, minutes, loaded packages,
        ' administrative notes and preferred operator; when none differs, the dialog closes as
        ' cancelled and nothing is written.
        If Me.mStato <> Me.mNuovoStato OrElse Me.mNoteOperatore <> Me.edNoteOperatore.Text OrElse (Me.mOre <> CInt(Me.edOre.Value)) OrElse (Me.mMinuti <> CInt(Me.edMinuti.Value) OrElse (Me.mColliCaricati <> CInt(Me.edColliCaricati.Value) OrElse Me.mNoteAmministrative <> Me.edNoteAmministrative.Text) OrElse Me.mOperatorePreferenziale <> Me.mNuovoOperatorePref) Then
            'i dati sono stati modificati
            If Not Me.mAttivita Is Nothing Then
                ' Timestamps start from the loaded activity, so those the state change does not
                ' touch are written back unchanged.
                Me.mAvviataDa = Me.mAttivita.AvviataDa
                Me.mAvviataIl = Me.mAttivita.AvviataIl
                Me.mTerminataDa = Me.mAttivita.TerminataDa
                Me.mTerminataIl = Me.mAttivita.TerminataIl
            End If

            If Me.mStato <> Me.mNuovoStato Then 'lo stato che ho selezionato io è diverso dal valore originale di partenza (ricaricato da me)
                ' The start operator and time are set only the first time the activity goes to
                ' INLAVORO; a later return to INLAVORO keeps the original start.
                If Me.mNuovoStato = "INLAVORO" AndAlso (Me.mAvviataDa Is Nothing OrElse Me.mAvviataDa = "") Then

                    Me.mAvviataDa = Me.mOperatore
                    Me.mAvviataIl = Now

                ElseIf Me.mNuovoStato = "TERMINATO" Then

                    ' Termination operator and time are overwritten on every change into
                    ' TERMINATO.
                    Me.mTerminataDa = Me.mOperatore
                    Me.mTerminataIl = Now

                End If

                Me.mStato = Me.mNuovoStato
            End If

            Me.mNoteOperatore = Me.edNoteOperatore.Text
            Me.mOre = Me.edOre.Value
            Me.mMinuti = Me.edMinuti.Value

            Me.mColliCaricati = Me.edColliCaricati.Value

            Me.mNoteAmministrative = Me.edNoteAmministrative.Text
            Me.mOperatorePreferenziale = Me.mNuovoOperatorePref


            Dim LMan As New Manager.LavoroManager

            Try
                If Not Me.mAttivita Is Nothing Then
                    ' The state record is written first and the activity's preferred operator and
                    ' administrative notes second; OK is set only after both calls return without
                    ' an exception.
                    LMan.aggiornaStatoAttivita(IDAttivita, Me.mStato, Me.mOperatore, Me.mNoteOperatore, Me.mOre, Me.mMinuti, Me.mAvviataDa, Me.mAvviataIl, Me.mTerminataDa, Me.mTerminataIl, Me.mColliCaricati, Me.IDStato)
                    Manager.LavoroManager.aggiornaAttivitaLavoro(Me.IDAttivita, Me.mOperatorePreferenziale, Me.mNoteAmministrative, 0, 0)

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    frmMsgBox.MostraMessaggio("Dati dell'attività non disponibili: impossibile salvare.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End If

            Catch ex As Exception
                ' On failure the error is logged and shown, and the dialog stays open, so the user
                ' can retry or cancel.
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ViewLavori", "Errore in cambio stato attività.", ex)
                frmMsgBox.MostraMessaggio("Errore in cambio stato attività: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Finally
                LMan = Nothing
            End Try

        Else
            'non modificato mi limito ad uscire
            Me.Annulla()
        End If

    End Sub

    Private Sub btnSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Me.Salva()
    End Sub

    Private Sub frmCambioStatoAttivita_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.edNoteOperatore.Text = Me.mNoteOperatore
        Me.edOre.Value = Me.mOre
        Me.edMinuti.Value = Me.mMinuti
        Me.edColliCaricati.Value = Me.mColliCaricati
        Me.edColliScaricati.Value = Me.mColliScaricati


        If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.responsabile Then
            Me.edNoteAmministrative.ReadOnly = False
            Me.edNoteAmministrative.TabStop = True
        Else
            Me.edNoteAmministrative.ReadOnly = True
            Me.edNoteAmministrative.TabStop = False
        End If


        Me.edUtente.Focus()
    End Sub

    ''' <summary>
    ''' Each edit reports activity to the main form; this handler and the overload below are
    ''' attached to overlapping events, and only the overload also reacts to password changes.
    ''' </summary>
    Private Sub InUtilizzo() Handles edNoteOperatore.TextChanged, edOre.ValueChanged, edColliCaricati.ValueChanged
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub btnInsericiColli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisciColli.Click
        gestisciColli()
    End Sub

    ''' <summary>
    ''' Opens the package dialog for the activity's job; when it returns OK, the loaded or unloaded
    ''' count is copied into the matching field, depending on scarica.
    ''' </summary>
    Private Sub gestisciColli(Optional ByVal scarica As Boolean = False, Optional ByVal ncolli As Integer = 0)
        If Me.mAttivita Is Nothing Then
            Exit Sub
        End If
        Dim finestraColli As New frmInserisciColli(Me.mAttivita.IDLavoro, 0, scarica, ncolli)
        finestraColli.ShowDialog()

        If finestraColli.DialogResult = Windows.Forms.DialogResult.OK Then
            If scarica Then
                Me.edColliScaricati.Value = finestraColli.nColliScaricati
            Else
                Me.edColliCaricati.Value = finestraColli.nColliCaricati
            End If
            ' Non-empty notes from the package dialog replace the operator notes; a non-empty
            ' operator replaces the user code and clears the password, so the credentials must be
            ' entered again.
            If Not finestraColli.note = "" Then
                Me.edNoteOperatore.Text = finestraColli.note
            End If
            If Not finestraColli.operatore = "" Then
                Me.edUtente.Text = finestraColli.operatore
                Me.edPassword.Clear()
            End If
        End If
        finestraColli.Dispose()

        Me.Refresh()
    End Sub

    Private Sub comboStato_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStato.SelectedValueChanged
        ' Loaded packages, hours and minutes become editable only while TERMINATO is selected; the
        ' colours match those set in the constructor.
        Me.edColliCaricati.Enabled = (Me.cmbStato.SelectedValue.ToString = "TERMINATO")
        Me.edOre.Enabled = (Me.cmbStato.SelectedValue.ToString = "TERMINATO")
        Me.edMinuti.Enabled = (Me.cmbStato.SelectedValue.ToString = "TERMINATO")

        Select Case Me.cmbStato.SelectedValue.ToString
            Case "SOSPESO"
                Me.cmbStato.BackColor = Color.LightPink
            Case "DAAVVIARE"
                Me.cmbStato.BackColor = Color.Yellow
            Case "INLAVORO"
                Me.cmbStato.BackColor = Color.GreenYellow
            Case "TERMINATO"
                Me.cmbStato.BackColor = Color.Gainsboro
            Case Else
                Me.cmbStato.BackColor = Color.White
        End Select

    End Sub

    Private Sub btnScaricaColli_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScaricaColli.Click
        gestisciColli(True)
    End Sub

    Private Sub InUtilizzo(ByVal sender As Object, ByVal e As System.EventArgs) Handles edNoteOperatore.TextChanged, edOre.ValueChanged, edPassword.TextChanged, edColliCaricati.ValueChanged
        frmMain.programmaInUtilizzo()
    End Sub
    Private Sub edUtente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edUtente.GotFocus
        Me.edUtente.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter looks up the user code; when a password is found it is filled in and focus moves to
    ''' Save, otherwise the password field is cleared and focused for manual entry.
    ''' </summary>
    Private Sub edUtente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edUtente.KeyDown

        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            If Not Me.edUtente.Text = "" Then
                Dim pass As String = Nothing
                fendalia.common.CurrentUser.getUtenteDaCodice(Me.edUtente.Text, pass)
                If Not pass Is Nothing Then
                    Me.edPassword.Text = fendalia.common.CurrentUser.Decode(pass)
                    Me.btnSalva.Focus()
                Else
                    Me.edPassword.Clear()
                    Me.edPassword.Select()
                    Me.edPassword.Focus()
                End If
            End If


        End If

        Call frmMain.programmaInUtilizzo()
    End Sub

    Private Sub edUtente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles edUtente.MouseClick
        Me.edPassword.Clear()
        Me.edUtente.SelectAll()
    End Sub

    ''' <summary>
    ''' Any change to the user code drops the password, so a password never stays paired with a
    ''' different user.
    ''' </summary>
    Private Sub edUtente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edUtente.TextChanged
        Me.edPassword.Clear()
    End Sub

    Private Sub edMinuti_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edMinuti.ValueChanged
        frmMain.programmaInUtilizzo()
        ' Carries overflow minutes into hours; for example 1 h and 90 min gives 150 minutes, so
        ' hours become 2 and minutes 30, and running the handler again on those values yields the
        ' same 2 and 30.
        Dim min As Long = CInt(Me.edOre.Value) * 60 + CInt(Me.edMinuti.Value)
        Me.edOre.Value = CInt(Fix(min / 60)) '(divisione intera)
        Me.edMinuti.Value = CInt(min Mod 60)
    End Sub


End Class
