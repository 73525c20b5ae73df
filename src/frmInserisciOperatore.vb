''' <summary>
''' Collects an operator name or code and a password in a dialog, and exposes them through read-only
''' properties once they are confirmed. The OK button and Enter in either text box all call
''' conferma. It rejects a blank or "default" name, then checks the typed password with Esiste, or,
''' when the password box is blank, fetches and decodes the stored password before checking. Editing
''' or clicking the name box clears the password, so a password is not kept for a different name.
''' The properties stay Nothing unless conferma succeeds and sets DialogResult to OK.
''' </summary>
Public Class frmInserisciOperatore
    Private mOperatore As String = Nothing
    Private mPassword As String = Nothing
    Public ReadOnly Property operatore() As String
        Get
            Return mOperatore
        End Get
    End Property
    Public ReadOnly Property password() As String
        Get
            Return mPassword
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call conferma()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal OperatoreCorrente As String)
        InitializeComponent()
        ' A Nothing operator is shown as empty text, and selecting everything lets the first
        ' keystroke replace it.
        Me.edOperatore.Text = If(OperatoreCorrente Is Nothing, "", OperatoreCorrente)
        Me.edOperatore.SelectAll()
    End Sub

    Private Sub edOperatore_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edOperatore.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call conferma()
        End If
    End Sub

    Private Sub edOperatore_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles edOperatore.MouseClick
        Me.edPassword.Clear()
        Me.edOperatore.SelectAll()
    End Sub

    Private Sub edOperatore_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edOperatore.TextChanged
        Me.edPassword.Clear()
    End Sub

    Private Sub edPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call conferma()
        End If
    End Sub

    ''' <summary>
    ''' conferma del nome dell'utente e della password.
    ''' </summary>
    Private Sub conferma()
        ' Trim applies only to the blank test, while the "default" match ignores case but not
        ' spaces, so " default" passes this check.
        If Me.edOperatore.Text.Trim = "" OrElse Me.edOperatore.Text.ToLower = "default" Then
            frmMsgBox.MostraMessaggio("Inserire un Nome/Codice utente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.edOperatore.Focus()
            Me.edOperatore.SelectAll()
            Exit Sub
        End If

        ' With no password typed, the stored password for the entered code is looked up, and if
        ' one comes back it is decoded into the box and checked like a typed one.
        If Me.edPassword.Text.Trim = "" Then
            Dim strPass As String = Nothing
            fendalia.common.CurrentUser.getUtenteDaCodice(Me.edOperatore.Text, strPass)
            If strPass IsNot Nothing Then
                Me.edPassword.Text = fendalia.common.CurrentUser.Decode(strPass)
                If fendalia.common.CurrentUser.GetInstance.Esiste(Me.edOperatore.Text, Me.edPassword.Text) Then
                    mOperatore = Me.edOperatore.Text
                    mPassword = Me.edPassword.Text
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    Me.edPassword.Clear()
                    Me.edOperatore.Focus()
                    Me.edOperatore.SelectAll()
                End If
            Else
                ' No stored password came back, so the user is asked to type one or recheck the
                ' name.
                frmMsgBox.MostraMessaggio("Inserisci la Password " & vbCrLf & "o controlla il Nome/Codice digitato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edPassword.Focus()
                Me.edPassword.SelectAll()
            End If
        Else
            ' A typed password goes straight to Esiste, and a failure clears it and returns focus
            ' to the name without closing the dialog.
            If Not fendalia.common.CurrentUser.GetInstance.Esiste(Me.edOperatore.Text, Me.edPassword.Text) Then
                frmMsgBox.MostraMessaggio("Inserire un Nome/Codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edPassword.Clear()
                Me.edOperatore.Focus()
                Me.edOperatore.SelectAll()
                Exit Sub
            End If
            mOperatore = Me.edOperatore.Text
            mPassword = Me.edPassword.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
