Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' The program's main window signed in as the first administrator on one ribbon tab, and the
''' user's own moves on a grid: a click on a cell, a value typed into one, a key.
''' </summary>
Friend Module Accesso
    ''' <summary>A main window of its own: whatever an earlier test left in the default instance goes.</summary>
    Friend Function Entra(ByVal scheda As String) As frmMain
        ' Principale reads this same default instance; clearing it first keeps a window left open
        ' by an earlier test from being what later reads of Principale return.
        StatoAttivita.My.MyProject.Forms.frmMain = Nothing
        Dim f = Sessione.Avvia("admin", "admin")
        ' The tab is looked up by its key but clicked by its displayed text; First throws if no
        ' tab has the given key.
        Clicca(f.Ribbon1, f.Ribbon1.Tabs.First(Function(t) t.Key = scheda).Text)
        Return f
    End Function

    ''' <summary>
    ''' Reads the default instance afresh on every access, so it gives whatever that instance holds
    ''' at that moment rather than the window returned by Entra.
    ''' </summary>
    Friend ReadOnly Property Principale As frmMain
        Get
            Return StatoAttivita.My.MyProject.Forms.frmMain
        End Get
    End Property

    Friend Function Codice(ByVal prefisso As String) As String
        ' The prefix is followed by the first eight hex digits of a new GUID in upper case, so
        ' Codice("R") yields nine characters, different on each call, which keeps each test's rows
        ' apart from existing ones.
        Return prefisso & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>The first root row whose cell chiave shows testo.</summary>
    Friend Function Riga(ByVal grid As GridEX, ByVal chiave As String, ByVal testo As String) As GridEXRow
        ' Compares the cell's displayed Text. FirstOrDefault gives Nothing when no row matches,
        ' which the delete tests check with Assert.Null.
        Return grid.GetDataRows().FirstOrDefault(Function(r) r.Cells(chiave).Text = testo)
    End Function

    ''' <summary>The cell of row r under the column headed intestazione.</summary>
    Friend Function Cella(ByVal grid As GridEX, ByVal r As GridEXRow, ByVal intestazione As String) As DataGridViewCell
        ' Works on the first DataGridView found inside the GridEX. The column is chosen by its
        ' header text (for example "Seq."), not its key, and r.Position is used as the
        ' DataGridView row index.
        Dim v = Trova(Of DataGridView)(grid).First()
        Return v(v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = intestazione).Index, r.Position)
    End Function

    Friend Sub CliccaCella(ByVal grid As GridEX, ByVal r As GridEXRow, ByVal intestazione As String)
        Dim c = Cella(grid, r, intestazione)
        ' The cell is made current first, so the click handlers read the row and column under test
        ' as the current ones.
        c.DataGridView.CurrentCell = c
        ' OnCellClick is protected, so reflection is used to raise CellClick exactly as a mouse
        ' click would, running the handlers attached to the grid.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.DataGridView, {New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex)})
        ' Lets any messages posted by the handlers run before the caller checks the result.
        Application.DoEvents()
    End Sub

    Friend Sub ScriviCella(ByVal grid As GridEX, ByVal r As GridEXRow, ByVal intestazione As String, ByVal testo As String)
        Dim c = Cella(grid, r, intestazione)
        c.DataGridView.CurrentCell = c
        ' BeginEdit(True) opens the editor with its text selected, so the new text replaces the
        ' old value. EndEdit then commits it, as when the user leaves the cell.
        c.DataGridView.BeginEdit(True)
        c.DataGridView.EditingControl.Text = testo
        c.DataGridView.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Presses the button once the answer in progress has returned: Mono's open-file window
    ''' takes its Open only then.
    ''' </summary>
    Friend Sub Dopo(ByVal f As Form, ByVal testo As String)
        ' BeginInvoke posts the press onto the form's message queue, so it runs after the current
        ' handler returns instead of inside it.
        f.BeginInvoke(New MethodInvoker(Sub() Premi(f, testo)))
    End Sub

    Friend Sub Tasto(ByVal c As Control, ByVal k As Keys)
        ' OnKeyDown is protected; reflection raises KeyDown carrying only the keys and modifiers
        ' contained in k.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Friend Function Valore(ByVal cnn As Data.SqlClient.SqlConnection, ByVal sql As String, ByVal ParamArray valori() As Object) As Object
        Using cmd As New Data.SqlClient.SqlCommand(sql, cnn)
            For i As Integer = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module

''' <summary>
''' The activity catalogue (tab Attività) on a department and activities of each test's own: the
''' list, the dialog's new / rename / delete, the grid's renumbering and save, the view's delete.
''' </summary>
Public Class viewAttivitaTests
    ''' <summary>
    ''' A new department code for each instance; xUnit builds a fresh instance of the class for
    ''' every test, so no two tests share a department.
    ''' </summary>
    Private ReadOnly reparto As String = Codice("R")
    ''' <summary>
    ''' Every activity code a test creates or expects to create, so Pulisci can delete all of them
    ''' even when an assertion fails.
    ''' </summary>
    Private ReadOnly codici As New List(Of String)

    Private Function Nuova(ByVal cnn As Data.SqlClient.SqlConnection, ByVal descrizione As String, ByVal sequenza As Integer, Optional ByVal disabilitata As Boolean = False) As String
        Dim c = Codice("T")
        codici.Add(c)
        Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione, Sequenza, ProponiSempre, InProduzione, RichiediColli, VerificaColli, Note, Disabilitata) VALUES (@p0, @p1, @p2, @p3, 0, 1, 0, 0, '', @p4)", c, reparto, descrizione, sequenza, disabilitata)
        Return c
    End Function

    ''' <summary>
    ''' Deletes the activities first, then the department they point at, and finally closes the main
    ''' window opened by Vista.
    ''' </summary>
    Private Sub Pulisci(ByVal cnn As Data.SqlClient.SqlConnection)
        For Each c In codici
            Esegui(cnn, "DELETE FROM defAttivita WHERE Codice = @p0", c)
        Next
        Esegui(cnn, "DELETE FROM defReparto WHERE Codice = @p0", reparto)
        Principale.Close()
    End Sub

    ''' <summary>
    ''' The department must be written before the window opens so that the view loads it. The cast
    ''' fails if the RTAttivita tab shows any other view.
    ''' </summary>
    Private Function Vista(ByVal cnn As Data.SqlClient.SqlConnection) As viewAttivita
        Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note, Sequenza, ProponiSempre) VALUES (@p0, @p1, 'note di prova', 1, 0)", reparto, "Reparto " & reparto)
        Return DirectCast(Entra("RTAttivita").objCurrentView.myView, viewAttivita)
    End Function

    <Fact>
    Public Sub ElencoConRepartoEDettaglio()
        Using cnn = Connessione()
            Try
                Dim a = Nuova(cnn, "Attiva", 98)
                ' The second activity is disabled, so the Disabilitata column can be checked for a
                ' true value.
                Dim b = Nuova(cnn, "Spenta", 99, True)
                Dim v = Vista(cnn)
                Assert.Equal("Reparto " & reparto, Riga(v.gridAttivita, "Codice", a).Cells("DescrizioneReparto").Value)
                Assert.True(CBool(Riga(v.gridAttivita, "Codice", b).Cells("Disabilitata").Value))
                ' Find makes the row current, and the detail fields then show activity a: its
                ' description, its department's note and its sequence 98.
                Assert.True(v.gridAttivita.Find(v.gridAttivita.RootTable.Columns("Codice"), ConditionOperator.Equal, a, -1, 1))
                Assert.Equal({"Attiva", "note di prova", "98"}, {v.edDescrAttivita.Text, v.edNoteReparto.Text, v.SequenzaUpDown.Value.ToString()})
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NuovaDalDialogo()
        Using cnn = Connessione()
            Dim c = Codice("T")
            ' Recorded before the dialog saves it, so Pulisci removes the new row even if a later
            ' assertion fails.
            codici.Add(c)
            Try
                Nuova(cnn, "Esistente", 5)
                Dim v = Vista(cnn)
                ' Only enabled activities count. If the highest enabled sequence is 40, the
                ' activity saved by the dialog is expected at 41.
                Dim ultima = CInt(Valore(cnn, "SELECT MAX(Sequenza) FROM defAttivita WHERE Disabilitata = 0"))
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Nuova"),
                            Sub(w)
                                Dim d = DirectCast(w, frmAttivita)
                                d.edCodiceAttivita.Text = c
                                d.edDescrAttivita.Text = "Nuova di prova"
                                d.cmbReparto.Value = reparto
                                Premi(d, "Salva")
                            End Sub)
                ' Reparto, sequence and inserting user are joined into one string, for example
                ' "R1A2B3C4D 41 admin", matching the signed-in administrator.
                Assert.Equal(reparto & " " & (ultima + 1) & " admin", Valore(cnn, "SELECT Reparto + ' ' + CAST(Sequenza AS nvarchar(10)) + ' ' + UserIns FROM defAttivita WHERE Codice = @p0 AND Descrizione = 'Nuova di prova'", c))
                Assert.NotNull(Riga(v.gridAttivita, "Codice", c))
                ' The main window's in-memory list must also hold the new code, not just the
                ' database and the grid.
                Assert.Contains(c, Principale.lstAttivita.Select(Function(x) x.Codice))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The job's activity and the users' activity lists follow the new code (a whole entry only);
    ''' the users are rewritten while their reader is still open.
    ''' </summary>
    <Fact>
    Public Sub RinominaDalDialogo()
        Dim nuovo = Codice("T")
        Dim utente = Codice("U")
        ' Used for both ID and IDLavoro of the job activity row, drawn from a high range to avoid
        ' clashing with existing rows.
        Dim id As Integer = New Random().Next(1000000000, 2000000000)
        Using cnn = Connessione()
            codici.Add(nuovo)
            Try
                Dim vecchio = Nuova(cnn, "Da rinominare", 901)
                Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p0, @p1, 1)", id, vecchio)
                ' The user's activity list is separated by semicolons. Its third entry only begins
                ' with the old code, so after renaming T1 to T2 the list "ST1;T1;T1X" must read
                ' "ST1;T2;T1X".
                Esegui(cnn, "INSERT INTO Utente (Nome, Password, Tipo, Attivita, Disabilitato) VALUES (@p0, 'x', 'operatore', @p1, 0)", utente, "ST1;" & vecchio & ";" & vecchio & "X")
                Dim v = Vista(cnn)
                ' Makes the activity current, so that Modifica opens the dialog on it.
                v.gridAttivita.Find(v.gridAttivita.RootTable.Columns("Codice"), ConditionOperator.Equal, vecchio, -1, 1)
                Dim domande As New List(Of String)
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Modifica"),
                            Sub(w)
                                ' The one confirmation box is answered Si and its text recorded;
                                ' the dialog gets the new code, and Salva is pressed once its
                                ' handler has returned.
                                If TypeOf w Is frmMsgBox Then
                                    domande.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                    Premi(w, "Si")
                                Else
                                    DirectCast(w, frmAttivita).edCodiceAttivita.Text = nuovo
                                    Dopo(w, "Salva")
                                End If
                            End Sub)
                Assert.Single(domande)
                ' Gives the description under the new code plus a count of rows still under the
                ' old one; "Da rinominare 0" means the row was moved, not copied.
                Assert.Equal("Da rinominare 0", Valore(cnn, "SELECT Descrizione + ' ' + CAST((SELECT COUNT(*) FROM defAttivita WHERE Codice = @p1) AS nvarchar(10)) FROM defAttivita WHERE Codice = @p0", nuovo, vecchio))
                Assert.Equal(nuovo, Valore(cnn, "SELECT Codice FROM Attivita WHERE ID = @p0", id))
                Assert.Equal("ST1;" & nuovo & ";" & vecchio & "X", Valore(cnn, "SELECT Attivita FROM Utente WHERE Nome = @p0", utente))
                ' Single fails if the main window's list holds both codes or neither of them.
                Assert.Equal(nuovo, Principale.lstAttivita.Single(Function(x) x.Codice = nuovo OrElse x.Codice = vecchio).Codice)
                Assert.NotNull(Riga(v.gridAttivita, "Codice", nuovo))
            Finally
                Esegui(cnn, "DELETE FROM Log_Attivita WHERE IDLavoro = @p0", id)
                Esegui(cnn, "DELETE FROM Attivita WHERE ID = @p0", id)
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", utente)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A sequence typed into the grid renumbers the enabled rows from 1 in their new order, and
    ''' Salva writes every row. The other activities' sequences are put back afterwards.
    ''' </summary>
    <Fact>
    Public Sub SalvaGrigliaRinumerata()
        Using cnn = Connessione()
            Dim prima As New Dictionary(Of String, Object)
            ' Every sequence is read before the test, because saving the grid renumbers all the
            ' rows. The Finally block writes these values back.
            Using cmd As New Data.SqlClient.SqlCommand("SELECT Codice, Sequenza FROM defAttivita", cnn), rd = cmd.ExecuteReader()
                While rd.Read()
                    prima(rd.GetString(0)) = rd(1)
                End While
            End Using
            Try
                Dim a = Nuova(cnn, "Prima", 1001)
                Dim b = Nuova(cnn, "Seconda", 1002)
                Dim c = Nuova(cnn, "Terza", 1003)
                Dim v = Vista(cnn)
                ' Typing 1001 gives c the same sequence as a. With N enabled rows, the checks
                ' below expect c, a and b to end as N-2, N-1 and N, so c is placed ahead of a.
                ScriviCella(v.gridAttivita, Riga(v.gridAttivita, "Codice", c), "Seq.", "1001")
                Dim messaggi As New List(Of String)
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Salva"),
                            Sub(w)
                                ' Only message boxes are expected; any other window fails the
                                ' cast.
                                messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                Premi(w, "OK")
                            End Sub)
                Assert.Equal({"Salvataggio effettuato."}, messaggi)
                ' Once sorted, the enabled sequences must be exactly 1 to N with no gaps or
                ' repeats.
                Dim attive = v.gridAttivita.GetDataRows().Where(Function(r) Not CBool(r.Cells("Disabilitata").Value)).Select(Function(r) CInt(r.Cells("Sequenza").Value)).OrderBy(Function(s) s)
                Assert.Equal(Enumerable.Range(1, attive.Count()), attive)
                Dim seq = Function(x As String) CInt(Valore(cnn, "SELECT Sequenza FROM defAttivita WHERE Codice = @p0", x))
                Assert.Equal({attive.Count() - 2, attive.Count() - 1, attive.Count()}, {seq(c), seq(a), seq(b)})
            Finally
                For Each p In prima
                    ' Rows created by this test are restored too; Pulisci deletes them afterwards.
                    Esegui(cnn, "UPDATE defAttivita SET Sequenza = @p1 WHERE Codice = @p0", p.Key, p.Value)
                Next
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>Refused while a job uses the activity; once it is free, deleted.</summary>
    <Fact>
    Public Sub CancellaDallaVista()
        Dim id As Integer = New Random().Next(1000000000, 2000000000)
        Using cnn = Connessione()
            Try
                Dim a = Nuova(cnn, "Da cancellare", 902)
                Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p0, @p1, 1)", id, a)
                Dim v = Vista(cnn)
                Dim messaggi As New List(Of String)
                ' Selects the activity, clicks Cancella and answers each box: Si when the confirm
                ' button is visible, OK otherwise.
                Dim cancella = Sub()
                                   v.gridAttivita.Find(v.gridAttivita.RootTable.Columns("Codice"), ConditionOperator.Equal, a, -1, 1)
                                   ConRisposte(Sub() Clicca(Principale.Ribbon1, "Cancella"),
                                               Sub(w)
                                                   messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                                   Premi(w, If(DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                               End Sub)
                               End Sub
                cancella()
                ' The first run gives two messages, the confirmation and then the refusal, because
                ' a job row still uses the code.
                Assert.Equal(2, messaggi.Count)
                Assert.StartsWith("Impossibile cancellare", messaggi(1))
                Assert.Equal(1, CInt(Valore(cnn, "SELECT COUNT(*) FROM defAttivita WHERE Codice = @p0", a)))

                ' Removing the job row frees the activity for the second attempt.
                Esegui(cnn, "DELETE FROM Attivita WHERE ID = @p0", id)
                cancella()
                ' The second run adds only its confirmation, making three messages in all, and the
                ' row is then gone.
                Assert.Equal(3, messaggi.Count)
                Assert.Equal(0, CInt(Valore(cnn, "SELECT COUNT(*) FROM defAttivita WHERE Codice = @p0", a)))
                Assert.Null(Riga(v.gridAttivita, "Codice", a))
            Finally
                Esegui(cnn, "DELETE FROM Attivita WHERE ID = @p0", id)
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CancellaDalDialogo()
        Using cnn = Connessione()
            Try
                Dim a = Nuova(cnn, "Da cancellare", 903)
                Dim v = Vista(cnn)
                ' The list is refilled from AttivitaManager.elenca just before the dialog, so the
                ' final DoesNotContain reflects what the delete did to this list.
                Principale.lstAttivita = New Manager.AttivitaManager().elenca()
                v.gridAttivita.Find(v.gridAttivita.RootTable.Columns("Codice"), ConditionOperator.Equal, a, -1, 1)
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Modifica"),
                            Sub(w) If TypeOf w Is frmMsgBox Then Premi(w, "Si") Else Dopo(w, "Cancella"))
                Assert.Equal(0, CInt(Valore(cnn, "SELECT COUNT(*) FROM defAttivita WHERE Codice = @p0", a)))
                Assert.DoesNotContain(a, Principale.lstAttivita.Select(Function(x) x.Codice))
                Assert.Null(Riga(v.gridAttivita, "Codice", a))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub
End Class
