' Reads and writes rows of defReparto through SqlCommand objects that the constructor builds once
' and every public method reuses, attaching a fresh open connection on each call. salva updates by
' Codice and inserts when no row matched. Given a different CodiceOld, salva also moves references
' in defAttivita and Muda to the new code and deletes the old row, all in one transaction.
' cancella refuses a code still used by an activity that is not disabled, and detaches disabled
' ones before deleting. Writes log and rethrow on failure, while elenca and leggi return Nothing
' and UltimaSequenza returns -1.
Imports StatoAttivita.fendalia

Namespace Manager
Public Class RepartoManager

    ''' <summary>
    ''' Holds the transaction begun by the current salva or cancella call so its Catch block can
    ''' roll it back; every call on this instance overwrites it, so when a call fails before
    ''' beginning its own it still refers to an earlier one, or Nothing.
    ''' </summary>
    Private TransactionSerializable As SqlClient.SqlTransaction

    ''' <summary>
    ''' Each method sets Connection, Transaction for writes, and parameter values just before
    ''' executing; values from a previous call stay in the parameters until overwritten.
    ''' </summary>
    Dim cmdNuovo As SqlClient.SqlCommand
    Dim cmdAggiorna As SqlClient.SqlCommand
    Dim cmdLeggi As SqlClient.SqlCommand
    Dim cmdElenca As SqlClient.SqlCommand
    Dim cmdCancella As SqlClient.SqlCommand
    Dim cmdMaxSequenza As SqlClient.SqlCommand
    Dim cmdAggiornadefAttivita As SqlClient.SqlCommand
    Dim cmdAggiornaMuda As SqlClient.SqlCommand
    Dim cmdIndefAttivita As SqlClient.SqlCommand
    Dim cmdSetNulldefAttivita As SqlClient.SqlCommand

    ''' <summary>
    ''' Parameters are later addressed by name, so the order of the Add calls is free; every
    ''' parameter carrying a department code is NVarChar of size 20 in every statement.
    ''' </summary>
    Private Sub initCmd()

        cmdNuovo = New SqlClient.SqlCommand("INSERT INTO defReparto" _
                                        & " ( Codice, Descrizione, Note, Sequenza, ProponiSempre, UserIns, DataIns )" _
                                        & " VALUES( @Codice, @Descrizione, @Note, @Sequenza, @ProponiSempre, @UserIns, @DataIns )")
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@ProponiSempre", SqlDbType.Bit))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
        cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@DataIns", SqlDbType.DateTime))

        cmdAggiorna = New SqlClient.SqlCommand("UPDATE defReparto" _
                                        & " SET Descrizione = @Descrizione, Note = @Note, Sequenza = @Sequenza, ProponiSempre = @ProponiSempre, UserMod = @UserMod, DataMod = @DataMod " _
                                        & " WHERE ( Codice = @Codice )")
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@ProponiSempre", SqlDbType.Bit))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

        cmdLeggi = New SqlClient.SqlCommand("SELECT [Descrizione],[Note], [Sequenza] ,[ProponiSempre]" _
                                            & " FROM [defReparto]" _
                                            & " WHERE ( Codice = @Codice )")
        cmdLeggi.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

        cmdElenca = New SqlClient.SqlCommand("SELECT [Codice],[Descrizione],[Note], [Sequenza] ,[ProponiSempre]" _
                                            & " FROM [defReparto]")

        cmdCancella = New SqlClient.SqlCommand("DELETE FROM [defReparto]" _
                                            & " WHERE ( Codice = @Codice )")
        cmdCancella.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

        ' ISNULL turns the MAX of an empty table into 0, so the scalar is always an integer rather
        ' than DBNull.
        cmdMaxSequenza = New SqlClient.SqlCommand("SELECT ISNULL(MAX(Sequenza),0)" _
                                            & " FROM [defReparto]")

        cmdAggiornadefAttivita = New SqlClient.SqlCommand("UPDATE defAttivita" _
                                        & " SET Reparto = @Reparto" _
                                        & " WHERE ( Reparto = @RepartoOld )")
        cmdAggiornadefAttivita.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))
        cmdAggiornadefAttivita.Parameters.Add(New SqlClient.SqlParameter("@RepartoOld", SqlDbType.NVarChar, 20))

        cmdAggiornaMuda = New SqlClient.SqlCommand("UPDATE Muda" _
                                        & " SET Reparto = @Reparto" _
                                        & " WHERE ( Reparto = @RepartoOld )")
        cmdAggiornaMuda.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))
        cmdAggiornaMuda.Parameters.Add(New SqlClient.SqlParameter("@RepartoOld", SqlDbType.NVarChar, 20))

        ' Under SQL comparison rules, a row whose Disabilitata is NULL matches neither this filter
        ' nor the one in cmdSetNulldefAttivita.
        cmdIndefAttivita = New SqlClient.SqlCommand("SELECT COUNT(*) FROM defAttivita WHERE ( Reparto = @Reparto ) AND (Disabilitata <> 1)")
        cmdIndefAttivita.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))

        ' Clears the code from disabled activities so cancella can delete the department while
        ' those activity rows remain.
        cmdSetNulldefAttivita = New SqlClient.SqlCommand("UPDATE defAttivita SET Reparto = NULL WHERE ( Reparto = @Reparto ) AND (Disabilitata = 1)")
        cmdSetNulldefAttivita.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))

    End Sub

    ''' <summary>
    ''' Reads the maximum on its own connection, outside any transaction; an empty table gives 0,
    ''' and a failure is logged and gives -1.
    ''' </summary>
    Public Function UltimaSequenza() As Integer

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                cmdMaxSequenza.Connection = cn

                Return CInt(cmdMaxSequenza.ExecuteScalar())

            End Using

        Catch ex As Exception

            common.MyLog.SystemError( _
                         My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): RepartoManager", _
                         "Errore nella lettura della sequenza massima.", _
                         ex)
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Upsert by Codice: the UPDATE runs first and the INSERT only when it touched no row, so a
    ''' Sequenza of 0 is stored as is for an existing row. A CodiceOld different from Codice turns
    ''' the call into a rename.
    ''' </summary>
    Public Sub salva(ByVal Codice As String, Optional ByVal Descrizione As String = "", Optional ByVal Sequenza As Integer = 0, Optional ByVal ProponiSempre As Boolean = False, Optional ByVal Note As String = "", Optional ByVal CodiceOld As String = "")

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                ' Once this transaction is pending, ADO.NET rejects any command on cn whose
                ' Transaction is not set to it, which is why each command below is given it before
                ' executing.
                Me.TransactionSerializable = cn.BeginTransaction(IsolationLevel.ReadCommitted)

                cmdAggiorna.Transaction = Me.TransactionSerializable
                cmdAggiorna.Connection = cn
                cmdAggiorna.Parameters("@Descrizione").Value = Descrizione
                cmdAggiorna.Parameters("@Note").Value = Note
                cmdAggiorna.Parameters("@Sequenza").Value = Sequenza
                cmdAggiorna.Parameters("@ProponiSempre").Value = ProponiSempre
                cmdAggiorna.Parameters("@UserMod").Value = common.CurrentUser.GetInstance.Nome
                cmdAggiorna.Parameters("@DataMod").Value = Now
                cmdAggiorna.Parameters("@Codice").Value = Codice

                ' ExecuteNonQuery returns the affected row count; 0 means no row has this Codice
                ' yet.
                If cmdAggiorna.ExecuteNonQuery() = 0 Then
                    ' A Sequenza of 0 means the next multiple of ten after the current maximum.
                    ' For example, a maximum of 30 gives 40, and an empty table
                    ' gives 10. The maximum is read inside this same transaction.
                    If Sequenza = 0 Then
                        ' Read with the transaction attached, on this connection, instead of
                        ' through UltimaSequenza. With a maximum of 35, integer division gives 35
                        ' \ 10 = 3, then (3 + 1) * 10 = 40.
                        Me.cmdMaxSequenza.Transaction = Me.TransactionSerializable
                        Me.cmdMaxSequenza.Connection = cn
                        Sequenza = (CInt(Me.cmdMaxSequenza.ExecuteScalar()) \ 10 + 1) * 10
                    End If

                    'inserimento
                    cmdNuovo.Transaction = Me.TransactionSerializable
                    cmdNuovo.Connection = cn
                    cmdNuovo.Parameters("@Codice").Value = Codice
                    cmdNuovo.Parameters("@Descrizione").Value = Descrizione
                    cmdNuovo.Parameters("@Note").Value = Note
                    cmdNuovo.Parameters("@Sequenza").Value = Sequenza
                    cmdNuovo.Parameters("@ProponiSempre").Value = ProponiSempre
                    cmdNuovo.Parameters("@UserIns").Value = common.CurrentUser.GetInstance.Nome
                    cmdNuovo.Parameters("@DataIns").Value = Now
                    cmdNuovo.ExecuteNonQuery()
                End If

                ' Runs after the row under the new code exists: references move first and the old
                ' row is deleted last. Since all three share the transaction with the write above,
                ' a failure in any of them undoes that write too. An empty CodiceOld, or one equal
                ' to Codice, skips this step.
                If CodiceOld <> "" AndAlso CodiceOld <> Codice Then
                    Me.cmdAggiornadefAttivita.Transaction = Me.TransactionSerializable
                    Me.cmdAggiornadefAttivita.Connection = cn
                    Me.cmdAggiornadefAttivita.Parameters("@Reparto").Value = Codice
                    Me.cmdAggiornadefAttivita.Parameters("@RepartoOld").Value = CodiceOld
                    Me.cmdAggiornadefAttivita.ExecuteNonQuery()

                    Me.cmdAggiornaMuda.Transaction = Me.TransactionSerializable
                    Me.cmdAggiornaMuda.Connection = cn
                    Me.cmdAggiornaMuda.Parameters("@Reparto").Value = Codice
                    Me.cmdAggiornaMuda.Parameters("@RepartoOld").Value = CodiceOld
                    Me.cmdAggiornaMuda.ExecuteNonQuery()

                    cmdCancella.Transaction = Me.TransactionSerializable
                    cmdCancella.Connection = cn
                    cmdCancella.Parameters("@Codice").Value = CodiceOld
                    cmdCancella.ExecuteNonQuery()
                End If

                ' Nothing is persisted before this Commit; disposing the connection with the
                ' transaction still pending rolls it back.
                Me.TransactionSerializable.Commit()

            End Using

        Catch ex As Exception
            ' Rollback can itself throw, for instance when the failure came before
            ' BeginTransaction; that error is dropped so the original one is logged and passed on
            ' as the inner exception.
            Try
                Me.TransactionSerializable.Rollback()
            Catch
            End Try

            common.MyLog.SystemError( _
                          My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): RepartoManager", _
                          "Errore nella creazione della nuova chiave in Reparto.", _
                          ex)

            Throw New Exception("Errore nella creazione della nuova chiave in Reparto.", ex)

        End Try

    End Sub


    ''' <summary>
    ''' Same steps as the other overload, with values taken from a Reparto. A zero Sequenza is
    ''' filled differently here: UltimaSequenza() + 1, read on a separate connection outside this
    ''' transaction. A maximum of 30 gives 31, an empty table gives 1, and a failed read (-1) gives
    ''' 0.
    ''' </summary>
    Public Sub salva(ByVal Reparto As Reparto, Optional ByVal CodiceOld As String = "")

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                Me.TransactionSerializable = cn.BeginTransaction(IsolationLevel.ReadCommitted)

                cmdAggiorna.Transaction = Me.TransactionSerializable
                cmdAggiorna.Connection = cn
                cmdAggiorna.Parameters("@Descrizione").Value = Reparto.Descrizione
                cmdAggiorna.Parameters("@Note").Value = Reparto.Note
                cmdAggiorna.Parameters("@Sequenza").Value = Reparto.Sequenza
                cmdAggiorna.Parameters("@ProponiSempre").Value = Reparto.ProponiSempre
                cmdAggiorna.Parameters("@UserMod").Value = common.CurrentUser.GetInstance.Nome
                cmdAggiorna.Parameters("@DataMod").Value = Now
                cmdAggiorna.Parameters("@Codice").Value = Reparto.Codice

                If cmdAggiorna.ExecuteNonQuery() = 0 Then
                    Dim Sequenza As Integer = Reparto.Sequenza

                    If Sequenza = 0 Then
                        Sequenza = UltimaSequenza() + 1
                    End If

                    'inserimento
                    cmdNuovo.Transaction = Me.TransactionSerializable
                    cmdNuovo.Connection = cn
                    cmdNuovo.Parameters("@Codice").Value = Reparto.Codice
                    cmdNuovo.Parameters("@Descrizione").Value = Reparto.Descrizione
                    cmdNuovo.Parameters("@Note").Value = Reparto.Note
                    cmdNuovo.Parameters("@Sequenza").Value = Sequenza
                    cmdNuovo.Parameters("@ProponiSempre").Value = Reparto.ProponiSempre
                    cmdNuovo.Parameters("@UserIns").Value = common.CurrentUser.GetInstance.Nome
                    cmdNuovo.Parameters("@DataIns").Value = Now
                    cmdNuovo.ExecuteNonQuery()
                End If

                If CodiceOld <> "" AndAlso CodiceOld <> Reparto.Codice Then
                    Me.cmdAggiornadefAttivita.Transaction = Me.TransactionSerializable
                    Me.cmdAggiornadefAttivita.Connection = cn
                    Me.cmdAggiornadefAttivita.Parameters("@Reparto").Value = Reparto.Codice
                    Me.cmdAggiornadefAttivita.Parameters("@RepartoOld").Value = CodiceOld
                    Me.cmdAggiornadefAttivita.ExecuteNonQuery()

                    Me.cmdAggiornaMuda.Transaction = Me.TransactionSerializable
                    Me.cmdAggiornaMuda.Connection = cn
                    Me.cmdAggiornaMuda.Parameters("@Reparto").Value = Reparto.Codice
                    Me.cmdAggiornaMuda.Parameters("@RepartoOld").Value = CodiceOld
                    Me.cmdAggiornaMuda.ExecuteNonQuery()

                    cmdCancella.Transaction = Me.TransactionSerializable
                    cmdCancella.Connection = cn
                    cmdCancella.Parameters("@Codice").Value = CodiceOld
                    cmdCancella.ExecuteNonQuery()
                End If

                Me.TransactionSerializable.Commit()

            End Using

        Catch ex As Exception
            Try
                Me.TransactionSerializable.Rollback()
            Catch
            End Try

            common.MyLog.SystemError( _
                         My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): RepartoManager", _
                         "Errore nella creazione della nuova chiave in Reparto.", _
                         ex)

            Throw New Exception("Errore nella creazione della nuova chiave in Reparto.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns the rows in whatever order the server yields, since there is no ORDER BY. An empty
    ''' table gives an empty list, and any failure gives Nothing without logging.
    ''' </summary>
    Public Function elenca() As List(Of Reparto)

        Dim liRet As New List(Of Reparto)
        Dim datareader As SqlClient.SqlDataReader = Nothing

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                Me.cmdElenca.Connection = cn
                datareader = Me.cmdElenca.ExecuteReader()
                Do While datareader.Read()
                    ' Only Codice, Descrizione and Note reach the constructor, so each item has
                    ' Sequenza 0 and ProponiSempre False whatever is stored. A NULL in those
                    ' columns cannot convert to String and ends the call in the Catch.
                    liRet.Add(New Reparto(datareader("Codice"), _
                                          datareader("Descrizione"), _
                                          datareader("Note")))
                Loop
                datareader.Close()
                Return liRet
            End Using

        Catch ex As Exception
            Return Nothing

        Finally
            ' Closes the reader only when an exception left it open; after the normal Close,
            ' IsClosed is True.
            If Not (datareader Is Nothing) Then
                If Not (datareader.IsClosed) Then
                    datareader.Close()
                End If
            End If
            datareader = Nothing
            ' Return has already captured the list reference before Finally runs, so clearing the
            ' local does not change what the caller receives.
            liRet = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns Nothing both when no row matches and when the query fails. The Codice of the result
    ''' is the argument passed in, not the stored value.
    ''' </summary>
    Public Function leggi(ByVal codice As String) As Reparto

        Dim rp As Reparto = Nothing
        Dim datareader As SqlClient.SqlDataReader = Nothing

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()
                Me.cmdLeggi.Parameters("@Codice").Value = codice
                Me.cmdLeggi.Connection = cn
                datareader = Me.cmdLeggi.ExecuteReader()

                If datareader.Read() Then
                    rp = New Reparto(codice, _
                                     datareader("Descrizione"), _
                                     datareader("Note"), _
                                     datareader("Sequenza"), _
                                     datareader("ProponiSempre"))
                End If
                datareader.Close()
                Return rp
            End Using

        Catch ex As Exception
            Return Nothing

        Finally
            If Not (datareader Is Nothing) Then
                If Not (datareader.IsClosed) Then
                    datareader.Close()
                End If
            End If
            datareader = Nothing
            rp = Nothing
        End Try

    End Function

    ''' <summary>
    ''' The usage check runs before any transaction. Clearing disabled activities and the delete
    ''' then run inside one, so both take effect or neither does. Every failure, the usage one
    ''' included, is logged and rethrown.
    ''' </summary>
    Public Sub cancella(ByVal codice As String)

        Try

            Using cn As SqlClient.SqlConnection = common.SQLDatabase.getNewOpenConnection()

                Me.cmdIndefAttivita.Parameters("@Reparto").Value = codice
                Me.cmdIndefAttivita.Connection = cn
                If CInt(Me.cmdIndefAttivita.ExecuteScalar()) > 0 Then
                    Throw New RepartoUtilizzato_Exception()
                Else
                    Me.TransactionSerializable = cn.BeginTransaction(IsolationLevel.ReadCommitted)

                    cmdSetNulldefAttivita.Parameters("@Reparto").Value = codice
                    cmdSetNulldefAttivita.Transaction = Me.TransactionSerializable
                    cmdSetNulldefAttivita.Connection = cn
                    ' ExecuteScalar is used for the UPDATE and the DELETE; its return value is not
                    ' read.
                    cmdSetNulldefAttivita.ExecuteScalar()

                    cmdCancella.Parameters("@Codice").Value = codice
                    cmdCancella.Transaction = Me.TransactionSerializable
                    cmdCancella.Connection = cn
                    cmdCancella.ExecuteScalar()

                    Me.TransactionSerializable.Commit()
                End If

            End Using

        Catch ex As Exception
            Try
                Me.TransactionSerializable.Rollback()
            Catch
            End Try

            common.MyLog.SystemError( _
                My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): RepartoManager", _
                "Errore in cancellazione Reparto", ex)

            ' Rethrows the same exception object, so callers can still catch
            ' RepartoUtilizzato_Exception by its type.
            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Values are set only by the constructor and exposed through read-only properties, so a change
    ''' means building a new instance and passing it to salva.
    ''' </summary>
    Public Class Reparto
        Private mCodice As String
        Private mDescrizione As String
        Private mNote As String
        Private mSequenza As Integer
        Private mProponiSempre As Boolean

        Public ReadOnly Property Codice() As String
            Get
                Return mCodice
            End Get
        End Property

        Public ReadOnly Property Descrizione() As String
            Get
                Return mDescrizione
            End Get
        End Property

        Public ReadOnly Property Note() As String
            Get
                Return mNote
            End Get
        End Property

        Public ReadOnly Property Sequenza() As Integer
            Get
                Return mSequenza
            End Get
        End Property

        Public ReadOnly Property ProponiSempre() As Boolean
            Get
                Return mProponiSempre
            End Get
        End Property

        ''' <summary>
        ''' Only Codice is required; omitted values default to empty strings, 0 and False, and a
        ''' Sequenza of 0 makes salva compute one when it inserts.
        ''' </summary>
        Public Sub New(ByVal Codice As String, Optional ByVal Descrizione As String = "", Optional ByVal Note As String = "", Optional ByVal Sequenza As Integer = 0, Optional ByVal ProponiSempre As Boolean = False)
            mCodice = Codice
            mDescrizione = Descrizione
            mNote = Note
            mSequenza = Sequenza
            mProponiSempre = ProponiSempre
        End Sub

    End Class

    Public Sub New()
        Me.initCmd()
    End Sub

    ''' <summary>
    ''' Raised by cancella when an activity that is not disabled still uses the code; the
    ''' parameterless constructor supplies the message used there.
    ''' </summary>
    Public Class RepartoUtilizzato_Exception
        Inherits System.Exception

        Public Sub New()
            MyBase.New("Il reparto è presente in uno o più attività definite.")
        End Sub

        Public Sub New(ByVal errMsg As String)
            MyBase.New(errMsg)
        End Sub

        Public Sub New(ByVal errMsg As String, ByVal inner_exc As Exception)
            MyBase.New(errMsg, inner_exc)
        End Sub

    End Class


End Class
End Namespace
