''' <summary>
''' Modal login dialog that authenticates a user and hands the result back to its caller. Avvia
''' registers the form with frmMain's visual style manager, stores the caller's user and
''' keep-logged-in flag, and shows the form modally over frmMain. When the dialog closes with OK,
''' Avvia writes the form's Ut and mantieniLoggato back through its ByRef parameters and returns
''' True. Login (from the login button or Enter in the password box) and Logout set those two fields
''' and close with OK. btnCN closes with Cancel, so Avvia returns False and leaves the caller's
''' values unchanged. Enter in the username box first tries a password looked up by user code before
''' asking for one.
''' </summary>
Public Class frmLogin

    '
    ' Tentativi di connessione prima di uscire
    '
    Private Tentativi As Integer

    ''' <summary>
    ''' Result fields, set by Login or Logout and copied back to the caller by Avvia only after an
    ''' OK close.
    ''' </summary>
    Private Ut As fendalia.common.CurrentUser
    Private mantieniLoggato As Boolean

    Public Function Avvia(ByRef Ut As fendalia.common.CurrentUser, Optional ByRef mantieniLoggato As Boolean = False) As Boolean

        frmMain.VisualStyleManager1.AddControl(Me, True)

        Me.Ut = Ut
        Tentativi = 0
        Me.mantieniLoggato = mantieniLoggato

        Me.CenterToParent()
        Me.ShowDialog(frmMain)

        ' Any other result, such as Cancel or closing the window, skips the copy-back, and the
        ' function ends with the default Boolean value False.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ut = Me.Ut
            mantieniLoggato = Me.mantieniLoggato
            Return True
        End If

    End Function

    Private Sub Login()

        Dim utente As fendalia.common.CurrentUser = Nothing

        If UsernameTextBox.Text = "" Then
            frmMsgBox.MostraMessaggio("Inserisci il Nome o il Codice Utente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            UsernameTextBox.Focus()
            UsernameTextBox.SelectAll()
            Exit Sub
        End If

        ' With the password box empty, a stored password is looked up from the typed name or code;
        ' if one is found it is decoded into the box and then used exactly as if the user had
        ' typed it.
        If PasswordTextBox.Text = "" Then

            Dim password As String = Nothing
            fendalia.common.CurrentUser.getUtenteDaCodice(UsernameTextBox.Text, password)

            If Not password Is Nothing Then

                PasswordTextBox.Text = fendalia.common.CurrentUser.Decode(password)
                utente = fendalia.common.CurrentUser.GetInstance(UsernameTextBox.Text, PasswordTextBox.Text, False)
                Me.Ut = utente
                Me.mantieniLoggato = chcSempreLoggato.Checked
                ' An instance that is not Autorizzato keeps the form open with both boxes cleared
                ' for another attempt; it is only returned if a later attempt closes with OK.
                If Me.Ut.Autorizzato Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    UsernameTextBox.Text = ""
                    PasswordTextBox.Text = ""
                    UsernameTextBox.Focus()
                End If

            Else

                frmMsgBox.MostraMessaggio("Inserisci la Password " & vbCrLf & "o controlla il Nome/Codice digitato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                PasswordTextBox.Focus()

            End If

        Else

            utente = fendalia.common.CurrentUser.GetInstance(UsernameTextBox.Text, PasswordTextBox.Text, False)
            Me.Ut = utente
            Me.mantieniLoggato = chcSempreLoggato.Checked
            If Me.Ut.Autorizzato Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                UsernameTextBox.Text = ""
                PasswordTextBox.Text = ""
                UsernameTextBox.Focus()
            End If

        End If

    End Sub

    Private Sub Logout()

        ' Logout also closes with OK, so Avvia returns True and hands back this instance with
        ' keep-logged-in switched off.
        Me.Ut = fendalia.common.CurrentUser.GetInstance(True)
        Me.mantieniLoggato = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Public Sub btnCN()

        ' Cancel makes Avvia return False without changing the caller's variables.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        Me.Login()

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Me.btnCN()

    End Sub

    Private Sub PasswordTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Login()
        End If
    End Sub

    Private Sub btnLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogout.Click
        Me.Logout()
    End Sub

    Private Sub UsernameTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UsernameTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim password As String = Nothing
            fendalia.common.CurrentUser.getUtenteDaCodice(UsernameTextBox.Text, password)
            If Not password Is Nothing Then
                PasswordTextBox.Text = fendalia.common.CurrentUser.Decode(password)
                Me.Login()
            Else ''PER FAR SI CHE PASSWDtEXTBOX ABBIA IL FOCUS e posso premere Enter
                PasswordTextBox.Clear()
                PasswordTextBox.Focus()
                PasswordTextBox.Select()
            End If
        End If
    End Sub

    Private Sub UsernameTextBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UsernameTextBox.MouseClick
        PasswordTextBox.Clear()
        UsernameTextBox.SelectAll()
    End Sub

    Private Sub UsernameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsernameTextBox.TextChanged
        ' Any edit to the username drops the password, so a password filled in for one user is not
        ' submitted with a different name.
        PasswordTextBox.Clear()
    End Sub

End Class
