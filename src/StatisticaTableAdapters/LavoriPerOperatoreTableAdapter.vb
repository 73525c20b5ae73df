Namespace StatisticaTableAdapters

    ''' <summary>
    ''' Per user: how many activities they left in each state, and their hours. The rows counted
    ''' are those DettaglioLavoriPerOperatoreTableAdapter lists (its query, copied, one row per
    ''' user, activity and state). Every user is listed, with zeros when nothing is in the period;
    ''' Fill leaves out disabled users, FillAll ("includi operatori Disabilitati") keeps them.
    ''' LAVORABILE is DAAVVIARE and IN LAVORO is INLAVORO, as on viewLavori's buttons.
    ''' </summary>
    Public Class LavoriPerOperatoreTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and shared by Fill and FillAll, which each point its
        ''' SelectCommand at their own query.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so each Fill or FillAll replaces the previous list.
            Me.ClearBeforeFill = True
        End Sub

        Public Property ClearBeforeFill() As Boolean

        Protected Friend ReadOnly Property Adapter() As SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New SqlClient.SqlDataAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Protected ReadOnly Property CommandCollection() As SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>Index 0 (Fill) and 1 (FillAll) differ only in the WHERE on Disabilitato.</summary>
        Private Sub InitCommandCollection()
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            ' UltimoID takes, per activity, the highest state ID dated in the period from the log
            ' and from the current table, and the outer MAX keeps the larger: with log ID 40
            ' (SOSPESO) and current ID 55 (TERMINATO) both in the period, 55 wins and the activity
            ' counts once as TERMINATO for whoever wrote that row last (UserMod, else UserIns).
            ' Hours come from StatoLavori rows dated in the period for that same state only.
            ' Activities whose code or department lacks a definition are dropped by the inner
            ' joins.
            Dim sql As String =
                "SELECT Utente.Nome, " &
                "SUM(CASE WHEN Dettaglio.Stato = N'NUOVO' THEN 1 ELSE 0 END) AS NUOVO, " &
                "SUM(CASE WHEN Dettaglio.Stato = N'DAAVVIARE' THEN 1 ELSE 0 END) AS LAVORABILE, " &
                "SUM(CASE WHEN Dettaglio.Stato = N'INLAVORO' THEN 1 ELSE 0 END) AS [IN LAVORO], " &
                "SUM(CASE WHEN Dettaglio.Stato = N'SOSPESO' THEN 1 ELSE 0 END) AS SOSPESO, " &
                "SUM(CASE WHEN Dettaglio.Stato = N'TERMINATO' THEN 1 ELSE 0 END) AS TERMINATO, " &
                "Utente.Disabilitato, ISNULL(SUM(Dettaglio.OreLavoro), 0) AS OreLavoro, ISNULL(SUM(Dettaglio.MinutiLavoro), 0) AS MinutiLavoro " &
                "FROM Utente LEFT OUTER JOIN " &
                "(SELECT StatoAttivita_2.Nome, StatoAttivita_2.Stato, StatoAttivita_2.OreLavoro, StatoAttivita_2.MinutiLavoro " &
                "FROM (SELECT Stati.Nome, Stati.Stato, Stati.IDAttivita, SUM(ISNULL(Ore.OreLavoro, 0)) AS OreLavoro, SUM(ISNULL(Ore.MinutiLavoro, 0)) AS MinutiLavoro " &
                "FROM (SELECT MAX(ID) AS ID, IDAttivita " &
                "FROM (SELECT MAX(IDStato) AS ID, IDAttivita FROM Log_StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine) GROUP BY IDAttivita " &
                "UNION ALL " &
                "SELECT MAX(ID) AS ID, IDAttivita FROM StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine) GROUP BY IDAttivita) AS UltimoID " &
                "GROUP BY IDAttivita) AS UltimoIDStato INNER JOIN " &
                "(SELECT IDStato AS ID, IDAttivita, Stato, ISNULL(UserMod, UserIns) AS Nome FROM Log_StatoAttivita AS Log_StatoAttivita_1 " &
                "UNION ALL " &
                "SELECT ID, IDAttivita, Stato, ISNULL(UserMod, UserIns) AS Nome FROM StatoAttivita AS StatoAttivita_1) AS Stati " &
                "ON UltimoIDStato.ID = Stati.ID AND UltimoIDStato.IDAttivita = Stati.IDAttivita LEFT OUTER JOIN " &
                "(SELECT SUM(OreLavoro) AS OreLavoro, SUM(MinutiLavoro) AS MinutiLavoro, IDAttivita, Stato FROM StatoLavori " &
                "WHERE (ISNULL(DataFine, DataAvvio) >= @DataIni) AND (ISNULL(DataFine, DataAvvio) <= @DataFine) GROUP BY IDAttivita, Stato) AS Ore " &
                "ON Stati.IDAttivita = Ore.IDAttivita AND Stati.Stato = Ore.Stato " &
                "GROUP BY Stati.Nome, Stati.Stato, Stati.IDAttivita) AS StatoAttivita_2 INNER JOIN " &
                "Attivita ON StatoAttivita_2.IDAttivita = Attivita.ID INNER JOIN " &
                "Lavoro ON Attivita.IDLavoro = Lavoro.ID INNER JOIN " &
                "defAttivita ON Attivita.Codice = defAttivita.Codice INNER JOIN " &
                "defReparto ON defAttivita.Reparto = defReparto.Codice) AS Dettaglio ON Dettaglio.Nome = Utente.Nome "
            ' Shared tail of both queries; the sql string ends in a space so this and the WHERE
            ' can be appended directly. Grouping on the user, with the LEFT OUTER JOIN from
            ' Utente, gives one row even to a user with nothing in the period: the CASE turns the
            ' NULL state into 0 and ISNULL turns the NULL sums into 0.
            Dim raggruppa As String = "GROUP BY Utente.Nome, Utente.Disabilitato ORDER BY Utente.Nome"
            Me._commandCollection = New SqlClient.SqlCommand(1) {}
            ' The WHERE is on Utente, so it only hides disabled users and leaves the counts of the
            ' others untouched.
            Me._commandCollection(0) = New SqlClient.SqlCommand(sql & "WHERE (Utente.Disabilitato = 0) " & raggruppa, connection)
            Me._commandCollection(1) = New SqlClient.SqlCommand(sql & raggruppa, connection)
            ' Both commands get the same two parameters in the same order, so Riempi can set them
            ' by index whichever query it runs.
            For Each cmd As SqlClient.SqlCommand In Me._commandCollection
                cmd.Parameters.Add("@DataIni", SqlDbType.DateTime)
                cmd.Parameters.Add("@DataFine", SqlDbType.DateTime)
            Next
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.LavoriPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Return Me.Riempi(0, dataTable, DataIni, DataFine)
        End Function

        Public Overloads Overridable Function FillAll(ByVal dataTable As Statistica.LavoriPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Return Me.Riempi(1, dataTable, DataIni, DataFine)
        End Function

        Private Function Riempi(ByVal comando As Integer, ByVal dataTable As Statistica.LavoriPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            ' comando is 0 or 1 as passed by Fill and FillAll; any other index would be out of
            ' range of the two-element array.
            Me.Adapter.SelectCommand = Me.CommandCollection(comando)
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns one row per user name listed, so the count follows the users, not the
            ' activities.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
