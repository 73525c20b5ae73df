Namespace ArticoliCFTableAdapters

    ''' <summary>The articles of one customer (table ArticoliCliFor).</summary>
    Public Class ArticoliTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter and reused by later fills, which reassign its
        ''' SelectCommand each time.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' True by default, so each fill replaces the table's rows; with False the fetched rows
            ' are merged into those already there.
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
            ' Not opened here: SqlDataAdapter.Fill opens the connection for the query and closes
            ' it again when it found it closed.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT IDArticolo, IDCliente, Codice, Descrizione FROM ArticoliCliFor WHERE (IDCliente = @IDCliente) ORDER BY Codice", connection)
            ' The only parameter, which FillBy sets as Parameters(0); it is sent as nvarchar of
            ' size 20.
            Me._commandCollection(0).Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)
        End Sub

        ''' <summary>A customer of Nothing (none chosen yet) matches no article.</summary>
        Public Overloads Overridable Function FillBy(ByVal dataTable As ArticoliCF.ArticoliDataTable, ByVal IDCliente As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Nothing becomes DBNull; IDCliente = NULL is never true in the WHERE, so the query
            ' still runs and simply returns no rows.
            If (IDCliente Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = IDCliente
            End If
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the number of rows added or refreshed, zero for a customer with no articles.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
