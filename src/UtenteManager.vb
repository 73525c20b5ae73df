' Lists the enabled users of the Utente table as name and description pairs, building and running
' its query on a fresh connection at each call.
Imports StatoAttivita.fendalia

Public Class UtenteManager


    Public Class Utente
        Private mNome As String
        Private mDescrizione As String

        Public ReadOnly Property Nome() As String
            Get
                Return mNome
            End Get
        End Property

        Public ReadOnly Property Descrizione() As String
            Get
                Return mDescrizione
            End Get
        End Property

        Public Sub New(ByVal nome As String, Optional ByVal descrizione As String = "")
            Me.mNome = nome
            Me.mDescrizione = descrizione
        End Sub
    End Class

    ''' <summary>
    ''' Keeps only rows with Disabilitato = 0 and copies just Nome and Descrizione into each Utente.
    ''' No rows give an empty list. Any failure is logged and gives Nothing, including a NULL Nome
    ''' or Descrizione, which cannot convert to String.
    ''' </summary>
    Public Shared Function elenca() As List(Of Utente)

        Dim liRet As New List(Of Utente)
        Dim cmdElenca As SqlClient.SqlCommand
        Dim datareader As SqlClient.SqlDataReader = Nothing

        cmdElenca = New SqlClient.SqlCommand("SELECT [Nome],[Password],[Descrizione] ,[Tipo], [Attivita]" _
           & " FROM [Utente] WHERE Disabilitato=0")

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                cmdElenca.Connection = cn
                datareader = cmdElenca.ExecuteReader()
                Do While datareader.Read()
                    liRet.Add(New Utente(datareader("Nome"), _
                                          datareader("Descrizione")))
                Loop
                datareader.Close()
            End Using

        Catch ex As Exception

            common.MyLog.SystemError( _
                         My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): UtenteManager", _
                         "Errore in elenca", ex)

            liRet = Nothing

        Finally

            ' Closes the reader only when an exception left it open.
            If Not (datareader Is Nothing) AndAlso Not (datareader.IsClosed) Then
                datareader.Close()
            End If
            datareader = Nothing
        End Try
        Return liRet

    End Function
End Class
