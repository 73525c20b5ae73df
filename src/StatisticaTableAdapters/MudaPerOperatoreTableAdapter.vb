Namespace StatisticaTableAdapters

    ''' <summary>
    ''' Per user: the MUDA reports in the period (the filter of the department statistics) that
    ''' name them as Operatore, Operatore1, Operatore2 or Operatore3, counted as in
    ''' MudaPerRepartoTableAdapter. Every user is listed, with zeros when none; Fill leaves out
    ''' disabled users, FillAll keeps them.
    ''' </summary>
    Public Class MudaPerOperatoreTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and kept for the life of the component. Each call to
        ''' Riempi only swaps its SelectCommand.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        ''' <summary>
        ''' Filled lazily by CommandCollection. Riempi picks the entry by index: 0 for Fill and 1
        ''' for FillAll.
        ''' </summary>
        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Clearing is on by default, so filling again replaces the table's rows instead of
            ' adding to them.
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
            ' Both commands share this one connection. When the connection is closed, the data
            ' adapter's Fill opens it and closes it again.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            ' The period and state tests sit in the ON clause rather than in a WHERE, so a user
            ' with no matching report still gets a row. For that user, COUNT(Muda.ID) ignores the
            ' null ID and gives Totali 0, and each CASE falls to ELSE 0, so every SUM is 0. A
            ' report naming the same user in two operator fields still joins only once for that
            ' user, because the OR gives a single match per pair of rows. A report naming X and Y
            ' counts once for each of them.
            Dim sql As String =
                "SELECT Utente.Nome, Utente.Disabilitato, COUNT(Muda.ID) AS Totali, " &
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
                "FROM Utente LEFT OUTER JOIN Muda ON (Muda.Operatore = Utente.Nome OR Muda.Operatore1 = Utente.Nome OR Muda.Operatore2 = Utente.Nome OR Muda.Operatore3 = Utente.Nome) " &
                "AND (Muda.Data >= @DataIni) AND (Muda.Data <= @DataFine) AND (Muda.Stato <> 'EL') "
            ' Disabilitato has to be in the GROUP BY because it is selected without an aggregate.
            ' The rows come out sorted by user name.
            Dim raggruppa As String = "GROUP BY Utente.Nome, Utente.Disabilitato ORDER BY Utente.Nome"
            ' The upper bound is 1, so the array holds two commands.
            Me._commandCollection = New SqlClient.SqlCommand(1) {}
            ' The WHERE goes between the ON conditions and the GROUP BY, and sql ends with a space
            ' so the joined text stays valid. It filters only Utente rows, so it drops disabled
            ' users but never drops a user for having no reports.
            Me._commandCollection(0) = New SqlClient.SqlCommand(sql & "WHERE (Utente.Disabilitato = 0) " & raggruppa, connection)
            Me._commandCollection(1) = New SqlClient.SqlCommand(sql & raggruppa, connection)
            ' Both commands get the parameters in the same order, so Riempi can set them by
            ' position 0 and 1.
            For Each cmd As SqlClient.SqlCommand In Me._commandCollection
                cmd.Parameters.Add("@DataIni", SqlDbType.DateTime)
                cmd.Parameters.Add("@DataFine", SqlDbType.DateTime)
            Next
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.MudaPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Return Me.Riempi(0, dataTable, DataIni, DataFine)
        End Function

        Public Overloads Overridable Function FillAll(ByVal dataTable As Statistica.MudaPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Return Me.Riempi(1, dataTable, DataIni, DataFine)
        End Function

        ''' <summary>
        ''' comando is an index into CommandCollection and must be 0 or 1.
        ''' </summary>
        Private Function Riempi(ByVal comando As Integer, ByVal dataTable As Statistica.MudaPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(comando)
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            ' The end date is compared with <=. If DataFine carries midnight, reports timed later
            ' that day fall outside the period.
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the row count reported by the data adapter's Fill.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
