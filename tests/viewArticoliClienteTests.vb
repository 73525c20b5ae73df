Imports System.Windows.Forms

''' <summary>
''' The customers' article codes and barcodes (tab Etichette Cl.) for a customer of each test's
''' own in IMAGING and articles of its own: the list with its conflict states, the choice of the
''' customer, barcodes added by hand or imported from a CSV file, save, discard, delete, and the
''' article's own window.
''' </summary>
Public Class viewArticoliClienteTests
    ''' <summary>
    ''' A customer code of this test instance's own; xUnit builds one instance per test.
    ''' </summary>
    Private ReadOnly cliente As String = Codice("C")
    ''' <summary>
    ''' The random Integer is widened to Long before the multiplication, so 1,999,999,999 × 10 does
    ''' not overflow; each instance gets a block of ten, e.g. 1234567890 gives articles 12345678900,
    ''' 12345678901, 12345678902.
    ''' </summary>
    Private ReadOnly id As Long = New Random().Next(1000000000, 2000000000) * 10L
    ''' <summary>
    ''' CSV files written by Importa, deleted by Pulisci.
    ''' </summary>
    Private ReadOnly files As New List(Of String)

    ''' <summary>
    ''' Inserts article id+n for this customer, then one row per barcode; with no barcodes given,
    ''' the article has none.
    ''' </summary>
    Private Sub Articolo(ByVal cnn As Data.SqlClient.SqlConnection, ByVal n As Integer, ByVal codiceArticolo As String, ByVal descrizione As String, ByVal ParamArray barcodes() As String)
        Esegui(cnn, "INSERT INTO ArticoliCliFor (IDArticolo, IDCliente, Codice, Descrizione) VALUES (@p0, @p1, @p2, @p3)", id + n, cliente, codiceArticolo, descrizione)
        For Each b In barcodes
            Esegui(cnn, "INSERT INTO BarcodeArticoliCliFor (IDArticolo, Barcode) VALUES (@p0, @p1)", id + n, b)
        Next
    End Sub

    ''' <summary>
    ''' A new open connection to the IMAGING database; callers dispose it.
    ''' </summary>
    Private Function Imaging() As Data.SqlClient.SqlConnection
        Dim cnn As New Data.SqlClient.SqlConnection(StatoAttivita.My.MySettings.Default.cnnDbImagingpro)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>
    ''' The customer is written to IMAGING's STDAnagrafiche as a customer (Cliente = 1) before the
    ''' view is entered, so that the view can offer it for choosing.
    ''' </summary>
    Private Function Vista() As viewArticoliCliente
        Using cnn = Imaging()
            Esegui(cnn, "INSERT INTO STDAnagrafiche (IdAnagrafica, RagioneSociale, RagioneSociale2, Cliente) VALUES (@p0, @p1, '', 1)", cliente, "Cliente " & cliente)
        End Using
        Return DirectCast(Entra("RTArticoliCF").objCurrentView.myView, viewArticoliCliente)
    End Function

    ''' <summary>The customer and, when given, one of its articles, as the user picks them.</summary>
    Private Sub Scegli(ByVal v As viewArticoliCliente, Optional ByVal n As Integer = -1)
        v.comboCliente.Value = cliente
        ' Fails at once if the combo did not keep the code, before any article is picked.
        Assert.Equal(cliente, v.comboCliente.Value)
        ' n = -1, the default, picks only the customer; otherwise it picks article id+n.
        If n >= 0 Then v.comboArticolo.Value = id + n
    End Sub

    Private Sub Pulisci(ByVal cnn As Data.SqlClient.SqlConnection)
        Principale.Close()
        ' Barcodes go first: they are found through their articles' IDCliente, and once the
        ' articles are deleted the subquery would find none.
        Esegui(cnn, "DELETE FROM BarcodeArticoliCliFor WHERE IDArticolo IN (SELECT IDArticolo FROM ArticoliCliFor WHERE IDCliente = @p0)", cliente)
        Esegui(cnn, "DELETE FROM ArticoliCliFor WHERE IDCliente = @p0", cliente)
        Using cnnI = Imaging()
            Esegui(cnnI, "DELETE FROM STDAnagrafiche WHERE IdAnagrafica = @p0", cliente)
        End Using
        ' Delete does not throw on a file that is already gone.
        files.ForEach(AddressOf File.Delete)
    End Sub

    ''' <summary>This customer's rows in the grid, as "code barcode" (Barcode may be empty).</summary>
    Private Function Righe(ByVal v As viewArticoliCliente) As IEnumerable(Of String)
        ' Rows of other customers are ignored; an article without a barcode gives "A2 " with a
        ' trailing space, and sorting makes the expected arrays independent of grid order.
        Return v.gridArticoli.GetDataRows().Where(Function(r) CStr(r.Cells("IDCliente").Value) = cliente).Select(Function(r) r.Cells("Codice").Text & " " & r.Cells("Barcode").Text).OrderBy(Function(s) s)
    End Function

    Private Function Barcodes(ByVal cnn As Data.SqlClient.SqlConnection, ByVal idArticolo As Long) As String
        Using cmd As New Data.SqlClient.SqlCommand("SELECT Barcode FROM BarcodeArticoliCliFor WHERE IDArticolo = @p0 ORDER BY Barcode", cnn)
            cmd.Parameters.AddWithValue("@p0", idArticolo)
            Using rd = cmd.ExecuteReader()
                Dim l As New List(Of String)
                While rd.Read()
                    l.Add(rd.GetString(0))
                End While
                ' Space-separated and sorted; an article with no barcodes gives "", which is how
                ' "0 " arises in ArticoloNellaSuaFinestra.
                Return String.Join(" ", l)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The ribbon's CSV import: the customer confirmed with Enter in its combo, then the file
    ''' chosen in the open-file window.
    ''' </summary>
    Private Sub Importa(ByVal ParamArray righeFile() As String)
        ' Each import writes a new file name, so two imports in one test do not overwrite each
        ' other.
        Dim nome = Path.Combine(Path.GetTempPath(), Codice("etichette") & ".csv")
        File.WriteAllLines(nome, righeFile)
        files.Add(nome)
        ' The customer-selection window gets the customer and Enter; any other window is treated
        ' as the open-file dialog.
        ConRisposte(Sub() Clicca(Principale.Ribbon1, "Importa da CSV"),
                    Sub(w)
                        If TypeOf w Is frmSelezioneCliente Then
                            Dim s = DirectCast(w, frmSelezioneCliente)
                            s.comboCliente.Value = cliente
                            Tasto(s.comboCliente, Keys.Enter)
                        Else
                            ' The exact-type check skips ComboBox subclasses; the plain drop-down
                            ' combo takes the file path before Open.
                            Trova(Of ComboBox)(w).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = nome
                            Dopo(w, "Open")
                        End If
                    End Sub)
    End Sub

    ''' <summary>Conflicts: a barcode on two codes (3), an article without barcodes (2), none (0).</summary>
    <Fact>
    Public Sub ElencoConStatoDeiConflitti()
        Using cnn = Connessione()
            Try
                ' B1 sits on A1 and A3, so both rows are expected with state 3; B2 is only on A1
                ' (state 0); A2 has none and shows one empty-barcode row with state 2.
                Articolo(cnn, 0, "A1", "Uno", "B1", "B2")
                Articolo(cnn, 1, "A2", "Due")
                Articolo(cnn, 2, "A3", "Tre", "B1")
                Dim v = Vista()
                Dim stati = v.gridArticoli.GetDataRows().Where(Function(r) CStr(r.Cells("IDCliente").Value) = cliente).ToDictionary(Function(r) r.Cells("Codice").Text & " " & r.Cells("Barcode").Text, Function(r) CInt(r.Cells("Stato").Value))
                Assert.Equal(New Dictionary(Of String, Integer) From {{"A1 B1", 3}, {"A1 B2", 0}, {"A2 ", 2}, {"A3 B1", 3}}, stati)
                ' Both B1 rows have state 3, so the text is the same whichever of them Riga
                ' returns.
                Assert.Equal("BARCODE CON PIU' ARTICOLI", Riga(v.gridArticoli, "Barcode", "B1").Cells("Stato").Text)
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SceltaDelCliente()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno")
                Articolo(cnn, 1, "A2", "Due")
                Dim v = Vista()
                Scegli(v, 1)
                ' Picking an existing article fills its code and description, and the description
                ' becomes read-only.
                Assert.Equal({"A2", "Due"}, {v.comboArticolo.Text, v.edDescrizione.Text})
                Assert.True(v.edDescrizione.ReadOnly)
                Assert.Equal({"A1", "A2"}, v.ArticoliCF.Tables("Articoli").Rows.Cast(Of Data.DataRow).Select(Function(r) r("Codice")))
                ' The grid's IDCliente default is the chosen customer, so rows added by hand
                ' belong to it.
                Assert.Equal(cliente, v.gridArticoli.RootTable.Columns("IDCliente").DefaultValue)
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>A numeric range (asked for, both ends in, zero-padded), one code, a duplicate refused.</summary>
    <Fact>
    Public Sub AggiungiIntervalloEUnBarcode()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno")
                Dim v = Vista()
                Scegli(v, 0)
                Dim messaggi As New List(Of String)
                ' The range R0098–R0102 with both ends included gives five zero-padded codes; then
                ' S1 alone, then S1 again.
                For Each coppia In {({"R0098", "R0102"}), ({"S1", ""}), ({"S1", ""})}
                    v.edBarcode.Text = coppia(0)
                    v.edBarcodeA.Text = coppia(1)
                    ConRisposte(Sub() v.btnAggiungi.PerformClick(),
                                Sub(w)
                                    messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                    ' Si when frmMsgBox shows its yes button (a question), OK
                                    ' otherwise (a notice).
                                    Premi(w, If(DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                End Sub)
                Next
                ' The single S1 raises no message; only the range question and the duplicate
                ' refusal are recorded.
                Assert.Equal({"Sei sicuro di voler inserire 4 etichette?", "Etichetta 'S1' già presente."}, messaggi)
                Assert.Equal({"A1 ", "A1 R0098", "A1 R0099", "A1 R0100", "A1 R0101", "A1 R0102", "A1 S1"}, Righe(v))
                ' IDArticolo -1 marks unsaved rows: five from the range plus S1, each carrying the
                ' article's description.
                Assert.Equal(6, v.gridArticoli.GetDataRows().Count(Function(r) CLng(r.Cells("IDArticolo").Value) = -1 AndAlso r.Cells("Descrizione").Text = "Uno"))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>A second import adds its own rows only.</summary>
    <Fact>
    Public Sub ImportaDaCsvDueFile()
        Using cnn = Connessione()
            Try
                Dim v = Vista()
                Importa("I1;Importato uno;I100")
                ' The line with an empty code adds no row, and I1 from the first file is not added
                ' again.
                Importa("I2;Importato due;I200", ";senza codice;I300")
                Assert.Equal({"I1 I100", "I2 I200"}, Righe(v))
                Assert.Equal("Importato due", Riga(v.gridArticoli, "Barcode", "I200").Cells("Descrizione").Text)
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A barcode for an existing article, and a new article (its number from the ArticoliCF
    ''' counter) with its barcode.
    ''' </summary>
    <Fact>
    Public Sub SalvaEtichette()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno", "P1")
                Dim v = Vista()
                Scegli(v, 0)
                v.edBarcode.Text = "P2"
                v.btnAggiungi.PerformClick()
                ' Clearing the combo's value and typing N1 starts a new article instead of editing
                ' A1.
                v.comboArticolo.Value = Nothing
                v.comboArticolo.Text = "N1"
                v.edDescrizione.Text = "Nuovo"
                v.edBarcode.Text = "P3"
                v.btnAggiungi.PerformClick()
                Dim messaggi As New List(Of String)
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Salva"),
                            Sub(w)
                                messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                Premi(w, "OK")
                            End Sub)
                Assert.Equal({"Salvataggio dati effettuato correttamente."}, messaggi)
                Assert.Equal("P1 P2", Barcodes(cnn, id))
                Dim nuovo = CLng(Valore(cnn, "SELECT IDArticolo FROM ArticoliCliFor WHERE IDCliente = @p0 AND Codice = 'N1' AND Descrizione = 'Nuovo' AND UserIns = 'admin'", cliente))
                ' The new article's ID equals the ArticoliCF counter's value after saving.
                Assert.Equal(nuovo, CLng(Valore(cnn, "SELECT Valore FROM Contatore WHERE ID = 'ArticoliCF'")))
                Assert.Equal("P3", Barcodes(cnn, nuovo))
                Assert.Equal({"A1 P1", "A1 P2", "N1 P3"}, Righe(v))
                ' After saving, no row keeps the -1 marker of unsaved rows.
                Assert.DoesNotContain(v.gridArticoli.GetDataRows(), Function(r) CLng(r.Cells("IDArticolo").Value) = -1)
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Enter moves from the customer to the article; after a code typed by hand it opens the
    ''' description, which is saved with the new article.
    ''' </summary>
    <Fact>
    Public Sub InvioDopoUnCodiceNuovo()
        Using cnn = Connessione()
            Try
                Dim v = Vista()
                Scegli(v)
                ' Enter on the customer moves focus to the article combo; Enter after a typed new
                ' code moves it to an editable description (no " chiusa").
                Tasto(v.comboCliente, Keys.Enter)
                Dim visti As New List(Of String) From {v.ActiveControl.Name}
                v.comboArticolo.Text = "N2"
                Tasto(v.comboArticolo, Keys.Enter)
                visti.Add(v.ActiveControl.Name & If(v.edDescrizione.ReadOnly, " chiusa", ""))
                v.edDescrizione.Text = "Scritta a mano"
                v.edBarcode.Text = "P4"
                v.btnAggiungi.PerformClick()
                ConRisposte(Sub() Clicca(Principale.Ribbon1, "Salva"), Sub(w) Premi(w, "OK"))
                Assert.Equal({"comboArticolo", "edDescrizione"}, visti)
                Assert.Equal("Scritta a mano", Valore(cnn, "SELECT Descrizione FROM ArticoliCliFor WHERE IDCliente = @p0 AND Codice = 'N2'", cliente))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AnnullaModifiche()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno", "Q1")
                Dim v = Vista()
                ' Q3 comes from the import and Q2 is added by hand; neither is saved, so undoing
                ' leaves only Q1 in both the grid and the database.
                Importa("A1;Uno;Q3")
                Scegli(v, 0)
                v.edBarcode.Text = "Q2"
                v.btnAggiungi.PerformClick()
                Assert.Equal({"A1 Q1", "A1 Q2", "A1 Q3"}, Righe(v))
                Clicca(Principale.Ribbon1, "Annulla Modifiche")
                Assert.Equal({"A1 Q1"}, Righe(v))
                Assert.Equal("Q1", Barcodes(cnn, id))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A saved barcode leaves the database after confirmation; an imported one only the grid (it is
    ''' the list's last row, which the grid then leaves). One added by hand and not saved stays.
    ''' </summary>
    <Fact>
    Public Sub EliminaBarcode()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno", "Z1", "Z2")
                Dim v = Vista()
                Importa("A1;Uno;Z9")
                Scegli(v, 0)
                v.edBarcode.Text = "Z5"
                v.btnAggiungi.PerformClick()
                Dim messaggi As New List(Of String)
                ' Z1 is saved and asks for confirmation, answered Si; Z9 was only imported and
                ' raises no question, so just one message is expected.
                For Each b In {"Z1", "Z9"}
                    ConRisposte(Sub() CliccaCella(v.gridArticoli, Riga(v.gridArticoli, "Barcode", b), ""),
                                Sub(w)
                                    messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                    Premi(w, "Si")
                                End Sub)
                Next
                Assert.Equal({"Sei sicuro di voler eliminare il barcode 'Z1' per l'articolo 'A1'?"}, messaggi)
                Assert.Equal("Z2", Barcodes(cnn, id))
                ' Z5, added by hand and never saved, stays in the grid.
                Assert.Equal({"A1 Z2", "A1 Z5"}, Righe(v))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The article's window from the ribbon, on the article chosen in the view: Enter moves from
    ''' the customer to the article and on to the barcode; a new description and barcode saved;
    ''' a saved barcode deleted; the article deleted with its barcodes.
    ''' </summary>
    <Fact>
    Public Sub ArticoloNellaSuaFinestra()
        Using cnn = Connessione()
            Try
                Articolo(cnn, 0, "A1", "Uno", "K1", "K2")
                Dim v = Vista()
                Scegli(v, 0)
                Dim visti As New List(Of String)
                Dim errore As Exception = Nothing
                ' The ribbon item's caption is matched with its leading space.
                ConRisposte(Sub() Clicca(Principale.Ribbon1, " Articoli"),
                            Sub(w)
                                If TypeOf w Is frmMsgBox Then
                                    Premi(w, If(DirectCast(w, frmMsgBox).btnSi.Visible, "Si", "OK"))
                                    Return
                                End If
                                Dim d = DirectCast(w, frmArticoloCF)
                                ' The steps are posted through BeginInvoke so that they run on the
                                ' window's message loop after this handler returns, not inside it.
                                d.BeginInvoke(New MethodInvoker(
                                    Sub()
                                        Try
                                            Tasto(d.comboCliente, Keys.Enter)
                                            ' Enter on the customer is expected to move focus to
                                            ' comboArticolo, and Enter there to edBarcode.
                                            visti.Add(d.ActiveControl.Name)
                                            Tasto(d.comboArticolo, Keys.Enter)
                                            visti.Add(d.ActiveControl.Name)
                                            d.edDescrizione.Text = "Uno modificato"
                                            d.edBarcode.Text = "K3"
                                            Premi(d, "Aggiungi")
                                            Premi(d, "Salva")
                                            visti.Add(Valore(cnn, "SELECT Descrizione FROM ArticoliCliFor WHERE IDArticolo = @p0", id) & ": " & Barcodes(cnn, id))
                                            ' Deleting saved barcode K1 asks for confirmation,
                                            ' which the handler's frmMsgBox branch answers Si; the
                                            ' database then holds "K2 K3".
                                            CliccaCella(d.gridBarcode, Riga(d.gridBarcode, "Barcode", "K1"), "")
                                            visti.Add(Barcodes(cnn, id))
                                            Premi(d, "Cancella")
                                            ' Cancella removes the article together with its
                                            ' barcodes, giving a count of 0 and "" for the
                                            ' barcodes, so "0 ".
                                            visti.Add(Valore(cnn, "SELECT COUNT(*) FROM ArticoliCliFor WHERE IDArticolo = @p0", id) & " " & Barcodes(cnn, id))
                                        Catch ex As Exception
                                            ' Exceptions raised inside the window's loop would not
                                            ' reach the test, so they are kept here and rethrown
                                            ' once ConRisposte returns.
                                            errore = ex
                                        Finally
                                            ' Esci runs even after a failure, so the window closes
                                            ' and ConRisposte can return.
                                            Premi(d, "Esci")
                                        End Try
                                    End Sub))
                            End Sub)
                If errore IsNot Nothing Then Throw errore
                Assert.Equal({"comboArticolo", "edBarcode", "Uno modificato: K1 K2 K3", "K2 K3", "0 "}, visti)
                ' With the article deleted, the view lists no row of this customer.
                Assert.Empty(Righe(v))
            Finally
                Pulisci(cnn)
            End Try
        End Using
    End Sub
End Class
