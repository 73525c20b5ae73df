Imports System.Windows.Forms
Imports Janus.Windows.GridEX

''' <summary>
''' viewUtenti, viewMagazzino and frmOreOperatore on rows written here (names and codes with a suffix
''' of their own, hours in a far year), each view hosted as frmMain hosts it, through CurrentView.
''' </summary>
Public Class UtentiMagazzinoOreTests
    ''' <summary>
    ''' Shared across instances so that tests created in quick succession draw from one generator
    ''' instead of several clock-seeded ones; it picks the IDs and the far-off date used by
    ''' OrePerOperatoreNelPeriodo.
    ''' </summary>
    Private Shared ReadOnly caso As New Random()
    ''' <summary>
    ''' Eight hex characters from a new GUID, taken once per instance; xUnit builds a fresh instance
    ''' for each test, so each test gets its own suffix for names, codes and folders.
    ''' </summary>
    Private ReadOnly n As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' The throwaway host form made by Vista; it stays Nothing until Vista runs, which is why the
    ''' Finally blocks check it before closing.
    ''' </summary>
    Private finestra As Form

    ''' <summary>
    ''' The application's default frmMain from My.Forms, so the tests and the views they load share
    ''' that one form's UtenteCorrente and objCurrentView.
    ''' </summary>
    Private Shared ReadOnly Property Principale As frmMain
        Get
            Return StatoAttivita.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Points the data layer at the configured SQL database and signs in as admin on the main form;
    ''' each test calls it before any view or form is created.
    ''' </summary>
    Private Sub Accedi()
        Connessione().Dispose()
        SQLDatabase.ConnectionString = StatoAttivita.My.MySettings.Default.cnnDbSQL
        ' The signed-in user is the value later expected in MovimentiMag.ConfermatoDa ("admin").
        Principale.UtenteCorrente = CurrentUser.GetInstance("admin", "admin")
    End Sub

    ''' <summary>
    ''' Builds a 1000x700 form with a fill-docked Janus inner container, shows it, and loads the
    ''' named view into it through a new CurrentView that searches viewBase's assembly; each call
    ''' overwrites finestra and objCurrentView.
    ''' </summary>
    Private Function Vista(ByVal nome As String) As viewBase
        Dim contenitore As New Janus.Windows.UI.Dock.UIPanelInnerContainer With {.Dock = DockStyle.Fill}
        finestra = New Form With {.Size = New Drawing.Size(1000, 700)}
        finestra.Controls.Add(contenitore)
        finestra.Show()
        Principale.objCurrentView = New CurrentView(contenitore, GetType(viewBase).Assembly.Location, Principale.VisualStyleManager1)
        Principale.objCurrentView.LoadObjectView(nome)
        Return Principale.objCurrentView.myView
    End Function

    ''' <summary>Settings set through CFGManager for one action; Generale.xml is put back afterwards.</summary>
    Private Shared Sub ConImpostazioni(ByVal imposta As Action, ByVal azione As Action)
        ' Generale.xml under ConfigurationFiles next to the CFGManager assembly; when it did not
        ' exist beforehand, vecchio stays Nothing and the Finally deletes whatever the setter
        ' wrote.
        Dim file = Path.Combine(Path.GetDirectoryName(GetType(CFGManager).Assembly.Location), "ConfigurationFiles", "Generale.xml")
        Dim vecchio As String = If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
        ' The Finally also runs when azione's assertions fail, so a failed test does not leave a
        ' changed printer or output folder behind.
        Try
            imposta()
            azione()
        Finally
            If vecchio Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, vecchio)
        End Try
    End Sub

    <Fact>
    Public Sub UtentiElencatiEdEtichettaDelSelezionato()
        Dim nome = "scrA" & n, codice = "B" & n
        Using cnn = Connessione()
            Try
                ' The user is inserted already disabled and with an empty Attivita; the grid is
                ' expected to show the Disabilitato flag as True.
                Esegui(cnn, "INSERT INTO Utente (Nome, Descrizione, Tipo, Attivita, Codice, Disabilitato) VALUES (@p0, @p1, 'operatore', '', @p2, 1)", nome, "Operatore " & n, codice)
                Accedi()
                Dim v = DirectCast(Vista("StatoAttivita.viewUtenti"), viewUtenti)
                ' Single throws when no row, or more than one row, has this name, so it also
                ' checks that the user is listed exactly once.
                Dim riga = v.gridUtenti.GetRows().Single(Function(r) CStr(r.Cells("Nome").Value) = nome)
                Assert.True(CBool(riga.Cells("Disabilitato").Value))
                ' Makes the new user the grid's current row; the label printed next is expected to
                ' carry this row's description and code.
                v.gridUtenti.Row = riga.Position
                ' The label's text is read from this file after printing, so the test depends on
                ' the print writing EtichettaOP.txt beside the application assembly.
                Dim etichetta = Path.Combine(Path.GetDirectoryName(GetType(frmMain).Assembly.Location), "EtichettaOP.txt")
                ' Mono looks the preselected printer up by name: "" is the default one. The print
                ' dialog and the message after it are answered OK.
                ConImpostazioni(Sub() CFGManager.StampanteEtichetteColli = "",
                                Sub() ConRisposte(Sub() v.stampaEtichettaOperatore(), Sub(w) Premi(w, "OK")))
                Dim testo = IO.File.ReadAllText(etichetta)
                Assert.Contains("Operatore " & n, testo)
                Assert.Contains(codice, testo)
            Finally
                ' Runs even after a failed assertion, removing the user by its unique name.
                Esegui(cnn, "DELETE FROM Utente WHERE Nome = @p0", nome)
                If finestra IsNot Nothing Then finestra.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ScaricoConfermatoEdEsportato()
        ' The article code is upper-cased, and the export folder is a fresh temp folder that the
        ' Finally deletes.
        Dim codice = "SCRA" & n.ToUpper, cartella = Path.Combine(Path.GetTempPath(), "mag" & n)
        Using cnn = Connessione()
            Try
                Accedi()
                Dim v = DirectCast(Vista("StatoAttivita.viewMagazzino"), viewMagazzino)
                v.edCodice.Text = codice
                v.edDescrizione.Text = "Articolo " & n
                v.edQta.Value = 2.5D
                ' The unload asks for confirmation, which is answered Si.
                ConRisposte(Sub() v.btnScarica.PerformClick(), Sub(w) Premi(w, "Si"))

                v.visualizzaTab("Controlla")
                ' The new movement is ticked on the Controlla tab and then confirmed, which is
                ' what makes it show on the Esporta tab.
                v.grdMovimenti.GetRows().Single(Function(r) CStr(r.Cells("CodArt").Value) = codice).CheckState = RowCheckState.Checked
                v.cmdConferma.PerformClick()

                v.visualizzaTab("Esporta")
                Assert.Contains(v.grdEsporta.GetRows(), Function(r) CStr(r.Cells("CodArt").Value) = codice)
                ConImpostazioni(Sub() CFGManager.OutputMagazzino = cartella,
                                Sub() ConRisposte(Sub() v.btnEsporta.PerformClick(), Sub(w) Premi(w, "OK")))
                ' Format uses the current culture, so the expected text is "SCRA…;2,5;" under an
                ' Italian culture and "…;2.5;" under the invariant one; Single requires exactly
                ' one .txt and one .xls file in the fresh folder.
                Assert.Contains(codice & ";" & Format(2.5D, "0.0") & ";", IO.File.ReadAllText(Directory.GetFiles(cartella, "*.txt").Single()))
                Assert.Contains(codice, IO.File.ReadAllText(Directory.GetFiles(cartella, "*.xls").Single()))
                Using cmd As New Data.SqlClient.SqlCommand("SELECT Confermato, ConfermatoDa, Esportato FROM MovimentiMag WHERE CodArt = @p0", cnn)
                    cmd.Parameters.AddWithValue("@p0", codice)
                    Using r = cmd.ExecuteReader()
                        ' Only the first row is checked, which is enough because the code is
                        ' unique to this test.
                        Assert.True(r.Read())
                        Assert.True(CBool(r("Confermato")))
                        Assert.Equal("admin", CStr(r("ConfermatoDa")))
                        Assert.True(CBool(r("Esportato")))
                    End Using
                End Using
            Finally
                Esegui(cnn, "DELETE FROM MovimentiMag WHERE CodArt = @p0", codice)
                If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
                If finestra IsNot Nothing Then finestra.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OrePerOperatoreNelPeriodo()
        ' id falls in 1,000,000,000–1,999,999,999; giorno is 1 January of a year from 2090 to
        ' 2099, plus 0–359 days, so the hours sit far from real data.
        Dim id = caso.Next(1000000000, 2000000000), giorno = New Date(2090 + caso.Next(10), 1, 1).AddDays(caso.Next(360))
        Dim opA = "opA" & n, opB = "opB" & n
        Using cnn = Connessione()
            Dim f As frmOreOperatore = Nothing
            Try
                ' opA: 2h45 + 1h30 in the period, 5h the day after it; opB: 50 minutes.
                For Each s In {New Object() {opA, 2, 45, giorno.AddHours(9)}, New Object() {opA, 1, 30, giorno.AddDays(1).AddHours(-1)},
                               New Object() {opA, 5, 0, giorno.AddDays(2)}, New Object() {opB, 0, 50, giorno.AddHours(12)}}
                    ' Each tuple is (operator, hours, minutes, TerminataIl); all four rows share
                    ' IDAttivita id, so the single DELETE in the Finally removes them.
                    Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, TerminataDa, TerminataIl) VALUES (@p0, 'TERMINATO', @p1, @p2, @p3, @p4)", id, s(1), s(2), s(0), s(3))
                Next
                Accedi()
                f = New frmOreOperatore()
                f.Show()
                f.ccDataIni.Value = giorno
                ' The 1h30 row ends at 23:00 on giorno and the 5h row on giorno+2, so the first is
                ' inside the period and the second outside it, whether or not ccDataFine's day
                ' itself counts.
                f.ccDataFine.Value = giorno.AddDays(1)
                f.btnVisualizza.PerformClick()
                ' ToDictionary throws on a repeated operator, so each operator must appear in one
                ' row only.
                Dim ore = f.gridOre.GetRows().ToDictionary(Function(r) CStr(r.Cells("Operatore").Value), Function(r) r.Cells("OreFormattate").Text)
                ' 2h45 + 1h30 = 4h15 (255 minutes), shown as "04:15"; opB's 50 minutes are shown
                ' as "00:50".
                Assert.Equal("04:15", ore(opA))
                Assert.Equal("00:50", ore(opB))
            Finally
                Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita = @p0", id)
                If f IsNot Nothing Then f.Close()
            End Try
        End Using
    End Sub
End Class
