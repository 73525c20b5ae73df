Namespace StatisticaTableAdapters

    ''' <summary>
    ''' The MUDA reports MudaPerOperatoreTableAdapter counts: one row per report and user named
    ''' in it, Nome being that user.
    ''' </summary>
    Public Class DettaglioMudaPerOperatoreTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and reused by each Fill.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so a new period replaces the rows of the last one.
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
            ' The join yields one row per report and matching user, however many of the four
            ' operator columns name that user: a report naming the same user as Operatore and
            ' Operatore2 gives one row, a report naming three different users gives three. Reports
            ' naming no user in Utente are left out. A NULL Stato also fails Stato <> 'EL', so
            ' such reports are dropped too.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT Utente.Nome, Muda.ID, Muda.Data, Muda.Reparto, Muda.Tipo, Muda.Descrizione, Muda.Causa, Muda.Nuovo, Muda.Gravita, " &
                "Muda.Operatore, Muda.Operatore1, Muda.Operatore2, Muda.Soluzione, Muda.Suggerimenti, Muda.Modo, Muda.MinutiFermo, Muda.Costo " &
                "FROM Muda INNER JOIN Utente ON (Muda.Operatore = Utente.Nome OR Muda.Operatore1 = Utente.Nome OR Muda.Operatore2 = Utente.Nome OR Muda.Operatore3 = Utente.Nome) " &
                "WHERE (Muda.Data >= @DataIni) AND (Muda.Data <= @DataFine) AND (Muda.Stato <> 'EL') " &
                "ORDER BY Utente.Nome, Muda.Data", connection)
            ' Both bounds are inclusive DateTime comparisons on Muda.Data.
            Me._commandCollection(0).Parameters.Add("@DataIni", SqlDbType.DateTime)
            ' Fill relies on this order, setting DataIni at index 0 and DataFine at 1.
            Me._commandCollection(0).Parameters.Add("@DataFine", SqlDbType.DateTime)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Statistica.DettaglioMudaPerOperatoreDataTable, ByVal DataIni As Date, ByVal DataFine As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = DataIni
            Me.Adapter.SelectCommand.Parameters(1).Value = DataFine
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the rows loaded, sorted by user name and then by date.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
