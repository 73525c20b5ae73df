Imports System.Windows.Forms

''' <summary>
''' Login, change of user, the idle switch back to Default, the operator of an action and the ribbon of
''' each role, through the program's main window (users written here with a suffix of their own).
''' </summary>
Public Class AccessoTests
    ''' <summary>
    ''' Eight hex characters from a new GUID, taken once per instance (xUnit makes a new instance
    ''' for each test), so each test's user names and badge codes differ from other runs and from
    ''' rows already in Utente.
    ''' </summary>
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    ''' <summary>A user as frmUtente stores one (password Base64 of its UTF-8 bytes).</summary>
    Friend Shared Sub NuovoUtente(ByVal cnn As Data.SqlClient.SqlConnection, ByVal nome As String, ByVal password As String, ByVal tipo As String, ByVal codice As String)
        ' The values fill @p0 to @p4 in order: the name, the encoded password, the description
        ' "Utente " & nome that the label test later looks for, the role text and the badge code;
        ' Attivita is always written empty.
        Esegui(cnn, "INSERT INTO Utente (Nome, Password, Descrizione, Tipo, Attivita, Codice) VALUES (@p0, @p1, @p2, @p3, '', @p4)",
               nome, Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(password)), "Utente " & nome, tipo, codice)
    End Sub

    ''' <summary>
    ''' A wrong password must leave the login window showing with the name box emptied. Then the
    ''' badge code alone, with no password, must log the operator in. The labels and the printed
    ''' label must show that user.
    ''' </summary>
    <Fact>
    Public Sub PasswordErrataRifiutataPoiAccessoColBadgeStatoEdEtichetta()
        ' The name and the badge code share the suffix but differ in their prefix, so the second
        ' attempt can only succeed by matching Codice, not Nome.
        Dim nome = "op" & n, codice = "B" & n
        Using cnn = Connessione()
            Try
                NuovoUtente(cnn, nome, "pw" & n, "operatore", codice)
                ' This is the default frmMain instance from My.Forms. Showing it is expected to
                ' raise frmLogin modally, which the handler below answers; any other window that
                ' appears is skipped by the Return.
                Dim f = StatoAttivita.My.MyProject.Forms.frmMain
                Dim rifiutato As Boolean
                ConRisposte(Sub()
                                f.Show()
                                Application.DoEvents()
                            End Sub,
                            Sub(w)
                                Dim l = TryCast(w, frmLogin)
                                If l Is Nothing Then Return
                                Sessione.Accedi(l, nome, "sbagliata")
                                ' This is read inside the handler while the modal login is still
                                ' open. If the form were closed or kept the typed name, rifiutato
                                ' would stay False and the first assert would fail.
                                rifiutato = l.Visible AndAlso l.UsernameTextBox.Text = ""
                                ' The badge code alone, with no password.
                                l.UsernameTextBox.Text = codice
                                ' Premi matches the button caption with "&" removed, so a caption
                                ' such as "&LogIn" also matches; the same login window is reused
                                ' for the second attempt.
                                Premi(l, "LogIn")
                            End Sub)
                ' The inner Try closes the window even when an assert fails, and the outer Finally
                ' still deletes the user afterwards.
                Try
                    Assert.True(rifiutato)
                    Assert.Equal(nome, f.UtenteCorrente.Nome)
                    ' For a suffix of 1a2b3c4d, the expected text is "Utente: op1a2b3c4d - ruolo:
                    ' operatore".
                    Assert.Equal("Utente: " & nome & " - ruolo: operatore", f.lcUtente.Text)
                    ' The date label is polled for up to 5 seconds, with messages pumped by
                    ' Attendi. The prefix uses the current culture's long date format.
                    Assert.True(Sessione.Attendi(Function() f.lcData.Text.StartsWith(FormatDateTime(Now, DateFormat.LongDate)), 5))
                    Sessione.ConFileDiConfigurazione(
                        Sub()
                            ' With no label printer set, the label is expected to end up in
                            ' EtichettaOP.txt in the program folder, which is read below. Doing
                            ' this inside ConFileDiConfigurazione restores the configuration files
                            ' afterwards.
                            CFGManager.StampanteEtichetteColli = ""
                            ' The Etichetta command opens a window that is answered by pressing
                            ' OK.
                            ConRisposte(Sub() Clicca(f.Ribbon1, "Etichetta"), Sub(w) Premi(w, "OK"))
                        End Sub)
                    Dim testo = IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "EtichettaOP.txt"))
                    Assert.Contains("Utente " & nome, testo)
                    Assert.Contains(codice, testo)
                Finally
                    f.Close()
                End Try
            Finally
                ' Cleanup by name runs even when creating the user or an assert failed.
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", nome)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A user kept logged in must survive the idle time, and LogOut must return to Default. An
    ''' operator given by badge must become current until idle, and Default must be asked for its
    ''' operator through frmInserisciOperatore.
    ''' </summary>
    <Fact>
    Public Sub CambioUtenteMantieniLoggatoInattivitaEOperatoreDellAzione()
        Dim nome = "op" & n, codice = "B" & n
        Using cnn = Connessione()
            Try
                NuovoUtente(cnn, nome, "pw" & n, "operatore", codice)
                Sessione.ConFileDiConfigurazione(
                    Sub()
                        ' One second of idle time makes the 3-second and 8-second waits below long
                        ' enough to see whether the switch happens.
                        CFGManager.secCambioUtente = 1
                        ' Avvia logs in as admin, the first administrator, and returns the
                        ' logged-in main window.
                        Dim f = Sessione.Avvia("admin", "admin")
                        Try
                            ' Kept logged in: not switched back when idle.
                            ConRisposte(Sub() Clicca(f.Ribbon1, "Accesso Utente"),
                                        Sub(w)
                                            DirectCast(w, frmLogin).chcSempreLoggato.Checked = True
                                            Sessione.Accedi(DirectCast(w, frmLogin), nome, "pw" & n)
                                        End Sub)
                            Assert.Equal(nome, f.UtenteCorrente.Nome)
                            ' Attendi returns False only if the name never became Default during 3
                            ' seconds of pumped messages, which is three times the idle time.
                            Assert.False(Sessione.Attendi(Function() f.UtenteCorrente.Nome = "Default", 3))

                            ConRisposte(Sub() Clicca(f.Ribbon1, "Accesso Utente"), Sub(w) Premi(w, "LogOut"))
                            ' LogOut switches to Default at once, so no wait is needed here.
                            Assert.Equal("Default", f.UtenteCorrente.Nome)

                            ' An action's operator given by badge alone signs in, until idle.
                            Assert.Equal(nome, f.controllaOperatore(codice, ""))
                            ' controllaOperatore also makes the matched user current. No
                            ' keep-logged-in box was checked this time, so the idle switch
                            ' applies.
                            Assert.Equal(nome, f.UtenteCorrente.Nome)
                            ' 8 seconds leaves margin over the one-second idle time and the timer
                            ' ticks.
                            Assert.True(Sessione.Attendi(Function() f.UtenteCorrente.Nome = "Default", 8))
                            ' After the idle switch, the label shows Default with the role
                            ' operatore.
                            Assert.Equal("Utente: Default - ruolo: operatore", f.lcUtente.Text)

                            ' For Default the operator is asked for; a badge code alone answers.
                            Dim operatore As String = Nothing
                            ' The call is made inside azione so that the modal
                            ' frmInserisciOperatore is answered by the handler, and its result is
                            ' stored before ConRisposte returns.
                            ConRisposte(Sub() operatore = f.controllaOperatore("Default", ""),
                                        Sub(w)
                                            DirectCast(w, frmInserisciOperatore).edOperatore.Text = codice
                                            Premi(w, "OK")
                                        End Sub)
                            ' The badge typed into the dialog resolves to the user's name.
                            Assert.Equal(nome, operatore)
                        Finally
                            ' The window is closed inside the action, so it is gone before the
                            ' files are restored and the settings reloaded.
                            f.Close()
                        End Try
                    End Sub)
            Finally
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", nome)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' For each role, that role's user logs in and the nine visibility flags are compared, in the
    ''' order of the comment's list.
    ''' </summary>
    <Fact>
    Public Sub IlRuoloDisponeIlRibbon()
        ' Attività, Reparti, Utenti, Statistiche, Etichette Cl., Cancella lavoro, Esporta MUDA, Definizioni, Impostazioni.
        Dim attesi As New Dictionary(Of String, Boolean()) From {
            {"operatore", {False, False, False, False, False, False, False, False, False}},
            {"responsabile", {True, True, False, True, False, False, False, False, False}},
            {"gestore", {True, True, True, True, True, True, False, True, True}},
            {"amministratore", {True, True, True, True, True, True, True, True, True}}}
        Using cnn = Connessione()
            Try
                For Each tipo In attesi.Keys
                    ' Each user name is the role's first four letters plus the suffix, for example
                    ' "gest1a2b3c4d", with an empty badge code.
                    NuovoUtente(cnn, tipo.Substring(0, 4) & n, "pw" & n, tipo, "")
                Next
                ' One window, started as admin, serves all four roles; each iteration switches
                ' user through Accesso Utente.
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    For Each a In attesi
                        ConRisposte(Sub() Clicca(f.Ribbon1, "Accesso Utente"), Sub(w) Sessione.Accedi(DirectCast(w, frmLogin), a.Key.Substring(0, 4) & n, "pw" & n))
                        ' Each dictionary key serves both as the role text written to Utente.Tipo
                        ' and as the expected name of the Tipo enum member.
                        Assert.Equal(a.Key, f.UtenteCorrente.Tipo.ToString)
                        ' The arrays are compared element by element, so a flag's position must
                        ' follow the comment's list.
                        Assert.Equal(a.Value, {f.RTAttivita.Visible, f.RTReparti.Visible, f.RTUtenti.Visible, f.RTStatistica.Visible, f.RTArticoliCF.Visible,
                                               f.btnCancellaLavoro.Visible, f.btnEsportaMuda.Visible, f.btnDesVar.Visible, f.btnImpostazioni.Visible})
                    Next
                Finally
                    f.Close()
                End Try
            Finally
                For Each tipo In attesi.Keys
                    ' The user names are rebuilt exactly as at creation so that each one is
                    ' deleted.
                    Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", tipo.Substring(0, 4) & n)
                Next
            End Try
        End Using
    End Sub
End Class

''' <summary>The main window started as the program starts, and what the tests of this area share.</summary>
Friend Module Sessione
    ''' <summary>
    ''' Each window is answered only once by ConRisposte. A wrong password that leaves frmLogin open
    ''' is therefore closed after 60 seconds, and the call ends with a TimeoutException.
    ''' </summary>
    Friend Function Avvia(ByVal nome As String, ByVal password As String) As frmMain
        Connessione().Dispose()
        ' A new main window, as the program starts with: tests that host a view without it leave theirs behind.
        StatoAttivita.My.MyProject.Forms.frmMain = Nothing
        ' Reading the property after it was set to Nothing creates the new instance.
        Dim f = StatoAttivita.My.MyProject.Forms.frmMain
        ConRisposte(Sub()
                        f.Show()
                        Application.DoEvents()
                    End Sub,
                    Sub(w) If TypeOf w Is frmLogin Then Accedi(DirectCast(w, frmLogin), nome, password))
        Return f
    End Function

    ''' <summary>
    ''' Callers run this inside a ConRisposte handler, because the login window is modal and blocks
    ''' the code that showed it.
    ''' </summary>
    Friend Sub Accedi(ByVal login As frmLogin, ByVal nome As String, ByVal password As String)
        login.UsernameTextBox.Text = nome
        login.PasswordTextBox.Text = password
        Premi(login, "LogIn")
    End Sub

    ''' <summary>Lets the window messages (timers) run until the condition holds or the seconds pass.</summary>
    Friend Function Attendi(ByVal condizione As Func(Of Boolean), ByVal secondi As Integer) As Boolean
        ' The loop sleeps 50 ms between message pumps. The condition is checked once more after
        ' the deadline, so a change that lands as time runs out still counts.
        Dim fine = Now.AddSeconds(secondi)
        Do Until condizione() OrElse Now > fine
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return condizione()
    End Function

    ''' <summary>The program's configuration files (StatoAttivita.exe.config, ConfigurationFiles) are put back after the action.</summary>
    Friend Sub ConFileDiConfigurazione(ByVal azione As Action)
        Dim cartella = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        Dim file = {Path.Combine(cartella, "StatoAttivita.exe.config"), Path.Combine(cartella, "ConfigurationFiles", "Generale.xml"),
                    Path.Combine(cartella, "ConfigurationFiles", "SystemLog4Net.config")}
        ' A missing file is recorded as Nothing, so the Finally deletes any file the action
        ' created instead of writing it back.
        Dim vecchi = file.Select(Function(p) If(IO.File.Exists(p), IO.File.ReadAllText(p), Nothing)).ToList()
        Try
            azione()
        Finally
            For i = 0 To file.Length - 1
                If vecchi(i) Is Nothing Then IO.File.Delete(file(i)) Else IO.File.WriteAllText(file(i), vecchi(i))
            Next
            ' Reloading makes CFGManager's values match the restored files rather than the values
            ' the action set.
            CFGManager.caricaImpostazioni()
        End Try
    End Sub
End Module
