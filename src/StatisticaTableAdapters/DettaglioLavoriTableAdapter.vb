Namespace StatisticaTableAdapters

    ''' <summary>
    ''' The state rows of every activity of the jobs LavoriTableAdapter lists (same period test),
    ''' one row per StatoAttivita row, so the hours add up to the job's.
    ''' </summary>
    Public Class DettaglioLavoriTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and shared by every Fill call.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so each Fill replaces the previous period's rows.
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
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' The innermost UNION ALL collects the activities with a log or current state row
            ' dated in the period; it may list an activity several times, and GROUP BY IDLavoro
            ' turns that into one row per job. That job list is then joined to all of the job's
            ' activities and all their StatoAttivita rows, so states dated outside the period are
            ' listed too once the job qualifies. defAttivita and defReparto are left-joined, so an
            ' activity whose code has no definition still appears, with NULL description and
            ' department.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT Attivita.IDLavoro, StatoAttivita.ID AS IDStato, StatoAttivita.IDAttivita, StatoAttivita.Stato, Attivita.Codice AS CodiceAttivita, " &
                "defAttivita.Descrizione AS Attivita, defAttivita.Reparto AS CodiceReparto, defReparto.Descrizione AS Reparto, " &
                "StatoAttivita.AvviataIl AS DataAvvio, StatoAttivita.AvviataDa AS UtenteAvvio, StatoAttivita.TerminataIl AS DataFine, StatoAttivita.TerminataDa AS UtenteFine, " &
                "Attivita.Note AS NoteAttivita, StatoAttivita.Note AS NoteOperatore, Attivita.Sequenza, Attivita.OperatorePref, " &
                "ISNULL(StatoAttivita.OreLavoro, 0) AS OreLavoro, ISNULL(StatoAttivita.MinutiLavoro, 0) AS MinutiLavoro " &
                "FROM (SELECT Attivita_1.IDLavoro FROM Attivita AS Attivita_1 INNER JOIN " &
                "(SELECT IDAttivita FROM Log_StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine) " &
                "UNION ALL " &
                "SELECT IDAttivita FROM StatoAttivita AS StatoAttivita_1 WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine)) AS Periodo " &
                "ON Attivita_1.ID = Periodo.IDAttivita GROUP BY Attivita_1.IDLavoro) AS LavoriPeriodo INNER JOIN " &
                "Lavoro ON LavoriPeriodo.IDLavoro = Lavoro.ID INNER JOIN " &
                "Attivita ON Lavoro.ID = Attivita.IDLavoro INNER JOIN " &
                "StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita LEFT OUTER JOIN " &
                "defAttivita ON Attivita.Codice = defAttivita.Codice LEFT OUTER JOIN " &
                "defReparto ON defAttivita.Reparto = defReparto.Codice " &
                "ORDER BY Attivita.IDLavoro, Attivita.Sequenza", connection)
            ' Both bounds are inclusive DateTime comparisons: with DataFine set to midnight of a
            ' day, a state row stamped at 10:30 that same day falls outside the period.
            Me._commandCollection(0).Parameters.Add("@DataIni", SqlDbType.DateTime)
            ' Added in this order because Fill sets the values by index, 0 for DataIni and 1 for
            ' DataFine.
            Me._commandCollection(0).Parameters.Add("@DataFine", SqlDbType.DateTime)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.DettaglioLavoriDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the rows loaded, zero for a period with no dated state row; hours and
            ' minutes are never NULL, as the query turns NULL into 0.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
