Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' Users, departments, lookup values, settings and customer-order labels, each job from the main
''' window's ribbon as a user runs it (rows and files with a suffix of their own).
''' </summary>
Public Class GestioneTests
    ''' <summary>
    ''' Eight hex characters of a fresh GUID, taken once per test instance (xUnit builds a new
    ''' instance for each test). The suffix goes on every code, name and file a test writes, so its
    ''' rows do not clash with existing data, with each other or with another run.
    ''' </summary>
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    ''' <summary>Types a cell as the user does: the grid's view edits the cell of the column with that caption.</summary>
    Private Shared Sub Scrivi(ByVal griglia As GridEX, ByVal riga As Integer, ByVal intestazione As String, ByVal testo As String, Optional ByVal fine As Boolean = True)
        ' Edits the first DataGridView found inside the GridEX. The column is found by header
        ' text, so a caption that matches no column makes First throw before any cell changes.
        Dim v = Trova(Of DataGridView)(griglia).First()
        v.CurrentCell = v(v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = intestazione).Index, riga)
        ' BeginEdit(True) creates the editing control and selects its content; EditingControl
        ' exists only after this, so setting Text before it would fail.
        v.BeginEdit(True)
        v.EditingControl.Text = testo
        ' Passing fine as False leaves the cell in edit mode with its text not yet committed.
        ' ValoriAncoraModificabiliDopoSalva relies on this to check that Salva saves a value still
        ' being typed.
        If fine Then v.EndEdit()
    End Sub

    ''' <summary>A value in the grid's new row; moving to the first row ends the new record.</summary>
    Private Shared Sub Aggiungi(ByVal griglia As GridEX, ByVal codice As String, ByVal descrizione As String)
        ' The last DataGridView row is the new-record row, so RowCount - 1 points at it. For
        ' example, three data rows plus the new row give RowCount 4 and index 3.
        Dim nuova = Trova(Of DataGridView)(griglia).First().RowCount - 1
        Scrivi(griglia, nuova, "Codice", codice)
        Scrivi(griglia, nuova, "Descrizione", descrizione)
        ' Moving the current row to the first row leaves the new row, which ends the record the
        ' two cells started. Without this the record stays pending and Salva may not see it.
        griglia.Row = 0
    End Sub

    Private Shared Function Valore(ByVal cnn As Data.SqlClient.SqlConnection, ByVal sql As String, ByVal ParamArray valori() As Object) As Object
        Using cmd As New Data.SqlClient.SqlCommand(sql, cnn)
            For i = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub UtenteNuovoModificatoECancellatoMaNonQuelloCorrente()
        ' The department and activity are inserted directly, so that the user form has exactly one
        ' known activity to tick.
        Dim nome = "ut" & n, codice = "B" & n, reparto = "R" & n, att = "A" & n
        Using cnn = Connessione()
            Try
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note, Sequenza, ProponiSempre) VALUES (@p0, 'Reparto', '', 1, 0)", reparto)
                Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione, Sequenza, Disabilitata) VALUES (@p0, @p1, 'Attività', 1, 0)", att, reparto)
                ' The main window opens signed in as admin. It is closed in the inner Finally,
                ' before the outer Finally deletes the rows.
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    Clicca(f.Ribbon1, "Utenti")
                    ' The current view after the Utenti click is cast to viewUtenti; the cast
                    ' throws if the ribbon shows another view.
                    Dim v = DirectCast(f.objCurrentView.myView, viewUtenti)
                    ' Each window the Nuovo click opens is answered by its type: the user form is
                    ' filled in and saved, and the message box that follows is confirmed with Si.
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Nuovo"),
                                Sub(w)
                                    If TypeOf w Is frmUtente Then
                                        Dim u = DirectCast(w, frmUtente)
                                        u.edNome.Text = nome
                                        u.edDescrizione.Text = "Utente " & n
                                        u.edCodice.Text = codice
                                        u.edPassword.Text = "pw"
                                        u.edConfermaPsw.Text = "pw"
                                        u.comboTipo.SelectedValue = "operatore"
                                        ' Single throws unless exactly one row in the activity
                                        ' grid has the test activity's code. Ticking that row is
                                        ' what stores the activity on the user.
                                        u.gridAttivita.GetRows().Single(Function(r) CStr(r.Cells("Codice").Value) = att).CheckState = RowCheckState.Checked
                                        ' Salva is queued with BeginInvoke, so it runs from the
                                        ' message loop after this handler returns. The
                                        ' confirmation box it raises then reaches the ElseIf
                                        ' branch below.
                                        u.BeginInvoke(Sub() Premi(u, "Salva"))
                                    ElseIf TypeOf w Is frmMsgBox Then
                                        Premi(w, "Si")
                                    End If
                                End Sub)
                    ' The stored user must carry the code, the ticked activity and the role. The
                    ' password column is compared with a fixed stored value, not with the typed
                    ' text.
                    Assert.Equal(codice, Valore(cnn, "SELECT Codice FROM Utente WHERE Nome = @p0 AND Attivita = @p1 AND Tipo = 'operatore' AND Password = 'cHc='", nome, att))

                    ' Edit: the role and the activities are shown as stored and kept.
                    Dim tipo As Object = Nothing, spuntate As String() = Nothing
                    ' The new user's row becomes the grid's current row, so Modifica opens that
                    ' user and no other.
                    v.gridUtenti.Row = v.gridUtenti.GetRows().Single(Function(r) CStr(r.Cells("Nome").Value) = nome).Position
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Modifica"),
                                Sub(w)
                                    If TypeOf w Is frmUtente Then
                                        Dim u = DirectCast(w, frmUtente)
                                        ' The role and the ticked activities are captured before
                                        ' anything changes, so the asserts after the dialog check
                                        ' what the form loaded from the database.
                                        tipo = u.comboTipo.SelectedValue
                                        spuntate = u.gridAttivita.GetCheckedRows().Select(Function(r) CStr(r.Cells("Codice").Value)).ToArray()
                                        u.edDescrizione.Text = "Modificato " & n
                                        u.BeginInvoke(Sub() Premi(u, "Salva"))
                                    ElseIf TypeOf w Is frmMsgBox Then
                                        Premi(w, "Si")
                                    End If
                                End Sub)
                    Assert.Equal("operatore", tipo)
                    ' Reopening must show exactly the one activity ticked: no more, and none lost.
                    Assert.Equal({att}, spuntate)
                    ' Saving only a new description must keep the stored activity unchanged.
                    Assert.Equal(att, Valore(cnn, "SELECT Attivita FROM Utente WHERE Nome = @p0 AND Descrizione = @p1", nome, "Modificato " & n))

                    ' The signed-in user cannot be deleted; another one can, once confirmed.
                    For Each u In {"admin", nome}
                        ' A copy of the loop variable, used by the lambdas below.
                        Dim utente = u
                        ' Makes the user's row current before Modifica, so Cancella acts on that
                        ' user.
                        v.gridUtenti.Row = v.gridUtenti.GetRows().Single(Function(r) CStr(r.Cells("Nome").Value) = utente).Position
                        ConRisposte(Sub() Clicca(f.Ribbon1, "Modifica"),
                                    Sub(w)
                                        If TypeOf w Is frmUtente Then
                                            w.BeginInvoke(Sub() Premi(w, "Cancella"))
                                        ElseIf TypeOf w Is frmMsgBox Then
                                            ' A box with a visible Si button is asking for
                                            ' confirmation and gets Si. Otherwise it is a notice
                                            ' with only OK. For admin this is the refusal; for the
                                            ' test user it is the delete question.
                                            Premi(w, If(DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                            ' After a refused delete the user form stays open and
                                            ' is cancelled from the message loop. u2 is used only
                                            ' in the admin case.
                                            Dim u2 = Application.OpenForms.OfType(Of frmUtente).FirstOrDefault()
                                            If utente = "admin" Then u2.BeginInvoke(Sub() Premi(u2, "Annulla"))
                                        End If
                                    End Sub)
                    Next
                    ' admin is still in the table after the refused delete, while the test user is
                    ' gone from both the table and the grid.
                    Assert.Equal(1, CInt(Valore(cnn, "SELECT COUNT(*) FROM Utente WHERE Nome = 'admin'")))
                    Assert.Equal(0, CInt(Valore(cnn, "SELECT COUNT(*) FROM Utente WHERE Nome = @p0", nome)))
                    Assert.DoesNotContain(v.gridUtenti.GetRows(), Function(r) CStr(r.Cells("Nome").Value) = nome)
                Finally
                    f.Close()
                End Try
            Finally
                ' Cleanup runs whether the test passed or not. The user row goes first, then the
                ' activity, then the department the activity names.
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", nome)
                Esegui(cnn, "DELETE FROM defAttivita WHERE Codice = @p0", att)
                Esegui(cnn, "DELETE FROM defReparto WHERE Codice = @p0", reparto)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RepartoNuovoRinominatoRiordinatoECancellatoSoloSenzaAttivita()
        ' muda is a random Muda ID from 1,000,000,000 to 1,999,999,999; the upper bound given to
        ' Next is exclusive.
        Dim reparto = "R" & n, nuovo = "S" & n, att = "A" & n, muda = New Random().Next(1000000000, 2000000000)
        Using cnn = Connessione()
            Try
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    Clicca(f.Ribbon1, "Reparti")
                    Dim v = DirectCast(f.objCurrentView.myView, viewReparti)
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Nuovo"),
                                Sub(w)
                                    If TypeOf w Is frmReparto Then
                                        Dim r = DirectCast(w, frmReparto)
                                        r.edCodiceReparto.Text = reparto
                                        r.edDescrReparto.Text = "Reparto " & n
                                        ' Here Salva is pressed inside the handler itself, since
                                        ' the department form raises no message box to answer.
                                        Premi(r, "Salva")
                                    End If
                                End Sub)
                    ' The new department must show up in the view's grid at once.
                    Assert.Contains(v.gridReparto.GetRows(), Function(r) CStr(r.Cells("Codice").Value) = reparto)
                    ' The activity and a Muda row are inserted directly, both pointing at the new
                    ' code. They give the delete something to refuse and the rename something to
                    ' carry along.
                    Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione, Sequenza, ProponiSempre, Disabilitata) VALUES (@p0, @p1, 'Attività', 1, 1, 0)", att, reparto)
                    Esegui(cnn, "INSERT INTO Muda (ID, Data, Reparto) VALUES (@p0, GETDATE(), @p1)", muda, reparto)
                    ' seleziona makes current the department row with the given code. Single
                    ' throws if the code is missing or appears twice.
                    Dim seleziona = Sub(codice As String) v.gridReparto.Row = v.gridReparto.GetRows().Single(Function(r) CStr(r.Cells("Codice").Value) = codice).Position
                    Dim messaggi As New List(Of String)
                    ' rispondi records the text of every message box and confirms it, with Si when
                    ' offered and OK otherwise. Other window types are ignored.
                    Dim rispondi = Sub(w As Form)
                                       If TypeOf w Is frmMsgBox Then
                                           messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                           Premi(w, If(DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                       End If
                                   End Sub

                    ' Refused while an activity uses it.
                    seleziona(reparto)
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Cancella"), rispondi)
                    ' Only the last recorded message is checked. Its prefix is the refusal, and
                    ' the department is still there for the rename.
                    Assert.StartsWith("Impossibile cancellare", messaggi.Last())

                    ' Renamed: its activities and MUDA follow the new code.
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Modifica"),
                                Sub(w)
                                    If TypeOf w Is frmReparto Then
                                        DirectCast(w, frmReparto).edCodiceReparto.Text = nuovo
                                        ' Salva is queued so that it runs after the new code is in
                                        ' the box and this handler has returned. Any message box
                                        ' it raises goes to rispondi.
                                        w.BeginInvoke(Sub() Premi(w, "Salva"))
                                    Else
                                        rispondi(w)
                                    End If
                                End Sub)
                    ' After the rename no row keeps the old code. The activity, the Muda row and
                    ' the department itself all carry the new one.
                    Assert.Equal(nuovo, Valore(cnn, "SELECT Reparto FROM defAttivita WHERE Codice = @p0", att))
                    Assert.Equal(nuovo, Valore(cnn, "SELECT Reparto FROM Muda WHERE ID = @p0", muda))
                    Assert.Equal(0, CInt(Valore(cnn, "SELECT COUNT(*) FROM defReparto WHERE Codice = @p0", reparto)))

                    ' Listed with its activities and their own flag; put first in the grid, all are numbered again from 1 and saved.
                    seleziona(nuovo)
                    ' The activity grid lists only the activity of the selected department, and
                    ' its own ProponiSempre flag reads True, as inserted.
                    Assert.Equal({att}, v.gridAttivita.GetRows().Select(Function(r) CStr(r.Cells("Codice").Value)).ToArray())
                    Assert.Equal(True, v.gridAttivita.GetRow().Cells("ProponiSempre").Value)
                    ' Typing 0 in the sequence cell ranks this department below every sequence
                    ' numbered from 1, so it comes first. Salva then renumbers all departments
                    ' from 1, and this one must get 1.
                    Scrivi(v.gridReparto, v.gridReparto.Row, "Seq.", "0")
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Salva"), rispondi)
                    Assert.Equal(1, CInt(Valore(cnn, "SELECT Sequenza FROM defReparto WHERE Codice = @p0", nuovo)))
                    ' The renumbering covers the whole table: there must be as many distinct
                    ' Sequenza values as rows. For example, 5 departments need 5 different values,
                    ' with no repeats.
                    Assert.Equal(CInt(Valore(cnn, "SELECT COUNT(*) FROM defReparto")), CInt(Valore(cnn, "SELECT COUNT(DISTINCT Sequenza) FROM defReparto")))

                    ' Once its last activity is removed, the same Cancella that was refused before
                    ' must now delete the department.
                    Esegui(cnn, "DELETE FROM defAttivita WHERE Codice = @p0", att)
                    seleziona(nuovo)
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Cancella"), rispondi)
                    Assert.Equal(0, CInt(Valore(cnn, "SELECT COUNT(*) FROM defReparto WHERE Codice = @p0", nuovo)))
                Finally
                    f.Close()
                End Try
            Finally
                ' Deletes by both codes, so cleanup works whether the test stopped before or after
                ' the rename.
                Esegui(cnn, "DELETE FROM Muda WHERE ID = @p0", muda)
                Esegui(cnn, "DELETE FROM defAttivita WHERE Codice = @p0", att)
                Esegui(cnn, "DELETE FROM defReparto WHERE Codice IN (@p0, @p1)", reparto, nuovo)
            End Try
        End Using
    End Sub

    ''' <summary>A click on a department's row selector makes it the one Cancella asks about.</summary>
    <Fact>
    Public Sub RepartoCliccatoSulSelettoreDiRigaECorrente()
        Dim primo = "R" & n, secondo = "S" & n
        Using cnn = Connessione()
            Try
                ' Sequences -2 and -1 put the first department ahead of the second, and both ahead
                ' of departments numbered from 1.
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note, Sequenza, ProponiSempre) VALUES (@p0, @p1, '', -2, 0), (@p2, @p3, '', -1, 0)", primo, "Primo " & n, secondo, "Secondo " & n)
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    Clicca(f.Ribbon1, "Reparti")
                    Dim v = DirectCast(f.objCurrentView.myView, viewReparti)
                    ' The first department is made current, so the question that follows proves
                    ' that the click chose the row, not the starting position.
                    v.gridReparto.Row = Riga(v.gridReparto, "Codice", primo).Position
                    Dim vista = Trova(Of DataGridView)(v.gridReparto).First()
                    ' GetRowDisplayRectangle returns an empty rectangle for a row that is not on
                    ' screen, so the second row must be displayed for the click point to land on
                    ' it.
                    Dim rettangolo = vista.GetRowDisplayRectangle(Riga(v.gridReparto, "Codice", secondo).Position, False)
                    ' OnMouseDown is protected, so it is called by reflection. The left click
                    ' falls at half the row-header width and the row's vertical middle, which is
                    ' on its row selector. For example, a 40-pixel header and a row with Top 60
                    ' and Height 22 give the point (20, 71).
                    GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(vista, {New MouseEventArgs(MouseButtons.Left, 1, vista.RowHeadersWidth \ 2, rettangolo.Top + rettangolo.Height \ 2, 0)})
                    Dim domanda = ""
                    ' Every window is cast to frmMsgBox, so Cancella may open only its question.
                    ' Answering No leaves both departments in place.
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Cancella"),
                                Sub(w)
                                    domanda = DirectCast(w, frmMsgBox).lblMsg.Text
                                    Premi(w, "No")
                                End Sub)
                    ' The question must name the clicked department's description, not the one
                    ' made current first.
                    Assert.Contains("Secondo " & n, domanda)
                Finally
                    f.Close()
                End Try
            Finally
                ' Cleanup removes both codes whatever the outcome.
                Esegui(cnn, "DELETE FROM defReparto WHERE Codice IN (@p0, @p1)", primo, secondo)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ValoriDelleChiaviAggiuntiModificatiCancellatiEListeRicaricate()
        Dim priorita = "P" & n, documento = "D" & n
        Using cnn = Connessione()
            Try
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    ' First key (TIPO_LAV) and the second (TIPO_DOC) get a value each.
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Definizioni"),
                                Sub(w)
                                    If TypeOf w Is frmDesVar Then
                                        Dim d = DirectCast(w, frmDesVar)
                                        d.BeginInvoke(Sub()
                                                          Aggiungi(d.gridDesVar, priorita, "Priorità " & n)
                                                          ' Changing the keys grid's current row switches
                                                          ' gridDesVar to that key's values, so the second
                                                          ' Aggiungi lands under the second key.
                                                          d.gridChiaviDesvar.Row = 1
                                                          Aggiungi(d.gridDesVar, documento, "Documento " & n)
                                                          Premi(d, "Salva")
                                                          ' Chiudi ends the dialog. The main window's lists
                                                          ' are checked only after that.
                                                          Premi(d, "Chiudi")
                                                      End Sub)
                                    End If
                                End Sub)
                    ' f.lstPriorita must hold the first key's new value and f.lstDocumenti the
                    ' second's, with its description. Both lists must reflect the saved values
                    ' once the dialog is gone.
                    Assert.Contains(f.lstPriorita, Function(x) x.Codice = priorita)
                    Assert.Contains(f.lstDocumenti, Function(x) x.Codice = documento AndAlso x.Descrizione = "Documento " & n)

                    ' One deleted, the other changed.
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Definizioni"),
                                Sub(w)
                                    If TypeOf w Is frmDesVar Then
                                        Dim d = DirectCast(w, frmDesVar)
                                        d.BeginInvoke(Sub()
                                                          ' The priority row is deleted from the grid while
                                                          ' the first key is shown. The later Salva persists
                                                          ' the deletion together with the change under the
                                                          ' second key.
                                                          d.gridDesVar.GetRows().Single(Function(r) CStr(r.Cells("Codice").Value) = priorita).Delete()
                                                          d.gridChiaviDesvar.Row = 1
                                                          ' The position is read after switching to the second
                                                          ' key, since gridDesVar now holds that key's values.
                                                          Dim riga = d.gridDesVar.GetRows().Single(Function(r) CStr(r.Cells("Codice").Value) = documento).Position
                                                          Scrivi(d.gridDesVar, riga, "Descrizione", "Cambiato " & n)
                                                          ' Moving to another row (1 if the edited row is 0,
                                                          ' otherwise 0) commits the typed description before
                                                          ' Salva. This needs at least two values under that
                                                          ' key.
                                                          d.gridDesVar.Row = If(riga = 0, 1, 0)
                                                          Premi(d, "Salva")
                                                          Premi(d, "Chiudi")
                                                      End Sub)
                                    End If
                                End Sub)
                    Assert.DoesNotContain(f.lstPriorita, Function(x) x.Codice = priorita)
                    Assert.Contains(f.lstDocumenti, Function(x) x.Codice = documento AndAlso x.Descrizione = "Cambiato " & n)
                    ' UserMod holds the signed-in user who changed the value.
                    Assert.Equal("admin", Valore(cnn, "SELECT UserMod FROM Desvar WHERE Chiave = 'TIPO_DOC' AND Codice = @p0", documento))
                Finally
                    f.Close()
                End Try
            Finally
                ' Codes are unique to this run, so deleting by code alone removes only the rows
                ' this test made.
                Esegui(cnn, "DELETE FROM Desvar WHERE Codice IN (@p0, @p1)", priorita, documento)
            End Try
        End Using
    End Sub

    ''' <summary>After Salva the values' grid still takes a new row; Salva keeps a value still being typed.</summary>
    <Fact>
    Public Sub ValoriAncoraModificabiliDopoSalva()
        Dim primo = "P" & n, secondo = "Q" & n
        Using cnn = Connessione()
            Try
                Dim f = Sessione.Avvia("admin", "admin")
                Try
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Definizioni"),
                                Sub(w)
                                    If TypeOf w Is frmDesVar Then
                                        Dim d = DirectCast(w, frmDesVar)
                                        d.BeginInvoke(Sub()
                                                          ' Adding and saving a first value, then adding a
                                                          ' second, shows that the grid still offers its new
                                                          ' row after a Salva.
                                                          Aggiungi(d.gridDesVar, primo, "Primo " & n)
                                                          Premi(d, "Salva")
                                                          Aggiungi(d.gridDesVar, secondo, "Secondo " & n)
                                                          Premi(d, "Salva")
                                                          ' A value still being typed is saved too.
                                                          Scrivi(d.gridDesVar, Riga(d.gridDesVar, "Codice", primo).Position, "Descrizione", "Scritto " & n, False)
                                                          Premi(d, "Salva")
                                                          Premi(d, "Chiudi")
                                                      End Sub)
                                    End If
                                End Sub)
                    ' Both values are stored once each. The first value holds the text that was
                    ' typed but never committed.
                    Assert.Equal(2, CInt(Valore(cnn, "SELECT COUNT(*) FROM Desvar WHERE Codice IN (@p0, @p1)", primo, secondo)))
                    Assert.Equal("Scritto " & n, Valore(cnn, "SELECT Descrizione FROM Desvar WHERE Codice = @p0", primo))
                Finally
                    f.Close()
                End Try
            Finally
                Esegui(cnn, "DELETE FROM Desvar WHERE Codice IN (@p0, @p1)", primo, secondo)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ImpostazioniScritteNeiTreFileERilette()
        ' The folder of the program's assembly, where StatoAttivita.exe.config and the
        ' ConfigurationFiles folder are read from.
        Dim cartella = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        ' The same connection string goes into both the imaging and the log fields, so each file
        ' can be checked for it. The statistics path is a temp path with the suffix.
        Dim imaging = "Data Source=127.0.0.1,1;Initial Catalog=IMAGING" & n, statistica = Path.Combine(Path.GetTempPath(), "stat" & n)
        Sessione.ConFileDiConfigurazione(
            Sub()
                ' Everything, including the checks on the files, runs inside the block passed to
                ' Sessione.ConFileDiConfigurazione.
                Dim f = Sessione.Avvia("admin", "admin")
                Dim letta As String = Nothing
                Try
                    ConRisposte(Sub() Clicca(f.Ribbon1, "Impostazioni"),
                                Sub(w)
                                    If TypeOf w Is frmImpostazioni Then
                                        Dim i = DirectCast(w, frmImpostazioni)
                                        ' The main connection is only read, to check that the form
                                        ' shows the database in use.
                                        letta = i.txtCnnPrincipale.Text
                                        i.txtCnnImagingPro.Text = imaging
                                        i.txtCnnLog.Text = imaging
                                        i.chkLogSQL.Checked = True
                                        i.chkLogFile.Checked = False
                                        i.txtSecRefreshLavori.Text = "45"
                                        i.txtExportStatisticaPath.Text = statistica
                                        i.chkEsportaDettaglioStatistica.Checked = True
                                        ' Conferma is queued so it runs after the fields are set
                                        ' and the handler has returned. The OK notice it raises is
                                        ' handled by the second branch.
                                        i.BeginInvoke(Sub() Premi(i, "Conferma"))
                                    ElseIf TypeOf w Is frmMsgBox Then
                                        Premi(w, "OK")
                                    End If
                                End Sub)
                Finally
                    f.Close()
                End Try
                Assert.Contains("Initial Catalog=StatoAttivita", letta)
                Dim cfg As New Xml.XmlDocument()
                cfg.Load(Path.Combine(cartella, "StatoAttivita.exe.config"))
                ' The XPath selects, by its full name, the connection string of the imaging
                ' setting in the program's .config file.
                Assert.Equal(imaging, cfg.SelectSingleNode("//connectionStrings/add[@name='StatoAttivita.My.MySettings.cnnDbImagingpro']/@connectionString").Value)
                cfg.Load(Path.Combine(cartella, "ConfigurationFiles", "SystemLog4Net.config"))
                ' In the log4net file the SQL appender's connectionString value must be the new
                ' string.
                Assert.Equal(imaging, cfg.SelectSingleNode("//appender[@name='MSSQLAppender']/connectionString/@value").Value)
                ' With SQL logging ticked and file logging unticked, the root logger must refer to
                ' MSSQLAppender alone.
                Assert.Equal({"MSSQLAppender"}, cfg.SelectNodes("//root/appender-ref/@ref").Cast(Of Xml.XmlNode).Select(Function(x) x.Value).ToArray())
                ' caricaImpostazioni reloads the settings, so the three values below come from
                ' what Conferma saved, not from the form.
                CFGManager.caricaImpostazioni()
                Assert.Equal(45, CFGManager.secRefreshLavori)
                Assert.Equal(statistica, CFGManager.PathExportStatistica)
                Assert.True(CFGManager.ExportDettaglioStatistica)
            End Sub)
    End Sub

    <Fact>
    Public Sub EtichetteOrdiniClienteDaCsv()
        Dim csv = Path.Combine(Path.GetTempPath(), "ordini" & n & ".csv")
        ' Cliente, Indirizzo and Contatto are the 11th to 13th fields. The data row puts the
        ' suffix in the first field, and an address of 40 x's followed directly by Seconda riga.
        IO.File.WriteAllText(csv, "Order;;;;;;;;;;Cliente;Indirizzo;Contatto" & vbCrLf &
                                  n & ";;;;;;;;;;Cliente " & n & ";" & New String("x"c, 40) & "Seconda riga;Sig. " & n & vbCrLf,
                             Text.Encoding.GetEncoding(1250))
        Try
            Dim f = Sessione.Avvia("admin", "admin")
            Try
                Sessione.ConFileDiConfigurazione(
                    Sub()
                        ' The label printer name is emptied inside the configuration block, as in
                        ' EtichetteColliCreate.
                        CFGManager.StampanteEtichetteColli = ""
                        ' The handler tells the file dialog apart from message boxes by its
                        ' editable combo box. When one is found it types the CSV path and presses
                        ' Open; otherwise it presses OK.
                        ConRisposte(Sub() Clicca(f.Ribbon1, "da file CSV"),
                                    Sub(w)
                                        ' The file dialog: its editable box takes the name.
                                        Dim nomeFile = Trova(Of ComboBox)(w).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                        ' The handler tells the windows apart by this check alone.
                                        If nomeFile IsNot Nothing Then
                                            nomeFile.Text = csv
                                            Premi(w, "Open")
                                        Else
                                            Premi(w, "OK")
                                        End If
                                    End Sub)
                    End Sub)
            Finally
                f.Close()
            End Try
            ' The labels are written to EtichetteOrdiniCliente.txt in the program's folder.
            Dim testo = IO.File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "EtichetteOrdiniCliente.txt"))
            ' The Order header value and the order number must appear joined by a space.
            Assert.Contains("Order " & n, testo)
            Assert.Contains("Cliente " & n, testo)
            ' An address over 40 characters goes on two lines.
            Dim righe = testo.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The address breaks after exactly 40 characters: one line ends with a comma and the
            ' 40 x's, and another with a comma and the rest.
            Assert.Contains(righe, Function(r) r.EndsWith("," & New String("x"c, 40)))
            Assert.Contains(righe, Function(r) r.EndsWith(",Seconda riga"))
            ' The contact goes after the Att. to: prefix.
            Assert.Contains("Att. to: Sig. " & n, testo)
        Finally
            ' The CSV is deleted whether the test passed or not. The label file is left in place.
            IO.File.Delete(csv)
        End Try
    End Sub
End Class
