Namespace PlanningTableAdapters

    ''' <summary>The resource types: the Desvar rows of key PLAN_RISORSEBASI.</summary>
    Public Class TipoRisorsaTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use and reused by every Fill.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True, so each Fill replaces the list instead of merging into the previous
            ' rows.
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
            ' Fill opens and closes this connection around the query when it is closed.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' The key is fixed in the SQL, so the command has no parameters; rows come in Sequenza
            ' order, which is the order the types are listed in the table.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT Codice, Descrizione FROM Desvar WHERE (Chiave = N'PLAN_RISORSEBASI') ORDER BY Sequenza", connection)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As Planning.TipoRisorsaDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the number of types loaded, zero when no Desvar row has that key.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
