''' <summary>
''' A dialog for creating or editing one MudaManager.Muda record. The constructor takes an ID: zero
''' means a new record, and a positive ID loads the existing record into mMuda. On Load the lookup
''' combos are bound, caricaDati copies mMuda into the controls, and the current user's type decides
''' which fields stay editable. Saving and deleting both ask for confirmation where needed, then
''' check the user code and password through frmMain.controllaOperatore before calling MudaManager.
''' The caller reads DialogResult and modificato to know whether the data changed.
''' </summary>
Public Class frmMUDA

    ''' <summary>
    ''' The ID passed to the constructor. It stays 0 for a new record, and every read-only and
    ''' enabled rule in Load tests it.
    ''' </summary>
    Private mID As Long
    ''' <summary>
    ''' The record being edited. It is Nothing for a new record and also when loading fails in the
    ''' constructor. After a successful save it is replaced by the saved copy.
    ''' </summary>
    Private mMuda As MudaManager.Muda = Nothing
    Private mModificato As Boolean = False
    Private mNuovo As Boolean = False

    ''' <summary>
    ''' True once a save or delete succeeds, or whatever the comments dialog reports. The caller
    ''' uses it to decide whether to reload its own data.
    ''' </summary>
    Public ReadOnly Property modificato As Boolean
        Get
            Return mModificato
        End Get
    End Property
    Private Sub frmMUDA_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim desvar As New fendalia.common.DesvarManager
        Me.cmbTipo.DataSource = desvar.leggi("MUDA_TIPO")
        Me.cmbTipo.ValueMember = "Codice"
        Me.cmbTipo.DisplayMember = "Descrizione"

        Me.cmbGravita.DataSource = desvar.leggi("MUDA_GRAVITA")
        Me.cmbGravita.ValueMember = "Codice"
        Me.cmbGravita.DisplayMember = "Descrizione"
        desvar = Nothing

        Dim rm As New Manager.RepartoManager
        Me.cmbReparto.DataSource = rm.elenca


        Me.cmbReparto.ValueMember = "Codice"

        Me.cmbReparto.DisplayMember = "Descrizione"
        rm = Nothing


        ' The main operator combo gets the plain user list. The three helper combos share a copy
        ' of it with an extra "(nessuno)" entry, which salva turns back into an empty string.
        ' Making a copy keeps that extra entry out of cmbOperatore's list.
        Dim utenti As List(Of UtenteManager.Utente)
        utenti = UtenteManager.elenca()

        Me.cmbOperatore.DataSource = utenti
        Me.cmbOperatore.ValueMember = "Nome"
        Me.cmbOperatore.DisplayMember = "Nome"

        utenti = New List(Of UtenteManager.Utente)(utenti)
        utenti.Add(New UtenteManager.Utente("(nessuno)", ""))
        Me.cmbOperatore1.DataSource = utenti
        Me.cmbOperatore1.ValueMember = "Nome"
        Me.cmbOperatore1.DisplayMember = "Nome"

        Me.cmbOperatore2.DataSource = utenti
        Me.cmbOperatore2.ValueMember = "Nome"
        Me.cmbOperatore2.DisplayMember = "Nome"
        Me.cmbOperatore3.DataSource = utenti
        Me.cmbOperatore3.ValueMember = "Nome"
        Me.cmbOperatore3.DisplayMember = "Nome"

        ' The data is loaded only after every combo has its DataSource, because caricaDati sets
        ' the selection through Value.
        caricaDati()
        Me.edUtente.Text = frmMain.UtenteCorrente.Nome
        ' A new record defaults the operator to the logged-in user. An existing record keeps the
        ' operator that caricaDati loaded.
        If mID = 0 Then
            Me.cmbOperatore.Value = Me.edUtente.Text
        End If
        ' For an existing record only an administrator can change the identifying fields. New
        ' records are fully editable by everyone.
        Me.ccData.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.cmbTipo.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.cmbReparto.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.cmbGravita.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.chkNuovo.Enabled = mID = 0 OrElse (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.edDescrizione.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.edSoluzione.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.edModo.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        Me.edSuggerimenti.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore)
        ' Hours and minutes of downtime stay editable on existing records for administrators and
        ' for gestore users, not only administrators.
        Me.edOre.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore) AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore)
        Me.edMinuti.ReadOnly = mID <> 0 AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore) AndAlso Not (fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore)
        ' The cost field and its label are shown only to administrators and gestore users.
        Me.edCosto.Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore
        Me.lblCosto.Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore

        ' Saving an existing record is blocked for operatore users. Any user can save a new
        ' record.
        Me.btnSalva.Enabled = mID = 0 OrElse Not fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore


        Me.btnCancella.Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore
    End Sub
    ''' <summary>
    ''' Copies mMuda into the controls. It does nothing when mMuda is Nothing, so a new record, or
    ''' one that failed to load, starts blank.
    ''' </summary>
    Private Sub caricaDati()
        If Not mMuda Is Nothing Then


            Me.ccData.IsNullDate = False
            Me.ccData.Value = mMuda.Data


            ' If setting Value throws, for example when the stored code is not in the bound list,
            ' the raw stored text is shown instead. A code that is no longer in the list still
            ' appears and can be saved back as it is.
            Try
                Me.cmbReparto.Value = mMuda.Reparto
            Catch ex As Exception
                Me.cmbReparto.Text = mMuda.Reparto
            End Try
            Try
                Me.cmbTipo.Value = mMuda.Tipo
            Catch ex As Exception
                Me.cmbTipo.Text = mMuda.Tipo
            End Try

            Me.edDescrizione.Text = mMuda.Descrizione


            If mMuda.Nuovo Then
                Me.chkNuovo.CheckState = CheckState.Checked
            Else
                Me.chkNuovo.CheckState = CheckState.Unchecked
            End If
            Try
                Me.cmbGravita.Value = mMuda.Gravita
            Catch ex As Exception
                Me.cmbGravita.Text = mMuda.Gravita
            End Try

            Try
                Me.cmbOperatore.Value = mMuda.Operatore
            Catch ex As Exception
                Me.cmbOperatore.Text = mMuda.Operatore
            End Try
            Try
                Me.cmbOperatore1.Value = mMuda.Operatore1
            Catch ex As Exception
                Me.cmbOperatore1.Text = mMuda.Operatore1
            End Try
            Try
                Me.cmbOperatore2.Value = mMuda.Operatore2
            Catch ex As Exception
                Me.cmbOperatore2.Text = mMuda.Operatore2
            End Try
            Try
                Me.cmbOperatore3.Value = mMuda.Operatore3
            Catch ex As Exception
                Me.cmbOperatore3.Text = mMuda.Operatore3
            End Try
            Me.edSoluzione.Text = mMuda.Soluzione
            Me.edSuggerimenti.Text = mMuda.Suggerimenti
            Me.edModo.Text = mMuda.Modo
            ' The stored downtime is in minutes and is split with integer division. For example,
            ' 135 minutes gives 2 in edOre and 15 in edMinuti. salva recombines them as 2 * 60 +
            ' 15.
            Me.edOre.Value = CInt(mMuda.minutiFermo \ 60)
            Me.edMinuti.Value = mMuda.minutiFermo Mod 60
            Me.edCosto.Value = mMuda.Costo
        End If

    End Sub
    Private Sub btnAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True only when the user confirms, the credentials are valid and MudaManager.cancella
    ''' succeeds. A "No" answer or a failed delete falls through and returns the default False. A
    ''' failed delete is logged and shown to the user first.
    ''' </summary>
    Private Function cancella() As Boolean
        If frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare i dati visualizzati?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
            ' controllaOperatore returns Nothing or an empty string for bad credentials. On
            ' success the user box shows the returned text, and its TextChanged handler clears the
            ' password.
            Dim descrizione As String = frmMain.controllaOperatore(Me.edUtente.Text, Me.edPassword.Text)
            If descrizione IsNot Nothing AndAlso Not descrizione = "" Then
                Me.edUtente.Text = descrizione
                Try
                    MudaManager.cancella(mID)
                    Return (True)
                Catch ex As Exception
                    fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMUDA", "Errore in cancellazione", ex)
                    frmMsgBox.MostraMessaggio("Errore nella cancellazione dei dati richiesti:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End Try
            Else
                frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edUtente.Focus()

                Me.edUtente.SelectAll()
                Return False
            End If
        Else
            ' donothing
        End If
    End Function
    Private Sub btnCancella_Click(sender As System.Object, e As System.EventArgs) Handles btnCancella.Click
        If cancella() Then
            mModificato = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Validates the form and saves it as a new Muda object. It returns False on any check that
    ''' fails, leaving focus on the first bad field. On success it returns True.
    ''' </summary>
    Private Function salva() As Boolean
        Dim minutiFermo As Integer
        Dim gravita As String

        ' Stays 0 when mMuda is Nothing, so the record is passed to MudaManager.salva with ID 0.
        Dim id As Long = 0

        Dim StatoRecord As String = ""
        If Not mMuda Is Nothing Then
            id = mMuda.ID
            ' Stato may be Nothing (NULL in the table). "EL" blocks any save, and only existing
            ' records are asked for confirmation.
            StatoRecord = If(mMuda.Stato, "")
            If StatoRecord = "EL" Then
                frmMsgBox.MostraMessaggio("Impossibile modificare una voce cancellata!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Return False
            End If
            If Not frmMsgBox.MostraMessaggio("Sei sicuro di voler salvare i dati modificati ?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                Return False
            End If
        End If

        ' Uses the selected Value, or the typed text when nothing in the list is selected. This
        ' mirrors the Text fallback used in caricaDati.
        Dim operatore As String = If(Me.cmbOperatore.Value, Me.cmbOperatore.Text).ToString()
        Dim Operatore1 As String = If(Me.cmbOperatore1.Text <> "(nessuno)", Me.cmbOperatore1.Text, "")
        Dim Operatore2 As String = If(Me.cmbOperatore2.Text <> "(nessuno)", Me.cmbOperatore2.Text, "")
        Dim operatore3 As String = If(Me.cmbOperatore3.Text <> "(nessuno)", Me.cmbOperatore3.Text, "")

        Dim reparto As String = If(Me.cmbReparto.Value, Me.cmbReparto.Text).ToString()
        Dim tipo As String = If(Me.cmbTipo.Value, Me.cmbTipo.Text).ToString()
        ' The form has no field for the cause, so an existing record keeps its own.
        Dim causa As String = If(mMuda?.Causa, "")
        gravita = If(Me.cmbGravita.Value, Me.cmbGravita.Text).ToString()
        ' Recombines the hours and minutes controls into total minutes. 1 hour 30 minutes gives
        ' 90.
        minutiFermo = CInt(Me.edOre.Value) * 60 + CInt(Me.edMinuti.Value)

        ' The checks run in a fixed order: operator, date, type, department, description,
        ' severity, and the new/checked state. Only the first missing item is reported.
        If operatore.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire l'operatore!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbOperatore.Focus()

            Return False
        ElseIf Me.ccData.IsNullDate Then
            frmMsgBox.MostraMessaggio("Inserire la data!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.ccData.Focus()
            Return False
        ElseIf tipo.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire il tipo!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbTipo.Focus()
            Return False
        ElseIf reparto.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire il reparto!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbReparto.Focus()
            Return False
        ElseIf Me.edDescrizione.Text.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire la descrizione!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.edDescrizione.Focus()
            Return False
        ElseIf gravita.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire la gravità!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbGravita.Focus()
            Return False
        ElseIf Me.chkNuovo.CheckState = CheckState.Indeterminate Then
            frmMsgBox.MostraMessaggio("Definire lo stato Nuovo/Già Verificato!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.chkNuovo.Focus()
            Return False
        ElseIf minutiFermo = 0 AndAlso Not frmMsgBox.MostraMessaggio("Non hai inserito il tempo impiegato per risolvere il problema." & vbCrLf & "Vuoi uscire comunque?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
            Me.edOre.Focus()
            Return False
        Else
            ' The credentials are checked only after every field is valid. On success the user box
            ' is reset to the chosen operator, which also clears the password.
            Dim controllo As String = frmMain.controllaOperatore(Me.edUtente.Text, Me.edPassword.Text)
            If controllo IsNot Nothing AndAlso Not controllo = "" Then
                Me.edUtente.Text = operatore
                Try
                    ' StatoRecord and id come from the loaded record, so an existing record keeps
                    ' its identity and status. The cause comes from mMuda as well, because the
                    ' form has no field for it.
                    Dim mudaTMP As New MudaManager.Muda(operatore, Operatore1, Operatore2, operatore3, Me.ccData.Value, reparto, tipo, Me.edDescrizione.Text, causa, gravita,
                                          Me.chkNuovo.Checked, Me.edSoluzione.Text, Me.edSuggerimenti.Text, Me.edModo.Text, minutiFermo, Me.edCosto.Value, StatoRecord, id, Nothing)
                    MudaManager.salva(mudaTMP)
                    ' mMuda is replaced only after MudaManager.salva returns without an exception,
                    ' so a failed save leaves the loaded record untouched.
                    mMuda = mudaTMP
                    Return (True)
                Catch ex As Exception
                    fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMUDA", "Errore in salvataggio", ex)
                    frmMsgBox.MostraMessaggio("Errore nel salvataggio dei dati richiesti:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End Try
            Else
                frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edUtente.Focus()
                Me.edUtente.SelectAll()
                Return False
            End If

        End If

    End Function
    ''' <summary>
    ''' The ID must be set before Load runs, because Load reads mID. The panel and form heights here
    ''' depend on the same rule as the read-only fields: the taller layout is for new records or
    ''' administrators.
    ''' </summary>
    Public Sub New(Optional ByVal ID As Long = 0)

        ' This call is required by the designer.
        InitializeComponent()
        mID = ID
        If mID = 0 OrElse fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore Then
            Me.uiPanel0.Height = 372
            Me.Height = 505
        Else
            Me.uiPanel0.Height = 287
            Me.Height = 403
        End If
        ' Comments can only be attached to a record that already exists.
        Me.btnCommenti.Enabled = mID > 0
        ' Add any initialization after the InitializeComponent() call.
        Try
            ' A read failure is swallowed. mMuda then stays Nothing, the form opens blank, and
            ' btnCommenti does nothing.
            If mID > 0 Then mMuda = MudaManager.leggi(mID)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A successful save closes the dialog with OK and marks the data as changed for the caller.
    ''' </summary>
    Private Sub btnSalva_Click(sender As System.Object, e As System.EventArgs) Handles btnSalva.Click
        If salva() Then
            mModificato = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Any text or value change in the main operator combo or the first helper combo calls
    ''' frmMain.programmaInUtilizzo.
    ''' </summary>
    Private Sub InUtilizzo() Handles cmbOperatore.TextChanged, cmbOperatore.ValueChanged, cmbOperatore1.TextChanged, cmbOperatore1.ValueChanged
        frmMain.programmaInUtilizzo()
    End Sub
    Private Sub InUtilizzo(sender As Object, e As EventArgs) Handles cmbOperatore.TextChanged, cmbOperatore.ValueChanged, cmbOperatore1.TextChanged, cmbOperatore1.ValueChanged

    End Sub

    ''' <summary>
    ''' Opens the notes dialog for the loaded record. Its result overwrites mModificato rather than
    ''' adding to it.
    ''' </summary>
    Private Sub btnCommenti_Click(sender As Object, e As EventArgs) Handles btnCommenti.Click
        If mMuda Is Nothing Then Return
        Dim frm As New frmInserisciNote(mMuda.ID, mMuda.Commenti, "Annotazioni.", "")
        frm.ShowDialog()
        Me.mModificato = frm.aggiornaCommenti
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Pressing Enter with a user code typed moves to a cleared password box. Every key press also
    ''' calls frmMain.programmaInUtilizzo.
    ''' </summary>
    Private Sub edUtente_KeyDown(sender As System.Object, e As KeyEventArgs) Handles edUtente.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Me.edUtente.Text <> "" Then
            Me.edPassword.Clear()
            Me.edPassword.Select()
            Me.edPassword.Focus()
        End If
        frmMain.programmaInUtilizzo()
    End Sub

    ''' <summary>
    ''' Clicking the user box clears the password and selects the user text, ready for retyping.
    ''' </summary>
    Private Sub edUtente_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles edUtente.MouseClick
        Me.edPassword.Clear()
        Me.edUtente.SelectAll()

    End Sub

    ''' <summary>
    ''' Any change to the user code discards the password. This means a password typed for one user
    ''' is never sent with another user's code.
    ''' </summary>
    Private Sub edUtente_TextChanged(sender As System.Object, e As System.EventArgs) Handles edUtente.TextChanged

        Me.edPassword.Clear()

    End Sub

    Private Sub frmMUDA_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

    End Sub
    
End Class
