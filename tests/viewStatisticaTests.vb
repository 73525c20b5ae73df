Imports System.Drawing
Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' The statistics as the signed-in administrator sees them (ribbon tab Statistiche), on rows written
''' here: one job dated today (in the default period) and the rest on a day of their own in a far
''' year, with reparti, activities, operators and MUDA named with a suffix of their own.
''' </summary>
Public Class viewStatisticaTests
    Implements IDisposable

    Private Shared ReadOnly caso As New Random()
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly id As Integer = caso.Next(1000000000, 2000000000)
    Private ReadOnly giorno As Date = New Date(2090 + caso.Next(10), 1, 1).AddDays(caso.Next(360))
    Private ReadOnly opA As String = "opA" & n, opB As String = "opB" & n, opC As String = "opC" & n
    Private ReadOnly generale As String = Path.Combine(Path.GetDirectoryName(GetType(CFGManager).Assembly.Location), "ConfigurationFiles", "Generale.xml")
    Private ReadOnly vecchioGenerale As String
    Private ReadOnly f As frmMain
    Private ReadOnly v As viewStatistica

    Public Sub New()
        vecchioGenerale = If(File.Exists(generale), File.ReadAllText(generale), Nothing)
        Using cnn = Connessione()
            Esegui(cnn, "INSERT INTO Utente (Nome, Descrizione, Tipo, Disabilitato) VALUES (@p0, @p0, 'operatore', 0), (@p1, @p1, 'operatore', 0), (@p2, @p2, 'operatore', 1)", opA, opB, opC)
            Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note) VALUES (@p0, @p1, ''), (@p2, @p3, '')", "Ra" & n, "Stampa" & n, "Rb" & n, "Spedizione" & n)
            Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione) VALUES (@p0, @p1, 'Taglio'), (@p2, @p1, 'Piega'), (@p3, @p4, 'Imballo')", "Aa" & n, "Ra" & n, "Ab" & n, "Ac" & n, "Rb" & n)
            ' Job id today; on the far day job id+1 (100 h 30 min) and job id+2 (20 h).
            Dim lavori = {New Object() {id, "URGENTE", "SOSPESO", True, Today.AddHours(1)},
                          New Object() {id + 1, "URGENTE", "INLAVORO", True, giorno},
                          New Object() {id + 2, "NORMALE", "TERMINATO", False, giorno}}
            For Each l In lavori
                Esegui(cnn, "INSERT INTO Lavoro (ID, IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento, DataDocumento, Priorita, Stato, OrdineEsecuzione, Lavorabile) " &
                       "VALUES (@p0, 'C1', 'Cliente', 'ORD', @p1, @p2, @p3, @p4, 0, @p5)", l(0), "D" & CStr(l(0)), l(4), l(1), l(2), l(3))
            Next
            Dim nessuna = Data.SqlTypes.SqlDateTime.Null
            Dim attivita = {New Object() {id, "Aa", "SOSPESO", 0, 45, opA, Today.AddHours(1)},
                            New Object() {id + 1, "Aa", "TERMINATO", 100, 0, opA, giorno},
                            New Object() {id + 1, "Ab", "INLAVORO", 0, 30, opA, giorno},
                            New Object() {id + 1, "Ac", "NUOVO", 0, 0, opB, giorno},
                            New Object() {id + 2, "Aa", "TERMINATO", 20, 0, opB, giorno}}
            For i = 0 To attivita.Length - 1
                Dim a = attivita(i)
                Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p1, @p2, @p3)", id + i, a(0), a(1) & n, i + 1)
                Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, AvviataIl, UserIns, DataIns) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                       id + i, a(2), a(3), a(4), If(a(3) + a(4) > 0, CObj(a(6)), nessuna), a(5), a(6))
            Next
            Esegui(cnn, "INSERT INTO Colli (IDLavoro, IDAttivita, Codice, Scaricato, Eliminato, UserMod) VALUES (@p0, 0, 'c1', 1, 0, @p1), (@p0, 0, 'c2', 0, 0, @p1)", id + 1, opA)
            ' MUDA: one in each reparto, a deleted one (EL), and a comment on the first.
            Dim muda = {New Object() {"Ra", "A", "LAV_NON_CONF", opA, opB, 75, ""},
                        New Object() {"Rb", "M", "ND", opB, Data.SqlTypes.SqlString.Null, 10, ""},
                        New Object() {"Ra", "M", "ND", opA, Data.SqlTypes.SqlString.Null, 0, "EL"}}
            For i = 0 To muda.Length - 1
                Dim m = muda(i)
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Reparto, Gravita, Tipo, Operatore, Operatore1, MinutiFermo, Stato, Descrizione, Costo, Nuovo, UserIns, DataIns) " &
                       "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 'Carta strappata', 0, 1, @p5, @p1)", id + i, giorno.AddHours(9), m(0) & n, m(1), m(2), m(3), m(4), m(5), m(6))
            Next
            Esegui(cnn, "INSERT INTO MudaCommento (IDMuda, Commento, UserIns, DataIns) VALUES (@p0, @p1, 'admin', @p2)", id, "Bobina " & n, giorno.AddHours(10))
        End Using
        CFGManager.MesiStatistica = 3

        f = Sessione.Avvia("admin", "admin")
        Clicca(f.Ribbon1, "Statistiche")
        v = DirectCast(f.objCurrentView.myView, viewStatistica)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        If vecchioGenerale Is Nothing Then File.Delete(generale) Else File.WriteAllText(generale, vecchioGenerale)
        CFGManager.caricaImpostazioni()
        Using cnn = Connessione()
            Esegui(cnn, "DELETE FROM MudaCommento WHERE IDMuda >= @p0 AND IDMuda < @p1", id, id + 10)
            Esegui(cnn, "DELETE FROM Muda WHERE ID >= @p0 AND ID < @p1", id, id + 10)
            Esegui(cnn, "DELETE FROM Colli WHERE IDLavoro = @p0", id + 1)
            Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita >= @p0 AND IDAttivita < @p1", id, id + 10)
            Esegui(cnn, "DELETE FROM Attivita WHERE ID >= @p0 AND ID < @p1", id, id + 10)
            Esegui(cnn, "DELETE FROM Lavoro WHERE ID >= @p0 AND ID < @p1", id, id + 10)
            Esegui(cnn, "DELETE FROM defAttivita WHERE Codice LIKE @p0", "%" & n)
            Esegui(cnn, "DELETE FROM defReparto WHERE Codice LIKE @p0", "%" & n)
            Esegui(cnn, "DELETE FROM Utente WHERE Nome IN (@p0, @p1, @p2)", opA, opB, opC)
        End Using
    End Sub

    ''' <summary>The user sets both dates to the far day, then clicks a ribbon command or a button.</summary>
    Private Sub Periodo(ByVal comando As String)
        v.ccDataIni.Value = giorno
        v.ccDataFine.Value = giorno
        If comando = "Mostra" Then v.btnMostra.PerformClick() Else Clicca(f.Ribbon1, comando)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The rows the grid draws, top to bottom, as the texts of their cells; the grid is drawn first,
    ''' which raises the program's FormattingRow for each row.
    ''' </summary>
    Private Shared Function Disegna(ByVal g As GridEX, Optional ByRef immagine As Bitmap = Nothing) As List(Of String())
        Dim dgv = Trova(Of DataGridView)(g).First()
        immagine = New Bitmap(dgv.Width, dgv.Height)
        dgv.DrawToBitmap(immagine, New Rectangle(0, 0, dgv.Width, dgv.Height))
        Return Enumerable.Range(0, dgv.RowCount).Select(Function(r) Enumerable.Range(0, dgv.ColumnCount).Select(Function(c) Convert.ToString(dgv(c, r).Value).Trim()).ToArray()).ToList()
    End Function

    ''' <summary>The row that shows the text in the column (1: the first after the expander).</summary>
    Private Shared Function RigaCon(ByVal righe As List(Of String()), ByVal testo As String, Optional ByVal colonna As Integer = 1) As String()
        Return righe.Single(Function(r) r(colonna) = testo)
    End Function

    <Fact>
    Public Sub AperturaConIlPeriodoDiMesiStatisticaEColoriPerStatoEPriorita()
        Assert.Equal(Today.AddMonths(-3), v.ccDataIni.Value.Date)
        Assert.Equal(Today, v.ccDataFine.Value.Date)
        ' The job of today is there without any click, drawn with its state's and priority's colours.
        Dim immagine As Bitmap = Nothing
        Dim dgv = Trova(Of DataGridView)(v.gridStatistica).First()
        dgv.ClearSelection()   ' the current row is drawn in the selection's colours
        Dim righe = Disegna(v.gridStatistica, immagine)
        Dim i = righe.IndexOf(RigaCon(righe, "D" & id, 5))
        Dim priorita = dgv.GetCellDisplayRectangle(Array.IndexOf(righe(i), "URG"), i, False)
        Assert.Equal(Color.LightPink.ToArgb(), immagine.GetPixel(priorita.Right - 3, priorita.Top + priorita.Height \ 2).ToArgb())
        Dim rosso = Enumerable.Range(priorita.Left, priorita.Width).Any(Function(x) Enumerable.Range(priorita.Top, priorita.Height).Any(Function(y) immagine.GetPixel(x, y).R > 200 AndAlso immagine.GetPixel(x, y).G < 80))
        Assert.True(rosso)
    End Sub

    <Fact>
    Public Sub PerLavoroAttivitaOreColliETotale()
        Periodo("Lavori")
        v.btnEspandiLavori.PerformClick()
        Dim righe = Disegna(v.gridStatistica)
        Dim lavoro = RigaCon(righe, "D" & (id + 1), 5)
        Assert.Equal(New String() {"URG", "INLAVORO", "2", "1", "100.30.00"}, {lavoro(1), lavoro(2), lavoro(13), lavoro(14), lavoro(15)})
        ' Its three activities follow it, each with its reparto and hours.
        Dim j = righe.IndexOf(lavoro)
        Assert.Equal({"Taglio", "Piega", "Imballo"}, righe.Skip(j + 1).Take(3).Select(Function(r) r(3)))
        Assert.Equal({"Stampa" & n, "Stampa" & n, "Spedizione" & n}, righe.Skip(j + 1).Take(3).Select(Function(r) r(4)))
        Assert.Equal("100.00.00", righe(j + 1)(13))
        ' Total row: jobs that can be worked, parcels and hours of the two jobs.
        Dim totale = righe.Last()
        Assert.Equal(1, CInt(v.gridStatistica.GetTotalRow().Cells("Lavorabile").Value))
        Assert.Equal(New String() {"2", "1", "120.30.00"}, {totale(13), totale(14), totale(15)})
    End Sub

    <Fact>
    Public Sub PerRepartoLavoriEMudaConDettaglioECommenti()
        Periodo("Reparti")
        v.btnEspandiRepLav.PerformClick()
        Dim righe = Disegna(v.gridLavoriPerReparto)
        ' Activities per state (new, workable, in work, stopped, done) and hours, then the detail.
        Dim stampa = RigaCon(righe, "Stampa" & n)
        Assert.Equal({"0", "0", "1", "0", "2", "120.30.00"}, stampa.Skip(2).Take(6))
        Assert.Equal({"1", "0", "0", "0", "0", "00.00.00"}, RigaCon(righe, "Spedizione" & n).Skip(2).Take(6))
        Dim j = righe.IndexOf(stampa)
        Assert.Equal({"Piega", "Taglio", "Taglio"}, righe.Skip(j + 1).Take(3).Select(Function(r) r(10)).OrderBy(Function(t) t))

        v.tabReparti.SelectedTab = v.tabRepartiMuda
        v.btnEspandiMudaRep.PerformClick()
        righe = Disegna(v.gridMudaPerReparto)
        ' Stampa: one MUDA (the deleted one is left out), of gravity A and type LAV_NON_CONF.
        stampa = RigaCon(righe, "Stampa" & n)
        Assert.Equal({"1", "1", "0", "0", "1"}, stampa.Skip(2).Take(5))
        Assert.Equal("0", stampa(17))
        j = righe.IndexOf(stampa)
        Assert.Equal({"Lavorazione non conforme", "Alta", "01.15.00"}, {righe(j + 1)(3), righe(j + 1)(6), righe(j + 1)(11)})
        ' The MUDA's comment hangs under its detail row.
        v.gridMudaPerReparto.Row = j + 1
        v.gridMudaPerReparto.GetRow().Expanded = True
        Assert.Equal("Bobina " & n, Disegna(v.gridMudaPerReparto)(j + 2)(1))
    End Sub

    <Fact>
    Public Sub PerOperatoreConIDisabilitatiSeRichiesti()
        Periodo("Operatori")
        Assert.True(v.chkOpDisabilitati.Visible)
        Dim righe = Disegna(v.gridLavoriPerOperatore)
        ' New, workable, in work, suspended, done, disabled, hours.
        Assert.Equal({"0", "0", "1", "0", "1", "False", "100.30.00"}, RigaCon(righe, opA).Skip(2).Take(7))
        Assert.Equal({"1", "0", "0", "0", "1", "False", "20.00.00"}, RigaCon(righe, opB).Skip(2).Take(7))
        Assert.DoesNotContain(righe, Function(r) r.Contains(opC))
        v.tabOperatore.SelectedTab = v.tabOperatoreMuda
        v.btnEspandiOpMuda.PerformClick()
        righe = Disegna(v.gridMudaPerOperatore)
        ' opB is the operator of one MUDA and the second operator of the other.
        Dim b = RigaCon(righe, opB)
        Assert.Equal({"2", "1", "1", "0"}, b.Skip(2).Take(4))
        Assert.Equal(2, righe.Skip(righe.IndexOf(b) + 1).TakeWhile(Function(r) r(2).EndsWith(n)).Count())

        v.chkOpDisabilitati.Checked = True
        Periodo("Mostra")
        Dim c = RigaCon(Disegna(v.gridMudaPerOperatore), opC)
        Assert.Equal({"0", "True"}, {c(2), c(18)})
        v.tabOperatore.SelectedTab = v.tabOperatoreLavori
        Assert.Equal({"0", "0", "0", "0", "0", "True", "00.00.00"}, RigaCon(Disegna(v.gridLavoriPerOperatore), opC).Skip(2).Take(7))
    End Sub

    <Fact>
    Public Sub CambioDiPeriodoEspandiContraiEOrdinePerOre()
        Periodo("Mostra")
        Dim g = v.gridStatistica
        Assert.Equal(2, g.RecordCount)
        v.btnEspandiLavori.PerformClick()
        Assert.Equal(2 + 4 + 1, Disegna(g).Count)
        v.btnContraiLavori.PerformClick()
        Assert.Equal(2 + 1, Disegna(g).Count)
        ' A click on the hours header sorts by hours and minutes, not by the text: 20 h before 100 h.
        Dim dgv = Trova(Of DataGridView)(g).First()
        Dim ore = dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Ore").Index
        GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(dgv, {New DataGridViewCellMouseEventArgs(ore, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Assert.Equal({"D" & (id + 2), "D" & (id + 1)}, Disegna(g).Take(2).Select(Function(r) r(5)))
    End Sub

    <Fact>
    Public Sub EsportazioneConDettaglioNellaCartellaRicordata()
        Dim cartella = Path.Combine(Path.GetTempPath(), "stat" & n)
        Directory.CreateDirectory(cartella)
        Try
            CFGManager.PathExportStatistica = cartella
            Periodo("Reparti")
            v.chkEsportaDettaglioStatistica.Checked = True
            Dim nomi As New List(Of String)
            Dim messaggi As New List(Of String)
            ConRisposte(Sub() v.btnEsporta.PerformClick(),
                        Sub(w)
                            If TypeOf w Is frmMsgBox Then
                                messaggi.Add(DirectCast(w, frmMsgBox).lblMsg.Text)
                                Premi(w, If(messaggi.Count = 1, "Si", "OK"))
                            Else
                                nomi.Add(Trova(Of ComboBox)(w).First(Function(c) c.Text.StartsWith("STAT_")).Text)
                                Premi(w, "Save")
                            End If
                        End Sub)
            Assert.Equal({"Vuoi esportare anche le righe di dettaglio?", "Esportazione avvenuta."}, messaggi)
            Assert.Equal(2, nomi.Count)
            Assert.Matches("^STAT_LAVORI_REPARTO_\d{4}-\d\d-\d\d_\d\d\.\d\d\.\d\d\.xls$", nomi(0))
            Assert.Equal(nomi(0).Replace("LAVORI", "MUDA"), nomi(1))
            ' With detail: the activities under each reparto, the MUDA and their comments.
            Assert.Contains("Piega", File.ReadAllText(Path.Combine(cartella, nomi(0))))
            Assert.Contains("Bobina " & n, File.ReadAllText(Path.Combine(cartella, nomi(1))))
            ' Both choices come back at the next start.
            CFGManager.caricaImpostazioni()
            Assert.Equal(cartella, CFGManager.PathExportStatistica)
            Assert.True(CFGManager.ExportDettaglioStatistica)
        Finally
            Directory.Delete(cartella, True)
        End Try
    End Sub
End Class
