' Reads and writes rows of the defAttivita table through SqlCommand objects that are built once in
' the constructor and reused by every method, with each call binding them to a fresh connection
' from the common database helper. The two salva overloads run an update-then-insert inside one
' ReadCommitted transaction. When a previous code is given, they also point rows of the Attivita
' table at the new code and delete the old defAttivita row; after the commit, AggiornaUtenti
' rewrites the semicolon-separated Attivita lists in Utente. cancella refuses codes still
' referenced in Attivita, while elenca and leggi map rows into the nested Attivita type and
' replace database nulls with defaults.
Imports System.Text

Namespace Manager
  Public Class AttivitaManager


    ''' <summary>
    ''' Holds the transaction of the salva call in progress so that its Catch block can roll it
    ''' back; it is opened at ReadCommitted, whatever the field name suggests, and each salva call
    ''' overwrites it.
    ''' </summary>
    Private TransactionSerializable As SqlClient.SqlTransaction
    Private cmdNuovo As SqlClient.SqlCommand
    Private cmdAggiorna As SqlClient.SqlCommand
    Private cmdLeggi As SqlClient.SqlCommand
    Private cmdCancella As SqlClient.SqlCommand
    Private cmdElenca As SqlClient.SqlCommand
    Private cmdUltimaSequenza As SqlClient.SqlCommand
    Private cmdAggiornaAttivita As SqlClient.SqlCommand
    Private cmdInAttivita As SqlClient.SqlCommand

    ''' <summary>
    ''' Builds every command once, with typed parameters whose sizes match the columns they feed (20
    ''' characters for codes, 50 for descriptions and user names, 250 for notes). Connection and
    ''' Transaction are left unset, so each method must assign them before executing.
    ''' </summary>
    Private Sub initCmd()
      cmdNuovo = New SqlClient.SqlCommand("INSERT INTO defAttivita ( Codice, Reparto, Descrizione, Sequenza, ProponiSempre, InProduzione, RichiediColli, VerificaColli, Note,Disabilitata, UserIns, DataIns ) VALUES( @Codice, @Reparto, @Descrizione, @Sequenza, @ProponiSempre, @InProduzione, @RichiediColli, @VerificaColli, @Note, @Disabilitata, @UserIns, @DataIns )")
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@ProponiSempre", SqlDbType.Bit))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@InProduzione", SqlDbType.Bit))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@RichiediColli", SqlDbType.Bit))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@VerificaColli", SqlDbType.Bit))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@Disabilitata", SqlDbType.Bit))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
      cmdNuovo.Parameters.Add(New SqlClient.SqlParameter("@DataIns", SqlDbType.DateTime))

      ' Codice is the only key in the WHERE clause, so a rename cannot be done through this
      ' command alone; salva handles it by inserting under the new code and deleting the old row.
      ' SqlClient matches parameters by name, so their order in the collection does not matter.
      cmdAggiorna = New SqlClient.SqlCommand("UPDATE defAttivita SET Reparto = @Reparto, Descrizione = @Descrizione, Sequenza=@Sequenza, ProponiSempre=@ProponiSempre, InProduzione=@InProduzione, RichiediColli=@RichiediColli, VerificaColli=@VerificaColli, Note = @Note, Disabilitata=@Disabilitata, UserMod = @UserMod, DataMod = @DataMod  WHERE ( Codice = @Codice )")
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Reparto", SqlDbType.NVarChar, 20))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Descrizione", SqlDbType.NVarChar, 50))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@ProponiSempre", SqlDbType.Bit))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@InProduzione", SqlDbType.Bit))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@RichiediColli", SqlDbType.Bit))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@VerificaColli", SqlDbType.Bit))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Disabilitata", SqlDbType.Bit))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
      cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

      cmdCancella = New SqlClient.SqlCommand("DELETE FROM defAttivita WHERE ( Codice = @Codice )")
      cmdCancella.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

      cmdLeggi = New SqlClient.SqlCommand("SELECT Reparto,Descrizione, Sequenza, ProponiSempre, InProduzione, RichiediColli, VerificaColli, Note, Disabilitata FROM defAttivita WHERE ( Codice = @Codice )")
      cmdLeggi.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))

      ' Only rows that are not disabled are listed, ordered by Sequenza. Disabilitata is not
      ' selected, so objects built from this list keep the constructor's default of False.
      cmdElenca = New SqlClient.SqlCommand("SELECT Codice, Reparto, Descrizione, Sequenza, ProponiSempre, InProduzione, RichiediColli, VerificaColli, Note FROM defAttivita WHERE Disabilitata = 0 ORDER BY Sequenza")

      ' Ignores disabled rows, so a new sequence number can repeat one already held by a disabled
      ' row.
      cmdUltimaSequenza = New SqlClient.SqlCommand("SELECT MAX(Sequenza) AS MaxSequenza FROM defAttivita WHERE Disabilitata=0")

      ' Points the rows of Attivita that use the old code at the new code, so they follow a rename
      ' before the old defAttivita row is deleted.
      cmdAggiornaAttivita = New SqlClient.SqlCommand("UPDATE [Attivita] SET [Codice] = @Codice WHERE ( Codice = @CodiceOld )")
      cmdAggiornaAttivita.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
      cmdAggiornaAttivita.Parameters.Add(New SqlClient.SqlParameter("@CodiceOld", SqlDbType.NVarChar, 20))

      ' Counts the Attivita rows that use a code; cancella treats any count above zero as a reason
      ' to refuse the delete.
      cmdInAttivita = New SqlClient.SqlCommand("SELECT COUNT(*) FROM Attivita WHERE ( Codice = @Codice )")
      cmdInAttivita.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
    End Sub

    ''' <summary>
    ''' Saves by individual values, with an optional rename. Nothing for CodiceReparto is stored as
    ''' NULL, and a Sequenza of 0 or less is replaced by the current maximum plus one. Any failure
    ''' is logged and rethrown wrapped in a generic Exception.
    ''' </summary>
    Public Sub salva(ByVal Codice As String, Optional ByVal CodiceReparto As String = Nothing, Optional ByVal Descrizione As String = "", Optional ByVal Sequenza As Integer = 0, Optional ByVal ProponiSempre As Boolean = False, Optional ByVal InProduzione As Boolean = True, Optional ByVal RichiestaColli As Boolean = False, Optional ByVal VerificaColli As Boolean = False, Optional ByVal Note As String = "", Optional ByVal Disabilitata As Boolean = False, Optional ByVal CodiceAttivitaOld As String = "")
      Try
        Using cnSave As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          ' The update, the possible insert, the Attivita re-pointing and the delete of the old
          ' row all share this transaction, so they commit or roll back together.
          TransactionSerializable = cnSave.BeginTransaction(IsolationLevel.ReadCommitted)
          ' UltimaSequenza opens its own connection, so its read is not part of this transaction.
          ' For example, a maximum of 7 gives 8. If the read fails, it returns -1 and the new
          ' value is 0. MAX over no enabled rows returns DBNull, which CInt cannot convert, so
          ' that case also gives -1.
          If Sequenza <= 0 Then
            Sequenza = UltimaSequenza() + 1
          End If
          cmdAggiorna.Transaction = TransactionSerializable
          cmdAggiorna.Connection = cnSave
          If CodiceReparto Is Nothing Then
            cmdAggiorna.Parameters("@Reparto").Value = DBNull.Value
          Else
            cmdAggiorna.Parameters("@Reparto").Value = CodiceReparto
          End If
          cmdAggiorna.Parameters("@Descrizione").Value = Descrizione
          cmdAggiorna.Parameters("@Sequenza").Value = Sequenza
          cmdAggiorna.Parameters("@ProponiSempre").Value = ProponiSempre
          cmdAggiorna.Parameters("@InProduzione").Value = InProduzione

          cmdAggiorna.Parameters("@RichiediColli").Value = RichiestaColli
          cmdAggiorna.Parameters("@VerificaColli").Value = VerificaColli
          cmdAggiorna.Parameters("@Note").Value = Note
          cmdAggiorna.Parameters("@Disabilitata").Value = Disabilitata

          cmdAggiorna.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
          cmdAggiorna.Parameters("@DataMod").Value = Now()
          cmdAggiorna.Parameters("@Codice").Value = Codice

          ' Zero affected rows means no row has this Codice, so the same values are inserted
          ' instead; UserIns and DataIns are set only on this path, and UserMod and DataMod only
          ' on the update path.
          If cmdAggiorna.ExecuteNonQuery = 0 Then
            cmdNuovo.Transaction = TransactionSerializable
            cmdNuovo.Connection = cnSave

            cmdNuovo.Parameters("@Codice").Value = Codice
            If CodiceReparto Is Nothing Then
              cmdNuovo.Parameters("@Reparto").Value = DBNull.Value
            Else
              cmdNuovo.Parameters("@Reparto").Value = CodiceReparto
            End If
            cmdNuovo.Parameters("@Descrizione").Value = Descrizione
            cmdNuovo.Parameters("@Sequenza").Value = Sequenza
            cmdNuovo.Parameters("@ProponiSempre").Value = ProponiSempre
            cmdNuovo.Parameters("@InProduzione").Value = InProduzione

            cmdNuovo.Parameters("@RichiediColli").Value = RichiestaColli
            cmdNuovo.Parameters("@VerificaColli").Value = VerificaColli
            cmdNuovo.Parameters("@Note").Value = Note
            cmdNuovo.Parameters("@Disabilitata").Value = Disabilitata

            cmdNuovo.Parameters("@UserIns").Value = fendalia.common.CurrentUser.GetInstance.Nome
            cmdNuovo.Parameters("@DataIns").Value = Now()

            cmdNuovo.ExecuteNonQuery()
          End If

          ' A rename happens only when an old code is given and it differs from the new one. The
          ' new row already exists at this point, so the Attivita rows can be re-pointed before
          ' the old row is removed.
          If CodiceAttivitaOld <> "" AndAlso Codice <> CodiceAttivitaOld Then
            'faccio l'update della tabella Attivita
            cmdAggiornaAttivita.Transaction = TransactionSerializable
            cmdAggiornaAttivita.Connection = cnSave
            cmdAggiornaAttivita.Parameters("@Codice").Value = Codice
            cmdAggiornaAttivita.Parameters("@CodiceOld").Value = CodiceAttivitaOld
            cmdAggiornaAttivita.ExecuteNonQuery()

            'cancello l'attivita con il vecchio codice
            cmdCancella.Transaction = TransactionSerializable
            cmdCancella.Connection = cnSave
            cmdCancella.Parameters("@Codice").Value = CodiceAttivitaOld
            cmdCancella.ExecuteNonQuery()
          End If
          ' Commit must come before the Using block ends; disposing the connection with the
          ' transaction still open would discard the work.
          TransactionSerializable.Commit()
        End Using
        ' Runs after the commit on its own connection, outside the transaction. If it throws, the
        ' rename stays committed, but the caller still receives the wrapped exception.
        If CodiceAttivitaOld <> "" AndAlso Codice <> CodiceAttivitaOld Then
          AggiornaUtenti(Codice, CodiceAttivitaOld)
        End If
      Catch ex As Exception
        ' Rollback can itself throw, for example after a successful commit when only
        ' AggiornaUtenti failed; that error is swallowed so the original exception is the one
        ' logged and rethrown.
        Try
          TransactionSerializable.Rollback()
        Catch
        End Try
        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): AttivitaManager", "Errore nella creazione della nuova Attivita.", ex)
        Throw New Exception("Errore nella creazione della nuova Attivita.", ex)
      End Try
    End Sub

    ''' <summary>
    ''' The commands have to exist before any method runs, because every method only fills in
    ''' parameters and a connection.
    ''' </summary>
    Public Sub New()
      initCmd()
    End Sub

    ''' <summary>
    ''' Returns the highest Sequenza among enabled rows, or -1 on any error, which the error log
    ''' records.
    ''' </summary>
    Public Function UltimaSequenza() As Integer
      Dim MaxSequanza As Integer
      Try
        Using cn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          cmdUltimaSequenza.Connection = cn
          MaxSequanza = CInt(cmdUltimaSequenza.ExecuteScalar)
        End Using
        Return MaxSequanza
      Catch ex As Exception
        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): AttivitaManager", "Errore nella lettura della sequenza massima.", ex)
        Return -1
      End Try
    End Function

    ''' <summary>
    ''' Same flow as the other salva overload, except that the values come from an Attivita object
    ''' and Sequenza is stored as it is, with no automatic numbering. A Nothing Reparto is stored as
    ''' NULL, otherwise its Codice is stored.
    ''' </summary>
    Public Sub salva(ByVal attivita As Attivita, Optional ByVal CodiceAttivitaOld As String = "")
      Try
        Using cnSave As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          TransactionSerializable = cnSave.BeginTransaction(IsolationLevel.ReadCommitted)
          cmdAggiorna.Transaction = TransactionSerializable
          cmdAggiorna.Connection = cnSave
          If attivita.Reparto Is Nothing Then
            cmdAggiorna.Parameters("@Reparto").Value = DBNull.Value
          Else
            cmdAggiorna.Parameters("@Reparto").Value = attivita.Reparto.Codice
          End If
          cmdAggiorna.Parameters("@Descrizione").Value = attivita.Descrizione
          cmdAggiorna.Parameters("@Sequenza").Value = attivita.Sequenza
          cmdAggiorna.Parameters("@ProponiSempre").Value = attivita.ProponiSempre
          cmdAggiorna.Parameters("@InProduzione").Value = attivita.InProduzione

          cmdAggiorna.Parameters("@RichiediColli").Value = attivita.RichiediColli
          cmdAggiorna.Parameters("@VerificaColli").Value = attivita.VerificaColli
          cmdAggiorna.Parameters("@Note").Value = attivita.Note
          cmdAggiorna.Parameters("@Disabilitata").Value = attivita.Disabilitata

          cmdAggiorna.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
          cmdAggiorna.Parameters("@DataMod").Value = Now()
          cmdAggiorna.Parameters("@Codice").Value = attivita.Codice

          ' The same update-then-insert rule applies: the insert runs only when no row has
          ' attivita.Codice.
          If cmdAggiorna.ExecuteNonQuery = 0 Then
            cmdNuovo.Transaction = TransactionSerializable
            cmdNuovo.Connection = cnSave

            cmdNuovo.Parameters("@Codice").Value = attivita.Codice
            If attivita.Reparto Is Nothing Then
              cmdNuovo.Parameters("@Reparto").Value = DBNull.Value
            Else
              cmdNuovo.Parameters("@Reparto").Value = attivita.Reparto.Codice
            End If
            cmdNuovo.Parameters("@Descrizione").Value = attivita.Descrizione
            cmdNuovo.Parameters("@Sequenza").Value = attivita.Sequenza
            cmdNuovo.Parameters("@ProponiSempre").Value = attivita.ProponiSempre
            cmdNuovo.Parameters("@InProduzione").Value = attivita.InProduzione

            cmdNuovo.Parameters("@RichiediColli").Value = attivita.RichiediColli
            cmdNuovo.Parameters("@VerificaColli").Value = attivita.VerificaColli
            cmdNuovo.Parameters("@Note").Value = attivita.Note
            cmdNuovo.Parameters("@Disabilitata").Value = attivita.Disabilitata

            cmdNuovo.Parameters("@UserIns").Value = fendalia.common.CurrentUser.GetInstance.Nome
            cmdNuovo.Parameters("@DataIns").Value = Now()

            cmdNuovo.ExecuteNonQuery()
          End If

          ' The rename is driven by attivita.Codice compared with CodiceAttivitaOld; an empty old
          ' code means a plain save.
          If CodiceAttivitaOld <> "" AndAlso attivita.Codice <> CodiceAttivitaOld Then
            'faccio l'update della tabella Attivita
            cmdAggiornaAttivita.Transaction = TransactionSerializable
            cmdAggiornaAttivita.Connection = cnSave
            cmdAggiornaAttivita.Parameters("@Codice").Value = attivita.Codice
            cmdAggiornaAttivita.Parameters("@CodiceOld").Value = CodiceAttivitaOld
            cmdAggiornaAttivita.ExecuteNonQuery()

            'cancello l'attivita con il vecchio codice
            cmdCancella.Transaction = TransactionSerializable
            cmdCancella.Connection = cnSave
            cmdCancella.Parameters("@Codice").Value = CodiceAttivitaOld
            cmdCancella.ExecuteNonQuery()
          End If
          TransactionSerializable.Commit()
        End Using
        If CodiceAttivitaOld <> "" AndAlso attivita.Codice <> CodiceAttivitaOld Then
          AggiornaUtenti(attivita.Codice, CodiceAttivitaOld)
        End If
      Catch ex As Exception
        Try
          TransactionSerializable.Rollback()
        Catch
        End Try
        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): AttivitaManager", "Errore nella creazione della nuova Attivita.", ex)
        Throw New Exception("Errore nella creazione della nuova Attivita.", ex)
      End Try
    End Sub

    ''' <summary>
    ''' Replaces the old code with the new one inside the semicolon-separated Attivita column of
    ''' each Utente row, stamping UserMod and DataMod. Each row is updated with its own statement on
    ''' the reader's connection, with no transaction, so rows already updated stay changed if a
    ''' later one fails.
    ''' </summary>
    Private Sub AggiornaUtenti(ByVal CodiceNew As String, ByVal CodiceOld As String)
      Dim cmdSelect As SqlClient.SqlCommand
      Dim cmdAggiornaUtente As SqlClient.SqlCommand
      Dim rd As SqlClient.SqlDataReader = Nothing

      ' LIKE with wildcards on both sides also matches rows where the old code is only part of a
      ' longer code. Those rows are rewritten with the same list, so only their UserMod and
      ' DataMod change.
      cmdSelect = New SqlClient.SqlCommand("SELECT [Nome], [Attivita] FROM [Utente] WHERE [Attivita] LIKE @Attivita")
      cmdSelect.Parameters.Add(New SqlClient.SqlParameter("@Attivita", SqlDbType.NVarChar, 255))

      cmdAggiornaUtente = New SqlClient.SqlCommand("UPDATE Utente SET [Attivita] = @Attivita, UserMod = @UserMod, DataMod = @DataMod WHERE ( Nome = @NomeOriginale )")
      cmdAggiornaUtente.Parameters.Add(New SqlClient.SqlParameter("@Attivita", SqlDbType.NVarChar, 255))
      cmdAggiornaUtente.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
      cmdAggiornaUtente.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
      cmdAggiornaUtente.Parameters.Add(New SqlClient.SqlParameter("@NomeOriginale", SqlDbType.NVarChar, 50))

      Try
        Using cn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          cmdSelect.Parameters("@Attivita").Value = "%" & CodiceOld & "%"
          cmdSelect.Connection = cn
          rd = cmdSelect.ExecuteReader
          If rd.HasRows Then

            While rd.Read
              Dim tmpStr As String = rd("Attivita").ToString
              ' Only list items exactly equal to CodiceOld are replaced. For example, with old
              ' code B and new code X, the value "A;B;C" splits into A, B, C and is rebuilt as
              ' "A;X;C;".
              Dim arr() As String = tmpStr.Split(";"c)
              Dim tmpNewStr As New StringBuilder("")
              For i As Integer = 0 To arr.Length - 1
                If arr(i) = CodiceOld Then
                  tmpNewStr = tmpNewStr.Append(CodiceNew)
                  tmpNewStr = tmpNewStr.Append(";")
                Else
                  tmpNewStr = tmpNewStr.Append(arr(i))
                  tmpNewStr = tmpNewStr.Append(";")
                End If
              Next
              ' Drops the separator appended after the last item, so "A;X;C;" becomes "A;X;C".
              ' Split always yields at least one item, so the builder is never empty here.
              tmpNewStr = tmpNewStr.Remove(tmpNewStr.Length - 1, 1)
              cmdAggiornaUtente.Parameters("@Attivita").Value = tmpNewStr.ToString
              cmdAggiornaUtente.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
              cmdAggiornaUtente.Parameters("@DataMod").Value = Now()
              ' The row is identified by its Nome as read, so the update targets the same user the
              ' reader is currently positioned on.
              cmdAggiornaUtente.Parameters("@NomeOriginale").Value = rd("Nome").ToString
              cmdAggiornaUtente.Connection = cn
              cmdAggiornaUtente.ExecuteNonQuery()
            End While

          End If

        End Using
      Catch ex As Exception
        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): AttivitaManager", "Errore nell'aggiornamento delle attività utente.", ex)
        Throw New Exception("Errore nell'aggiornamento delle attività utente.", ex)
      End Try
    End Sub

    ''' <summary>
    ''' Deletes a row only when no Attivita row still uses its code. Otherwise it throws
    ''' AttivitaUtilizzata_Exception; that exception and any other error are logged and rethrown as
    ''' they are. The check and the delete do not run in a transaction.
    ''' </summary>
    Public Sub cancella(ByVal codice As String)
      Try
        Using cnDel As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          cmdInAttivita.Parameters("@Codice").Value = codice
          cmdInAttivita.Connection = cnDel
          ' ExecuteScalar returns the COUNT(*) value, so a single referencing row is enough to
          ' block the delete.
          If CInt(cmdInAttivita.ExecuteScalar()) > 0 Then
            Throw New AttivitaUtilizzata_Exception
          End If

          cmdCancella.Parameters("@Codice").Value = codice
          cmdCancella.Connection = cnDel
          cmdCancella.ExecuteScalar()
        End Using
      Catch ex As Exception
        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): AttivitaManager", "Errore in cancellazione Attivita", ex)
        Throw ex
      End Try
    End Sub

    ''' <summary>
    ''' Returns the enabled rows in Sequenza order, or Nothing on any error, without logging. A null
    ''' column becomes its default: an empty string for text, 0 for Sequenza, False for the flags
    ''' except InProduzione, which defaults to True.
    ''' </summary>
    Public Function elenca() As List(Of Attivita)
      Dim rd As SqlClient.SqlDataReader = Nothing
      Dim elenco As New List(Of Attivita)
      Try
        Using cnList As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          cmdElenca.Connection = cnList
          rd = cmdElenca.ExecuteReader
          While rd.Read()
            ' IIf evaluates both branches before choosing, which is harmless here because both
            ' only read values. A null Reparto is passed as an empty string, not Nothing, so the
            ' Attivita constructor still calls RepartoManager.leggi for it.
            elenco.Add(New Attivita(CStr(rd("Codice")), CStr(IIf(rd("Descrizione") IsNot DBNull.Value, rd("Descrizione"), "")), CInt(IIf(rd("Sequenza") IsNot DBNull.Value, rd("Sequenza"), 0)), CBool(IIf(rd("ProponiSempre") IsNot DBNull.Value, rd("ProponiSempre"), False)), CBool(IIf(rd("InProduzione") IsNot DBNull.Value, rd("InProduzione"), True)), CBool(IIf(rd("RichiediColli") IsNot DBNull.Value, rd("RichiediColli"), False)), CBool(IIf(rd("VerificaColli") IsNot DBNull.Value, rd("VerificaColli"), False)), CStr(IIf(rd("Note") IsNot DBNull.Value, rd("Note"), "")), CStr(IIf(rd("Reparto") IsNot DBNull.Value, rd("Reparto"), ""))))
          End While
          rd.Close()

          Return elenco
        End Using
      Catch ex As Exception
        Return Nothing
      Finally
        If rd IsNot Nothing Then
          If rd.IsClosed = False Then rd.Close()
        End If
        rd = Nothing
        ' Clearing the local does not affect the result, because Return has already captured the
        ' list reference before Finally runs.
        elenco = Nothing
      End Try
    End Function

    ''' <summary>
    ''' Returns the row for the given code, including Disabilitata, or Nothing when the code is not
    ''' found or an error occurs. Codice is taken from the argument rather than from the row.
    ''' </summary>
    Public Function leggi(ByVal codice As String) As Attivita
      Dim rd As SqlClient.SqlDataReader = Nothing
      Dim att As Attivita = Nothing
      Try
        Using cnRead As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
          cmdLeggi.Parameters("@Codice").Value = codice
          cmdLeggi.Connection = cnRead
          rd = cmdLeggi.ExecuteReader
          ' At most one row is expected because the query filters on Codice; only the first row is
          ' read.
          If rd.Read Then
            att = New Attivita(codice, CStr(IIf(rd("Descrizione") IsNot DBNull.Value, rd("Descrizione"), "")), CInt(IIf(rd("Sequenza") IsNot DBNull.Value, rd("Sequenza"), 0)), CBool(IIf(rd("ProponiSempre") IsNot DBNull.Value, rd("ProponiSempre"), False)), CBool(IIf(rd("InProduzione") IsNot DBNull.Value, rd("InProduzione"), True)), CBool(IIf(rd("RichiediColli") IsNot DBNull.Value, rd("RichiediColli"), False)), CBool(IIf(rd("VerificaColli") IsNot DBNull.Value, rd("VerificaColli"), False)), CStr(IIf(rd("Note") IsNot DBNull.Value, rd("Note"), "")), CStr(IIf(rd("Reparto") IsNot DBNull.Value, rd("Reparto"), "")), CBool(IIf(rd("Disabilitata") IsNot DBNull.Value, rd("Disabilitata"), False)))
          End If
          rd.Close()
          Return att
        End Using
      Catch ex As Exception
        Return Nothing
      Finally
        If rd IsNot Nothing Then
          If rd.IsClosed = False Then rd.Close()
        End If
        rd = Nothing
        att = Nothing
      End Try
    End Function

    ''' <summary>
    ''' Read-only data holder for one defAttivita row. Its Reparto is resolved to a
    ''' RepartoManager.Reparto object when the instance is built, so constructing it can itself
    ''' query the database.
    ''' </summary>
    Public Class Attivita
      Private mCodice As String
      Private mReparto As RepartoManager.Reparto = Nothing
      Private mDescrizione As String
      Private mSequenza As Integer
      Private mProponiSempre As Boolean
      Private mInProduzione As Boolean
      Private mRichiediColli As Boolean
      Private mVerificaColli As Boolean
      Private mNote As String
      Private mDisabilitata As Boolean = False

      Public ReadOnly Property Codice() As String
        Get
          Return mCodice
        End Get
      End Property
      Public ReadOnly Property Reparto() As RepartoManager.Reparto
        Get
          Return mReparto
        End Get
      End Property
      Public ReadOnly Property Descrizione() As String
        Get
          Return mDescrizione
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
      Public ReadOnly Property InProduzione() As Boolean
        Get
          Return mInProduzione
        End Get
      End Property
      Public ReadOnly Property RichiediColli() As Boolean
        Get
          Return mRichiediColli
        End Get
      End Property
      Public ReadOnly Property VerificaColli() As Boolean
        Get
          Return mVerificaColli
        End Get
      End Property
      Public ReadOnly Property Note() As String
        Get
          Return mNote
        End Get
      End Property
      Public ReadOnly Property Disabilitata() As Boolean
        Get
          Return mDisabilitata
        End Get
      End Property

      ''' <summary>
      ''' Stores the values as given. Any CodiceReparto that is not Nothing triggers a
      ''' RepartoManager.leggi lookup, and mReparto holds whatever that lookup returns.
      ''' </summary>
      Public Sub New(ByVal Codice As String, ByVal Descrizione As String, ByVal Sequenza As Integer, ByVal ProponiSempre As Boolean, ByVal InProduzione As Boolean, ByVal RichiediColli As Boolean, ByVal VerificaColli As Boolean, Optional ByVal Note As String = Nothing, Optional ByVal CodiceReparto As String = Nothing, Optional ByVal disabilitata As Boolean = False)
        mCodice = Codice
        mDescrizione = Descrizione
        mSequenza = Sequenza
        mProponiSempre = ProponiSempre
        mInProduzione = InProduzione
        mRichiediColli = RichiediColli
        mVerificaColli = VerificaColli
        mNote = Note
        mDisabilitata = disabilitata
        If CodiceReparto IsNot Nothing Then
          Dim mgr As New RepartoManager
          mReparto = mgr.leggi(CodiceReparto)
          mgr = Nothing
        End If
      End Sub

      ''' <summary>
      ''' Loads the stored row through a new AttivitaManager and then overrides only the values
      ''' supplied. Descrizione and Note override when not Nothing, and Sequenza overrides when 0 or
      ''' more, so the default -1 means keep the stored value. When no row is found, only Codice and
      ''' the supplied overrides are set, and every flag, including InProduzione, is False.
      ''' </summary>
      Public Sub New(ByVal Codice As String, Optional ByVal Descrizione As String = Nothing, Optional ByVal Sequenza As Integer = -1, Optional ByVal Note As String = Nothing)
        Dim att As Attivita
        Dim mgr As New AttivitaManager
        att = mgr.leggi(Codice)
        mgr = Nothing
        mCodice = Codice
        If att IsNot Nothing Then
          mDescrizione = att.Descrizione
          mSequenza = att.Sequenza
          mProponiSempre = att.ProponiSempre
          mInProduzione = att.InProduzione
          mRichiediColli = att.RichiediColli
          mVerificaColli = att.VerificaColli
          mNote = att.Note
          mReparto = att.Reparto
          mDisabilitata = att.Disabilitata
        End If
        If Descrizione IsNot Nothing Then mDescrizione = Descrizione
        ' A Sequenza of 0 is accepted as an override because the test is greater-or-equal, unlike
        ' salva, which renumbers values of 0 or less.
        If Sequenza >= 0 Then mSequenza = Sequenza
        If Note IsNot Nothing Then mNote = Note
      End Sub
    End Class

    ''' <summary>
    ''' Thrown by cancella when the code is still referenced by Attivita rows, so callers can tell a
    ''' blocked delete apart from other failures.
    ''' </summary>
    Public Class AttivitaUtilizzata_Exception
      Inherits Exception

      Public Sub New()
        ' The parameterless form supplies a fixed Italian message saying the item appears in one
        ' or more jobs.
        MyBase.New("L'attività è presente in uno o più lavori")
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
