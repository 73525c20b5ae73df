Imports StatoAttivita.fendalia.common
Imports System.Data.SqlClient
Imports StatoAttivita.Manager

Public Class frmUtente

    ''' <summary>
    ''' Name of the user being edited, or Nothing for a new user; Salva and Cancella use it to
    ''' choose between edit and insert, and Modifica receives it as the original name, so it must
    ''' stay unchanged while the user renames the record.
    ''' </summary>
    Private mNome As String
    Private mDescrizione As String
    Private mPassword As String
    Private mDisabilitato As Boolean = False
    Private mTipo As CurrentUser.TipoUtente
    ''' <summary>
    ''' Semicolon-separated activity codes assigned to the user; VisualizzaUtente splits them to
    ''' pre-check grid rows.
    ''' </summary>
    Private mAttivita As String
    
    Private mCodice As String

    ''' <summary>
    ''' Every parameter is optional so one form serves both modes: omitting Nome opens it for a new
    ''' user, while passing it loads an existing user for editing or deletion.
    ''' </summary>
    Public Sub New(Optional ByVal Nome As String = Nothing, _
                                        Optional ByVal Descrizione As String = Nothing, _
                                        Optional ByVal password As String = Nothing, _
                                        Optional ByVal Tipo As CurrentUser.TipoUtente = CurrentUser.TipoUtente.operatore, _
                                        Optional ByVal Attivita As String = Nothing, _
                                        Optional ByVal codice As String = Nothing, _
                                        Optional ByVal disabilitato As Boolean = False)
        InitializeComponent()
        mNome = Nome
        mDescrizione = Descrizione
        ' The stored form of the password is decoded here so that VisualizzaUtente can put the
        ' readable value into edPassword.
        mPassword = CurrentUser.Decode(password)
        mDisabilitato = disabilitato

        mTipo = Tipo
        mAttivita = Attivita
        mCodice = codice
        ' Deletion only makes sense for an existing user, so the delete button is enabled only
        ' when a name was passed in.
        If mNome Is Nothing Then
            btnCancella.Enabled = False
        Else
            btnCancella.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Binds the grid to the full activity list from AttivitaManager; the Codice column of these
    ''' rows is later matched against the user's codes and read back when saving.
    ''' </summary>
    Private Sub CaricaAttivita()
        Dim oManager As AttivitaManager

        oManager = New AttivitaManager()
        gridAttivita.DataSource = oManager.elenca()
        oManager = Nothing

    End Sub

    Private Sub frmUtente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tipo As String
        frmMain.VisualStyleManager1.AddControl(Me, True)
        For Each Tipo In System.Enum.GetNames(GetType(CurrentUser.TipoUtente))
            ' Every user type except amministratore is always offered; the administrator type is
            ' added only when the logged-in user is an administrator, so other users cannot grant
            ' that role.
            If Tipo <> CurrentUser.TipoUtente.amministratore.ToString Then
                comboTipo.Items.Add(Tipo)
            ElseIf CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.amministratore Then
                comboTipo.Items.Add(Tipo)
            End If
        Next
        ' The grid must be filled before VisualizzaUtente runs, because that method checks rows
        ' that already exist in the grid.
        CaricaAttivita()

        VisualizzaUtente()
    End Sub

    Private Sub VisualizzaUtente()
        ' Edit mode copies the stored values into the controls; otherwise every field is cleared.
        If Not mNome Is Nothing Then ' è stato passato un utente in aggiornamento
            edNome.Text = mNome
            edDescrizione.Text = mDescrizione
            chkDisabilitato.Checked = mDisabilitato
            edCodice.Text = mCodice
            ' Setting the text raises edPassword_TextChanged, which shows the confirmation field;
            ' hiding it on the next lines must come after this assignment, so confirmation is
            ' asked only when the user actually types a new password.
            edPassword.Text = mPassword
            edConfermaPsw.Visible = False
            lblConfermaPsw.Visible = False

            comboTipo.SelectedValue = mTipo.ToString
            ' For example, "A1;B2" yields {"A1","B2"}, and the grid rows whose Codice equals A1 or
            ' B2 get checked.
            Dim attivita() As String = mAttivita.Split(";"c)
            If attivita.Length > 0 Then
                For s As Integer = 0 To attivita.Length - 1
                    For Each row As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetRows()

                        If attivita(s) = row.Cells("Codice").Value.ToString Then
                            row.CheckState = CheckState.Checked
                            ' Leaves only the inner row loop once the code is matched, then moves
                            ' to the next code.
                            Exit For
                        End If
                    Next

                Next
            End If
        Else
            edNome.Text = ""
            edDescrizione.Text = ""
            chkDisabilitato.Checked = False
            edCodice.Text = ""
            edPassword.Text = ""
            comboTipo.SelectedValue = Nothing
            edConfermaPsw.Visible = False
            lblConfermaPsw.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Looks up a department's description through RepartoManager; any exception during the lookup
    ''' yields an empty string instead of propagating.
    ''' </summary>
    Private Function DescrizioneReparto(ByVal CodiceReparto As String) As String
        Dim Descrizione As String = ""
        Try
            Dim oManager As New Manager.RepartoManager
            Descrizione = oManager.leggi(CodiceReparto).Descrizione
            oManager = Nothing
            Return Descrizione
        Catch Err As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Checks whether a user with the given name is already stored, using a parameterized query so
    ''' the name is never concatenated into the SQL.
    ''' </summary>
    Private Function Esiste(ByVal NomeUtente As String) As Boolean
        Dim cmd As New SqlCommand("SELECT Nome FROM Utente WHERE ( Nome = @Nome ) ")
        cmd.Parameters.Add("@Nome", SqlDbType.NVarChar, 50)

        Dim Conn As SqlConnection = SQLDatabase.getNewOpenConnection
        Try
            cmd.Connection = Conn
            cmd.Parameters.Item("@Nome").Value = NomeUtente
            ' ExecuteScalar returns the first column of the first row, or Nothing when no row
            ' matches, so any returned value means the name is taken.
            Dim Stato = cmd.ExecuteScalar

            If Stato Is Nothing OrElse Stato Is DBNull.Value Then
                Return False
            Else
                Return True
            End If
        Finally
            ' The connection is opened by the helper and released here whether the query succeeds
            ' or throws.
            If Not Conn Is Nothing Then
                Conn.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Validates the form and then updates or creates the user through CurrentUser; any failed
    ''' check shows a message, focuses the offending control and exits without saving or closing.
    ''' </summary>
    Private Sub Salva()
        'controllo obbligatorieta' inserimento
        If Not mNome Is Nothing Then ' è stato passato un utente in aggiornamento
            ' In edit mode the confirmation comes first, and validation follows only if the user
            ' answers yes.
            If frmMsgBox.MostraMessaggio("Sei sicuro di voler modificare i dati dell'utente '" & mNome & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                If edNome.Text.Trim = "" Then
                    frmMsgBox.MostraMessaggio("Nome non definito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    edNome.Select()
                    Exit Sub
                End If
                ' The duplicate check runs only when the name really changes, ignoring case, so
                ' renaming "Mario" to "mario" skips the lookup.
                If Not edNome.Text.ToLower = mNome.ToLower Then
                    ' controlla se non esiste già un utente con il nuovo nome ...
                    If Esiste(edNome.Text) Then
                        frmMsgBox.MostraMessaggio("Utente già definito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        edNome.Select()
                        Exit Sub
                    End If
                End If
                ' A blank password is allowed, but only after an explicit confirmation.
                If edPassword.Text.Trim = "" Then
                    If Not frmMsgBox.MostraMessaggio("Password non inserita!" & Chr(13) & Chr(10) & "Sei" & _
                                                     " sicuro di non voler inserire una password?", _
                                                     frmMsgBox.tipoFinestra.SiNo, _
                                                     frmMsgBox.defaultposition.No) Then
                        edPassword.Select()
                        Exit Sub
                    End If
                End If
                ' The field is visible only if the password text changed after loading, so an
                ' untouched password needs no confirmation.
                If edConfermaPsw.Visible Then
                    If edConfermaPsw.Text <> edPassword.Text Then
                        frmMsgBox.MostraMessaggio("Password differente da quella confermata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        edConfermaPsw.Select()
                        Exit Sub
                    End If
                End If
                If comboTipo.SelectedValue Is Nothing Then
                    frmMsgBox.MostraMessaggio("Tipo utente non selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    comboTipo.Select()
                    Exit Sub
                End If
                Dim tipo As CurrentUser.TipoUtente
                ' The selected text is mapped to the enum case-insensitively; any value other than
                ' the three named types falls through to operatore.
                If comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.amministratore.ToString.ToLower Then
                    tipo = CurrentUser.TipoUtente.amministratore
                ElseIf comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.gestore.ToString.ToLower Then
                    tipo = CurrentUser.TipoUtente.gestore
                ElseIf comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.responsabile.ToString.ToLower Then
                    tipo = CurrentUser.TipoUtente.responsabile
                Else
                    tipo = CurrentUser.TipoUtente.operatore
                End If
                Dim listaAttivita As List(Of String) = New List(Of String)
                ' Only the checked grid rows become the user's activity codes.
                For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetCheckedRows
                    listaAttivita.Add(riga.Cells.Item("Codice").Value.ToString)
                Next
                ' Passes the original name together with the new one so the stored record can be
                ' located even after a rename.
                CurrentUser.GetInstance.Modifica(mNome, edNome.Text, edPassword.Text, edDescrizione.Text, tipo, listaAttivita, edCodice.Text, chkDisabilitato.Checked)
                ' OK tells the caller that data changed.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else ' nuovo utente
            ' For a new user an empty name is rejected before any confirmation is asked.
            If Not edNome.Text.Trim = "" Then
                ' Conferma inserimento
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler inserire il nuovo utente '" & edNome.Text & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    ' controlla se è già definito un codice utente uguale
                    If Esiste(edNome.Text) Then
                        frmMsgBox.MostraMessaggio("Utente già definito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        edNome.Select()
                        Exit Sub
                    End If
                    If edPassword.Text.Trim = "" Then
                        If Not frmMsgBox.MostraMessaggio("Password non inserita." & Chr(13) & "Sei" & _
                                                         " sicuro di non voler inserire una password?", _
                                                         frmMsgBox.tipoFinestra.SiNo, _
                                                         frmMsgBox.defaultposition.No) Then
                            edPassword.Select()
                            Exit Sub
                        End If
                    End If
                    If edConfermaPsw.Visible Then
                        If edConfermaPsw.Text <> edPassword.Text Then
                            frmMsgBox.MostraMessaggio("Password differente da quella confermata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            edConfermaPsw.Select()
                            Exit Sub
                        End If
                    End If
                    If comboTipo.SelectedValue Is Nothing Then
                        frmMsgBox.MostraMessaggio("Tipo utente non selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        comboTipo.Select()
                        Exit Sub
                    End If
                    Dim tipo As CurrentUser.TipoUtente
                    If comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.amministratore.ToString.ToLower Then
                        tipo = CurrentUser.TipoUtente.amministratore
                    ElseIf comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.gestore.ToString.ToLower Then
                        tipo = CurrentUser.TipoUtente.gestore
                    ElseIf comboTipo.SelectedValue.ToString.ToLower = CurrentUser.TipoUtente.responsabile.ToString.ToLower Then
                        tipo = CurrentUser.TipoUtente.responsabile
                    Else
                        tipo = CurrentUser.TipoUtente.operatore
                    End If

                    Dim listaAttivita As List(Of String) = New List(Of String)
                    For Each riga As Janus.Windows.GridEX.GridEXRow In gridAttivita.GetCheckedRows
                        listaAttivita.Add(riga.Cells.Item("Codice").Value.ToString)
                    Next
                    ' Unlike Modifica, the disabled flag is not passed when creating a user.
                    CurrentUser.GetInstance.Nuovo(edNome.Text, edPassword.Text, edDescrizione.Text, tipo, listaAttivita, edCodice.Text)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else
                frmMsgBox.MostraMessaggio("Nome utente non definito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                edNome.Select()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the loaded user after confirmation; the logged-in user can never delete their own
    ''' account from here.
    ''' </summary>
    Private Sub Cancella()
        If Not mNome Is Nothing Then ' è stato passato un utente da cancellare
            If CurrentUser.GetInstance.Nome = mNome Then
                frmMsgBox.MostraMessaggio("Impossibile cancellare l'utente corrente!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Else
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare l'utente '" & mNome & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    CurrentUser.GetInstance.Cancella(mNome)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        Else ' non c'è nessun utente selezionato da eliminare
            ' With no user loaded the form closes with Abort, which tells the caller that nothing
            ' was deleted.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Cancel lets the caller tell a dismissed form apart from a saved (OK) or aborted one.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub edPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edPassword.TextChanged
        ' Any change to the password, including the programmatic one in VisualizzaUtente, shows
        ' the confirmation field, and Salva then enforces it.
        lblConfermaPsw.Visible = True
        edConfermaPsw.Visible = True
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Salva()
    End Sub

    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        Cancella()
    End Sub

    Private Sub gridAttivita_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.LoadingRow
        ' The Reparto cell holds a RepartoManager.Reparto object, and its description is copied
        ' into a display column as each row loads.
        e.Row.Cells.Item("DescrizioneReparto").Text = CType(e.Row.Cells.Item("Reparto").Value, RepartoManager.Reparto).Descrizione
    End Sub

    Private Sub chkInChiaro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInChiaro.CheckedChanged
        ' A zero PasswordChar shows the password as plain text, while the other value masks each
        ' typed character.
        If chkInChiaro.Checked Then
            edPassword.PasswordChar = Microsoft.VisualBasic.ChrW(0)
        Else
            edPassword.PasswordChar = Microsoft.VisualBasic.ChrW(42)
        End If
    End Sub
End Class
