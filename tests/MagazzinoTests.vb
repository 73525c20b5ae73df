Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The warehouse and the material requests from the program's start: frmMain signed in, its ribbon
''' tab Magazzino, the articles and stock written here into IMAGING and the requests into RichiesteMag
''' (codes with a suffix of their own).
''' </summary>
Public Class MagazzinoTests
    ''' <summary>
    ''' Shared by every test of the class. It draws the movement id of the inventory test and the
    ''' day of the deletion-by-date test.
    ''' </summary>
    Private Shared ReadOnly caso As New Random()
    ''' <summary>
    ''' Eight upper-case hex characters from a new GUID. xUnit builds a new instance for each test,
    ''' so each test gets its own suffix. Codes built on it, such as "I" &amp; n, let each Finally
    ''' delete only its own rows, by exact value or by LIKE prefix. Because the suffix is upper
    ''' case, typing a.ToLower() checks that lookups ignore case.
    ''' </summary>
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    ''' <summary>
    ''' Set by Avvia. Every Finally closes it only when it is set, so a test that fails before Avvia
    ''' still reaches its deletes.
    ''' </summary>
    Private f As frmMain

    ''' <summary>
    ''' Brings the program up as a user would. A connection from Connessione is opened and disposed
    ''' first. Then the main form is shown with its login answered as admin, and only then is the
    ''' Magazzino tab clicked, before any test clicks its commands.
    ''' </summary>
    Private Sub Avvia()
        Connessione().Dispose()
        ' The My.Forms default instance of StatoAttivita. Closing a shown form disposes it, and VB
        ' then creates a new instance on the next read, so each test starts from a new form.
        f = StatoAttivita.My.MyProject.Forms.frmMain
        ConRisposte(Sub()
                        f.Show()
                        ' Pumps pending window messages, so the form's loading runs inside the
                        ' ConRisposte call where the login is answered.
                        Application.DoEvents()
                    End Sub, Sub(w) Accedi(w, "admin", "admin"))
        Clicca(f.Ribbon1, "Magazzino")
    End Sub

    Private Shared Sub Accedi(ByVal w As Form, ByVal nome As String, ByVal password As String)
        ' Any other form is left alone, so Accedi can receive every form ConRisposte hands it and
        ' act only on the login.
        If Not TypeOf w Is frmLogin Then Return
        DirectCast(w, frmLogin).UsernameTextBox.Text = nome
        DirectCast(w, frmLogin).PasswordTextBox.Text = password
        Premi(w, "LogIn")
    End Sub

    ''' <summary>A command of the group Richiesta Materiale, whose texts repeat those of the group Magazzino.</summary>
    Private Sub Richieste(ByVal testo As String)
        ' Items of every ToolStrip in the ribbon, flattened in the order Trova returns them, so
        ' the item "Richiesta Materiale" comes before the commands that follow it.
        Dim voci = Trova(Of ToolStrip)(f.Ribbon1).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()).ToList()
        ' Searching from "Richiesta Materiale" onward skips the same texts in the Magazzino group.
        ' Here "Controlla" opens viewRichiesteMagazzino, while Clicca(f.Ribbon1, "Controlla")
        ' opens viewMagazzino. If that text is absent, FindIndex gives -1, Skip(-1) skips nothing
        ' and the first match anywhere is clicked.
        voci.Skip(voci.FindIndex(Function(v) v.Text = "Richiesta Materiale")).First(Function(v) v.Text = testo).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The Enter key on a control, as the keyboard or the barcode reader gives it.</summary>
    Private Shared Sub Invio(ByVal c As Control)
        ' OnKeyPress is Protected, so it is reached through reflection. Invoke dispatches on the
        ' control's own type, so overrides run, and KeyPress fires with character 13 without focus
        ' or window messages.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Answers a message: Si to a question, else OK.</summary>
    Private Shared Sub Si(ByVal w As Form)
        ' Takes the first visible button with either text, so one handler serves both questions
        ' and notices. First throws when the form has no such button, failing the test.
        Trova(Of Button)(w).First(Function(b) b.Visible AndAlso (b.Text = "Si" OrElse b.Text = "OK")).PerformClick()
    End Sub

    ''' <summary>
    ''' Reads one column from every row the grid returns and keeps only values with the test's
    ''' prefix, so other data does not matter. Sorting makes the assertions compare fixed arrays
    ''' whatever order the grid shows.
    ''' </summary>
    Private Shared Function Codici(ByVal g As Janus.Windows.GridEX.GridEX, ByVal colonna As String, ByVal prefisso As String) As String()
        Return g.GetRows().Select(Function(r) CStr(r.Cells(colonna).Value)).Where(Function(c) c.StartsWith(prefisso)).OrderBy(Function(c) c).ToArray()
    End Function

    ''' <summary>
    ''' The second database, named by the cnnDbImagingpro setting, where the tests write articles,
    ''' units, stock and movements. It is returned open, and each caller disposes it with Using.
    ''' </summary>
    Private Shared Function Imaging() As SqlConnection
        Dim cnn As New SqlConnection(StatoAttivita.My.MySettings.Default.cnnDbImagingpro)
        cnn.Open()
        Return cnn
    End Function

    Private Shared Sub Richiesta(ByVal cnn As SqlConnection, ByVal codice As String, ByVal stato As Integer, ByVal data As Date, Optional ByVal quantita As Decimal = 2, Optional ByVal note As String = "")
        ' Esegui takes the values after the SQL in the order of @p0, @p1 and so on. UM is always
        ' 'PZ', and the description is "Articolo " plus the code. The tests expect stato 0 for
        ' new, 1 for exported, 2 for cancelled still to export, 3 for exported after a cancel, and
        ' 4 for a new request that was cancelled.
        Esegui(cnn, "INSERT INTO RichiesteMag (CodArt, Descrizione, Quantita, UM, Data, Stato, Note) VALUES (@p0, @p1, @p2, 'PZ', @p3, @p4, @p5)", codice, "Articolo " & codice, quantita, data, stato, note)
    End Sub

    ''' <summary>CodArt and Stato of the requests whose code starts with prefisso.</summary>
    Private Shared Function Stati(ByVal cnn As SqlConnection, ByVal prefisso As String) As Dictionary(Of String, Integer)
        Dim dt As New DataTable
        Using da As New SqlDataAdapter("SELECT CodArt, Stato FROM RichiesteMag WHERE CodArt LIKE @p0", cnn)
            ' The prefix is made only of letters and hex digits, so "%" is the only wildcard and
            ' the match is a plain starts-with.
            da.SelectCommand.Parameters.AddWithValue("@p0", prefisso & "%")
            da.Fill(dt)
        End Using
        ' ToDictionary throws on a repeated CodArt; each test writes distinct codes.
        Return dt.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("CodArt")), Function(r) CInt(r("Stato")))
    End Function

    ''' <summary>
    ''' Checks that the warehouse view can be reached from the requests' view, and that signing in
    ''' as an operator changes its commands in place.
    ''' </summary>
    <Fact>
    Public Sub InventarioDaOgniSchedaEConfermaNegataAllOperatore()
        ' mov lies between 1,000,000,000 and 1,999,999,999, so it fits an Integer. All four
        ' movement rows share it and differ only by IDRiga, so the Finally deletes them by mov
        ' alone.
        Dim art = "I" & n, mov = caso.Next(1000000000, 2000000000), op = "op" & n, anno = Now.Year
        Using cnn = Connessione(), img = Imaging()
            Try
                ' Stock: 10 at the start of the year, a load of 5 and an unload of 2; last year's
                ' opening and movement and another deposit's do not count.
                Esegui(img, "INSERT INTO MAGAnagraficaArticoli (CodArt, Descrizione) VALUES (@p0, @p1)", art, "Articolo " & n)
                ' The movement loop appends n to the letter in m(3), so "C" picks the loading
                ' cause (+1) and "S" the unloading one (-1).
                Esegui(img, "INSERT INTO MAGCausaliMagazzino (CodCausale, FlagQtaGiacenza) VALUES (@p0, 1), (@p1, -1)", "C" & n, "S" & n)
                ' Each array holds deposit, year and quantity; only the first, MAT this year,
                ' should count.
                For Each q In {New Object() {"MAT", anno, 10}, New Object() {"MAT", anno - 1, 1000}, New Object() {"ALT", anno, 500}}
                    Esegui(img, "INSERT INTO MAGQtaDepositiIniz (CodArt, CodDep, CodEsercizio, QtaGiacenza) VALUES (@p0, @p1, @p2, @p3)", art, q(0), q(1), q(2))
                Next
                ' Each array holds row id, quantity, date, cause letter and deposit. The rows are
                ' dated a minute back so they precede the view's loading.
                For Each m In {New Object() {1, 5, Now.AddMinutes(-1), "C", "MAT"}, New Object() {2, 2, Now.AddMinutes(-1), "S", "MAT"},
                               New Object() {3, 100, New Date(anno - 1, 6, 1), "C", "MAT"}, New Object() {4, 50, Now.AddMinutes(-1), "C", "ALT"}}
                    Esegui(img, "INSERT INTO MAGMovRighe (IdMovMag, IDRiga, CodArt, QtaBase, DataReg) VALUES (@p0, @p1, @p2, @p3, @p4)", mov, m(0), art, m(1), m(2))
                    Esegui(img, "INSERT INTO MAGMovDettaglioRighe (IdMovMag, IDRiga, CodCausale, CodDep) VALUES (@p0, @p1, @p2, @p3)", mov, m(0), m(3) & n, m(4))
                Next
                ' The password is stored as Base64 of the UTF-8 bytes of "pw", while Accedi types
                ' "pw" as it is.
                Esegui(cnn, "INSERT INTO Utente (Nome, Password, Descrizione, Tipo, Attivita) VALUES (@p0, @p1, @p2, 'operatore', '')", op, Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("pw")), "Operatore " & n)

                Avvia()
                Clicca(f.Ribbon1, "Inventario")
                Dim v = DirectCast(f.objCurrentView.myView, viewMagazzino)
                ' The expected 13 is 10 opening + 5 loaded − 2 unloaded. Counting the 1000, 100,
                ' 500 or 50 would change it, and Single also fails if the article is listed twice.
                Assert.Equal(13D, CDec(v.grdInventario.GetRows().Single(Function(r) CStr(r.Cells("CodArt").Value) = art).Cells("Giacenza").Value))

                ' From the requests' view a warehouse command loads the warehouse again.
                Richieste("Richiedi")
                Assert.IsType(Of viewRichiesteMagazzino)(f.objCurrentView.myView)
                ' Clicked through Clicca rather than Richieste, "Controlla" is expected to open
                ' viewMagazzino on its Controlla tab, with confirm enabled for admin.
                Clicca(f.Ribbon1, "Controlla")
                v = DirectCast(f.objCurrentView.myView, viewMagazzino)
                Assert.Equal("Controlla", v.uiTab.SelectedTab.Key)
                Assert.True(v.cmdConferma.Enabled)

                ' An operator who signs in cannot confirm and is taken to the unload page.
                Dim menu = Trova(Of ToolStrip)(f.Ribbon1).SelectMany(Function(s) s.Items.OfType(Of ToolStripDropDownButton)()).Single()
                ' The ribbon must hold exactly one drop-down button, as the Single above requires.
                ' Its "Accesso Utente" item brings up the login, which is answered with the
                ' operator's name and "pw".
                ConRisposte(Sub() menu.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Accesso Utente").PerformClick(),
                            Sub(w) Accedi(w, op, "pw"))
                ' v is still the view loaded before the sign-in, so the expected changes happen on
                ' that same object.
                Assert.Equal(op, f.UtenteCorrente.Nome)
                Assert.False(v.cmdConferma.Enabled)
                Assert.Equal("Scarica", v.uiTab.SelectedTab.Key)
            Finally
                ' Rows are deleted dependent-first: detail and movement rows by mov, openings by
                ' article, the two causes, then the article.
                If f IsNot Nothing Then f.Close()
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", op)
                Esegui(img, "DELETE FROM MAGMovDettaglioRighe WHERE IdMovMag = @p0", mov)
                Esegui(img, "DELETE FROM MAGMovRighe WHERE IdMovMag = @p0", mov)
                Esegui(img, "DELETE FROM MAGQtaDepositiIniz WHERE CodArt = @p0", art)
                Esegui(img, "DELETE FROM MAGCausaliMagazzino WHERE CodCausale IN (@p0, @p1)", "C" & n, "S" & n)
                Esegui(img, "DELETE FROM MAGAnagraficaArticoli WHERE CodArt = @p0", art)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RichiestaPerCodiceEDallaRicercaDiUnArticoloScaduto()
        Dim a = "R" & n
        Using cnn = Connessione(), img = Imaging()
            Try
                ' "B" & n becomes the base unit ("Pezzo") and "A" & n the purchase unit
                ' ("Scatola"). The request form is expected to offer the purchase unit.
                Esegui(img, "INSERT INTO MAGUnitaMisura (CodUnMis, Descrizione) VALUES (@p0, @p1), (@p2, @p3)", "B" & n, "Pezzo " & n, "A" & n, "Scatola " & n)
                ' a is valid; a & "S" expired; a & "T" a finished product (type 2); a & "D" of another deposit.
                For Each r In {New Object() {a, Now.AddYears(1), 1, "MAT"}, New Object() {a & "S", New Date(2000, 1, 1), 1, "MAT"},
                               New Object() {a & "T", Now.AddYears(1), 2, "MAT"}, New Object() {a & "D", Now.AddYears(1), 1, "ALT"}}
                    ' In each array, r(0) is the code, r(1) FineValidita, r(2) TipoArticolo and
                    ' r(3) the deposit of origin.
                    Esegui(img, "INSERT INTO MAGAnagraficaArticoli (CodArt, Descrizione, CodUnMisBase, CodUnMisAcq, TipoArticolo, FineValidita) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                           r(0), "Articolo " & CStr(r(0)), "B" & n, "A" & n, r(2), r(1))
                    Esegui(img, "INSERT INTO MagArticoliProduzione (CodArt, CodDepProvenienza) VALUES (@p0, @p1)", r(0), r(3))
                Next
                Esegui(img, "INSERT INTO MAGQtaDepositiIniz (CodArt, CodDep, CodEsercizio, QtaGiacenza) VALUES (@p0, 'MAT', @p1, 4)", a, Now.Year)

                Avvia()
                Richieste("Richiedi")
                Dim v = DirectCast(f.objCurrentView.myView, viewRichiesteMagazzino)
                ' The code is typed in lower case, yet description, stock 4 and unit "Scatola"
                ' must be found, with the expired box left clear.
                v.edCodice.Text = a.ToLower()
                Invio(v.edCodice)
                Assert.Equal("Articolo " & a, v.edDescrizione.Text)
                Assert.Equal(4D, CDec(v.edGiacenza.Value))
                Assert.Equal("Scatola " & n, v.cmbUM.Text)
                Assert.False(v.chkScaduto.Checked)
                ConRisposte(Sub() v.cmdConferma.PerformClick(), AddressOf Si)

                ' The search lists the valid articles of the deposit; with the box ticked, the expired ones too.
                Dim trovati As New List(Of String())
                ' With the code box empty, Enter must open the search. The handler casts directly
                ' to frmRicercaArticolo, so any other form appearing fails the test.
                v.edCodice.Text = ""
                ConRisposte(Sub() Invio(v.edCodice),
                            Sub(w)
                                Dim r = DirectCast(w, frmRicercaArticolo)
                                r.edCodice.Text = a
                                r.btnCercaArticolo.PerformClick()
                                ' The first search must drop the expired "S", the type-2 "T" and
                                ' the ALT "D". Ticking chkCercaArtScaduti must add only "S".
                                trovati.Add(Codici(r.grdArticoli, "Codice", a))
                                r.chkCercaArtScaduti.Checked = True
                                r.btnCercaArticolo.PerformClick()
                                trovati.Add(Codici(r.grdArticoli, "Codice", a))
                                ' Selecting the expired row and pressing Enter in the grid carries
                                ' it back to the request form, where chkScaduto is then expected
                                ' ticked.
                                r.grdArticoli.Row = r.grdArticoli.GetRows().Single(Function(x) CStr(x.Cells("Codice").Value) = a & "S").Position
                                Invio(r.grdArticoli)
                            End Sub)
                Assert.Equal({a}, trovati(0))
                Assert.Equal({a, a & "S"}, trovati(1))
                Assert.True(v.chkScaduto.Checked)
                Dim domande As New List(Of String)
                ConRisposte(Sub() v.cmdConferma.PerformClick(),
                            Sub(w)
                                domande.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                Si(w)
                            End Sub)
                ' The first message warns that the article is expired. Exactly one more follows,
                ' and both are answered Si, so the expired request is saved.
                Assert.StartsWith("L'articolo è scaduto!", domande(0))
                Assert.Equal(2, domande.Count)

                Using cmd As New SqlCommand("SELECT CodArt, Quantita, UM, Stato FROM RichiesteMag WHERE CodArt LIKE @p0 ORDER BY CodArt", cnn)
                    cmd.Parameters.AddWithValue("@p0", a & "%")
                    Using r = cmd.ExecuteReader()
                        Assert.True(r.Read())
                        ' No quantity is ever typed, so 1 is what the form starts with; stato 0
                        ' marks a new request. ORDER BY CodArt puts a before a & "S".
                        Assert.Equal({a, "1", "Scatola " & n, "0"}, {CStr(r(0)), CDec(r(1)).ToString("0"), CStr(r(2)), CStr(r(3))})
                        Assert.True(r.Read())
                        Assert.Equal(a & "S", CStr(r(0)))
                        Assert.False(r.Read())
                    End Using
                End Using

                ' Back on the request page after another one, the form starts over.
                Richieste("Controlla")
                ' Going to Controlla and back must reset the fields, with the code box showing its
                ' placeholder.
                Richieste("Richiedi")
                Assert.Equal("<Inserisci Codice Articolo>", v.edCodice.Text)
                Assert.Equal("", v.edDescrizione.Text)
            Finally
                If f IsNot Nothing Then f.Close()
                Esegui(cnn, "DELETE FROM RichiesteMag WHERE CodArt LIKE @p0", a & "%")
                Esegui(img, "DELETE FROM MAGQtaDepositiIniz WHERE CodArt = @p0", a)
                Esegui(img, "DELETE FROM MagArticoliProduzione WHERE CodArt LIKE @p0", a & "%")
                Esegui(img, "DELETE FROM MAGAnagraficaArticoli WHERE CodArt LIKE @p0", a & "%")
                Esegui(img, "DELETE FROM MAGUnitaMisura WHERE CodUnMis IN (@p0, @p1)", "B" & n, "A" & n)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RichiesteControllateCorretteEdEliminate()
        Dim a = "K" & n
        Using cnn = Connessione()
            Try
                ' Each code ends with its stato (a0, a1, a4), and all are dated an hour back.
                For Each s In {0, 1, 4}
                    Richiesta(cnn, a & s, s, Now.AddHours(-1))
                Next
                Avvia()
                Richieste("Controlla")
                Dim v = DirectCast(f.objCurrentView.myView, viewRichiesteMagazzino)
                v.edRichiesteArticolo.Text = a.ToLower()
                Invio(v.edRichiesteArticolo)
                ' Only stato 0 and 1 are listed; a4 is not.
                Assert.Equal({a & "0", a & "1"}, Codici(v.grdMovimenti, "CodArt", a))

                ' The quantity typed in the grid is saved.
                v.grdMovimenti.Row = v.grdMovimenti.GetRows().Single(Function(r) CStr(r.Cells("CodArt").Value) = a & "0").Position
                ' Trova must find exactly one DataGridView inside the grid; the edit goes through
                ' it as typing would.
                Dim dgv = Trova(Of DataGridView)(v.grdMovimenti).Single()
                dgv.CurrentCell = dgv(dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Quantità").Index, dgv.CurrentCell.RowIndex)
                dgv.BeginEdit(True)
                dgv.EditingControl.Text = "7"
                ' EndEdit commits the "7", and the query below expects it already stored, with no
                ' save step between.
                dgv.EndEdit()
                Using cmd As New SqlCommand("SELECT Quantita FROM RichiesteMag WHERE CodArt = @p0", cnn)
                    cmd.Parameters.AddWithValue("@p0", a & "0")
                    Assert.Equal(7D, CDec(cmd.ExecuteScalar()))
                End Using

                ' Cancelled: a new request leaves the exports, an exported one waits for the next.
                For Each c In {a & "0", a & "1"}
                    ' Each request is selected by its grid position before btnElimina, and every
                    ' confirmation is answered Si.
                    v.grdMovimenti.Row = v.grdMovimenti.GetRows().Single(Function(r) CStr(r.Cells("CodArt").Value) = c).Position
                    ConRisposte(Sub() v.btnElimina.PerformClick(), AddressOf Si)
                Next
                Assert.Empty(Codici(v.grdMovimenti, "CodArt", a))
                ' a0 (new) becomes 4, and a1 (exported) becomes 2, so the next export carries the
                ' cancel. a4, never listed, stays 4.
                Assert.Equal(New Dictionary(Of String, Integer) From {{a & "0", 4}, {a & "1", 2}, {a & "4", 4}}, Stati(cnn, a))
            Finally
                If f IsNot Nothing Then f.Close()
                Esegui(cnn, "DELETE FROM RichiesteMag WHERE CodArt LIKE @p0", a & "%")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RichiesteEvaseEliminateFinoAllaData()
        ' A midnight between 1990 and 2009, plus 0 to 359 days.
        Dim a = "P" & n, giorno = New Date(1990 + caso.Next(20), 1, 1).AddDays(caso.Next(360))
        Using cnn = Connessione()
            Try
                ' Exported (1, and 3 after a cancel) up to the day go; new (0), cancelled still to
                ' export (2) and those of the day after stay.
                Richiesta(cnn, a & "A", 1, giorno.AddHours(23))
                Richiesta(cnn, a & "B", 3, giorno.AddHours(8))
                Richiesta(cnn, a & "C", 0, giorno)
                Richiesta(cnn, a & "D", 2, giorno)
                ' A at 23:00 must go, so the cutoff covers the whole day; B at 08:00 goes too. C
                ' and D, at midnight of the day, stay because of their stato, and E at noon of the
                ' next day stays because of its date.
                Richiesta(cnn, a & "E", 1, giorno.AddDays(1).AddHours(12))
                Avvia()
                Richieste("Controlla")
                Dim v = DirectCast(f.objCurrentView.myView, viewRichiesteMagazzino)
                v.edRichiesteArticolo.Text = a
                ' Filter text and cutoff date are both set before the button is clicked; no Enter
                ' is sent to the filter box.
                v.ccEliminaMovimenti.Value = giorno
                ConRisposte(Sub() v.btnEliminaFinoA.PerformClick(), AddressOf Si)
                Assert.Equal({a & "C", a & "D", a & "E"}, Stati(cnn, a).Keys.OrderBy(Function(c) c))
            Finally
                If f IsNot Nothing Then f.Close()
                Esegui(cnn, "DELETE FROM RichiesteMag WHERE CodArt LIKE @p0", a & "%")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RichiesteEsportateNeiDueFileEMarcate()
        ' The folder sits under the temp path with the test's suffix; both export files are
        ' expected inside it.
        Dim a = "E" & n, cartella = Path.Combine(Path.GetTempPath(), "rich" & n)
        Dim file = Path.Combine(cartella, "Richieste.xls")
        Using cnn = Connessione()
            Try
                ' The note is split by a CRLF, and the quantity 2.5 checks the decimal output.
                Richiesta(cnn, a & "0", 0, Now.AddHours(-1), 2.5D, "prima" & vbCrLf & "riga")
                Richiesta(cnn, a & "2", 2, Now.AddHours(-2), 3D)
                Directory.CreateDirectory(cartella)
                Avvia()
                Richieste("Esporta")
                Dim v = DirectCast(f.objCurrentView.myView, viewRichiesteMagazzino)
                ' Both new (0) and cancelled-still-to-export (2) requests are listed.
                Assert.Equal({a & "0", a & "2"}, Codici(v.grdEsporta, "CodArt", a))
                ' A request made after the list was loaded is not in the files, and stays to export.
                Richiesta(cnn, a & "3", 0, Now)
                ' The save dialog gets the file name, then the message is answered.
                ConRisposte(Sub() v.btnAcquisisci.PerformClick(),
                            Sub(w)
                                ' The handler receives both forms. The message box is answered Si;
                                ' any other form is treated as the save dialog.
                                If TypeOf w Is frmMsgBox Then
                                    Si(w)
                                Else
                                    ' The combo box holding the suggested "RichiesteMagazzino_"
                                    ' name gets the full path instead.
                                    Trova(Of ComboBox)(w).First(Function(c) c.Text.StartsWith("RichiesteMagazzino_")).Text = file
                                    Premi(w, "Save")
                                End If
                            End Sub)

                ' A cancelled request is written with a negative quantity, in the tab-separated file only.
                Dim righe = IO.File.ReadAllLines(file).Select(Function(l) l.Split(ControlChars.Tab)).ToDictionary(Function(c) c(2))
                ' The tab-split lines are keyed by the code in column 2. From column 4 on come the
                ' quantity in "0.0" with the current culture's separator, the stato before export,
                ' the note with its line break removed, and the code between asterisks.
                Assert.Equal({Format(2.5D, "0.0"), "0", "primariga", "*" & a & "0*"}, righe(a & "0").Skip(4))
                Assert.Equal({"-" & Format(3D, "0.0"), "2", "", "*" & a & "2*"}, righe(a & "2").Skip(4))
                ' Richieste.txt is written beside the chosen file and is split by semicolons; it
                ' holds a0 with its quantity and nothing of a2.
                Dim testo = IO.File.ReadAllText(Path.Combine(cartella, "Richieste.txt"))
                Assert.Contains(a & "0;" & Format(2.5D, "0.0") & ";", testo)
                Assert.DoesNotContain(a & "2", testo)
                ' The export moves a0 from 0 to 1 and a2 from 2 to 3, while a3 stays 0.
                Assert.Equal(New Dictionary(Of String, Integer) From {{a & "0", 1}, {a & "2", 3}, {a & "3", 0}}, Stati(cnn, a))
                ' The grid is reloaded and shows only a3.
                Assert.Equal({a & "3"}, Codici(v.grdEsporta, "CodArt", a))
            Finally
                If f IsNot Nothing Then f.Close()
                Esegui(cnn, "DELETE FROM RichiesteMag WHERE CodArt LIKE @p0", a & "%")
                If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
            End Try
        End Using
    End Sub
End Class
