Imports StatoAttivita.StatisticaTableAdapters

''' <summary>
''' The statistics adapters on rows written here: a day of their own in a far year, so nothing else
''' falls in the period, and names with a suffix of their own. Operators: A works, B (enabled)
''' and C (disabled) have nothing in the period.
''' </summary>
Public Class StatisticaTableAdaptersTests
    ''' <summary>
    ''' One generator shared by every instance, drawing both the IDs and the day.
    ''' </summary>
    Private Shared ReadOnly caso As New Random()
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Rows use IDs id to id + 9, the range Cancella deletes; the largest is 1,999,999,999 + 9,
    ''' within Integer.
    ''' </summary>
    Private ReadOnly id As Integer = caso.Next(1000000000, 2000000000)
    ''' <summary>
    ''' Midnight of a day in 2090–2099: January 1 plus 0–359 days. For example, Next(10) = 3 and
    ''' Next(360) = 40 give 10 February 2093.
    ''' </summary>
    Private ReadOnly giorno As Date = New Date(2090 + caso.Next(10), 1, 1).AddDays(caso.Next(360))
    Private ReadOnly opA As String = "opA" & n, opB As String = "opB" & n, opC As String = "opC" & n

    Private Sub ScriviUtenti(ByVal cnn As Data.SqlClient.SqlConnection)
        ' C is the only disabled operator, which is what separates Fill from FillAll.
        Esegui(cnn, "INSERT INTO Utente (Nome, Tipo, Disabilitato) VALUES (@p0, 'operatore', 0), (@p1, 'operatore', 0), (@p2, 'operatore', 1)", opA, opB, opC)
    End Sub

    Private Sub Cancella(ByVal cnn As Data.SqlClient.SqlConnection)
        ' Child rows go before their parents (states, then activities, then jobs); definitions and
        ' users are matched by their suffix.
        Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita >= @p0 AND IDAttivita < @p1", id, id + 10)
        Esegui(cnn, "DELETE FROM Attivita WHERE ID >= @p0 AND ID < @p1", id, id + 10)
        Esegui(cnn, "DELETE FROM Lavoro WHERE ID >= @p0 AND ID < @p1", id, id + 10)
        Esegui(cnn, "DELETE FROM Colli WHERE IDLavoro = @p0", id)
        Esegui(cnn, "DELETE FROM Muda WHERE ID >= @p0 AND ID < @p1", id, id + 10)
        Esegui(cnn, "DELETE FROM defAttivita WHERE Codice LIKE @p0", "%" & n)
        Esegui(cnn, "DELETE FROM defReparto WHERE Codice LIKE @p0", "%" & n)
        Esegui(cnn, "DELETE FROM Utente WHERE Nome IN (@p0, @p1, @p2)", opA, opB, opC)
    End Sub

    ''' <summary>The row's values in the columns named (typed rows would need System.Data.DataSetExtensions, which the tests do not reference).</summary>
    Private Shared Function Valori(ByVal riga As Data.DataRow, ByVal ParamArray colonne() As String) As Object()
        ' Reads by column name on the untyped DataRow, in the order asked, so the result lines up
        ' with the expected arrays.
        Return colonne.Select(Function(c) riga(c)).ToArray()
    End Function

    ''' <summary>
    ''' Checks the jobs of one day: the job's totals, its activities, the counts per department and
    ''' per operator, and the operator detail. One job and its activity lie outside the period.
    ''' </summary>
    <Fact>
    Public Sub LavoriPerPeriodoRepartoEOperatore()
        Using cnn = Connessione()
            Try
                ScriviUtenti(cnn)
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note) VALUES (@p0, 'Stampa', ''), (@p1, 'Spedizione', '')", "Ra" & n, "Rb" & n)
                ' Aa and Ab belong to department Ra (Stampa), and Ac to Rb (Spedizione).
                Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione) VALUES (@p0, @p1, 'Taglio'), (@p2, @p1, 'Piega'), (@p3, @p4, 'Imballo')", "Aa" & n, "Ra" & n, "Ab" & n, "Ac" & n, "Rb" & n)
                ' Job id in the period, job id+1 ten days before it.
                For Each j In {id, id + 1}
                    ' Both jobs have DataDocumento giorno. What puts id + 1 outside the period is
                    ' the DataIns of its activity state, ten days earlier.
                    Esegui(cnn, "INSERT INTO Lavoro (ID, IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento, DataDocumento, Priorita, Stato, OrdineEsecuzione, Lavorabile) " &
                           "VALUES (@p0, 'C1', 'Cliente', 'ORD', @p1, @p2, 'URGENTE', 'INLAVORO', 0, 1)", j, "D" & j, giorno)
                Next
                ' A typed SQL null, so AddWithValue can send NULL for the date columns.
                Dim nessuna = Data.SqlTypes.SqlDateTime.Null
                ' Each entry holds the activity code prefix, state, hours, minutes, start and end.
                ' The working time is 2:30 plus 1:00, 210 minutes in all.
                Dim attivita = {New Object() {"Aa", "NUOVO", 0, 0, nessuna, nessuna},
                                New Object() {"Ab", "INLAVORO", 2, 30, giorno.AddHours(2), nessuna},
                                New Object() {"Ab", "SOSPESO", 0, 0, giorno.AddHours(4), nessuna},
                                New Object() {"Ac", "DAAVVIARE", 0, 0, nessuna, nessuna},
                                New Object() {"Ac", "TERMINATO", 1, 0, giorno.AddHours(2), giorno.AddHours(3)}}
                For i = 0 To attivita.Length - 1
                    Dim a = attivita(i)
                    ' Activities id to id + 4 under job id, with Sequenza 1 to 5, all recorded by
                    ' operator A one hour into the day.
                    Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p1, @p2, @p3)", id + i, id, a(0) & n, i + 1)
                    Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, AvviataIl, TerminataIl, UserIns, DataIns) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                           id + i, a(1), a(2), a(3), a(4), a(5), opA, giorno.AddHours(1))
                Next
                ' ID id + 9 keeps it in Cancella's range; its 5 hours must count nowhere in the
                ' period.
                Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p1, @p2, 1)", id + 9, id + 1, "Aa" & n)
                Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, UserIns, DataIns) VALUES (@p0, 'TERMINATO', 5, 0, @p1, @p2)", id + 9, opA, giorno.AddDays(-10))
                ' Four parcels: c4 is Eliminato, so three count as loaded; of those, c1 and c2 are
                ' Scaricato, so two are unloaded.
                Esegui(cnn, "INSERT INTO Colli (IDLavoro, IDAttivita, Codice, Scaricato, Eliminato, UserMod) VALUES (@p0, 0, 'c1', 1, 0, @p1), (@p0, 0, 'c2', 1, 0, @p1), (@p0, 0, 'c3', 0, 0, @p1), (@p0, 0, 'c4', 1, 1, @p1)", id, opA)


                Dim ds As New StatoAttivita.Statistica
                ' Last minute of the day: 1439 = 24 × 60 − 1.
                Dim fine = giorno.AddMinutes(1439)
                Assert.Equal(1, New LavoriTableAdapter().Fill(ds.Lavori, giorno, fine))
                Dim lavoro = ds.Tables("Lavori").Rows(0)
                ' URGENTE comes back as URG. DataAvvio is the earliest AvviataIl (2h) and DataFine
                ' the only TerminataIl (3h); 210 minutes give 3 hours 30.
                Assert.Equal(New Object() {id, 3, 2, 3, 30, "ORD", "URG", "INLAVORO", giorno.AddHours(2), giorno.AddHours(3)},
                             Valori(lavoro, "IDLavoro", "colliCaricati", "colliScaricati", "OreLavoro", "MinutiLavoro", "TipoDocumento", "Priorita", "Stato", "DataAvvio", "DataFine"))
                Assert.Equal(5, New DettaglioLavoriTableAdapter().Fill(ds.DettaglioLavori, giorno, fine))
                Assert.Equal(5, lavoro.GetChildRows("Lavori_DettaglioLavori").Length)
                ' The fifth row is the activity with Sequenza 5, which is Ac in department Rb.
                Assert.Equal(New Object() {"Rb" & n, "Spedizione", "Imballo"}, Valori(ds.Tables("DettaglioLavori").Rows(4), "CodiceReparto", "Reparto", "Attivita"))

                Call New LavoriPerRepartoTableAdapter().Fill(ds.LavoriPerReparto, giorno, fine)
                Dim colonne = {"NUOVO", "LAVORABILE", "IN LAVORO", "FERMO", "TERMINATO", "OreLavoro", "MinutiLavoro"}
                ' Ra holds NUOVO, INLAVORO and SOSPESO (counted as FERMO) with 2:30. Rb holds
                ' DAAVVIARE (counted as LAVORABILE) and TERMINATO with 1:00.
                Assert.Equal(New Object() {1, 0, 1, 1, 0, 2, 30}, Valori(ds.Tables("LavoriPerReparto").Select("Codice = 'Ra" & n & "'").Single(), colonne))
                Assert.Equal(New Object() {0, 1, 0, 0, 1, 1, 0}, Valori(ds.Tables("LavoriPerReparto").Select("Codice = 'Rb" & n & "'").Single(), colonne))

                Dim perOperatore As New LavoriPerOperatoreTableAdapter()
                Dim operatori = ds.Tables("LavoriPerOperatore")
                colonne = {"NUOVO", "LAVORABILE", "IN LAVORO", "SOSPESO", "TERMINATO", "OreLavoro", "MinutiLavoro", "Disabilitato"}
                perOperatore.Fill(ds.LavoriPerOperatore, giorno, fine)
                ' A has one activity in each state, 3:30 in all; the 5 hours of the out-of-period
                ' job are left out.
                Assert.Equal(New Object() {1, 1, 1, 1, 1, 3, 30, False}, Valori(operatori.Rows.Find(opA), colonne))
                ' B, enabled, gets a row of zeros from Fill. C, disabled, appears only after
                ' FillAll, with Disabilitato True.
                Assert.Equal(New Object() {0, 0, 0, 0, 0, 0, 0, False}, Valori(operatori.Rows.Find(opB), colonne))
                Assert.Null(operatori.Rows.Find(opC))
                perOperatore.FillAll(ds.LavoriPerOperatore, giorno, fine)
                Assert.Equal(New Object() {0, 0, 0, 0, 0, 0, 0, True}, Valori(operatori.Rows.Find(opC), colonne))
                ' The detail the grid hangs under each operator adds up to the same hours.
                Call New DettaglioLavoriPerOperatoreTableAdapter().Fill(ds.DettaglioLavoriPerOperatore, giorno, fine)
                Dim dettaglio = operatori.Rows.Find(opA).GetChildRows("LavoriPerOperatore_DettaglioLavoriPerOperatore")
                Assert.Equal(5, dettaglio.Length)
                ' 150 + 60 = 210 minutes, matching the 3:30 of the summary row.
                Assert.Equal(210, dettaglio.Sum(Function(r) CInt(r("OreLavoro")) * 60 + CInt(r("MinutiLavoro"))))
            Finally
                Cancella(cnn)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Counts MUDA by department, gravity and type, and by operator, including the second operator.
    ''' Deleted and out-of-period MUDA are excluded.
    ''' </summary>
    <Fact>
    Public Sub MudaPerRepartoEOperatore()
        Using cnn = Connessione()
            Try
                ScriviUtenti(cnn)
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note) VALUES (@p0, 'Stampa', '')", "Ra" & n)
                ' The third is deleted (EL), the fourth ten days before the period.
                Dim nessuno = Data.SqlTypes.SqlString.Null
                ' Each entry holds the date, gravity, type, operator, second operator and Stato.
                Dim muda = {New Object() {giorno.AddHours(1), "A", "LAV_NON_CONF", opA, nessuno, ""},
                            New Object() {giorno.AddHours(2), "M", "ND", opA, opB, ""},
                            New Object() {giorno.AddHours(3), "M", "ND", opA, nessuno, "EL"},
                            New Object() {giorno.AddDays(-10), "B", "ND", opA, nessuno, ""}}
                For i = 0 To muda.Length - 1
                    Dim m = muda(i)
                    ' UserIns is the operator, and DataIns is the MUDA's date.
                    Esegui(cnn, "INSERT INTO Muda (ID, Data, Reparto, Gravita, Tipo, Operatore, Operatore1, Stato, MinutiFermo, Costo, Nuovo, UserIns, DataIns) " &
                           "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 0, 0, 1, @p5, @p1)", id + i, m(0), "Ra" & n, m(1), m(2), m(3), m(4), m(5))
                Next

                Dim ds As New StatoAttivita.Statistica
                Dim fine = giorno.AddMinutes(1439)
                Dim colonne = {"Totali", "A", "M", "B", "LAV_NON_CONF", "ND", "CONS_NON_CONF"}
                Call New MudaPerRepartoTableAdapter().Fill(ds.MudaPerReparto, giorno, fine)
                Dim reparto = ds.Tables("MudaPerReparto").Select("Codice = 'Ra" & n & "'").Single()
                ' Only the first two count: one A and one M, one LAV_NON_CONF and one ND. The B
                ' one lies outside the period and the 'EL' one is deleted.
                Assert.Equal(New Object() {2, 1, 1, 0, 1, 1, 0}, Valori(reparto, colonne))
                Assert.Equal("Stampa", reparto("Reparto"))

                Dim perOperatore As New MudaPerOperatoreTableAdapter()
                Dim operatori = ds.Tables("MudaPerOperatore")
                perOperatore.Fill(ds.MudaPerOperatore, giorno, fine)
                Assert.Equal(New Object() {2, 1, 1, 0, 1, 1, 0}, Valori(operatori.Rows.Find(opA), colonne))
                ' B is only Operatore1 of the second MUDA, and that MUDA still counts for B: one
                ' M, one ND.
                Assert.Equal(New Object() {1, 0, 1, 0, 0, 1, 0}, Valori(operatori.Rows.Find(opB), colonne))
                Assert.Null(operatori.Rows.Find(opC))
                perOperatore.FillAll(ds.MudaPerOperatore, giorno, fine)
                ' C has no MUDA and appears only after FillAll.
                Assert.Equal(New Object() {0, True}, Valori(operatori.Rows.Find(opC), "Totali", "Disabilitato"))

                Call New DettaglioMudaPerOperatoreTableAdapter().Fill(ds.DettaglioMudaPerOperatore, giorno, fine)
                Assert.Equal(2, operatori.Rows.Find(opA).GetChildRows("MudaPerOperatore_DettaglioMudaPerOperatore").Length)
                ' B's detail holds just the MUDA where B is the second operator.
                Assert.Equal(id + 1, operatori.Rows.Find(opB).GetChildRows("MudaPerOperatore_DettaglioMudaPerOperatore").Single()("ID"))
            Finally
                Cancella(cnn)
            End Try
        End Using
    End Sub
End Class
