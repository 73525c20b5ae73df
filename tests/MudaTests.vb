Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' The MUDA jobs from the main window's MUDA tab, as a signed-in user runs them: the list with its
''' comments, a new MUDA and its edit, the deletions, the comments windows, export and expand/collapse.
''' Each test adds MUDA rows of its own (random IDs, dated yesterday) and removes them.
''' </summary>
Public Class MudaTests
    ''' <summary>
    ''' A new value per test-class instance, between 1,000,000,000 and 1,999,999,999, so id + 1 used
    ''' as a second MUDA still fits in Integer. It is not ReadOnly because NuovaMudaPoiModificata
    ''' replaces it with the ID the form assigned, so the cleanup in Finally removes that row.
    ''' </summary>
    Private id As Integer = New Random().Next(1000000000, 2000000000)
    ''' <summary>
    ''' Suffix joined to the descriptions, the comment text, the manager's name and the export
    ''' folder, and used as the department code, so the rows a test writes can be picked out and
    ''' deleted again.
    ''' </summary>
    Private ReadOnly n As String = Codice("M")

    ''' <summary>Signs in as the administrator on a main window of its own and opens the MUDA tab.</summary>
    Private Shared Function Vista() As viewMUDA
        ' The cast throws InvalidCastException if the view shown after sign-in is not the MUDA
        ' one, so a wrong tab fails the test at once.
        Return DirectCast(Entra("RTMuda").objCurrentView.myView, viewMUDA)
    End Function

    ''' <summary>
    ''' Runs a command, fills the window it opens and answers each message box with Si (or OK),
    ''' keeping its text; a window still open under an OK message (an error), or one not expected, is closed.
    ''' </summary>
    Private Function Comando(ByVal testo As String, Optional ByVal finestra As Action(Of Form) = Nothing) As List(Of String)
        ' Message texts in the order the boxes appear. Callers compare the whole list with an
        ' expected array, so an extra or missing box fails the assertion, and an empty list means
        ' none appeared.
        Dim messaggi As New List(Of String)
        ' The last window handed to finestra, kept so that an OK-only box raised while it is being
        ' filled can close it.
        Dim aperta As Form = Nothing
        ConRisposte(Sub() Clicca(Principale.Ribbon1, testo),
                    Sub(w)
                        If TypeOf w Is frmMsgBox Then
                            messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                            ' A visible Si button marks a confirmation question; answering Si lets
                            ' the command go on. OK-only boxes are handled as errors or notices.
                            If DirectCast(w, frmMsgBox).btnSi.Visible Then
                                Premi(w, "Si")
                            Else
                                Premi(w, "OK")
                                ' Close is queued with BeginInvoke rather than called directly, so
                                ' it runs on the window's own thread after the message box
                                ' handling returns.
                                If aperta IsNot Nothing AndAlso aperta.Visible Then aperta.BeginInvoke(New MethodInvoker(AddressOf aperta.Close))
                            End If
                        ElseIf finestra IsNot Nothing Then
                            ' Stored before finestra runs, so a box raised by what finestra does
                            ' (its Salva or Cancella) can find the window.
                            aperta = w
                            finestra(w)
                        Else
                            ' With no filler, any window the command opens is closed unfilled, so
                            ' only its message boxes count.
                            w.BeginInvoke(New MethodInvoker(AddressOf w.Close))
                        End If
                    End Sub)
        Return messaggi
    End Function

    Private Shared Function Trovata(ByVal g As GridEX, ByVal colonna As GridEXColumn, ByVal valore As Object) As Boolean
        ' The tests then read g.GetRow, relying on a successful Find leaving the match as the
        ' current row. That current row is also what Cancella, Modifica and Inserisci commento act
        ' on.
        Return g.Find(colonna, ConditionOperator.Equal, valore, -1, 1)
    End Function

    Private Shared Function Valori(ByVal cnn As Data.SqlClient.SqlConnection, ByVal sql As String, ByVal id As Integer) As Object()
        Using cmd As New Data.SqlClient.SqlCommand(sql, cnn)
            cmd.Parameters.AddWithValue("@p0", id)
            Using r = cmd.ExecuteReader()
                r.Read()
                Dim v(r.FieldCount - 1) As Object
                r.GetValues(v)
                Return v
            End Using
        End Using
    End Function

    ''' <summary>
    ''' For each ID the comments go first, then the MUDA, so no MudaCommento row is left pointing at
    ''' a removed MUDA. An ID that never got a row just matches nothing.
    ''' </summary>
    Private Sub Cancella(ByVal cnn As Data.SqlClient.SqlConnection, ByVal ParamArray ids() As Integer)
        For Each i In ids
            Esegui(cnn, "DELETE FROM MudaCommento WHERE IDMuda = @p0", i)
            Esegui(cnn, "DELETE FROM Muda WHERE ID = @p0", i)
        Next
    End Sub

    ''' <summary>
    ''' The period's MUDA with their comments (not the deleted ones), stop time as hours:minutes; cost
    ''' and operators for the administrator, cost alone for a manager; a later period leaves it out.
    ''' </summary>
    <Fact>
    Public Sub ElencoConCommentiColonnePerRuoloEPeriodo()
        ' A manager-type user created for this test alone, signed in later to check which columns
        ' that role sees.
        Dim gestore = "g" & n
        Using cnn = Connessione()
            Try
                ' Dated yesterday so the list's period includes it, with 75 minutes of stop time,
                ' which the grid shows as 01:15 (1 × 60 + 15).
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Descrizione, Gravita, Nuovo, MinutiFermo, Costo) VALUES (@p0, @p1, 'Elenco', 'A', 1, 75, 10)", id, Now.AddDays(-1))
                ' Two comments: one with Stato NULL that must show, and one marked 'EL' that must
                ' stay hidden.
                Esegui(cnn, "INSERT INTO MudaCommento (IDMuda, Commento, Stato, UserIns, DataIns) VALUES (@p0, 'visibile', NULL, 'test', @p1), (@p0, 'cancellato', 'EL', 'test', @p1)", id, Now)
                Esegui(cnn, "INSERT INTO Utente (Nome, Password, Descrizione, Tipo, Attivita, Disabilitato, UserIns, DataIns) VALUES (@p0, 'Z2VzdA==', 'Gestore', 'gestore', '', 0, 'test', @p1)", gestore, Now)
                Dim v = Vista()
                Try
                    Dim g = v.gridMuda
                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), id))
                    Assert.Equal("01:15", g.GetRow.Cells("TempoFermo").Text)
                    ' Expanding the found MUDA brings in its child comment rows, which the Find on
                    ' the child column searches.
                    g.GetRow.Expanded = True
                    Dim commenti = g.RootTable.ChildTables(0).Columns("Commento")
                    Assert.True(Trovata(g, commenti, "visibile"))
                    Assert.False(Trovata(g, commenti, "cancellato"))
                    ' The administrator sees both Costo and Operatore.
                    Assert.True(g.RootTable.Columns("Costo").Visible AndAlso g.RootTable.Columns("Operatore").Visible)

                    ' Moving the start of the period to today leaves yesterday's MUDA out once
                    ' Mostra reloads the list.
                    v.ccDaData.Value = Today
                    Premi(Principale, "Mostra")
                    Assert.False(Trovata(g, g.RootTable.Columns("ID"), id))
                Finally
                    ' Closed in Finally so a failed assertion does not leave the administrator's
                    ' window open when the manager signs in.
                    Principale.Close()
                End Try

                ' Sign-in and tab are done by hand here because Vista signs in as the
                ' administrator.
                Sessione.Avvia(gestore, "gest")
                Clicca(Principale.Ribbon1, "MUDA")
                v = DirectCast(Principale.objCurrentView.myView, viewMUDA)
                Try
                    Assert.True(v.gridMuda.RootTable.Columns("Costo").Visible)
                    ' A manager sees the cost but not the operators.
                    Assert.False(v.gridMuda.RootTable.Columns("Operatore").Visible)
                Finally
                    Principale.Close()
                End Try
            Finally
                ' Runs even when an assertion fails, so neither the MUDA nor the manager outlives
                ' the test.
                Cancella(cnn, id)
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", gestore)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A new MUDA through its form takes the next number of the "Muda" counter and shows in the list;
    ''' editing it when its Stato is NULL saves, and keeps the cause the form has no field for.
    ''' </summary>
    <Fact>
    Public Sub NuovaMudaPoiModificata()
        ' Carries n so the SELECT by Descrizione below finds only this test's row.
        Dim descrizione = "Nuova " & n
        Using cnn = Connessione()
            Try
                ' A department with code n, so cmbReparto has a value to select.
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note, Sequenza, ProponiSempre) VALUES (@p0, 'Reparto di prova', '', 0, 0)", n)
                Dim v = Vista()
                Try
                    Dim messaggi = Comando("Inserisci", Sub(w)
                                                            Dim m = DirectCast(w, frmMUDA)
                                                            m.ccData.Value = Today
                                                            m.cmbTipo.Value = "ND"
                                                            m.cmbReparto.Value = n
                                                            m.cmbGravita.Value = "M"
                                                            m.chkNuovo.Checked = True
                                                            m.edDescrizione.Text = descrizione
                                                            ' 1 hour and 30 minutes are stored as MinutiFermo 90
                                                            ' (1 × 60 + 30).
                                                            m.edOre.Value = 1
                                                            m.edMinuti.Value = 30
                                                            m.edCosto.Value = 12.5D
                                                            Dopo(w, "Salva")
                                                        End Sub)
                    ' Saving a new MUDA asks nothing and reports no error.
                    Assert.Empty(messaggi)
                    Using cmd As New Data.SqlClient.SqlCommand("SELECT ID FROM Muda WHERE Descrizione = @p0", cnn)
                        cmd.Parameters.AddWithValue("@p0", descrizione)
                        ' id takes the ID the form assigned, so the Finally cleanup removes the
                        ' new row.
                        id = CInt(cmd.ExecuteScalar())
                    End Using
                    ' Joins the 'Muda' counter row so the same read checks that its Valore equals
                    ' the new ID, that is, the form took the counter's next number.
                    Dim riga = Valori(cnn, "SELECT c.Valore, m.Operatore, m.Reparto, m.Tipo, m.Gravita, m.MinutiFermo, m.Costo, m.Nuovo, m.Stato, m.Data FROM Muda m, Contatore c WHERE m.ID = @p0 AND c.ID = 'Muda'", id)
                    ' The operator is the signed-in administrator, MinutiFermo is 90, and Stato
                    ' starts as an empty string rather than NULL.
                    Assert.Equal(New Object() {CLng(id), "admin", n, "ND", "M", 90, 12.5D, True, "", Today}, riga)
                    Assert.True(Trovata(v.gridMuda, v.gridMuda.RootTable.Columns("ID"), id))

                    ' Set directly in the database. Stato NULL is the case under test, and Causa
                    ' 'MAC' has no field on the form, so it must survive the save.
                    Esegui(cnn, "UPDATE Muda SET Stato = NULL, Causa = 'MAC' WHERE ID = @p0", id)
                    ' Mostra reloads the list so the grid sees the change, and Trovata makes the
                    ' row current for Modifica.
                    Premi(Principale, "Mostra")
                    Assert.True(Trovata(v.gridMuda, v.gridMuda.RootTable.Columns("ID"), id))
                    messaggi = Comando("Modifica", Sub(w)
                                                       DirectCast(w, frmMUDA).edDescrizione.Text = descrizione & " bis"
                                                       Dopo(w, "Salva")
                                                   End Sub)
                    Assert.Equal({"Sei sicuro di voler salvare i dati modificati ?"}, messaggi)
                    ' After the save, Stato is an empty string again and UserMod records the
                    ' administrator.
                    Assert.Equal(New Object() {descrizione & " bis", "MAC", "", "admin"}, Valori(cnn, "SELECT Descrizione, Causa, Stato, UserMod FROM Muda WHERE ID = @p0", id))
                Finally
                    Principale.Close()
                End Try
            Finally
                Cancella(cnn, id)
                ' The department is removed after the MUDA that refers to it.
                Esegui(cnn, "DELETE FROM defReparto WHERE Codice = @p0", n)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Deleting marks rows 'EL': a comment and a MUDA selected in the list, and a MUDA from its form;
    ''' the list no longer shows them.
    ''' </summary>
    <Fact>
    Public Sub CancellazioniDallaVistaEDalModulo()
        ' A second MUDA. Because id is at most 1,999,999,999, id + 1 cannot overflow Integer.
        Dim altro = id + 1
        Using cnn = Connessione()
            Try
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Descrizione, Nuovo, MinutiFermo, Costo) VALUES (@p0, @p2, 'Prima', 0, 0, 0), (@p1, @p2, 'Seconda', 0, 0, 0)", id, altro, Now.AddDays(-1))
                Esegui(cnn, "INSERT INTO MudaCommento (IDMuda, Commento, UserIns, DataIns) VALUES (@p0, 'da togliere', 'test', @p1)", id, Now)
                Dim v = Vista()
                Dim g = v.gridMuda
                Try
                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), id))
                    ' With the comment found in the child table, the current row is the comment,
                    ' so the next Cancella removes the comment and not its MUDA.
                    g.GetRow.Expanded = True
                    Assert.True(Trovata(g, g.RootTable.ChildTables(0).Columns("Commento"), "da togliere"))
                    Assert.Equal({"Sei sicuro di voler rimuovere la riga selezionata?"}, Comando("Cancella"))
                    ' Deletion marks the comment 'EL' rather than removing the row.
                    Assert.Equal("EL", Valori(cnn, "SELECT Stato FROM MudaCommento WHERE IDMuda = @p0", id)(0))

                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), altro))
                    ' Now the current row is a MUDA, so Cancella marks the MUDA itself; its
                    ' confirmation text is not checked.
                    Comando("Cancella")
                    Assert.Equal("EL", Valori(cnn, "SELECT Stato FROM Muda WHERE ID = @p0", altro)(0))
                    ' A deleted MUDA drops out of the list at once.
                    Assert.False(Trovata(g, g.RootTable.Columns("ID"), altro))

                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), id))
                    ' Deleting from the form asks a different question and also records UserMod.
                    Dim messaggi = Comando("Modifica", Sub(w) Dopo(w, "Cancella"))
                    Assert.Equal({"Sei sicuro di voler cancellare i dati visualizzati?"}, messaggi)
                    Assert.Equal(New Object() {"EL", "admin"}, Valori(cnn, "SELECT Stato, UserMod FROM Muda WHERE ID = @p0", id))
                    Assert.False(Trovata(g, g.RootTable.Columns("ID"), id))
                Finally
                    Principale.Close()
                End Try
            Finally
                ' Both IDs are passed, since each has a row.
                Cancella(cnn, id, altro)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A comment added in the comments window of the selected MUDA shows under it in the list; then
    ''' edited in its own window, the row keeps the new text and who changed it.
    ''' </summary>
    <Fact>
    Public Sub CommentoAggiuntoPoiModificato()
        Dim testo = "Commento " & n
        Using cnn = Connessione()
            Try
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Descrizione, Nuovo, MinutiFermo, Costo) VALUES (@p0, @p1, 'Commentata', 0, 0, 0)", id, Now.AddDays(-1))
                Dim v = Vista()
                Dim g = v.gridMuda
                Try
                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), id))
                    ' The comment window stays open after Inserisci, so Chiudi is pressed to close
                    ' it.
                    Dim messaggi = Comando("Inserisci commento", Sub(w)
                                                                     DirectCast(w, frmInserisciNote).edNote.Text = testo
                                                                     Dopo(w, "Inserisci")
                                                                     Dopo(w, "Chiudi")
                                                                 End Sub)
                    Assert.Empty(messaggi)
                    ' The new comment shows under the selected MUDA without pressing Mostra.
                    Assert.True(Trovata(g, g.RootTable.ChildTables(0).Columns("Commento"), testo))

                    ' The comment found just above is the current row, so Modifica opens the
                    ' comment's own edit window instead of frmMUDA.
                    messaggi = Comando("Modifica", Sub(w)
                                                       DirectCast(w, frmModificaNoteMuda).edNote.Text = testo & " bis"
                                                       Dopo(w, "Modifica")
                                                   End Sub)
                    Assert.Empty(messaggi)
                    ' A single comment exists, and the administrator is recorded both as the one
                    ' who inserted it and as the one who changed it.
                    Assert.Equal(New Object() {testo & " bis", "admin", "admin"}, Valori(cnn, "SELECT Commento, UserIns, UserMod FROM MudaCommento WHERE IDMuda = @p0", id))
                    Assert.True(Trovata(g, g.RootTable.ChildTables(0).Columns("Commento"), testo & " bis"))
                Finally
                    Principale.Close()
                End Try
            Finally
                Cancella(cnn, id)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Collapse and expand act on every MUDA; export with the comments writes the rows and their
    ''' comments to the file chosen in the save window.
    ''' </summary>
    <Fact>
    Public Sub EspandiContraiEdEsportazione()
        ' A folder for this test alone under the temp path, removed with its contents in Finally.
        Dim cartella = Path.Combine(Path.GetTempPath(), "muda" & n)
        Directory.CreateDirectory(cartella)
        Dim file = Path.Combine(cartella, "export.xls")
        Using cnn = Connessione()
            ' Stays Nothing until the old setting is read, so Finally restores OutputMuda only if
            ' it was changed.
            Dim uscita As String = Nothing
            Try
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Descrizione, Nuovo, MinutiFermo, Costo) VALUES (@p0, @p1, @p2, 0, 0, 0)", id, Now.AddDays(-1), "Esportata " & n)
                Esegui(cnn, "INSERT INTO MudaCommento (IDMuda, Commento, UserIns, DataIns) VALUES (@p0, @p1, 'test', @p2)", id, "Nota " & n, Now)
                Dim v = Vista()
                uscita = CFGManager.OutputMuda
                ' Export goes to the test folder; the old value is put back in Finally.
                CFGManager.OutputMuda = cartella
                Dim g = v.gridMuda
                Try
                    ' "-" collapses every MUDA and "+" expands them; the found row is checked in
                    ' each state.
                    Premi(Principale, "-")
                    Assert.True(Trovata(g, g.RootTable.Columns("ID"), id))
                    Assert.False(g.GetRow.Expanded)
                    Premi(Principale, "+")
                    Assert.True(g.GetRow.Expanded)

                    Dim messaggi = Comando("Esporta", Sub(w)
                                                          ' The save window offers a name starting with
                                                          ' "MUDA_", and replacing that combo's text with the
                                                          ' full path makes the export land in the test
                                                          ' folder. First throws if no such combo exists.
                                                          Trova(Of ComboBox)(w).First(Function(c) c.Text.StartsWith("MUDA_")).Text = file
                                                          Dopo(w, "Save")
                                                      End Sub)
                    ' The first box asks whether to add the comments (Comando answers Si); the
                    ' second reports success.
                    Assert.Equal({"Vuoi esportare anche gli eventuali commenti?", "Esportazione avvenuta."}, messaggi)
                    Dim testo = IO.File.ReadAllText(file)
                    Assert.Contains("Esportata " & n, testo)
                    Assert.Contains("Nota " & n, testo)
                Finally
                    Principale.Close()
                End Try
            Finally
                If uscita IsNot Nothing Then CFGManager.OutputMuda = uscita
                Cancella(cnn, id)
                ' The recursive delete removes export.xls together with the folder.
                Directory.Delete(cartella, True)
            End Try
        End Using
    End Sub
End Class
