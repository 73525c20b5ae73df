' Stores and reads articles tied to a customer code in the ArticoliCliFor table, with their
' barcodes in BarcodeArticoliCliFor, over SQL Server connections obtained from SQLDatabase.
' ArticoloCF is the in-memory record. An IDArticolo of -1 marks an article with no row yet, and
' salva fills in the real ID after a successful commit. The instance methods salva and cancella
' run their statements in one transaction kept in a field, so their Catch blocks can roll it back.
' The listing, lookup and single-barcode methods run without a transaction. Failures in writes and
' lookups are logged and rethrown wrapped, while the two elenca overloads return Nothing instead.
Imports StatoAttivita.fendalia.common
Imports System.Data.SqlClient

Public Class ArticoliCFManager

    ''' <summary>
    ''' Holds one article row: customer ID and code are fixed at construction, while description and
    ''' barcode list can be changed before calling salva.
    ''' </summary>
    Public Class ArticoloCF
        ''' <summary>
        ''' Friend rather than Private so that salva can write back the ID it obtained or found; -1
        ''' means the article has no row yet.
        ''' </summary>
        Friend mIDArticolo As Int64
        Private mIDCliente As String
        Private mCodice As String
        Private mDescrizione As String
        ''' <summary>
        ''' Stays Nothing when the article was built without barcodes or loaded by a method that
        ''' reads none, so callers must check for Nothing before iterating.
        ''' </summary>
        Private mBarcodes As List(Of String)

        Public ReadOnly Property IDArticolo As Int64
            Get
                Return mIDArticolo
            End Get
        End Property

        Public ReadOnly Property IDCliente As String
            Get
                Return mIDCliente
            End Get
        End Property

        Public ReadOnly Property Codice As String
            Get
                Return mCodice
            End Get
        End Property

        Public Property Descrizione As String
            Get
                Return mDescrizione
            End Get
            Set(ByVal value As String)
                mDescrizione = value
            End Set
        End Property

        Public Property Barcodes As List(Of String)
            Get
                Return mBarcodes
            End Get
            Set(ByVal value As List(Of String))
                ' The setter keeps the caller's list reference itself, unlike the constructor,
                ' which fills a new list.
                mBarcodes = value
            End Set
        End Property


        ''' <summary>
        ''' With the defaults the result is an unsaved article: New ArticoloCF("C01", "A1") has an
        ''' empty description, no barcodes and ID -1, which salva treats as a new row.
        ''' </summary>
        Sub New(ByVal idCliente As String,
                ByVal codice As String,
                Optional ByVal descrizione As String = "",
                Optional ByVal barcodes As List(Of String) = Nothing,
                Optional ByVal idarticolo As Int64 = -1)

            Me.mIDArticolo = idarticolo
            Me.mIDCliente = idCliente
            Me.mCodice = codice
            mDescrizione = descrizione

            ' A missing or empty list leaves mBarcodes as Nothing; a non-empty one is copied into
            ' a new list, so later edits to the caller's list do not reach the article.
            If barcodes IsNot Nothing AndAlso barcodes.Count > 0 Then
                If Me.mBarcodes Is Nothing Then
                    Me.mBarcodes = New List(Of String)
                    Me.mBarcodes.AddRange(barcodes)
                Else
                    For Each b As String In barcodes
                        If Not mBarcodes.Contains(b) Then mBarcodes.Add(b)
                    Next
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Set at the start of each salva and cancella call and read again in their Catch blocks for
    ''' rollback; being instance state, each call replaces the previous transaction.
    ''' </summary>
    Private TransactionSerializable As SqlTransaction

    ''' <summary>
    ''' Inserts or updates an article identified by customer and code, then links any barcodes not
    ''' already stored, all in one transaction. A row found by code wins over the ID carried by the
    ''' object. Only when no row matches and the object's ID is -1 is a new ID drawn from the
    ''' "ArticoliCF" counter and a row inserted. Example: code A1 for customer C01 with no stored
    ''' row gets, say, ID 57 from the counter, is inserted as 57, and after Commit its IDArticolo
    ''' reads 57.
    ''' </summary>
    Public Sub salva(ByVal articolo As ArticoloCF)

        'inserisce o aggiorna l'articolo

        Dim cmdTestoCheck As SqlCommand = New SqlCommand("SELECT " & _
                                                    "[IDArticolo]," & _
                                                    "[Descrizione] " & _
                                               "FROM [ArticoliCliFor] " & _
                                                "WHERE [Codice] = @Codice AND [IDCliente] = @IDCliente")
        cmdTestoCheck.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)
        cmdTestoCheck.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)


        ' Only the description and modification audit columns change; customer and code are the
        ' lookup key and are never rewritten here.
        Dim cmdupdate As SqlCommand = New SqlCommand("UPDATE [ArticoliCliFor] SET " & _
                                                     "[Descrizione] = @Descrizione," & _
                                                     "[UserMod] = @UserMod, " & _
                                                     "[DataMod] = GetDate() " & _
                                                     "WHERE [IDArticolo] = @IDArticolo AND [IDCliente] = @IDCliente")
        cmdupdate.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)
        cmdupdate.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        cmdupdate.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdupdate.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)


        Dim cmdinsert As SqlCommand
        cmdinsert = New SqlCommand("INSERT INTO [ArticoliCliFor](" & _
                                   "[IDArticolo]," & _
                                   "[IDCliente]," & _
                                   "[Codice]," & _
                                   "[Descrizione]," & _
                                   "[UserIns]," & _
                                   "[DataIns]) " & _
                                    "VALUES(" & _
                                   "@IDArticolo," & _
                                   "@IDCliente," & _
                                   "@Codice," & _
                                   "@Descrizione," & _
                                   "@UserIns," & _
                                   "GetDate())")
        cmdinsert.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdinsert.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)
        cmdinsert.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)
        cmdinsert.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)
        cmdinsert.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)


        ' Existence check used to skip barcodes already linked to the article, so saving the same
        ' article again does not duplicate them.
        Dim cmdSearchBarcode As SqlCommand = New SqlCommand("SELECT [IDArticolo] FROM [BarcodeArticoliCliFor] WHERE [IDArticolo]=@IDArticolo AND [Barcode]=@Barcode")
        cmdSearchBarcode.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdSearchBarcode.Parameters.Add("@Barcode", SqlDbType.NVarChar, 50)
        Dim cmdInsertBarcode As SqlCommand = New SqlCommand("INSERT INTO [BarcodeArticoliCliFor](" & _
                                                            "[IDArticolo]," & _
                                                            "[Barcode]," & _
                                                            "[UserIns]," & _
                                                            "[DataIns]) " & _
                                                            "VALUES(" & _
                                                            "@IDArticolo," & _
                                                            "@Barcode," & _
                                                            "@UserIns," & _
                                                            "GetDate())")
        cmdInsertBarcode.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdInsertBarcode.Parameters.Add("@Barcode", SqlDbType.NVarChar, 50)
        cmdInsertBarcode.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)

        Dim reader As SqlDataReader = Nothing

        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection

                ' Every command below must be given both this connection and this transaction,
                ' because SqlClient refuses to run a command on a connection with a pending local
                ' transaction unless it is enlisted in it.
                TransactionSerializable = cn.BeginTransaction(IsolationLevel.ReadCommitted)

                Dim mID As Int64 = articolo.IDArticolo
                ' Starts equal to the new description so that, when no row matches the code but
                ' the object already carries an ID, the comparison below sees no change and no
                ' UPDATE is sent.
                Dim descrOld As String = articolo.Descrizione

                cmdTestoCheck.Transaction = TransactionSerializable
                cmdTestoCheck.Connection = cn
                cmdTestoCheck.Parameters("@Codice").Value = articolo.Codice
                cmdTestoCheck.Parameters("@IDCliente").Value = articolo.IDCliente

                reader = cmdTestoCheck.ExecuteReader
                ' Only the first matching row is read; its ID replaces the one carried by the
                ' object.
                If reader.Read Then
                    mID = CType(reader("IDArticolo"), Int64)
                    ' A NULL stored description is compared as an empty string.
                    descrOld = CType(IIf(reader("Descrizione") IsNot DBNull.Value, reader("Descrizione"), ""), String)
                End If
                ' Closed before any other command runs, since a connection without multiple active
                ' result sets allows only one open reader at a time.
                reader.Close()

                ' Here -1 means both that the object was never saved and that no row exists for
                ' this customer and code.
                If mID = -1 Then
                    ' The counter is read on a second connection opened from the settings string,
                    ' outside the transaction on cn, so the Rollback in the Catch block does not
                    ' cover it.
                    Using cn2 As New SqlConnection(My.Settings.cnnDbSQL)
                        cn2.Open()
                        mID = fendalia.common.ContatoreManager.GetInstance.getLngContatore(cn2, "ArticoliCF")
                        cn2.Close()
                    End Using

                    'inserimento dell'articolo
                    cmdinsert.Transaction = TransactionSerializable
                    cmdinsert.Connection = cn
                    cmdinsert.Parameters("@IDArticolo").Value = mID
                    cmdinsert.Parameters("@IDCliente").Value = articolo.IDCliente
                    cmdinsert.Parameters("@Codice").Value = articolo.Codice
                    cmdinsert.Parameters("@Descrizione").Value = articolo.Descrizione
                    ' The current user's name is recorded as the creator of the row.
                    cmdinsert.Parameters("@UserIns").Value = CurrentUser.GetInstance().Nome
                    cmdinsert.ExecuteNonQuery()
                Else
                    'aggiornamento dell'articolo
                    If articolo.Descrizione <> descrOld Then

                        ' Reached only when the description really changed, so a save with nothing
                        ' new leaves UserMod and DataMod untouched.
                        cmdupdate.Transaction = TransactionSerializable
                        cmdupdate.Connection = cn
                        cmdupdate.Parameters("@Descrizione").Value = articolo.Descrizione
                        cmdupdate.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                        cmdupdate.Parameters("@IDArticolo").Value = mID
                        cmdupdate.Parameters("@IDCliente").Value = articolo.IDCliente
                        ' The WHERE clause matches on both ID and customer, so an ID that belongs
                        ' to another customer updates no row.
                        cmdupdate.ExecuteNonQuery()
                    End If
                End If

                'memorizzazione dei barcode
                If articolo.Barcodes IsNot Nothing AndAlso articolo.Barcodes.Count > 0 Then
                    ' Both barcode commands share the article ID, set once before the loop; only
                    ' @Barcode and @UserIns change per item.
                    cmdSearchBarcode.Transaction = TransactionSerializable
                    cmdSearchBarcode.Connection = cn
                    cmdSearchBarcode.Parameters("@IDArticolo").Value = mID
                    cmdInsertBarcode.Transaction = TransactionSerializable
                    cmdInsertBarcode.Connection = cn
                    cmdInsertBarcode.Parameters("@IDArticolo").Value = mID

                    For Each s As String In articolo.Barcodes
                        If mID = -1 Then
                            'inserisce direttamente il barcode
                            cmdInsertBarcode.Parameters("@Barcode").Value = s
                            cmdInsertBarcode.Parameters("@UserIns").Value = CurrentUser.GetInstance().Nome
                            cmdInsertBarcode.ExecuteNonQuery()
                        Else
                            'inserisci il barcode solo se non esiste
                            cmdSearchBarcode.Parameters("@Barcode").Value = s
                            ' ExecuteScalar returns Nothing when the SELECT finds no row. Because
                            ' the search runs inside the same transaction, it sees earlier inserts
                            ' from this loop, so a barcode listed twice in the object is inserted
                            ' only once.
                            If cmdSearchBarcode.ExecuteScalar() Is Nothing Then
                                cmdInsertBarcode.Parameters("@Barcode").Value = s
                                cmdInsertBarcode.Parameters("@UserIns").Value = CurrentUser.GetInstance().Nome
                                cmdInsertBarcode.ExecuteNonQuery()
                            End If
                        End If
                    Next
                End If

                ' Until this Commit, other read-committed connections cannot see the new rows; any
                ' earlier exception leaves all inserts and updates to be rolled back together.
                TransactionSerializable.Commit()

                ' The ID is written back only after a successful commit, so a failed save leaves
                ' the object with its previous ID.
                articolo.mIDArticolo = mID

            End Using

        Catch ex As Exception
            ' Rollback may itself throw; that error is swallowed so the original exception is the
            ' one logged and rethrown.
            Try
                TransactionSerializable.Rollback()
            Catch
            End Try
            ' The log source combines machine name and application version, and the caller
            ' receives a generic message with the original exception as InnerException.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nel salvataggio dell'articolo.", ex)
            Throw New Exception("Errore nel salvataggio dell'articolo.", ex)
        Finally
            ' The reader can still be open when an exception is thrown after ExecuteReader but
            ' before Close.
            If reader IsNot Nothing Then
                If reader.IsClosed = False Then
                    reader.Close()
                End If
            End If
            reader = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Deletes an article and all its barcodes by ID in one transaction; an ID with no rows deletes
    ''' nothing and still commits.
    ''' </summary>
    Public Sub cancella(ByVal idarticolo As Int64)

        Dim cmd As New SqlCommand("DELETE FROM [ArticoliCliFor] WHERE [IDArticolo] = @IDArticolo")
        cmd.Parameters.Add("@IDArticolo", SqlDbType.BigInt)

        Dim cmdDeleteBarcodes As New SqlCommand("DELETE FROM [BarcodeArticoliCliFor] WHERE [IDArticolo]=@IDArticolo")
        cmdDeleteBarcodes.Parameters.Add("@IDArticolo", SqlDbType.BigInt)


        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                TransactionSerializable = cn.BeginTransaction(IsolationLevel.ReadCommitted)

                cmd.Transaction = TransactionSerializable
                cmd.Connection = cn
                cmd.Parameters("@IDArticolo").Value = idarticolo

                cmdDeleteBarcodes.Transaction = TransactionSerializable
                cmdDeleteBarcodes.Connection = cn
                cmdDeleteBarcodes.Parameters("@IDArticolo").Value = idarticolo
                ' Barcode rows go before the article row, so no barcode row is left referring to
                ' an article already removed, and a later failure rolls both deletes back
                ' together.
                cmdDeleteBarcodes.ExecuteNonQuery()

                cmd.ExecuteNonQuery()

                TransactionSerializable.Commit()

            End Using

        Catch ex As Exception

            Try
                ' Errors from Rollback are swallowed so the original exception is the one logged
                ' and rethrown.
                TransactionSerializable.Rollback()
            Catch
            End Try

            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nella cancellazione dell'articolo.", ex)
            Throw New Exception("Errore nella cancellazione dell'articolo.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads every article of every customer without their barcodes, so Barcodes stays Nothing on
    ''' each record. A failed query returns Nothing rather than throwing, and nothing is logged.
    ''' </summary>
    Public Function elenca() As List(Of ArticoloCF)

        Dim cmd As New SqlCommand("SELECT " & _
                                  "[IDCliente]," & _
                                  "[IDArticolo]," & _
                                  "[Codice]," & _
                                  "[Descrizione] " & _
                                  "FROM [ArticoliCliFor]")

        Dim reader As SqlDataReader = Nothing
        Dim res As New List(Of ArticoloCF)
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmd.Connection = cn

                reader = cmd.ExecuteReader()
                Do While reader.Read()
                    ' NULL descriptions become empty strings, and the ID is passed by name because
                    ' the barcodes argument is skipped.
                    res.Add(New ArticoloCF(reader("IDCliente"),
                                           reader("Codice"),
                                           IIf(reader("Descrizione") IsNot DBNull.Value, reader("Descrizione"), ""),
                                           idarticolo:=reader("IDArticolo")))
                Loop
                reader.Close()
                ' The list reference is taken as the return value here, so setting res to Nothing
                ' in Finally does not change what the caller receives.
                Return res
            End Using
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then
                If reader.IsClosed = False Then
                    reader.Close()
                End If
            End If
            reader = Nothing
            res = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Works like the parameterless overload but is limited to one customer, and the customer value
    ''' passed in is reused for every record. An unknown customer yields an empty list, while a
    ''' failure yields Nothing.
    ''' </summary>
    Public Function elenca(ByVal cliente As String) As List(Of ArticoloCF)

        Dim cmd As New SqlCommand("SELECT [IDArticolo]," & _
                                  "[Codice]," & _
                                  "[Descrizione] " & _
                                  "FROM [ArticoliCliFor] " & _
                                  "WHERE [IDCliente]=@IDCliente")
        cmd.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)

        Dim reader As SqlDataReader = Nothing
        Dim res As New List(Of ArticoloCF)
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmd.Connection = cn
                cmd.Parameters("@IDCliente").Value = cliente

                reader = cmd.ExecuteReader()
                Do While reader.Read()
                    res.Add(New ArticoloCF(cliente,
                                           reader("Codice"),
                                           IIf(reader("Descrizione") IsNot DBNull.Value, reader("Descrizione"), ""),
                                           idarticolo:=reader("IDArticolo")))
                Loop
                reader.Close()
                Return res
            End Using
        Catch ex As Exception
            Return Nothing
        Finally
            If reader IsNot Nothing Then
                If reader.IsClosed = False Then
                    reader.Close()
                End If
            End If
            reader = Nothing
            res = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Loads one article by ID with its barcodes through a single LEFT OUTER JOIN, which returns
    ''' one row per linked barcode, or one row with a NULL barcode when none are linked. Returns
    ''' Nothing when no article has the ID; errors are logged and rethrown wrapped.
    ''' </summary>
    Public Shared Function getArticolo(ByVal idArticolo As Int64) As ArticoloCF

        Dim cmd As New SqlCommand("SELECT ArticoliCliFor.IDCliente, " & _
                                  "ArticoliCliFor.Codice, " & _
                                  "ArticoliCliFor.Descrizione, " & _
                                  "BarcodeArticoliCliFor.Barcode " & _
                                  "FROM ArticoliCliFor " & _
                                  "LEFT OUTER JOIN BarcodeArticoliCliFor ON ArticoliCliFor.IDArticolo = BarcodeArticoliCliFor.IDArticolo " & _
                                  "WHERE ArticoliCliFor.IDArticolo=@IDArticolo")
        cmd.Parameters.Add("@IDArticolo", SqlDbType.BigInt)

        Dim reader As SqlDataReader = Nothing
        Dim retVal As ArticoloCF
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmd.Connection = cn
                cmd.Parameters("@IDArticolo").Value = idArticolo

                reader = cmd.ExecuteReader()
                If reader.Read() Then
                    retVal = New ArticoloCF(reader("IDCliente"),
                                            reader("Codice"),
                                            IIf(reader("Descrizione") IsNot DBNull.Value, reader("Descrizione"), ""),
                                            idarticolo:=idArticolo)
                    ' When the first row's Barcode is NULL, no further rows are read and Barcodes
                    ' stays Nothing. With two linked barcodes there are two rows: the first is
                    ' added here and the second by the loop.
                    If reader("Barcode") IsNot Nothing AndAlso reader("Barcode") IsNot DBNull.Value Then
                        Dim list As New List(Of String)
                        list.Add(reader("Barcode"))
                        ' Continues on the same reader; each further row carries another barcode
                        ' of the same article, and NULL values are skipped.
                        Do While reader.Read
                            If reader("Barcode") IsNot Nothing AndAlso reader("Barcode") IsNot DBNull.Value Then
                                list.Add(reader("Barcode"))
                            End If
                        Loop
                        retVal.Barcodes = list
                    End If
                Else
                    ' No row at all means no article has this ID.
                    retVal = Nothing
                End If
                reader.Close()
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nella lettura dell'articolo per id.", ex)
            Throw New Exception("Errore nella lettura dell'articolo per id.", ex)
        Finally
            If reader IsNot Nothing Then
                If reader.IsClosed = False Then
                    reader.Close()
                End If
            End If
            reader = Nothing
        End Try
        ' Reached only on success, since every failure path rethrows.
        Return retVal

    End Function

    ''' <summary>
    ''' Performs the same lookup as the ID overload, keyed by customer and article code instead. The
    ''' arguments are reused as IDCliente and Codice in the result, and the ID is read from the row.
    ''' </summary>
    Public Shared Function getArticolo(ByVal CodiceCliente As String, ByVal CodiceArticolo As String) As ArticoloCF

        Dim cmd As New SqlCommand("SELECT ArticoliCliFor.IDArticolo, " & _
                                  "ArticoliCliFor.Descrizione, " & _
                                  "BarcodeArticoliCliFor.Barcode " & _
                                  "FROM ArticoliCliFor " & _
                                  "LEFT OUTER JOIN BarcodeArticoliCliFor ON ArticoliCliFor.IDArticolo = BarcodeArticoliCliFor.IDArticolo " & _
                                  "WHERE ArticoliCliFor.IDCliente=@IDCliente " & _
                                  "AND ArticoliCliFor.Codice=@Codice")
        cmd.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)
        cmd.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)

        Dim reader As SqlDataReader = Nothing
        Dim retVal As ArticoloCF
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmd.Connection = cn
                cmd.Parameters("@IDCliente").Value = CodiceCliente
                cmd.Parameters("@Codice").Value = CodiceArticolo

                reader = cmd.ExecuteReader()
                If reader.Read() Then
                    retVal = New ArticoloCF(CodiceCliente,
                                            CodiceArticolo,
                                            IIf(reader("Descrizione") IsNot DBNull.Value, reader("Descrizione"), ""),
                                            idarticolo:=reader("IDArticolo"))
                    If reader("Barcode") IsNot Nothing AndAlso reader("Barcode") IsNot DBNull.Value Then
                        Dim list As New List(Of String)
                        list.Add(reader("Barcode"))
                        Do While reader.Read
                            If reader("Barcode") IsNot Nothing AndAlso reader("Barcode") IsNot DBNull.Value Then
                                list.Add(reader("Barcode"))
                            End If
                        Loop
                        retVal.Barcodes = list
                    End If
                Else
                    retVal = Nothing
                End If
                reader.Close()

            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nella lettura dell'articolo per id.", ex)
            Throw New Exception("Errore nella lettura dell'articolo per id.", ex)
        Finally
            If reader IsNot Nothing Then
                If reader.IsClosed = False Then
                    reader.Close()
                End If
            End If
            reader = Nothing
        End Try
        Return retVal

    End Function

    ''' <summary>
    ''' Removes one barcode link on its own connection without a transaction; a pair that is not
    ''' stored deletes zero rows and raises no error.
    ''' </summary>
    Public Shared Sub eliminaBarcode(ByVal idarticolo As Int64, ByVal barcode As String)

        Dim cmd As New SqlCommand("DELETE FROM BarcodeArticoliCliFor WHERE IDArticolo=@IDArticolo AND Barcode=@Barcode")
        cmd.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar, 50)

        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()

                cmd.Connection = cn
                cmd.Parameters("@IDArticolo").Value = idarticolo
                cmd.Parameters("@Barcode").Value = barcode
                cmd.ExecuteNonQuery()

            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nella cancellazione del barcode", ex)
            Throw New Exception("Errore nella cancellazione del barcode.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Links one barcode to an article unless that exact pair already exists, so calling it twice
    ''' adds a single row. The check and the insert are two separate statements with no transaction
    ''' around them.
    ''' </summary>
    Public Shared Sub aggiungiBarcode(ByVal idarticolo As Int64, ByVal barcode As String)

        Dim cmdSearchBarcode As SqlCommand = New SqlCommand("SELECT [IDArticolo] FROM [BarcodeArticoliCliFor] WHERE [IDArticolo]=@IDArticolo AND [Barcode]=@Barcode")
        cmdSearchBarcode.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdSearchBarcode.Parameters.Add("@Barcode", SqlDbType.NVarChar, 50)
        Dim cmdInsertBarcode As SqlCommand = New SqlCommand("INSERT INTO [BarcodeArticoliCliFor](" & _
                                                            "[IDArticolo]," & _
                                                            "[Barcode]," & _
                                                            "[UserIns]," & _
                                                            "[DataIns]) " & _
                                                            "VALUES(" & _
                                                            "@IDArticolo," & _
                                                            "@Barcode," & _
                                                            "@UserIns," & _
                                                            "GetDate())")
        cmdInsertBarcode.Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        cmdInsertBarcode.Parameters.Add("@Barcode", SqlDbType.NVarChar, 50)
        cmdInsertBarcode.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)

        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmdSearchBarcode.Connection = cn
                cmdSearchBarcode.Parameters("@IDArticolo").Value = idarticolo
                cmdSearchBarcode.Parameters("@Barcode").Value = barcode
                If cmdSearchBarcode.ExecuteScalar() Is Nothing Then
                    cmdInsertBarcode.Connection = cn
                    cmdInsertBarcode.Parameters("@IDArticolo").Value = idarticolo
                    cmdInsertBarcode.Parameters("@Barcode").Value = barcode
                    ' The current user's name is recorded as the creator of the link.
                    cmdInsertBarcode.Parameters("@UserIns").Value = CurrentUser.GetInstance().Nome
                    cmdInsertBarcode.ExecuteNonQuery()
                End If
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ArticoliCFManager", "Errore nell'inserimento del barcode", ex)
            Throw New Exception("Errore nell'inserimento del barcode.", ex)
        End Try


    End Sub

End Class
