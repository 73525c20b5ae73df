Imports System.Data.SqlClient
Imports StatoAttivita.DataSetTableAdapters

''' <summary>
''' The program's own data access against the SQL Server stand-in: login, lookup lists, counters and a
''' table adapter round trip.
''' </summary>
Public Class DatabaseTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with SQLDatabase pointed at
    ''' the program's cnnDbSQL setting, after Connessione has been opened and disposed once.
    ''' </summary>
    Public Sub New()
        Connessione().Dispose()
        SQLDatabase.ConnectionString = StatoAttivita.My.MySettings.Default.cnnDbSQL
    End Sub

    <Fact>
    Public Sub LoginDelPrimoAmministratoreEPasswordSbagliata()
        Dim utente = CurrentUser.GetInstance("admin", "admin")
        Assert.True(utente.Autorizzato)
        Assert.Equal(CurrentUser.TipoUtente.amministratore, utente.Tipo)
        ' The upper-case name together with a wrong password must not be authorised.
        Assert.False(CurrentUser.GetInstance("ADMIN", "sbagliata").Autorizzato)
    End Sub

    <Fact>
    Public Sub ListaDiValoriInOrdineDiSequenza()
        Dim stati = New DesvarManager().leggi("STATO_LAV").Select(Function(d) d.Codice)
        ' The codes of STATO_LAV must come back in this sequence order, not alphabetical order.
        Assert.Equal({"NUOVO", "DAAVVIARE", "INLAVORO", "SOSPESO", "TERMINATO"}, stati)
    End Sub

    <Fact>
    Public Sub ContatoreDaNumeriConsecutivi()
        Using cnn = Connessione()
            ' On one connection, each call returns the next number, so the second read is first +
            ' 1. A counter name that does not exist gives 0.
            Dim primo = ContatoreManager.getInstance.getLngContatore(cnn, "Etichette")
            Assert.Equal(primo + 1, ContatoreManager.getInstance.getLngContatore(cnn, "Etichette"))
            Assert.Equal(0L, ContatoreManager.getInstance.getLngContatore(cnn, "NonEsiste"))
        End Using
    End Sub

    <Fact>
    Public Sub AdapterInserisceERileggeLIdentita()
        Dim codice = "T" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim ds As New StatoAttivita.DataSet
        Dim ta As New DesvarTableAdapter
        ta.Fill(ds.Desvar)
        Dim riga = ds.Desvar.NewRow()
        riga("Chiave") = "TEST" : riga("Codice") = codice : riga("Descrizione") = "prova" : riga("UserIns") = "admin" : riga("DataIns") = Now
        ds.Desvar.Rows.Add(riga)
        Assert.Equal(1, ta.Update(ds.Desvar))
        ' After the insert, the adapter has read the new identity back into the row's ID.
        Assert.True(CInt(riga("ID")) > 0)
        riga("Descrizione") = "cambiata"
        ' The same row goes through update and then delete, each affecting exactly one row.
        Assert.Equal(1, ta.Update(ds.Desvar))
        riga.Delete()
        Assert.Equal(1, ta.Update(ds.Desvar))
        ' After the delete, no TEST row with this code remains.
        Assert.Empty(New DesvarManager().leggi("TEST").Where(Function(d) d.Codice = codice))
    End Sub

    <Fact>
    Public Sub UtenteDoppioDaSqlException()
        Dim nome = "u" & Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim admin = CurrentUser.GetInstance("admin", "admin")
        Try
            admin.Nuovo(nome, "x", "prova", CurrentUser.TipoUtente.operatore, New List(Of String))
            Dim ex = Assert.Throws(Of SqlException)(Sub() admin.Nuovo(nome, "y", "prova", CurrentUser.TipoUtente.operatore, New List(Of String)))
            ' 2627 is SQL Server's error number for a violated primary key or unique constraint,
            ' here a second user with the same name.
            Assert.Equal(2627, ex.Number)
        Finally
            ' The user is deleted even if the second insert did not throw.
            admin.Cancella(nome)
        End Try
    End Sub
End Class
