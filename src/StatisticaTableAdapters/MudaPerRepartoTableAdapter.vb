Namespace StatisticaTableAdapters

    ''' <summary>
    ''' Per department code of the MUDA reports in the period (the rows
    ''' DettaglioMudaPerRepartoTableAdapter lists, same filter): how many, how many of each
    ''' gravity (A, M, B) and of each MUDA_TIPO code. Reports with no department count under "".
    ''' </summary>
    Public Class MudaPerRepartoTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use and reused. Fill reassigns its SelectCommand on every call.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        ''' <summary>
        ''' A single command at index 0, built lazily by CommandCollection.
        ''' </summary>
        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' With clearing on, a second Fill replaces the rows instead of appending to them.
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
            ' Muda drives the query and the period filter is in the WHERE, so a department with no
            ' report in the period has no row at all, unlike the users in the operator statistics.
            ' COUNT(*) counts each report once. The groups are taken on the raw Muda.Reparto, so
            ' reports with a null department form one group, which ISNULL shows with Codice "". A
            ' code with no match in defReparto shows Reparto "". A report whose Gravita or Tipo is
            ' outside the listed codes adds to Totali but to none of the other columns.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT ISNULL(Muda.Reparto, N'') AS Codice, ISNULL(defReparto.Descrizione, N'') AS Reparto, COUNT(*) AS Totali, " &
                "SUM(CASE WHEN Muda.Gravita = N'A' THEN 1 ELSE 0 END) AS A, " &
                "SUM(CASE WHEN Muda.Gravita = N'M' THEN 1 ELSE 0 END) AS M, " &
                "SUM(CASE WHEN Muda.Gravita = N'B' THEN 1 ELSE 0 END) AS B, " &
                "SUM(CASE WHEN Muda.Tipo = N'LAV_NON_CONF' THEN 1 ELSE 0 END) AS LAV_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'CONS_NON_CONF' THEN 1 ELSE 0 END) AS CONS_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'FERMO_PROD' THEN 1 ELSE 0 END) AS FERMO_PROD, " &
                "SUM(CASE WHEN Muda.Tipo = N'RIT_CONS' THEN 1 ELSE 0 END) AS RIT_CONS, " &
                "SUM(CASE WHEN Muda.Tipo = N'TRAS_NO' THEN 1 ELSE 0 END) AS TRAS_NO, " &
                "SUM(CASE WHEN Muda.Tipo = N'DANN_ATT' THEN 1 ELSE 0 END) AS DANN_ATT, " &
                "SUM(CASE WHEN Muda.Tipo = N'ND' THEN 1 ELSE 0 END) AS ND, " &
                "SUM(CASE WHEN Muda.Tipo = N'PROGR_LAV_NON_CONF' THEN 1 ELSE 0 END) AS PROGR_LAV_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'APPROVV_NON_CONF' THEN 1 ELSE 0 END) AS APPROVV_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'COMMERC_NON_CONF' THEN 1 ELSE 0 END) AS COMMERC_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'GRAF_PREST_NON_CONF' THEN 1 ELSE 0 END) AS GRAF_PREST_NON_CONF, " &
                "SUM(CASE WHEN Muda.Tipo = N'MAG_NON_CONF' THEN 1 ELSE 0 END) AS MAG_NON_CONF " &
                "FROM Muda LEFT OUTER JOIN defReparto ON Muda.Reparto = defReparto.Codice " &
                "WHERE (Muda.Data >= @DataIni) AND (Muda.Data <= @DataFine) AND (Muda.Stato <> 'EL') " &
                "GROUP BY Muda.Reparto, defReparto.Descrizione " &
                "ORDER BY Muda.Reparto", connection)
            ' The parameters are added in the order Fill sets them by position: 0 is the start and
            ' 1 is the end.
            Me._commandCollection(0).Parameters.Add("@DataIni", SqlDbType.DateTime)
            Me._commandCollection(0).Parameters.Add("@DataFine", SqlDbType.DateTime)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.MudaPerRepartoDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            ' Clearing happens only after the parameters are set, so the table is emptied just
            ' before the new rows arrive.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
