Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' The job editor (frmLavoro) as the list of jobs in production opens it: new job, edit by
''' double-click, duplicate, delete and print from the ribbon. The customer and its contact come
''' from IMAGING, the activities from defAttivita, and attachments are copied into the archive
''' folder (CFGManager.FilesArchPath, a temporary folder here). Each test has its own customer,
''' activities and folders, made in the constructor and removed in Dispose.
''' </summary>
Public Class LavoroEditorTests
    Implements IDisposable

    ''' <summary>
    ''' A new instance, and so a new codice, is made for each test: "T" plus the first 8 hex digits
    ''' of a new GUID. It is the customer ID, the department code, the prefix of every activity code
    ''' and document number, and the temp folder name, so every row and file a test makes can be
    ''' found and removed by it.
    ''' </summary>
    Private ReadOnly codice As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Dispose deletes this folder recursively, which takes the archive and any source files made
    ''' here with it.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), codice)
    Private ReadOnly archivio As String = Path.Combine(cartella, "archivio")
    ''' <summary>
    ''' Its text is saved in the constructor and written back in Dispose, or the file is deleted if
    ''' it did not exist, so whatever the run leaves in Generale.xml is undone.
    ''' </summary>
    Private ReadOnly generale As String = Path.Combine(Path.GetDirectoryName(GetType(CFGManager).Assembly.Location), "ConfigurationFiles", "Generale.xml")
    Private ReadOnly vecchiaConfigurazione As String
    ''' <summary>
    ''' Texts of message boxes in the order they were answered, by Rispondi or by a test's own
    ''' branch; tests compare the whole sequence, so an extra or missing box fails them.
    ''' </summary>
    Private ReadOnly messaggi As New List(Of String)
    ''' <summary>
    ''' Set by Poi when a step throws and by Rispondi on an unexpected window; each test rethrows it
    ''' after ConRisposte returns, so a failure caught inside a window callback still fails the
    ''' test.
    ''' </summary>
    Private errore As Exception

    Public Sub New()
        Connessione().Dispose()
        ' The IMAGING connection string is derived from cnnDbSQL by swapping
        ' "Catalog=StatoAttivita" for "Catalog=IMAGING", so both catalogs are reached on the same
        ' server; if that text is absent, both strings name the same catalog.
        StatoAttivita.My.MySettings.Default("cnnDbImagingpro") = StatoAttivita.My.MySettings.Default.cnnDbSQL.Replace("Catalog=StatoAttivita", "Catalog=IMAGING")
        ' Nothing records that Generale.xml did not exist, so Dispose deletes it instead of
        ' restoring it.
        vecchiaConfigurazione = If(File.Exists(generale), File.ReadAllText(generale), Nothing)
        Directory.CreateDirectory(archivio)
        ' Attachments the editor copies then land under archivio, inside the test's own temp
        ' folder.
        CFGManager.FilesArchPath = archivio
        Using cnn = Imaging()
            ' RagioneSociale2 is left empty; NuovoLavoroDalNastro expects the saved customer name
            ' to be RagioneSociale followed by one space.
            Esegui(cnn, "INSERT INTO STDAnagrafiche (IdAnagrafica, RagioneSociale, RagioneSociale2, Telefono, Cliente, Fornitore) VALUES (@p0, @p1, '', '051 123456', 1, 0)", codice, "Cliente " & codice)
            ' The contact whose mobile and mail the editor is expected to show in edRecapitoRef,
            ' joined by ", ", and whose name and surname become ReferenteCliente.
            Esegui(cnn, "INSERT INTO STDAnagRiferimenti (IDAnagrafica, Nome, Cognome, Cellulare, Mail) VALUES (@p0, 'Mario', 'Rossi', '333 1234567', 'mario@esempio.it')", codice)
        End Using
        Using cnn = Connessione()
            ' The department code equals codice, so Dispose can delete the activity definitions by
            ' Reparto and the department by Codice.
            Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note, Sequenza) VALUES (@p0, 'Reparto di prova', '', 1)", codice)
            For Each a In {"A", "B", "C"}
                ' Three definitions, codice & "A", "B" and "C", all in production and enabled;
                ' Sequenza is the letter's character code (65, 66, 67), so they sort A, B, C.
                Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione, Sequenza, ProponiSempre, InProduzione, Disabilitata) VALUES (@p0, @p1, @p2, @p3, 0, 1, 0)", codice & a, codice, "Attività " & a, AscW(a))
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using cnn = Connessione()
            ' Every job whose customer is codice, including those the editor made during the test,
            ' since they are all saved with this customer.
            Const lavori = "(SELECT ID FROM Lavoro WHERE IDCliente = @p0)"
            Const attivita = "(SELECT ID FROM Attivita WHERE IDLavoro IN " & lavori & ")"
            ' Rows that refer to an activity or a job are deleted before it, so that, if the
            ' tables have foreign keys, no delete is refused.
            Esegui(cnn, "DELETE FROM Log_StatoAttivita WHERE IDAttivita IN " & attivita, codice)
            Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita IN " & attivita, codice)
            Esegui(cnn, "DELETE FROM Log_Attivita WHERE IDLavoro IN " & lavori, codice)
            Esegui(cnn, "DELETE FROM Attivita WHERE IDLavoro IN " & lavori, codice)
            Esegui(cnn, "DELETE FROM Allegati WHERE IDLavoro IN " & lavori, codice)
            Esegui(cnn, "DELETE FROM Log_Lavoro WHERE IDLavoro IN " & lavori, codice)
            Esegui(cnn, "DELETE FROM Lavoro WHERE IDCliente = @p0", codice)
            ' The definitions go before their department, and below, the contacts before their
            ' customer, in the same child-first order.
            Esegui(cnn, "DELETE FROM defAttivita WHERE Reparto = @p0", codice)
            Esegui(cnn, "DELETE FROM defReparto WHERE Codice = @p0", codice)
        End Using
        Using cnn = Imaging()
            Esegui(cnn, "DELETE FROM STDAnagRiferimenti WHERE IDAnagrafica = @p0", codice)
            Esegui(cnn, "DELETE FROM STDAnagrafiche WHERE IdAnagrafica = @p0", codice)
        End Using
        If vecchiaConfigurazione Is Nothing Then File.Delete(generale) Else File.WriteAllText(generale, vecchiaConfigurazione)
        ' Files under the working directory made by DuplicaConAllegatiDiUnLavoroNuovo are outside
        ' cartella; that test removes them itself.
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' The ribbon's Nuovo opens an empty editor. The test picks the customer and an order document,
    ''' checks activities A and B in the insert dialog and attaches one file, then checks the saved
    ''' job, its activities, the counters and the archived copy.
    ''' </summary>
    <Fact>
    Public Sub NuovoLavoroDalNastro()
        Dim documento = codice & "N"
        Dim allegato = Sorgente(Path.Combine(cartella, "disegno.pdf"))
        ' Four digits, two for the year and two for the month, which the new job number is
        ' expected to start with.
        Dim prefisso = Now.ToString("yyMM")
        Dim ultima As Object
        ' The highest job number with this prefix before the test, or DBNull if there is none; it
        ' is the base of the number expected at the assertion on lavoro(4).
        Using cnn = Connessione(), cmd As New Data.SqlClient.SqlCommand("SELECT MAX(NumCommessa) FROM Lavoro WHERE NumCommessa LIKE @p0", cnn)
            cmd.Parameters.AddWithValue("@p0", prefisso & "%")
            ultima = cmd.ExecuteScalar()
        End Using
        Dim recapito = ""
        Dim dopoCliente = ""
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            ConRisposte(Sub() Clicca(m.Ribbon1, "Nuovo"),
                        Sub(w)
                            If TypeOf w Is frmLavoro Then
                                Dim f = DirectCast(w, frmLavoro)
                                Poi(f, Sub()
                                           f.comboCliente.Value = codice
                                           ' Enter in the customer combo should load the contact
                                           ' and move focus; dopoCliente records which control
                                           ' received it, and comboDocumento is expected.
                                           Tasto(f.comboCliente, Keys.Enter)
                                           dopoCliente = f.ActiveControl.Name
                                           recapito = f.edRecapitoRef.Text
                                           f.comboDocumento.SelectedValue = "ORD"
                                           f.edDocumento.Text = documento
                                           f.tabsGrLavoro.SelectedTab = f.tabAttivita
                                           ' The InserisciAttivita window this opens is handled by
                                           ' the ElseIf branch of the handler.
                                           Premi(f, "Inserisci Attività")
                                           f.tabsGrLavoro.SelectedTab = f.tabAllegati
                                           ' The file dialog this opens falls to Rispondi, which
                                           ' types allegato into it.
                                           Premi(f, "Aggiungi Allegato")
                                           Premi(f, "Salva")
                                       End Sub)
                            ElseIf TypeOf w Is InserisciAttivita Then
                                For Each r In DirectCast(w, InserisciAttivita).gridAttivita.GetDataRows()
                                    ' Exactly the rows coded codice & "A" and codice & "B" are
                                    ' checked; every other row is unchecked, including definitions
                                    ' from outside the test.
                                    r.CheckState = If({codice & "B", codice & "A"}.Contains(CStr(r.Cells("Codice").Value)), RowCheckState.Checked, RowCheckState.Unchecked)
                                Next
                                Premi(w, "OK")
                            Else
                                ' Message boxes and the file dialog; the file name matters only to
                                ' the dialog.
                                Rispondi(w, allegato)
                            End If
                        End Sub)
            If errore IsNot Nothing Then Throw errore
            ' The save confirmation is the only message box expected.
            Assert.Equal({"Dati Lavoro salvati."}, messaggi)
            Assert.Equal("333 1234567, mario@esempio.it", recapito)
            Assert.Equal("comboDocumento", dopoCliente)

            Using cnn = Connessione()
                Dim lavoro = Riga(cnn, "SELECT ID, RagioneSocialeCliente, ReferenteCliente, TipoDocumento, NumCommessa FROM Lavoro WHERE CodiceDocumento = @p0", documento)
                ' The new job's ID is expected to equal the current value of the 'Lavoro' row of
                ' Contatore.
                Assert.Equal(CInt(Riga(cnn, "SELECT Valore FROM Contatore WHERE ID = 'Lavoro'")(0)), CInt(lavoro(0)))
                ' The trailing space is expected because RagioneSociale2 was inserted empty.
                Assert.Equal({"Cliente " & codice & " ", "Mario Rossi", "ORD"}, {lavoro(1), lavoro(2), lavoro(3)})
                ' If ultima is prefisso & "0041", Substring(4) gives "0041", so 41 + 1 = 42 and
                ' "0042" is expected after the prefix; with DBNull, 0 + 1 gives "0001".
                Assert.Equal(prefisso & (If(IsDBNull(ultima), 0, CInt(CStr(ultima).Substring(4))) + 1).ToString("0000"), lavoro(4))
                ' An INNER JOIN, so an activity saved without a StatoAttivita row would drop out
                ' and fail the next assertion.
                Dim attivita = Righe(cnn, "SELECT Attivita.Codice, Attivita.Sequenza, StatoAttivita.Stato, Attivita.ID FROM Attivita INNER JOIN StatoAttivita ON StatoAttivita.IDAttivita = Attivita.ID WHERE IDLavoro = @p0 ORDER BY Attivita.Sequenza", lavoro(0))
                ' Sequences follow the grid order, A then B, not the order of the checked set, and
                ' both start as NUOVO.
                Assert.Equal({codice & "A 1 NUOVO", codice & "B 2 NUOVO"}, attivita.Select(Function(a) a(0) & " " & a(1) & " " & a(2)))
                Assert.Equal(CInt(Riga(cnn, "SELECT Valore FROM Contatore WHERE ID = 'Attivita'")(0)), attivita.Max(Function(a) CInt(a(3))))
                ' The archive folder is archivio\codice\ followed by today's date as yyyyMMdd,
                ' "_ORD_" and the document number.
                Dim copia = Path.Combine(archivio, codice, Today.ToString("yyyyMMdd") & "_ORD_" & documento, "disegno.pdf")
                Assert.Equal(copia, Riga(cnn, "SELECT PathFile FROM Allegati WHERE IDLavoro = @p0", lavoro(0))(0))
                ' The copy keeps the content Sorgente wrote.
                Assert.Equal("pdf", File.ReadAllText(copia))
            End Using
        Finally
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a listed job opens it; the test deletes activity B, moves C to sequence 1,
    ''' starts A, opens apri.sh, removes disegno.pdf, saves, and checks the database and files.
    ''' </summary>
    <Fact>
    Public Sub ModificaLavoroConDoppioClic()
        Dim documento = codice & "M"
        Dim id = LavoroInProduzione(documento)
        ' Joined with backslashes exactly as LavoroInProduzione stores PathFile, so the Find calls
        ' on PathFile below match the stored text.
        Dim cartellaLavoro = archivio & "\" & codice & "\" & Today.ToString("yyyyMMdd") & "_ORD_" & documento
        ' The file apri.sh creates when it runs; the end of the test waits for it.
        Dim aperto = Path.Combine(cartella, "aperto")
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            Dim lista = Seleziona(m, id)
            ConRisposte(Sub() DoppioClic(lista.gridLavori),
                        Sub(w)
                            If TypeOf w Is frmLavoro Then
                                Dim f = DirectCast(w, frmLavoro)
                                Poi(f, Sub()
                                           f.tabsGrLavoro.SelectedTab = f.tabAttivita
                                           ' Makes activity B the current row, so "Cancella
                                           ' Attività" acts on it.
                                           f.gridAttivita.Find(f.gridAttivita.RootTable.Columns("Codice"), ConditionOperator.Equal, codice & "B", -1, 1)
                                           Premi(f, "Cancella Attività")
                                           Scrivi(f.gridAttivita, codice & "C", "Seq.", "1")
                                           Scrivi(f.gridAttivita, codice & "A", "Stato", "INLAVORO")
                                           f.tabsGrLavoro.SelectedTab = f.tabAllegati
                                           f.gridAllegati.Find(f.gridAllegati.RootTable.Columns("PathFile"), ConditionOperator.Equal, cartellaLavoro & "\apri.sh", -1, 1)
                                           ' apri.sh was made executable in LavoroInProduzione, so
                                           ' opening it is expected to create aperto.
                                           Premi(f, "Visualizza Allegato")
                                           f.gridAllegati.Find(f.gridAllegati.RootTable.Columns("PathFile"), ConditionOperator.Equal, cartellaLavoro & "\disegno.pdf", -1, 1)
                                           Premi(f, "Rimuovi Allegato")
                                           Premi(f, "Salva")
                                       End Sub)
                            Else
                                Rispondi(w)
                            End If
                        End Sub)
            If errore IsNot Nothing Then Throw errore
            ' The two confirmations come from the deletions, in the order they were made, then the
            ' save.
            Assert.Equal({"Sei sicuro di voler rimuovere le attività selezionate?", "Sei sicuro di voler eliminare l'allegato selezionato?", "Dati Lavoro salvati."}, messaggi)
            Using cnn = Connessione()
                ' A LEFT JOIN, so an activity without a state row would still be listed, with
                ' empty state columns.
                Dim attivita = Righe(cnn, "SELECT Attivita.Codice, Attivita.Sequenza, StatoAttivita.Stato, StatoAttivita.AvviataDa FROM Attivita LEFT JOIN StatoAttivita ON StatoAttivita.IDAttivita = Attivita.ID WHERE IDLavoro = @p0 ORDER BY Attivita.Sequenza", id)
                ' C now has sequence 1 and A is renumbered 2; C has no AvviataDa, so DBNull
                ' becomes "" and its string ends with a space.
                Assert.Equal({codice & "C 1 NUOVO ", codice & "A 2 INLAVORO admin"}, attivita.Select(Function(a) a(0) & " " & a(1) & " " & a(2) & " " & If(IsDBNull(a(3)), "", a(3))))
                ' LavoroInProduzione gives activity i the ID id - i, so id - 2 is B; its state row
                ' must be gone.
                Assert.Empty(Righe(cnn, "SELECT ID FROM StatoAttivita WHERE IDAttivita = @p0", id - 2))
                ' The attachment row stays, marked with EliminatoDa, while the file is removed
                ' from disk.
                Assert.Equal("admin", Riga(cnn, "SELECT EliminatoDa FROM Allegati WHERE IDLavoro = @p0 AND PathFile LIKE @p1", id, "%disegno.pdf")(0))
            End Using
            Assert.False(IO.File.Exists(Path.Combine(archivio, codice, Today.ToString("yyyyMMdd") & "_ORD_" & documento, "disegno.pdf")))
            ' apri.sh runs in another process, so the test polls every 100 ms for up to 10 seconds
            ' instead of checking once.
            Dim attesa = Now.AddSeconds(10)
            While Not IO.File.Exists(aperto) AndAlso Now < attesa
                Threading.Thread.Sleep(100)
            End While
            Assert.True(IO.File.Exists(aperto))
        Finally
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' One job is duplicated twice: first answering No to copying attachments, then Si, checking
    ''' activities and attachments of each copy.
    ''' </summary>
    <Fact>
    Public Sub DuplicaLavoroConESenzaAllegati()
        Dim id = LavoroInProduzione(codice & "D")
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            For Each conAllegati In {False, True}
                Dim documento = codice & If(conAllegati, "S", "N")
                ' Cleared on each round, because the assertions index messaggi from 0.
                messaggi.Clear()
                ' Makes the source job current again before each Duplica.
                Seleziona(m, id)
                ConRisposte(Sub() Clicca(m.Ribbon1, "Duplica"),
                            Sub(w)
                                If TypeOf w Is frmLavoro Then
                                    Dim f = DirectCast(w, frmLavoro)
                                    Poi(f, Sub()
                                               f.comboDocumento.SelectedValue = "ORD"
                                               f.edDocumento.Text = documento
                                               Premi(f, "Salva")
                                           End Sub)
                                ElseIf TypeOf w Is frmMsgBox AndAlso DirectCast(w, frmMsgBox).lblMsg.Text.StartsWith("Vuoi copiare") Then
                                    messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                    Premi(w, If(conAllegati, "Si", "No"))
                                Else
                                    Rispondi(w)
                                End If
                            End Sub)
                If errore IsNot Nothing Then Throw errore
                ' Three messages in all, the copy question among them; only the last is checked by
                ' its text.
                Assert.Equal(3, messaggi.Count)
                Assert.Equal("Dati Lavoro salvati.", messaggi(2))
                Using cnn = Connessione()
                    Dim copia = CInt(Riga(cnn, "SELECT ID FROM Lavoro WHERE CodiceDocumento = @p0", documento)(0))
                    Dim attivita = Righe(cnn, "SELECT Attivita.Codice, StatoAttivita.Stato FROM Attivita INNER JOIN StatoAttivita ON StatoAttivita.IDAttivita = Attivita.ID WHERE IDLavoro = @p0 ORDER BY Attivita.Sequenza", copia)
                    ' All three activities are copied in order, each with state NUOVO.
                    Assert.Equal({codice & "A NUOVO", codice & "B NUOVO", codice & "C NUOVO"}, attivita.Select(Function(a) a(0) & " " & a(1)))
                    ' File names only, ordered by full path, which gives apri.sh before
                    ' disegno.pdf.
                    Dim allegati = Righe(cnn, "SELECT PathFile FROM Allegati WHERE IDLavoro = @p0 ORDER BY PathFile", copia).Select(Function(a) Path.GetFileName(CStr(a(0))))
                    Dim nuovaCartella = Path.Combine(archivio, codice, Today.ToString("yyyyMMdd") & "_ORD_" & documento)
                    If conAllegati Then
                        Assert.Equal({"apri.sh", "disegno.pdf"}, allegati)
                        Assert.True(IO.File.Exists(Path.Combine(nuovaCartella, "disegno.pdf")))
                    Else
                        ' Answering No leaves the copy without any attachment row.
                        Assert.Empty(allegati)
                    End If
                End Using
            Next
        Finally
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The archive is a folder beside the program, as the program's own setting ("Archivio") has
    ''' it: the attachment of a job made in the editor goes into the job's one folder, and its
    ''' duplicate copies it.
    ''' </summary>
    <Fact>
    Public Sub DuplicaConAllegatiDiUnLavoroNuovo()
        ' A relative archive path, so archive folders are created under the working directory,
        ' outside cartella; the Finally block removes them.
        CFGManager.FilesArchPath = codice
        Dim allegato = Sorgente(Path.Combine(cartella, "disegno.pdf"))
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            For Each documento In {codice & "1", codice & "2"}
                ' Round "1" makes a new job with an attachment; round "2" duplicates it and gets
                ' the attachment only by copy, a question Rispondi answers with Si because OK is
                ' hidden on it.
                Dim nuovo = documento.EndsWith("1")
                Dim risposta = Sub(w As Form)
                                   If TypeOf w Is frmLavoro Then
                                       Dim f = DirectCast(w, frmLavoro)
                                       Poi(f, Sub()
                                                  f.comboCliente.Value = codice
                                                  f.comboDocumento.SelectedValue = "ORD"
                                                  f.edDocumento.Text = documento
                                                  f.tabsGrLavoro.SelectedTab = f.tabAllegati
                                                  If nuovo Then Premi(f, "Aggiungi Allegato")
                                                  Premi(f, "Salva")
                                              End Sub)
                                   Else
                                       Rispondi(w, allegato)
                                   End If
                               End Sub
                If Not nuovo Then
                    Using cnn = Connessione()
                        ' The job of round 1 is found by its document number and made current in
                        ' the list before Duplica.
                        Seleziona(m, CInt(Riga(cnn, "SELECT ID FROM Lavoro WHERE CodiceDocumento = @p0", codice & "1")(0)))
                    End Using
                End If
                ConRisposte(Sub() Clicca(m.Ribbon1, If(nuovo, "Nuovo", "Duplica")), risposta)
                If errore IsNot Nothing Then Throw errore
            Next
            Using cnn = Connessione()
                Dim copiati = Righe(cnn, "SELECT PathFile FROM Allegati WHERE IDLavoro = (SELECT ID FROM Lavoro WHERE CodiceDocumento = @p0)", codice & "2")
                ' Exactly one attachment row for the duplicate, named disegno.pdf.
                Assert.Equal("disegno.pdf", Path.GetFileName(CStr(Assert.Single(copiati)(0))))
                ' PathFile is relative here, so the file is looked up from the working directory.
                Assert.True(IO.File.Exists(CStr(copiati(0)(0))))
            End Using
            ' No directory name in the working directory may contain codice followed by a
            ' backslash: the files must sit in nested folders, not in one folder whose name holds
            ' a backslash-joined path.
            Assert.Empty(Directory.GetDirectories(".").Where(Function(d) d.Contains(codice & "\")))
        Finally
            m.Close()
            ' Every directory under the working directory whose name contains codice is removed
            ' with rm -r, since Dispose only deletes cartella.
            For Each d In Directory.GetDirectories(".").Where(Function(c) c.Contains(codice))
                Process.Start("rm", "-r '" & d & "'").WaitForExit()
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Deleting from the ribbon, with every message confirmed, marks the job as deleted and takes
    ''' it out of the list.
    ''' </summary>
    <Fact>
    Public Sub CancellaLavoroDalNastro()
        Dim id = LavoroInProduzione(codice & "C")
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            Dim lista = Seleziona(m, id)
            ConRisposte(Sub() Clicca(m.Ribbon1, "Cancella"), Sub(w) Rispondi(w))
            If errore IsNot Nothing Then Throw errore
            Using cnn = Connessione()
                Dim lavoro = Riga(cnn, "SELECT EliminatoDa, EliminatoIl FROM Lavoro WHERE ID = @p0", id)
                Assert.Equal("admin", lavoro(0))
                ' The row stays in Lavoro with who deleted it and when.
                Assert.False(IsDBNull(lavoro(1)))
            End Using
            ' After deletion the job can no longer be found in the list's grid.
            Assert.False(lista.gridLavori.Find(lista.gridLavori.RootTable.Columns("IDLavoro"), ConditionOperator.Equal, id, -1, 1))
        Finally
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The job sheet is printed from the ribbon and from the editor opened by Modifica; each report
    ''' window records its preview document's name and is closed.
    ''' </summary>
    <Fact>
    Public Sub StampaSchedaDalNastroEDalLavoro()
        Dim documento = codice & "P"
        Dim id = LavoroInProduzione(documento)
        Dim schede As New List(Of String)
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            Seleziona(m, id)
            Dim risposta = Sub(w As Form)
                               If TypeOf w Is frmReports Then
                                   ' The first PrintPreviewControl in the report window holds the
                                   ' document whose name identifies the sheet.
                                   schede.Add(Trova(Of PrintPreviewControl)(w).First().Document.DocumentName)
                                   w.Close()
                               ElseIf TypeOf w Is frmLavoro Then
                                   Poi(w, Sub()
                                              Premi(w, "Stampa")
                                              ' Annulla closes the editor without saving after the
                                              ' print.
                                              Premi(w, "Annulla")
                                          End Sub)
                               Else
                                   Rispondi(w)
                               End If
                           End Sub
            ConRisposte(Sub() Clicca(m.Ribbon1, "Stampa"), risposta)
            ConRisposte(Sub() Clicca(m.Ribbon1, "Modifica"), risposta)
            If errore IsNot Nothing Then Throw errore
            ' Both prints are expected to produce a document with this same name.
            Dim scheda = "Scheda lavoro " & documento & " - Cliente " & codice
            Assert.Equal({scheda, scheda}, schede)
        Finally
            m.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Three saves of a new job must each be refused: without a customer, without a document
    ''' number, and with the number and date of a job already registered; Annulla then closes the
    ''' editor.
    ''' </summary>
    <Fact>
    Public Sub SalvataggioSenzaClienteSenzaDocumentoODiUnDocumentoGiaRegistrato()
        Dim documento = codice & "E"
        LavoroInProduzione(documento)
        Dim m = Sessione.Avvia("admin", "admin")
        Try
            ConRisposte(Sub() Clicca(m.Ribbon1, "Nuovo"),
                        Sub(w)
                            If TypeOf w Is frmLavoro Then
                                Dim f = DirectCast(w, frmLavoro)
                                Poi(f, Sub()
                                           Premi(f, "Salva")
                                           f.comboCliente.Value = codice
                                           f.comboDocumento.SelectedValue = "ORD"
                                           Premi(f, "Salva")
                                           f.edDocumento.Text = documento
                                           ' Today is the DataDocumento of the job
                                           ' LavoroInProduzione made, so type, number and date
                                           ' match it.
                                           f.calendarDocumento.Value = Today
                                           Premi(f, "Salva")
                                           Premi(f, "Annulla")
                                       End Sub)
                            Else
                                Rispondi(w)
                            End If
                        End Sub)
            If errore IsNot Nothing Then Throw errore
            Assert.Equal(3, messaggi.Count)
            Assert.Equal("Selezionare un cliente!", messaggi(0))
            Assert.Equal("Numero Documento non inserito!", messaggi(1))
            ' Only the start of the message, with type and number, is checked.
            Assert.StartsWith("Il lavoro 'ORD " & documento & " del ", messaggi(2))
            Using cnn = Connessione()
                ' The refused saves added no row; the only job is the one made at the start.
                Assert.Single(Righe(cnn, "SELECT ID FROM Lavoro WHERE IDCliente = @p0", codice))
            End Using
        Finally
            m.Close()
        End Try
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' A job of the test's customer in production: activities A, B, C in this order, and the
    ''' attachments disegno.pdf and apri.sh (a script that leaves the file "aperto" when it is
    ''' opened) in its archive folder.
    ''' </summary>
    Private Function LavoroInProduzione(documento As String) As Integer
        ' Next excludes its upper bound, so id lies in 1000000000..1999999999; the activities take
        ' id - 1, id - 2 and id - 3.
        Dim id = New Random().Next(1000000000, 2000000000)
        Dim nome = Today.ToString("yyyyMMdd") & "_ORD_" & documento
        Dim cartellaLavoro = Path.Combine(archivio, codice, nome)
        Directory.CreateDirectory(cartellaLavoro)
        Sorgente(Path.Combine(cartellaLavoro, "disegno.pdf"))
        ' The script uses LF line endings and touches aperto inside cartella when run.
        IO.File.WriteAllText(Path.Combine(cartellaLavoro, "apri.sh"), "#!/bin/sh" & vbLf & "touch '" & Path.Combine(cartella, "aperto") & "'" & vbLf)
        ' chmod +x makes the script executable; the call waits so the mode is set before the job
        ' is opened.
        Process.Start("chmod", "+x " & Path.Combine(cartellaLavoro, "apri.sh")).WaitForExit()
        Using cnn = Connessione()
            Esegui(cnn, "INSERT INTO Lavoro (ID, IDCliente, RagioneSocialeCliente, ReferenteCliente, TipoDocumento, CodiceDocumento, DataDocumento, ConsegnaAMezzo, Priorita, Stato, OrdineEsecuzione, Lavorabile) " &
                        "VALUES (@p0, @p1, @p2, 'Mario Rossi', 'ORD', @p3, @p4, 'RITIRO', 'NORMALE', 'NUOVO', 0, 1)", id, codice, "Cliente " & codice, documento, Today)
            For i = 1 To 3
                ' "ABC".Substring(i - 1, 1) yields A, B, C: for i = 2 the activity gets ID id - 2,
                ' code codice & "B" and sequence 2.
                Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza, Livello) VALUES (@p0, @p1, @p2, @p3, 0)", id - i, id, codice & "ABC".Substring(i - 1, 1), i)
                Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, Colli) VALUES (@p0, 'NUOVO', 0, 0, 0)", id - i)
            Next
            For Each allegato In {"disegno.pdf", "apri.sh"}
                ' PathFile is stored with backslashes; the tests match this exact text.
                Esegui(cnn, "INSERT INTO Allegati (IDLavoro, PathFile, InseritoDa, InseritoIl) VALUES (@p0, @p1, 'admin', GETDATE())", id, archivio & "\" & codice & "\" & nome & "\" & allegato)
            Next
        End Using
        Return id
    End Function

    ''' <summary>The list of jobs in production, read again, with the job as its current row.</summary>
    Private Shared Function Seleziona(m As frmMain, id As Integer) As viewLavori
        ' Aggiorna reloads the list, so a job inserted straight into the database appears in it.
        Clicca(m.Ribbon1, "Aggiorna")
        Dim lista = DirectCast(m.objCurrentView.myView, viewLavori)
        ' Find returns whether the job was found and leaves it as the current row; the assertion
        ' fails the test if it is not listed.
        Assert.True(lista.gridLavori.Find(lista.gridLavori.RootTable.Columns("IDLavoro"), ConditionOperator.Equal, id, -1, 1))
        Return lista
    End Function

    ''' <summary>A double click on the grid's current row.</summary>
    Private Shared Sub DoppioClic(g As GridEX)
        Dim v = Trova(Of DataGridView)(g).First()
        ' OnCellDoubleClick is protected, so it is invoked by reflection with column 0 and the
        ' current row, raising CellDoubleClick as a real double click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v, {New DataGridViewCellEventArgs(0, v.CurrentCell.RowIndex)})
    End Sub

    ''' <summary>
    ''' Types a value into a cell of the activity with the given code and moves to another row, as
    ''' the user does.
    ''' </summary>
    Private Shared Sub Scrivi(g As GridEX, codiceAttivita As String, colonna As String, testo As String)
        Dim v = Trova(Of DataGridView)(g).First()
        g.Find(g.RootTable.Columns("Codice"), ConditionOperator.Equal, codiceAttivita, -1, 1)
        Dim riga = v.CurrentCell.RowIndex
        ' The column is picked by its header text, such as "Seq." or "Stato".
        v.CurrentCell = v.Rows(riga).Cells(v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = colonna).Index)
        ' BeginEdit(True) selects the cell's contents, so the text set next replaces them.
        v.BeginEdit(True)
        v.EditingControl.Text = testo
        ' Moving the current cell to another row, row 1 if on row 0 and else row 0, commits the
        ' edit; the grid needs at least two rows.
        v.CurrentCell = v.Rows(If(riga = 0, 1, 0)).Cells(0)
    End Sub

    Private Shared Function Imaging() As Data.SqlClient.SqlConnection
        ' Opens against the IMAGING string built in the constructor; the caller disposes the
        ' connection.
        Dim cnn As New Data.SqlClient.SqlConnection(StatoAttivita.My.MySettings.Default.cnnDbImagingpro)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>A file to attach (or already archived), written at the path given.</summary>
    Private Shared Function Sorgente(percorso As String) As String
        ' The content "pdf" is what the tests later read back from archived copies.
        IO.File.WriteAllText(percorso, "pdf")
        Return percorso
    End Function

    Private Shared Function Righe(cnn As Data.SqlClient.SqlConnection, sql As String, ParamArray valori() As Object) As List(Of Object())
        Dim tutte As New List(Of Object())
        Using cmd As New Data.SqlClient.SqlCommand(sql, cnn)
            For i = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            Using rdr = cmd.ExecuteReader()
                While rdr.Read()
                    Dim r(rdr.FieldCount - 1) As Object
                    rdr.GetValues(r)
                    tutte.Add(r)
                End While
            End Using
        End Using
        Return tutte
    End Function

    Private Shared Function Riga(cnn As Data.SqlClient.SqlConnection, sql As String, ParamArray valori() As Object) As Object()
        ' Single throws on zero or several rows, so each call also asserts exactly one row.
        Return Righe(cnn, sql, valori).Single()
    End Function

    ''' <summary>
    ''' The user's steps in a window, run after the answer to its opening returns, so that the
    ''' windows they open are answered too. A failure closes the window and is thrown by the test.
    ''' </summary>
    Private Sub Poi(w As Form, passi As Action)
        ' BeginInvoke queues the steps on the window's thread to run after the current handler
        ' returns; on an exception the window is closed, so the test can go on and rethrow errore.
        w.BeginInvoke(New MethodInvoker(Sub()
                                            Try
                                                passi()
                                            Catch ex As Exception
                                                errore = ex
                                                w.Close()
                                            End Try
                                        End Sub))
    End Sub

    ''' <summary>A message is noted and confirmed; the file dialog is given the file.</summary>
    Private Sub Rispondi(w As Form, Optional file As String = Nothing)
        If TypeOf w Is frmMsgBox Then
            messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
            ' Yes/no boxes hide OK, so every question is answered Si.
            Premi(w, If(DirectCast(w, frmMsgBox).btnOK.Visible, "OK", "Si"))
        ElseIf w.Text = "Seleziona file da allegare" Then
            ' The file name box is the ComboBox with DropDown style; the others in the dialog are
            ' not editable that way.
            Trova(Of ComboBox)(w).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
            Premi(w, "Open")
        Else
            ' Any other window fails the test: it is recorded and closed so the flow can end.
            errore = New Exception("Finestra inattesa: " & w.Text)
            w.Close()
        End If
    End Sub
#End Region
End Class
