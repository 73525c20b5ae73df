Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' The job lists (viewLavori in the production, delivery and archive tabs) from the program's start,
''' on jobs written here: IDs of five digits (parcel labels carry them so), customers and codes with a
''' suffix of their own; the rows go at the end of each test.
''' </summary>
Public Class LavoriTests
    ''' <summary>
    ''' One generator for all instances, drawing job IDs.
    ''' </summary>
    Private Shared ReadOnly caso As New Random()
    ''' <summary>
    ''' Six upper-case hex characters of a GUID, fresh for each test instance, suffixed to codes,
    ''' customers and user names.
    ''' </summary>
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
    ''' <summary>
    ''' The IDs of the jobs this test made. Lavoro checks it to avoid repeats, Pulisci deletes each
    ''' one, and visibili walks it in order.
    ''' </summary>
    Private ReadOnly lavori As New List(Of Integer)
    ' Activities of the test's own: in production, asking for parcels when terminated, and
    ' delivery (not in production, parcels checked when terminated), whose code begins with the
    ' first one's.
    Private ReadOnly G As String = "GRAF" & n, S As String = "STAM" & n, C As String = "GRAF" & n & "C"

    ''' <summary>The program's start in a main window of its own, the login answered; the production list is shown.</summary>
    Private Function Avvia(Optional ByVal nome As String = "admin", Optional ByVal password As String = "admin") As viewLavori
        ' Sessione.Avvia returns the main window. Its current view is cast to viewLavori, which
        ' throws if the start shows another view.
        Return DirectCast(Sessione.Avvia(nome, password).objCurrentView.myView, viewLavori)
    End Function

    Private Function Scheda(ByVal chiave As String) As viewLavori
        ' The ribbon tab is found by key and clicked by its caption. The current view is read
        ' again after the click, since the tab's list is shown in its place.
        Clicca(Principale.Ribbon1, Principale.Ribbon1.Tabs.First(Function(t) t.Key = chiave).Text)
        Return DirectCast(Principale.objCurrentView.myView, viewLavori)
    End Function

    ''' <summary>A job with its activities (code, state); text columns as the editor writes them.</summary>
    Private Function Lavoro(ByVal cnn As Data.SqlClient.SqlConnection, ByVal priorita As String, ByVal dataDocumento As Date, ByVal ParamArray attivita() As String) As Integer
        Dim id As Integer
        Do
            ' IDs are drawn from 50000 to 99999 (the upper bound is exclusive), so they always
            ' have five digits. An ID this test already used is drawn again.
            id = caso.Next(50000, 100000)
        Loop While lavori.Contains(id)
        lavori.Add(id)
        ' @p3 fills both CodiceDocumento and NumCommessa with D and the ID. @p4 fills both
        ' DataDocumento and DataIns. Stato starts as NUOVO and is recomputed below.
        Esegui(cnn, "INSERT INTO Lavoro (ID, IDCliente, RagioneSocialeCliente, RecapitiCliente, ReferenteCliente, RecapitiReferenteCliente, SettoreCliente, RuoloCliente, TipoDocumento, CodiceDocumento, DataDocumento, MaterialeRicevuto, DataCreazione, ConsegnaAMezzo, Lavorazione, NoteAmministrative, Priorita, Stato, OrdineEsecuzione, Lavorabile, NumCommessa, UserIns, DataIns) " &
                    "VALUES (@p0, @p1, @p2, '', '', '', '', '', 'ORD', @p3, @p4, '', GETDATE(), '', '', '', @p5, 'NUOVO', 0, 1, @p3, 'admin', @p4)",
               id, "C" & n, "Cliente " & n, "D" & id, dataDocumento, priorita)
        For i = 0 To attivita.Length - 1
            ' Each activity is given as code:state. For example, STAMAB12CD:INLAVORO gives code
            ' STAMAB12CD and state INLAVORO.
            Dim parti = attivita(i).Split(":"c)
            ' An activity's ID is the job ID times ten plus its index, so a job's activities are
            ' id*10, id*10+1 and so on. For example, job 57321 gets 573210 and 573211. The tests
            ' use this to find activities, and it holds for up to ten activities per job.
            Dim idAtt = id * 10 + i
            ' Sequenza follows the order of the arguments, starting from 1.
            Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza, Note, OperatorePref) VALUES (@p0, @p1, @p2, @p3, '', '')", idAtt, id, parti(0), i + 1)
            Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, Note, OreLavoro, MinutiLavoro, Colli) VALUES (@p0, @p1, '', 0, 0, 0)", idAtt, parti(1))
        Next
        ' The database function getStatoLavoro sets the job's state from the states of its
        ' activities.
        Esegui(cnn, "UPDATE Lavoro SET Stato = dbo.getStatoLavoro(ID) WHERE ID = @p0", id)
        Return id
    End Function

    Private Sub Definizioni(ByVal cnn As Data.SqlClient.SqlConnection)
        ' G is in production and always proposed. S is in production, proposed and asks for
        ' parcels. C is not in production, not proposed and checks parcels.
        Esegui(cnn, "INSERT INTO defAttivita (Codice, Descrizione, Sequenza, ProponiSempre, InProduzione, RichiediColli, VerificaColli, Disabilitata) VALUES " &
                    "(@p0, 'Grafica', 1, 1, 1, 0, 0, 0), (@p1, 'Stampa', 2, 1, 1, 1, 0, 0), (@p2, 'Consegna', 3, 0, 0, 0, 1, 0)", G, S, C)
    End Sub

    Private Sub Pulisci(ByVal cnn As Data.SqlClient.SqlConnection)
        ' The definitions go first. Then, for each job, the rows that depend on it are deleted
        ' before the Lavoro row itself.
        Esegui(cnn, "DELETE FROM defAttivita WHERE Codice IN (@p0, @p1, @p2)", G, S, C)
        For Each id In lavori
            For Each t In {"Colli", "Etichette", "Allegati", "Log_Attivita"}
                ' The table name is joined into the SQL; only the four fixed names above reach it.
                Esegui(cnn, "DELETE FROM " & t & " WHERE IDLavoro = @p0", id)
            Next
            ' Rows keyed by activity are removed through the job's Attivita IDs, so they must go
            ' before those Attivita rows.
            Esegui(cnn, "DELETE FROM Log_StatoAttivita WHERE IDAttivita IN (SELECT ID FROM Attivita WHERE IDLavoro = @p0)", id)
            Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita IN (SELECT ID FROM Attivita WHERE IDLavoro = @p0)", id)
            Esegui(cnn, "DELETE FROM Attivita WHERE IDLavoro = @p0", id)
            Esegui(cnn, "DELETE FROM Log_Lavoro WHERE IDLavoro = @p0", id)
            Esegui(cnn, "DELETE FROM Lavoro WHERE ID = @p0", id)
        Next
    End Sub

    Private Sub Chiudi()
        ' Chiudi is called both in the middle of tests and in Finally. A window that is already
        ' closed is left alone.
        If Principale.Visible Then Principale.Close()
    End Sub

    ''' <summary>The row made current as a click on it does.</summary>
    Private Shared Sub Seleziona(ByVal grid As GridEX, ByVal chiave As String, ByVal valore As Object)
        ' Find makes the matching row current, and the assert fails the test when no row matches.
        ' DoEvents then lets the handlers triggered by the change of row run before the test reads
        ' the details.
        Assert.True(grid.Find(grid.RootTable.Columns(chiave), ConditionOperator.Equal, valore, -1, 1))
        Application.DoEvents()
    End Sub

    ''' <summary>Colour of a row as the grid draws it (the row is not the current one).</summary>
    Private Shared Function Colore(ByVal grid As GridEX, ByVal riga As GridEXRow) As Drawing.Color
        Dim vista = Trova(Of DataGridView)(grid).First()
        Using bmp As New Drawing.Bitmap(vista.Width, vista.Height)
            ' The whole DataGridView is drawn to a bitmap, so the colour is read as painted,
            ' selection and cell styles included.
            vista.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, vista.Width, vista.Height))
            Dim r = vista.GetRowDisplayRectangle(riga.Position, False)
            ' The pixel is sampled 4 pixels right of the row headers, at the row's vertical
            ' middle. For example, a 40-pixel header and a row with Top 100 and Height 20 give
            ' (44, 110). The row must be on screen, or its rectangle is empty.
            Return bmp.GetPixel(vista.RowHeadersWidth + 4, r.Top + r.Height \ 2)
        End Using
    End Function

    Private Sub Operatore(ByVal cnn As Data.SqlClient.SqlConnection, ByVal attivita As String)
        ' Creates the operator op plus suffix, with password pw plus suffix and badge B plus
        ' suffix, then sets its activity list.
        AccessoTests.NuovoUtente(cnn, "op" & n, "pw" & n, "operatore", "B" & n)
        Esegui(cnn, "UPDATE Utente SET Attivita = @p1 WHERE Nome = @p0", "op" & n, attivita)
    End Sub

    <Fact>
    Public Sub ListeDeiLavoriColorateEFiltratePerOperatore()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                ' A workable job in production: graphics to start, and printing new.
                Dim inProduzione = Lavoro(cnn, "URGENTE", Now.AddDays(-2), G & ":DAAVVIARE", S & ":NUOVO")
                Dim conConsegna = Lavoro(cnn, "URGENTE", Now.AddDays(-2), G & ":DAAVVIARE")
                ' Same as the first job but with a delivery date, used to check the sort order.
                Esegui(cnn, "UPDATE Lavoro SET DataConsegna = GETDATE() WHERE ID = @p0", conConsegna)
                Dim nonLavorabile = Lavoro(cnn, "NORMALE", Now.AddDays(-2), G & ":INLAVORO")
                Esegui(cnn, "UPDATE Lavoro SET Lavorabile = 0 WHERE ID = @p0", nonLavorabile)
                ' Graphics terminated and delivery to start, so the job belongs to the delivery
                ' tab, not to production.
                Dim daConsegnare = Lavoro(cnn, "TASSATIVO", Now.AddDays(-2), G & ":TERMINATO", C & ":DAAVVIARE")
                Dim terminato = Lavoro(cnn, "NORMALE", Now.AddDays(-3), G & ":TERMINATO")
                ' Two terminated jobs. The one whose document date is two years back must stay out
                ' of the archive list.
                Dim vecchio = Lavoro(cnn, "NORMALE", Now.AddYears(-2), G & ":TERMINATO")

                Dim v = Avvia()
                Dim r = Riga(v.gridLavori, "IDLavoro", inProduzione)
                Assert.NotNull(r)
                ' getStatoLavoro turns a to-start activity plus a new one into DAAVVIARE.
                Assert.Equal("DAAVVIARE", r.Cells("Stato").Value)
                ' A job without a delivery date comes before one with it, as SQL Server sorts NULL.
                Assert.True(r.Position < Riga(v.gridLavori, "IDLavoro", conConsegna).Position)
                Assert.NotNull(Riga(v.gridLavori, "IDLavoro", nonLavorabile))
                Assert.Null(Riga(v.gridLavori, "IDLavoro", daConsegnare))
                ' Another row is made current so the urgent row is drawn in its own colour, not
                ' the selection's.
                Seleziona(v.gridLavori, "IDLavoro", nonLavorabile)
                ' The urgent job's row must be drawn yellow. Comparing ARGB values lets a named
                ' colour match a sampled pixel of the same value.
                Assert.Equal(Drawing.Color.Yellow.ToArgb, Colore(v.gridLavori, Riga(v.gridLavori, "IDLavoro", inProduzione)).ToArgb)

                v = Scheda("RTConsegna")
                ' The delivery tab shows the job whose only open activity is outside production,
                ' and leaves out the production job.
                Assert.NotNull(Riga(v.gridLavori, "IDLavoro", daConsegnare))
                Assert.Null(Riga(v.gridLavori, "IDLavoro", inProduzione))

                v = Scheda("RTArchivio")
                Assert.NotNull(Riga(v.gridLavori, "IDLavoro", terminato))
                Assert.Null(Riga(v.gridLavori, "IDLavoro", vecchio))
                ' Admin's window is closed before the operator signs in with a window of their
                ' own.
                Chiudi()

                ' An operator sees only the workable jobs.
                Operatore(cnn, "")
                v = Avvia("op" & n, "pw" & n)
                ' The signed-in user must be the operator.
                Assert.Equal("op" & n, Principale.UtenteCorrente.Nome)
                Assert.NotNull(Riga(v.gridLavori, "IDLavoro", inProduzione))
                ' The job marked not workable, which admin saw, is hidden from the operator.
                Assert.Null(Riga(v.gridLavori, "IDLavoro", nonLavorabile))
            Finally
                Chiudi()
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", "op" & n)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Filter by the operator's badge: his saved activities are ticked, one more is ticked and saved,
    ''' and the list keeps the workable jobs of those activities assigned to him. The refresh timer
    ''' keeps the filter, "Aggiorna" and "Rimuovi Filtro" drop it.
    ''' </summary>
    <Fact>
    Public Sub FiltroPerBadgeSalvatoEAggiornamenti()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                ' The operator's saved activities are G alone.
                Operatore(cnn, G)
                Dim suo = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE")
                Dim altraAttivita = Lavoro(cnn, "NORMALE", Now.AddDays(-1), S & ":DAAVVIARE")
                Dim inLavoro = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":INLAVORO")
                ' All three jobs are assigned to the operator, yet only suo is expected to stay
                ' visible once the filter is applied.
                Esegui(cnn, "UPDATE Attivita SET OperatorePref = @p0 WHERE IDLavoro IN (@p1, @p2, @p3)", "op" & n, suo, altraAttivita, inLavoro)

                Dim v = Avvia()
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Filtra"),
                            Sub(w)
                                Dim f = DirectCast(w, frmFiltraLavori)
                                ' A badge scan: the operator's badge, the configured label
                                ' separator and a number. Enter must turn it into the operator's
                                ' name.
                                f.edOperatore.Text = "B" & n & CFGManager.SeparatoreEtichetteColli & "00001"
                                Tasto(f.edOperatore, Keys.Enter)
                                Assert.Equal("op" & n, f.edOperatore.Text)
                                ' The form must first tick the operator's saved activities, G
                                ' alone.
                                Assert.Equal({G}, f.gridAttivita.GetCheckedRows().Select(Function(r) CStr(r.Cells("Codice").Value)))
                                Riga(f.gridAttivita, "Codice", C).CheckState = RowCheckState.Checked
                                ' Salva Filtro stores the ticked G and C as the operator's
                                ' activities, joined by ; as the query below checks.
                                Premi(f, "Salva Filtro")
                                f.chkNonAssegnate.Checked = False
                                Premi(f, "OK")
                            End Sub)
                Using cmd As New Data.SqlClient.SqlCommand("SELECT Attivita FROM Utente WHERE Nome = @p0", cnn)
                    cmd.Parameters.AddWithValue("@p0", "op" & n)
                    Assert.Equal(G & ";" & C, cmd.ExecuteScalar())
                End Using
                ' visibili lists, in creation order, the test's jobs that have a row in the list
                ' when it is called.
                Dim visibili = Function() lavori.Where(Function(id) Riga(v.gridLavori, "IDLavoro", id) IsNot Nothing).ToList()
                Assert.Equal({suo}, visibili())

                Dim nuovo = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE")
                Esegui(cnn, "UPDATE Attivita SET OperatorePref = @p0 WHERE IDLavoro = @p1", "op" & n, nuovo)
                ' diAltri is not assigned to the operator, so the kept filter must leave it out.
                Dim diAltri = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE")
                ' A 100 ms interval makes the refresh timer fire quickly. Attendi then polls until
                ' the new job appears, with 10 as its limit.
                v.Timer1.Interval = 100
                Assert.True(Attendi(Function() visibili().Contains(nuovo), 10))
                ' The timer's refresh keeps the filter: the new assigned job joins suo, and
                ' diAltri stays out.
                Assert.Equal({suo, nuovo}, visibili())

                Clicca(Principale.Ribbon1, "Aggiorna")
                ' Right after Aggiorna every job of the test is listed.
                Assert.Equal(lavori.Count, visibili().Count)
                ' The list then settles back to two rows, which the wait checks.
                Assert.True(Attendi(Function() visibili().Count = 2, 10))
                Clicca(Principale.Ribbon1, "Rimuovi Filtro")
                ' Rimuovi Filtro lists them all again, including the job that is not assigned.
                Assert.Equal(lavori.Count, visibili().Count)
                Assert.Contains(diAltri, visibili())
            Finally
                Chiudi()
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", "op" & n)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DettagliDelLavoroSelezionato()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                ' Graphics terminated and printing in progress make the job INLAVORO.
                Dim id = Lavoro(cnn, "URGENTE", New Date(2026, 3, 4), G & ":TERMINATO", S & ":INLAVORO")
                ' Lavorazione is stored with ; between items. The detail box must show each item
                ' on a line of its own.
                Esegui(cnn, "UPDATE Lavoro SET Lavorazione = 'Biglietti;Volantini', MaterialeRicevuto = 'Carta' WHERE ID = @p0", id)
                Esegui(cnn, "INSERT INTO Allegati (IDLavoro, PathFile, InseritoDa, InseritoIl) VALUES (@p0, 'x/a.pdf', 'admin', GETDATE())", id)
                ' The second attachment and the second parcel (K2, Eliminato 1) are marked
                ' removed, so only the first of each must be listed.
                Esegui(cnn, "INSERT INTO Allegati (IDLavoro, PathFile, InseritoDa, InseritoIl, EliminatoDa, EliminatoIl) VALUES (@p0, 'x/b.pdf', 'admin', GETDATE(), 'admin', GETDATE())", id)
                Esegui(cnn, "INSERT INTO Colli (IDLavoro, IDAttivita, Codice, Scaricato, Eliminato, UserIns, DataIns, UserMod, DataMod) VALUES (@p0, 0, 'K1', 0, 0, 'admin', GETDATE(), 'admin', GETDATE()), (@p0, 0, 'K2', 0, 1, 'admin', GETDATE(), 'admin', GETDATE())", id)
                Dim senzaNote = Lavoro(cnn, "NORMALE", Now, G & ":DAAVVIARE")
                ' A NULL note means not all the details of this job can be shown. The test only
                ' checks that the list's refresh timer stays enabled afterwards.
                Esegui(cnn, "UPDATE Lavoro SET NoteAmministrative = NULL WHERE ID = @p0", senzaNote)

                Dim v = Avvia()
                Seleziona(v.gridLavori, "IDLavoro", id)
                Assert.Equal("Cliente " & n, v.edSocieta.Text)
                Assert.Equal({"Biglietti", "Volantini"}, v.edLavorazione.Lines)
                Assert.Equal("INLAVORO", v.edStatoLavoro.Text)
                ' The activity grid lists the job's activities in their Sequenza order.
                Assert.Equal({G, S}, v.gridAttivita.GetRows().Select(Function(r) CStr(r.Cells("Codice").Value)))
                Assert.Equal({"x/a.pdf"}, v.gridAllegati.GetRows().Select(Function(r) CStr(r.Cells("PathFile").Value)))
                Assert.Equal({"K1"}, v.gridColli.GetRows().Select(Function(r) CStr(r.Cells("Codice").Value)))
                ' A job whose details cannot all be shown leaves the list's refresh running.
                Seleziona(v.gridLavori, "IDLavoro", senzaNote)
                Assert.True(v.Timer1.Enabled)
            Finally
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>The delivery hour picked in the list, then the date typed: both saved to the job; Enter in a list left empty by a filter does nothing.</summary>
    <Fact>
    Public Sub DataEOraDiConsegnaNellaGriglia()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE")
                Dim giorno = Today.AddDays(3)
                ' The delivery starts at 9:00, three days from today.
                Esegui(cnn, "UPDATE Lavoro SET DataConsegna = @p1 WHERE ID = @p0", id, giorno.AddHours(9))
                ' consegna reads the job's stored delivery date and time each time it is called.
                Dim consegna = Function()
                                   Using cmd As New Data.SqlClient.SqlCommand("SELECT DataConsegna FROM Lavoro WHERE ID = @p0", cnn)
                                       cmd.Parameters.AddWithValue("@p0", id)
                                       Return CDate(cmd.ExecuteScalar())
                                   End Using
                               End Function

                Dim v = Avvia()
                Seleziona(v.gridLavori, "IDLavoro", id)
                ' Setting the hour to 15 keeps the day, so 9:00 on day 3 becomes 15:00 on day 3.
                ScriviCella(v.gridLavori, v.gridLavori.GetRow(), "Ora", "15")
                Assert.Equal(giorno.AddHours(15), consegna())
                ' Typing the next day's date keeps the hour: day 4 at 15:00. ToShortDateString
                ' uses the current culture, as the grid does.
                ScriviCella(v.gridLavori, v.gridLavori.GetRow(), "Consegna", giorno.AddDays(1).ToShortDateString())
                Assert.Equal(giorno.AddDays(1).AddHours(15), consegna())
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Filtra"),
                            Sub(w)
                                Dim f = DirectCast(w, frmFiltraLavori)
                                f.gridAttivita.UnCheckAllRecords()
                                ' With only C ticked, and C not in production, the production list
                                ' ends up empty.
                                Riga(f.gridAttivita, "Codice", C).CheckState = RowCheckState.Checked
                                Premi(f, "OK")
                            End Sub)
                Assert.Null(v.gridLavori.GetRow())
                ' With no current row, Enter on the grid must not throw.
                Tasto(v.gridLavori, Keys.Enter)
            Finally
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' "Cambi": a job inserted and one another user changed (its earlier version is in the history)
    ''' within the time asked for; the changed values stand out.
    ''' </summary>
    <Fact>
    Public Sub CambiamentiDallaStoria()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                ' nuovo was created ten minutes ago.
                Dim nuovo = Lavoro(cnn, "NORMALE", Now.AddMinutes(-10), G & ":DAAVVIARE")
                Dim cambiato = Lavoro(cnn, "NORMALE", Now.AddDays(-2), S & ":DAAVVIARE")
                ' cambiato is two days old. It gets a new priority, another user and a change time
                ' five minutes ago, so it counts as changed, not as new.
                Esegui(cnn, "UPDATE Lavoro SET Priorita = 'URGENTE', UserMod = 'altro', DataMod = @p1 WHERE ID = @p0", cambiato, Now.AddMinutes(-5))

                Avvia()
                Dim modificato As GridEXRow = Nothing
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Cambi"),
                            Sub(w)
                                Dim f = DirectCast(w, frmCambioStato)
                                Assert.NotNull(Riga(f.gridNuoviLavori, "IDLavoro", nuovo))
                                Assert.Null(Riga(f.gridNuoviLavori, "IDLavoro", cambiato))
                                ' The changed row is kept so its cells can be checked after the
                                ' window closes.
                                modificato = Riga(f.gridLavoriModificati, "IDLavoro", cambiato)
                                ' The activities follow the job picked in the tab shown.
                                f.uipDati.SelectedPanel = f.uipModificati
                                Seleziona(f.gridLavoriModificati, "IDLavoro", cambiato)
                                Assert.Equal({S}, f.gridAttivita.GetRows().Select(Function(r) CStr(r.Cells("Codice").Value)))
                                f.uipDati.SelectedPanel = f.uipNuovi
                                Seleziona(f.gridNuoviLavori, "IDLavoro", nuovo)
                                Assert.Equal({G}, f.gridAttivita.GetRows().Select(Function(r) CStr(r.Cells("Codice").Value)))
                                Premi(f, "Chiudi")
                            End Sub)
                ' The previous priority comes from the job's history.
                Assert.Equal("NORMALE", modificato.Cells("PrioritaPrec").Value)
                Assert.Equal("URGENTE", modificato.Cells("Priorita").Value)
                ' The changed Priorita cell is coloured red, while an unchanged cell such as Stato
                ' has no style at all.
                Assert.Equal(Drawing.Color.Red, modificato.Cells("Priorita").FormatStyle.BackColor)
                Assert.Null(modificato.Cells("Stato").FormatStyle)
            Finally
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The four state buttons on one activity, each confirmed in frmCambioStatoAttivita by the
    ''' operator's badge, with a note and, at the end, the hours: the job's state follows, and when
    ''' it is terminated it leaves the production list.
    ''' </summary>
    <Fact>
    Public Sub StatiDellAttivitaConfermatiDallOperatore()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                Operatore(cnn, "")
                ' The first activity is the one moved through the states. Because the second is
                ' already terminated, the job's state follows the first.
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE", G & ":TERMINATO")
                Dim v = Avvia()
                Seleziona(v.gridLavori, "IDLavoro", id)
                ' Each anonymous object pairs a button with the state it must set, in this order:
                ' in work, suspended, to start, terminated.
                For Each passo In {New With {.Tasto = v.btnInLavoro, .Stato = "INLAVORO"}, New With {.Tasto = v.btnFermo, .Stato = "SOSPESO"},
                                   New With {.Tasto = v.btnDaAvviare, .Stato = "DAAVVIARE"}, New With {.Tasto = v.btnTerminato, .Stato = "TERMINATO"}}
                    ' The first activity (id*10) is made current again on every pass.
                    Seleziona(v.gridAttivita, "IDAttivita", id * 10)
                    ConRisposte(Sub() passo.Tasto.PerformClick(),
                                Sub(w)
                                    Dim f = DirectCast(w, frmCambioStatoAttivita)
                                    f.edUtente.Text = "B" & n
                                    ' Enter after the badge identifies the operator who confirms
                                    ' the change.
                                    Tasto(f.edUtente, Keys.Enter)
                                    f.edNoteOperatore.Text = "Nota " & passo.Stato
                                    ' Hours and minutes are filled in only when terminating: 2 *
                                    ' 60 + 30 = 150, checked below. Both assignments belong to the
                                    ' one-line If.
                                    If passo.Stato = "TERMINATO" Then f.edOre.Value = 2 : f.edMinuti.Value = 30
                                    Premi(f, "OK")
                                End Sub)
                    ' With the other activity terminated, the job's state equals this activity's
                    ' state after each step.
                    Assert.Equal(passo.Stato, Valore(cnn, "SELECT Stato FROM Lavoro WHERE ID = @p0", id))
                    Assert.Equal("Nota " & passo.Stato, Valore(cnn, "SELECT Note FROM StatoAttivita WHERE IDAttivita = @p0", id * 10))
                Next
                ' The operator who confirmed is recorded as both the one who started and the one
                ' who terminated the activity.
                Assert.Equal("op" & n, Valore(cnn, "SELECT AvviataDa FROM StatoAttivita WHERE IDAttivita = @p0", id * 10))
                Assert.Equal("op" & n, Valore(cnn, "SELECT TerminataDa FROM StatoAttivita WHERE IDAttivita = @p0", id * 10))
                Assert.Equal(150, Valore(cnn, "SELECT OreLavoro * 60 + MinutiLavoro FROM StatoAttivita WHERE IDAttivita = @p0", id * 10))
                ' The terminated job has left the production list.
                Assert.Null(Riga(v.gridLavori, "IDLavoro", id))
            Finally
                Chiudi()
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", "op" & n)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The Duplica button on a terminated activity in the archive: the copy is NUOVO right after it,
    ''' the job is no longer terminated and leaves the archive. An activity whose parcels are checked
    ''' is not duplicated.
    ''' </summary>
    <Fact>
    Public Sub AttivitaDuplicata()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                ' Three terminated activities: G, C (which checks parcels) and G again, with IDs
                ' id*10, id*10+1 and id*10+2.
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":TERMINATO", C & ":TERMINATO", G & ":TERMINATO")
                Avvia()
                Dim v = Scheda("RTArchivio")
                Seleziona(v.gridLavori, "IDLavoro", id)
                ' A click on C's button cell (caption "") is refused with a notice, and the grid
                ' keeps three activities.
                ConRisposte(Sub() CliccaCella(v.gridAttivita, Riga(v.gridAttivita, "IDAttivita", id * 10 + 1), ""), Sub(w) Premi(w, "OK"))
                Assert.Equal(3, v.gridAttivita.RecordCount)
                ' After confirmation the first G is duplicated. The copy takes Sequenza 2 and the
                ' later activities move down, so the third moves from 3 to 4.
                ConRisposte(Sub() CliccaCella(v.gridAttivita, Riga(v.gridAttivita, "IDAttivita", id * 10), ""), Sub(w) Premi(w, "Si"))
                Assert.Equal(4, Valore(cnn, "SELECT COUNT(*) FROM Attivita WHERE IDLavoro = @p0", id))
                Assert.Equal("NUOVO", Valore(cnn, "SELECT Stato FROM StatoLavori WHERE IDLavoro = @p0 AND Sequenza = 2 AND CodiceAttivita = @p1", id, G))
                Assert.Equal(4, Valore(cnn, "SELECT Sequenza FROM Attivita WHERE ID = @p0", id * 10 + 2))
                ' The NUOVO copy takes the job out of TERMINATO, to INLAVORO.
                Assert.Equal("INLAVORO", Valore(cnn, "SELECT Stato FROM Lavoro WHERE ID = @p0", id))
                ' The job is no longer terminated, so it leaves the archive list.
                Assert.Null(Riga(v.gridLavori, "IDLavoro", id))
            Finally
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>Preferred operator and note of an activity set in the grid, the operator taken off, then picked from the list.</summary>
    <Fact>
    Public Sub OperatoreENotaNellaGriglia()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                Operatore(cnn, "")
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), G & ":DAAVVIARE")
                Dim v = Avvia()
                Seleziona(v.gridLavori, "IDLavoro", id)
                ' ScriviCella on the operator cell is saved to the activity at once, with no
                ' Salva.
                ScriviCella(v.gridAttivita, v.gridAttivita.GetRow(), "Operatore", "op" & n)
                Assert.Equal("op" & n, Valore(cnn, "SELECT OperatorePref FROM Attivita WHERE ID = @p0", id * 10))
                ScriviCella(v.gridAttivita, v.gridAttivita.GetRow(), "Note", "Carta lucida")
                Assert.Equal("Carta lucida", Valore(cnn, "SELECT Note FROM Attivita WHERE ID = @p0", id * 10))
                ' The (nessuno) entry clears the preferred operator, which is stored as an empty
                ' string.
                ScriviCella(v.gridAttivita, v.gridAttivita.GetRow(), "Operatore", "(nessuno)")
                Assert.Equal("", Valore(cnn, "SELECT OperatorePref FROM Attivita WHERE ID = @p0", id * 10))
                ' Picked from the cell's list, as the mouse does, the operator is saved too.
                Dim casella = Cella(v.gridAttivita, v.gridAttivita.GetRow(), "Operatore")
                casella.DataGridView.CurrentCell = casella
                casella.DataGridView.BeginEdit(True)
                Dim lista = DirectCast(casella.DataGridView.EditingControl, ComboBox)
                lista.SelectedIndex = lista.Items.IndexOf("op" & n)
                ' OnSelectionChangeCommitted is protected, so it is called by reflection after the
                ' index is set, which is the event a mouse pick raises.
                GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {EventArgs.Empty})
                Assert.Equal("op" & n, Valore(cnn, "SELECT OperatorePref FROM Attivita WHERE ID = @p0", id * 10))
            Finally
                Chiudi()
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", "op" & n)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Two parcel labels made for a job: Etichette rows, parcels not yet loaded, the label file as the
    ''' spooler would get it (the spooler itself is not to be had: its error is answered).
    ''' </summary>
    <Fact>
    Public Sub EtichetteColliCreate()
        Using cnn = Connessione()
            ' Stays Nothing until the setting is read, so Finally restores only a value that was
            ' actually taken.
            Dim stampante As String = Nothing
            Try
                Definizioni(cnn)
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), S & ":INLAVORO")
                Dim v = Avvia()
                ' Mono looks the preselected printer up by name: "" is the default one.
                stampante = CFGManager.StampanteEtichetteColli
                CFGManager.StampanteEtichetteColli = ""
                Seleziona(v.gridLavori, "IDLavoro", id)
                ' The parcels panel is shown before its button is clicked.
                v.uipTabs.SelectedPanel = v.uipColli
                Dim messaggi As New List(Of String)
                ' Crea and then Chiudi are queued on the label form. Any other window, including
                ' the print error box, is recorded if it is a message box and answered with OK.
                ConRisposte(Sub() v.btnCreaEtichette.PerformClick(),
                            Sub(w)
                                If TypeOf w Is frmCreaEtichette Then
                                    Dim f = DirectCast(w, frmCreaEtichette)
                                    f.edQuantita.Value = 2
                                    f.edDescrizione.Text = "Scatola " & n
                                    f.BeginInvoke(New MethodInvoker(Sub()
                                                                        Premi(f, "Crea")
                                                                        Premi(f, "Chiudi")
                                                                    End Sub))
                                Else
                                    If TypeOf w Is frmMsgBox Then messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                    Premi(w, "OK")
                                End If
                            End Sub)
                ' Exactly one message comes back: the spooler error.
                Assert.Equal({"Errore in stampa etichette!"}, messaggi)
                ' Both labels are saved, with their description, whatever happens at printing.
                Assert.Equal(2, Valore(cnn, "SELECT COUNT(*) FROM Etichette WHERE IDLavoro = @p0 AND Descrizione = @p1", id, "Scatola " & n))
                ' The spooler's error stops at the first label, whose file is left.
                Dim prima = CStr(Valore(cnn, "SELECT MIN(Codice) FROM Colli WHERE IDLavoro = @p0 AND Eliminato = 1 AND UserMod IS NULL", id))
                ' A parcel code is the job ID in five digits, then a dot, then a number.
                Assert.StartsWith(Format(id, "00000") & ".", prima)
                ' The label file is written as Etichetta.txt in the program's folder.
                Dim testo = IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "Etichetta.txt"))
                Assert.Contains(prima, testo)
                Assert.Contains("Cliente " & n, testo)
                Assert.Contains("Scatola " & n, testo)
            Finally
                ' Restores the printer setting only if it was read.
                If stampante IsNot Nothing Then CFGManager.StampanteEtichetteColli = stampante
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Terminating the activity that asks for parcels opens the parcel window: two labels are
    ''' scanned in. Terminating the delivery activity, which checks them, opens it for unloading: both
    ''' are scanned out, and the job is terminated.
    ''' </summary>
    <Fact>
    Public Sub ColliCaricatiEScaricatiAlTermineDelleAttivita()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                Dim id = Lavoro(cnn, "NORMALE", Now.AddDays(-1), S & ":INLAVORO", C & ":DAAVVIARE")
                Dim v = Avvia()
                ' Two labels are saved through the manager. Each code is the five-digit job ID, a
                ' dot and the five-digit label ID, for example 57321.00012.
                Dim codici = Enumerable.Range(0, 2).Select(Function(i) Format(id, "00000") & "." & Format(Manager.LavoroManager.salvaEtichetta(id, "admin", "Scatola").ID, "00000")).ToList()
                Seleziona(v.gridLavori, "IDLavoro", id)
                Dim scaricati = 0
                ' S, which asks for parcels, is terminated first, then C, which checks them.
                For Each idAttivita In {id * 10, id * 10 + 1}
                    Seleziona(v.gridAttivita, "IDAttivita", idAttivita)
                    ConRisposte(Sub() v.btnTerminato.PerformClick(),
                                Sub(w)
                                    If TypeOf w Is frmInserisciColli Then
                                        Dim f = DirectCast(w, frmInserisciColli)
                                        For Each etichetta In codici
                                            f.edCodice.Text = etichetta
                                            ' For S the window shows Inserisci, which loads the
                                            ' parcels; for C it shows Scarica, which unloads them.
                                            Premi(f, If(f.btnScarica.Visible, "Scarica", "Inserisci"))
                                        Next
                                        ' A parcel scanned out twice is counted once.
                                        If f.btnScarica.Visible Then
                                            f.edCodice.Text = codici(0)
                                            Premi(f, "Scarica")
                                            ' The repeated scan leaves edColli at 2, read before
                                            ' OK.
                                            scaricati = CInt(f.edColli.Value)
                                        End If
                                        Dopo(f, "OK")
                                    Else
                                        ' Any other window is answered with Si if it asks, and OK
                                        ' otherwise.
                                        Dopo(w, If(TypeOf w Is frmMsgBox AndAlso DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                    End If
                                End Sub)
                Next
                Assert.Equal(2, scaricati)
                ' Both parcels are still valid, unloaded, and marked as unloaded by admin.
                Assert.Equal(2, Valore(cnn, "SELECT COUNT(*) FROM Colli WHERE IDLavoro = @p0 AND Eliminato = 0 AND Scaricato = 1 AND ScaricatoDa = 'admin'", id))
                ' The count of parcels loaded when S was terminated is stored on S's state.
                Assert.Equal(2, Valore(cnn, "SELECT Colli FROM StatoAttivita WHERE IDAttivita = @p0", id * 10))
                ' Once C is terminated, the job is terminated.
                Assert.Equal("TERMINATO", Valore(cnn, "SELECT Stato FROM Lavoro WHERE ID = @p0", id))
            Finally
                Chiudi()
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Attachments in the list: a file added goes into the job's archive folder (named from the
    ''' document type's code, as the editor names it), its note is edited, it is opened (the file is
    ''' a script that leaves a mark) and copied out to a chosen folder, then removed: the archived
    ''' file is deleted.
    ''' </summary>
    <Fact>
    Public Sub AllegatiNellaLista()
        ' The file is picked in the temporary folder itself: the file window remembers the last folder
        ' (for every later test), which must stay.
        Dim temp = Path.Combine(Path.GetTempPath(), "allegati" & n)
        ' The script lives in the temp folder itself. Everything else the test makes goes under a
        ' folder of its own.
        Dim sorgente = Path.Combine(Path.GetTempPath(), "script" & n & ".sh"), fuori = Path.Combine(temp, "fuori"), segno = Path.Combine(temp, "aperto")
        Directory.CreateDirectory(fuori)
        ' A shell script that creates the mark file when it runs. chmod +x makes it executable, so
        ' opening the attachment runs it.
        File.WriteAllText(sorgente, "#!/bin/sh" & vbLf & "touch " & segno & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & sorgente).WaitForExit()
        Using cnn = Connessione()
            Try
                Definizioni(cnn)
                Dim id = Lavoro(cnn, "NORMALE", New Date(2026, 3, 4), G & ":DAAVVIARE")
                ' The archive path is the root, then the customer's ID, then a folder built from
                ' the document date as yyyyMMdd, the type ORD and the document code, then the
                ' file's own name.
                Dim archiviato = Path.Combine(temp, "C" & n, "20260304_ORD_D" & id, "script" & n & ".sh")
                Dim v As viewLavori = Nothing
                Sessione.ConFileDiConfigurazione(
                    Sub()
                        ' FilesArchPath points the archive at the test's folder, inside the
                        ' configuration block.
                        CFGManager.FilesArchPath = temp
                        v = Avvia()
                        Seleziona(v.gridLavori, "IDLavoro", id)
                        v.uipTabs.SelectedPanel = v.uipAllegati
                        ConRisposte(Sub() v.btnAggiungiAllegato.PerformClick(),
                                    Sub(w)
                                        If TypeOf w Is frmMsgBox Then
                                            Premi(w, "Si")
                                        Else
                                            ' The file window's editable combo box, of exactly
                                            ' type ComboBox and not a subclass, takes the path
                                            ' before Open.
                                            Trova(Of ComboBox)(w).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = sorgente
                                            Dopo(w, "Open")
                                        End If
                                    End Sub)
                    End Sub)
                Assert.True(File.Exists(archiviato))
                ' Single fails unless the list holds exactly one attachment.
                Dim r = v.gridAllegati.GetDataRows().Single()
                Assert.EndsWith("script" & n & ".sh", CStr(r.Cells("PathFile").Value))
                Assert.Equal("admin", Valore(cnn, "SELECT InseritoDa FROM Allegati WHERE IDLavoro = @p0 AND EliminatoDa IS NULL", id))

                ScriviCella(v.gridAllegati, r, "Note", "Bozza " & n)
                ' ScriviCella on the note is saved straight to the attachment row.
                Assert.Equal("Bozza " & n, Valore(cnn, "SELECT Note FROM Allegati WHERE IDLavoro = @p0", id))

                v.gridAllegati.Row = r.Position
                ConRisposte(Sub() v.btnVisualizzaAllegato.PerformClick(), Sub(w) Premi(w, "OK"))
                ' Opening the attachment runs the script. The wait passes once the mark file
                ' exists.
                Assert.True(Attendi(Function() File.Exists(segno), 10))

                Dim messaggio = ""
                ConRisposte(Sub() v.btnScaricaAllegato.PerformClick(),
                            Sub(w)
                                If TypeOf w Is frmMsgBox Then
                                    messaggio = DirectCast(w, frmMsgBox).lblMsg.Text
                                    Premi(w, "OK")
                                Else
                                    ' Mono's folder window: the folder picked as its tree would.
                                    DirectCast(w.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(w), FolderBrowserDialog).SelectedPath = fuori
                                    Dopo(w, "OK")
                                End If
                            End Sub)
                Assert.Equal("Copia correttamente avvenuta", messaggio)
                ' The copy keeps the file's name inside the chosen folder.
                Assert.True(File.Exists(Path.Combine(fuori, "script" & n & ".sh")))

                ConRisposte(Sub() v.btnRimuoviAllegato.PerformClick(), Sub(w) Premi(w, "Si"))
                ' Removing marks the attachment row as deleted by admin, deletes the archived file
                ' and empties the list.
                Assert.Equal("admin", Valore(cnn, "SELECT EliminatoDa FROM Allegati WHERE IDLavoro = @p0", id))
                Assert.False(File.Exists(archiviato))
                Assert.Equal(0, v.gridAllegati.RecordCount)
            Finally
                Chiudi()
                Pulisci(cnn)
                ' The test folder goes with everything in it, then the script is deleted.
                Directory.Delete(temp, True)
                File.Delete(sorgente)
            End Try
        End Using
    End Sub
End Class
