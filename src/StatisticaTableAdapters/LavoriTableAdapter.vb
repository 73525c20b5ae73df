Namespace StatisticaTableAdapters

    ''' <summary>
    ''' Jobs with a state row (StatoAttivita or its log) dated in the period, as the sibling
    ''' adapters date them (ISNULL(DataMod, DataIns)). Hours are summed over all the job's state
    ''' rows, the rows DettaglioLavori lists; parcels are those leggiDatiColli shows.
    ''' </summary>
    Public Class LavoriTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and reused by every Fill.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so each Fill replaces the jobs of the previous period.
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
            ' Fill opens this connection for the query and closes it again when it found it
            ' closed.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' Jobs picked through LavoriPeriodo are joined to all their activities and
            ' StatoAttivita rows, so hours, DataAvvio (earliest AvviataIl) and DataFine (latest
            ' TerminataIl) cover every state row of the job, not only those in the period; a job
            ' with only log rows in the period and no StatoAttivita row at all is dropped by that
            ' inner join. Parcels count only with UserMod set and Eliminato 0, a job without any
            ' showing 0. Code columns keep three characters: 'ABCDE' gives 'ABC', NULL gives three
            ' spaces.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT Lavoro.ID AS IDLavoro, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente, SUBSTRING(ISNULL(Lavoro.TipoDocumento, N'   '), 1, 3) AS TipoDocumento, " &
                "Lavoro.CodiceDocumento, Lavoro.DataDocumento, Lavoro.Lavorabile, SUBSTRING(ISNULL(Lavoro.Priorita, N'   '), 1, 3) AS Priorita, Lavoro.DataConsegna, " &
                "SUBSTRING(ISNULL(Lavoro.ConsegnaAMezzo, N'   '), 1, 3) AS ConsegnaAMezzo, Lavoro.Lavorazione, Lavoro.Stato, " &
                "MIN(StatoAttivita.AvviataIl) AS DataAvvio, MAX(StatoAttivita.TerminataIl) AS DataFine, " &
                "ISNULL(ColliLavoro.colliCaricati, 0) AS colliCaricati, ISNULL(ColliLavoro.colliScaricati, 0) AS colliScaricati, " &
                "SUM(ISNULL(StatoAttivita.OreLavoro, 0)) AS OreLavoro, SUM(ISNULL(StatoAttivita.MinutiLavoro, 0)) AS MinutiLavoro " &
                "FROM Lavoro INNER JOIN " &
                "(SELECT Attivita_1.IDLavoro FROM Attivita AS Attivita_1 INNER JOIN " &
                "(SELECT IDAttivita FROM Log_StatoAttivita WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine) " &
                "UNION ALL " &
                "SELECT IDAttivita FROM StatoAttivita AS StatoAttivita_1 WHERE (ISNULL(DataMod, DataIns) >= @DataIni) AND (ISNULL(DataMod, DataIns) <= @DataFine)) AS Periodo " &
                "ON Attivita_1.ID = Periodo.IDAttivita GROUP BY Attivita_1.IDLavoro) AS LavoriPeriodo ON Lavoro.ID = LavoriPeriodo.IDLavoro INNER JOIN " &
                "Attivita ON Lavoro.ID = Attivita.IDLavoro INNER JOIN " &
                "StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita LEFT OUTER JOIN " &
                "(SELECT IDLavoro, COUNT(*) AS colliCaricati, SUM(CASE WHEN Scaricato = 1 THEN 1 ELSE 0 END) AS colliScaricati " &
                "FROM Colli WHERE (UserMod IS NOT NULL) AND (Eliminato = 0) GROUP BY IDLavoro) AS ColliLavoro ON Lavoro.ID = ColliLavoro.IDLavoro " &
                "GROUP BY Lavoro.ID, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente, Lavoro.TipoDocumento, Lavoro.CodiceDocumento, Lavoro.DataDocumento, Lavoro.Lavorabile, " &
                "Lavoro.Priorita, Lavoro.DataConsegna, Lavoro.ConsegnaAMezzo, Lavoro.Lavorazione, Lavoro.Stato, ColliLavoro.colliCaricati, ColliLavoro.colliScaricati " &
                "ORDER BY Lavoro.ID", connection)
            ' Bounds are inclusive against DateTime values: a DataFine at midnight excludes rows
            ' stamped later that same day, so the end of the day must be passed to cover it.
            Me._commandCollection(0).Parameters.Add("@DataIni", SqlDbType.DateTime)
            ' Fill sets DataIni at index 0 and DataFine at 1, so this order must be kept.
            Me._commandCollection(0).Parameters.Add("@DataFine", SqlDbType.DateTime)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.LavoriDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Values are set on every call, since the command object is kept between calls.
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns one row per job, zero when no job qualifies; ColliLavoro has a single row
            ' per job, so listing its columns in the GROUP BY does not split a job.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
