Imports System.Data.SqlClient

Namespace fendalia.common
    Public Class DesvarManager
        ''' <summary>
        ''' Immutable copy of one Desvar row: a code and description grouped under a key and ordered
        ''' within that key by Sequenza.
        ''' </summary>
        Public Class DesVar
            Private mID As Integer
            Public ReadOnly Property ID() As Integer
                Get
                    Return mID
                End Get
            End Property
            Private mChiave As String
            Public ReadOnly Property Chiave() As String
                Get
                    Return mChiave
                End Get
            End Property
            Private mCodice As String
            Public ReadOnly Property Codice() As String
                Get
                    Return mCodice
                End Get
            End Property
            Private mDescrizione As String
            Public ReadOnly Property Descrizione() As String
                Get
                    Return mDescrizione
                End Get
            End Property
            Private mSequenza As Integer
            Public ReadOnly Property Sequenza() As Integer
                Get
                    Return mSequenza
                End Get
            End Property

            ''' <summary>
            ''' Used when reading rows, with every value taken from the database.
            ''' </summary>
            Public Sub New(ByVal Chiave As String, ByVal Codice As String, ByVal Descrizione As String, ByVal Sequenza As Integer, ByVal ID As Integer)
                mChiave = Chiave
                mCodice = Codice
                mDescrizione = Descrizione
                mSequenza = Sequenza
                mID = ID
            End Sub

            ''' <summary>
            ''' For new entries: Sequenza is set to -99, which nuovo treats as a request for the
            ''' next free sequence, and ID stays 0.
            ''' </summary>
            Public Sub New(ByVal Chiave As String, ByVal Codice As String, ByVal Descrizione As String)
                mChiave = Chiave
                mCodice = Codice
                mDescrizione = Descrizione
                mSequenza = -99
            End Sub
        End Class

#Region "Dichiarazioni"
        ''' <summary>
        ''' The commands are built once without a connection; each method attaches a newly opened
        ''' connection before using them.
        ''' </summary>
        Private cmdNuovo As SqlCommand
        Private cmdAggiorna As SqlCommand
        Private cmdLeggi As SqlCommand
        Private cmdLeggisequenza As SqlCommand
#End Region
        Public Sub New()
            init()
        End Sub

        Private Sub init()
            cmdNuovo = New SqlCommand("INSERT INTO Desvar ( Chiave, Codice, Descrizione, Sequenza, UserIns, DataIns ) VALUES( @Chiave, @Codice, @Descrizione, @Sequenza, @UserIns, @DataIns )")
            cmdNuovo.Parameters.Add(New SqlParameter("@Chiave", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Sequenza", SqlDbType.Int))
            cmdNuovo.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))

            'problema con testo lungo più di 50 caratteri
            cmdAggiorna = New SqlCommand("UPDATE Desvar SET Descrizione = @Descrizione, UserMod = @UserMod, DataMod = @DataMod  WHERE ( Chiave = @Chiave AND Codice = @Codice )")
            cmdAggiorna.Parameters.Add(New SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@DataMod", SqlDbType.DateTime))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Chiave", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 50))

            ' Returns every entry of one key in ascending Sequenza order.
            cmdLeggi = New SqlCommand("SELECT [ID], [Codice],[Descrizione],[Sequenza],[UserIns],[DataIns],[UserMod],[DataMod] FROM [Desvar] WHERE ( Chiave = @Chiave ) ORDER BY Sequenza")
            cmdLeggi.Parameters.Add(New SqlParameter("@Chiave", SqlDbType.NVarChar, 50))

            ' MAX over no rows yields NULL, which nuovo handles.
            cmdLeggisequenza = New SqlCommand("SELECT MAX(Sequenza) as NewSequenza FROM Desvar WHERE ( Chiave = @Chiave )")
            cmdLeggisequenza.Parameters.Add(New SqlParameter("@Chiave", SqlDbType.NVarChar, 50))
        End Sub

        ''' <summary>
        ''' Upsert on (Chiave, Codice): the update runs first, and the insert follows only when the
        ''' update touches no row. Both share one connection inside a TransactionScope, so they
        ''' commit or roll back together. An existing entry gets only its description and
        ''' modification audit changed, and its Sequenza is left alone.
        ''' </summary>
        Public Sub nuovo(ByVal DesVar As DesVar)
            ' The connection is opened inside this scope so that it enlists in the transaction.
            Using accettaTransazionePerCancellare As New System.Transactions.TransactionScope(Transactions.TransactionScopeOption.Required, SQLDatabase.objTO)
                Try
                    Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                        cmdAggiorna.Connection = cnn
                        cmdAggiorna.Parameters("@Descrizione").Value = DesVar.Descrizione
                        ' The audit user comes from frmMain.UtenteCorrente, which must be set
                        ' before this call.
                        cmdAggiorna.Parameters("@UserMod").Value = frmMain.UtenteCorrente.Nome
                        cmdAggiorna.Parameters("@DataMod").Value = Now
                        cmdAggiorna.Parameters("@Chiave").Value = DesVar.Chiave
                        cmdAggiorna.Parameters("@Codice").Value = DesVar.Codice

                        '1) Tenta l'update: cioè tenta la modifica di una voce esistente sul DesVar
                        If 0 = cmdAggiorna.ExecuteNonQuery() Then
                            '2) Se non c'è la voce già presente, effettua l'inserimento
                            cmdNuovo.Connection = cnn
                            cmdNuovo.Parameters("@Chiave").Value = DesVar.Chiave
                            cmdNuovo.Parameters("@Codice").Value = DesVar.Codice
                            cmdNuovo.Parameters("@Descrizione").Value = DesVar.Descrizione
                            ' An explicit sequence is used as given; -99 asks for the next value
                            ' after the key's current maximum.
                            If Not DesVar.Sequenza = -99 Then
                                cmdNuovo.Parameters("@Sequenza").Value = DesVar.Sequenza
                            Else
                                cmdLeggisequenza.Connection = cnn
                                cmdLeggisequenza.Parameters("@Chiave").Value = DesVar.Chiave
                                Dim Sequenza As Integer
                                ' For a key with no entries the scalar is DBNull, whose ToString
                                ' is "", so TryParse fails, leaves 0 and the entry gets 1; with a
                                ' maximum of 4 the entry gets 5.
                                Integer.TryParse(cmdLeggisequenza.ExecuteScalar().ToString, Sequenza)
                                cmdNuovo.Parameters("@Sequenza").Value = Sequenza + 1
                            End If
                            cmdNuovo.Parameters("@UserIns").Value = frmMain.UtenteCorrente.Nome
                            cmdNuovo.Parameters("@DataIns").Value = Now
                            cmdNuovo.ExecuteNonQuery()
                        End If
                    End Using
                    ' Complete is reached only when both statements succeed; disposing the scope
                    ' without it rolls the work back.
                    accettaTransazionePerCancellare.Complete()
                Catch ex As Exception
                    ' The error is logged with the machine name and application version, then
                    ' rethrown wrapped so the caller still sees the failure.
                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "DesvarManager", "Errore nella creazione della nuova chiave in desvar", ex)
                    Throw New Exception("Errore nella creazione della nuova chiave in desvar.", ex)
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' Returns the key's entries in Sequenza order, or an empty list when the key has none; any
        ''' database error is logged and rethrown wrapped.
        ''' </summary>
        Public Function leggi(ByVal Chiave As String) As List(Of DesVar)
            Dim r As SqlDataReader = Nothing
            Dim Vars As New List(Of DesVar)
            Try
                Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                    cmdLeggi.Connection = cnn
                    cmdLeggi.Parameters("@Chiave").Value = Chiave
                    r = cmdLeggi.ExecuteReader
                    While r.Read
                        ' Chiave is taken from the argument, not from the row; the CType
                        ' conversions throw if Codice, Descrizione, Sequenza or ID is null.
                        Vars.Add(New DesVar(Chiave, CType(r("Codice"), String), CType(r("Descrizione"), String), CType(r("Sequenza"), Integer), CType(r("ID"), Integer)))
                    End While
                    r.Close()

                    leggi = Vars
                End Using
            Catch ex As Exception
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "DesvarManager", "Errore nella lettura della chiave in desvar", ex)
                Throw New Exception("Errore nella lettura della chiave in desvar.", ex)
            Finally
                ' The reader is closed here as well in case an exception left it open.
                If Not r Is Nothing Then
                    If Not r.IsClosed Then
                        r.Close()
                    End If
                End If
                ' Clearing the local does not affect the result, because leggi already holds a
                ' reference to the same list.
                Vars = Nothing

            End Try
        End Function
    End Class
End Namespace
