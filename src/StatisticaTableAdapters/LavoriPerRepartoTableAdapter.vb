Namespace StatisticaTableAdapters

    ''' <summary>
    ''' Per department: how many activities are in each state, and their hours. The rows counted
    ''' are those DettaglioLavoriPerRepartoTableAdapter lists (its "latest state in the period"
    ''' query, copied), taken once per activity and state. The columns are the button captions of
    ''' viewLavori: LAVORABILE is DAAVVIARE, IN LAVORO is INLAVORO, FERMO is SOSPESO.
    ''' </summary>
    Public Class LavoriPerRepartoTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and reused by every Fill.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so each Fill replaces the previous period's departments.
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

        Private Sub InitCommandCollection()
            ' Fill opens this connection only for the query and closes it again afterwards when it
            ' found it closed.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' UltimoID unions every state ID dated in the period from the log and the current
            ' table and keeps the highest per activity, so an activity with log IDs 12 and 30 and
            ' current ID 31 in the period is counted once, in the state of row 31, with the hours
            ' stored on that row rather than in StatoLavori. Departments with no such activity are
            ' absent, since defReparto is inner-joined, and the hour sums of the listed ones are
            ' never NULL, being added from ISNULL values.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT defReparto.Codice, defReparto.Descrizione AS Reparto, " &
                "SUM(CASE WHEN StatoReparto.Stato = N'NUOVO' THEN 1 ELSE 0 END) AS NUOVO, " &
                "SUM(CASE WHEN StatoReparto.Stato = N'DAAVVIARE' THEN 1 ELSE 0 END) AS LAVORABILE, " &
                "SUM(CASE WHEN StatoReparto.Stato = N'INLAVORO' THEN 1 ELSE 0 END) AS [IN LAVORO], " &
                "SUM(CASE WHEN StatoReparto.Stato = N'TERMINATO' THEN 1 ELSE 0 END) AS TERMINATO, " &
                "SUM(CASE WHEN StatoReparto.Stato = N'SOSPESO' THEN 1 ELSE 0 END) AS FERMO, " &
                "SUM(StatoReparto.OreLavoro) AS OreLavoro, SUM(StatoReparto.MinutiLavoro) AS MinutiLavoro " &
                "FROM (SELECT defAttivita.Reparto AS CodiceReparto, Stati.IDAttivita, Stati.Stato, " &
                "SUM(ISNULL(Stati.OreLavoro, 0)) AS OreLavoro, SUM(ISNULL(Stati.MinutiLavoro, 0)) AS MinutiLavoro " &
                "FROM (SELECT MAX(ID) AS ID, IDAttivita " &
                "FROM (SELECT IDStato AS ID, IDAttivita FROM Log_StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine) " &
                "UNION ALL " &
                "SELECT ID, IDAttivita FROM StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine)) AS UltimoID " &
                "GROUP BY IDAttivita) AS UltimoIDStato INNER JOIN " &
                "(SELECT IDStato AS ID, IDAttivita, Stato, OreLavoro, MinutiLavoro FROM Log_StatoAttivita AS Log_StatoAttivita_1 " &
                "UNION ALL " &
                "SELECT ID, IDAttivita, Stato, OreLavoro, MinutiLavoro FROM StatoAttivita AS StatoAttivita_1) AS Stati " &
                "ON UltimoIDStato.ID = Stati.ID AND UltimoIDStato.IDAttivita = Stati.IDAttivita INNER JOIN " &
                "Attivita ON Stati.IDAttivita = Attivita.ID INNER JOIN " &
                "defAttivita ON Attivita.Codice = defAttivita.Codice INNER JOIN " &
                "Lavoro ON Attivita.IDLavoro = Lavoro.ID " &
                "GROUP BY defAttivita.Reparto, Stati.IDAttivita, Stati.Stato) AS StatoReparto INNER JOIN " &
                "defReparto ON StatoReparto.CodiceReparto = defReparto.Codice " &
                "GROUP BY defReparto.Codice, defReparto.Descrizione " &
                "ORDER BY defReparto.Codice", connection)
            ' Both bounds are inclusive: a DataFine at midnight leaves out state rows written
            ' later that same day.
            Me._commandCollection(0).Parameters.Add("@DataIni", SqlDbType.DateTime)
            ' Fill sets the parameters by index, so this order (DataIni, then DataFine) must stay.
            Me._commandCollection(0).Parameters.Add("@DataFine", SqlDbType.DateTime)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.LavoriPerRepartoDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Values are set on every call, as the shared command otherwise keeps the last period.
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the number of departments listed; a state other than the five counted adds
            ' to no column, but its hours still go into the totals.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
