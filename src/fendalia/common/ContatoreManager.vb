' Issues unique sequence numbers from the Contatore table, one row per counter ID. Each call opens
' a Serializable transaction on a connection supplied by the caller. Inside it, the call reads the
' stored value plus its increment and, if the row exists, writes that sum back before committing,
' so the number returned matches the value now stored. getLngContatore returns the number, and
' getStrContatore wraps it in the row's prefix and suffix plus optional extra text. The single
' shared instance keeps the commands and the current transaction in fields, so calls must not
' overlap.
Namespace fendalia.common
    Public Class ContatoreManager
#Region "Singleton"
        ''' <summary>
        ''' Created lazily on the first getInstance call. Every later call returns that same object.
        ''' </summary>
        Private Shared myInstance As ContatoreManager
        Public Shared Function getInstance() As ContatoreManager
            If myInstance Is Nothing Then
                myInstance = New ContatoreManager
            End If
            Return myInstance
        End Function
#End Region
        ''' <summary>
        ''' Overwritten by each call and used by both public methods, so it only ever refers to the
        ''' most recent transaction.
        ''' </summary>
        Private TransactionSerializable As SqlClient.SqlTransaction
        Private cmdLeggiLngProgressivo As SqlClient.SqlCommand
        Private cmdLeggiStrProgressivo As SqlClient.SqlCommand
        Private cmdIncrementaProgressivo As SqlClient.SqlCommand
        ''' <summary>
        ''' The connection must be open and must have no pending transaction, because
        ''' BeginTransaction is called on it. Returns 0 when the counter ID does not exist.
        ''' </summary>
        Public Function getLngContatore(ByVal cnn As SqlClient.SqlConnection, ByVal NomeTabella As String) As Long
            Dim ret As Long
            Dim OpKO As Boolean = False
            Dim rdr As SqlClient.SqlDataReader = Nothing
            Try
                ' Serializable isolation keeps the locks from the SELECT until Commit, so the read
                ' and the following UPDATE act as one step against other serializable callers.
                TransactionSerializable = cnn.BeginTransaction(IsolationLevel.Serializable)
                cmdLeggiLngProgressivo.Transaction = TransactionSerializable
                cmdLeggiLngProgressivo.Connection = cnn
                cmdLeggiLngProgressivo.Parameters("@IDContatore").Value = NomeTabella
                rdr = cmdLeggiLngProgressivo.ExecuteReader
                If rdr.Read Then
                    ' With Valore 41 and incremento 1, this returns 42, and the UPDATE then stores
                    ' 42.
                    ret = CLng(rdr.Item("NuovoContatore"))
                Else
                    OpKO = True
                End If
                rdr.Close()
                If Not OpKO Then
                    cmdIncrementaProgressivo.Transaction = TransactionSerializable
                    cmdIncrementaProgressivo.Connection = cnn
                    cmdIncrementaProgressivo.Parameters("@IDContatore").Value = NomeTabella
                    cmdIncrementaProgressivo.ExecuteNonQuery()
                End If
                ' Also commits when the ID was missing; nothing was changed in that case.
                TransactionSerializable.Commit()
            Catch ex As Exception
                OpKO = True
                Try
                    ' Errors from the rollback itself are ignored so the original exception is the
                    ' one wrapped and thrown.
                    TransactionSerializable.Rollback()
                Catch
                End Try
                Throw New Exception("Eccezione nell'incremento del contatore.", ex)
            Finally
                If Not rdr Is Nothing Then
                    If Not rdr.IsClosed Then rdr.Close()
                End If
            End Try
            If OpKO Then
                Return 0
            Else
                Return ret
            End If
        End Function


        ''' <summary>
        ''' Same read and increment as getLngContatore, but the result is a string, or Nothing when
        ''' the counter ID does not exist.
        ''' </summary>
        Public Function getStrContatore(ByVal cnn As SqlClient.SqlConnection, _
                                    ByVal NomeTabella As String, _
                                    Optional ByVal ForzaPrefisso As String = Nothing, _
                                    Optional ByVal ForzaSuffisso As String = Nothing) As String
            Dim LeftFix As String = ""
            Dim RightFix As String = ""
            Dim CentralFix As String = Nothing

            Dim rdr As SqlClient.SqlDataReader = Nothing
            Try
                TransactionSerializable = cnn.BeginTransaction(IsolationLevel.Serializable)
                cmdLeggiStrProgressivo.Transaction = TransactionSerializable
                cmdLeggiStrProgressivo.Connection = cnn
                cmdLeggiStrProgressivo.Parameters("@IDContatore").Value = NomeTabella
                rdr = cmdLeggiStrProgressivo.ExecuteReader
                If rdr.Read Then
                    LeftFix = CStr(rdr.Item("Prefisso"))
                    CentralFix = CStr(rdr.Item("Valore"))
                    RightFix = CStr(rdr.Item("Suffisso"))
                Else
                    CentralFix = Nothing
                End If
                rdr.Close()
                ' The counter is advanced only when a row was found; CentralFix still being
                ' Nothing marks a missing ID.
                If Not CentralFix Is Nothing Then
                    cmdIncrementaProgressivo.Transaction = TransactionSerializable
                    cmdIncrementaProgressivo.Connection = cnn
                    cmdIncrementaProgressivo.Parameters("@IDContatore").Value = NomeTabella
                    cmdIncrementaProgressivo.ExecuteNonQuery()
                End If
                TransactionSerializable.Commit()
            Catch ex As Exception
                CentralFix = Nothing
                Try
                    TransactionSerializable.Rollback()
                Catch
                End Try
                Throw New Exception("Eccezzione nell'incremento del contatore.", ex)
            Finally
                If Not rdr Is Nothing Then
                    If Not rdr.IsClosed Then rdr.Close()
                End If
            End Try

            If CentralFix Is Nothing Then
                Return Nothing
            Else
                ' Forced text wraps the stored affixes. For example, ForzaPrefisso "X-", Prefisso
                ' "A", value 42 and Suffisso "/B" give "X-A42/B". A Nothing forced part is left
                ' out.
                If Not ForzaPrefisso Is Nothing And Not ForzaSuffisso Is Nothing Then Return ForzaPrefisso & LeftFix & CentralFix & RightFix & ForzaSuffisso
                If Not ForzaPrefisso Is Nothing And ForzaSuffisso Is Nothing Then Return ForzaPrefisso & LeftFix & CentralFix & RightFix
                If ForzaPrefisso Is Nothing And Not ForzaSuffisso Is Nothing Then Return LeftFix & CentralFix & RightFix & ForzaSuffisso
                Return LeftFix & CentralFix & RightFix
            End If

        End Function


        ''' <summary>
        ''' Private so that instances come only from getInstance. The commands are built without
        ''' connections, which each call attaches.
        ''' </summary>
        Private Sub New()
            ' Returns the next value without changing the row; the UPDATE below is what advances
            ' it.
            cmdLeggiLngProgressivo = New SqlClient.SqlCommand("SELECT [Valore] + [incremento] as NuovoContatore FROM Contatore WHERE [ID] = @IDContatore")
            cmdLeggiLngProgressivo.Parameters.Add(New SqlClient.SqlParameter("@IDContatore", SqlDbType.NVarChar, 50))

            cmdLeggiStrProgressivo = New SqlClient.SqlCommand("SELECT [Prefisso],  ([Valore] + [incremento] ) as Valore, [Suffisso] FROM Contatore WHERE [ID] = @IDContatore")
            cmdLeggiStrProgressivo.Parameters.Add(New SqlClient.SqlParameter("@IDContatore", SqlDbType.NVarChar, 50))

            cmdIncrementaProgressivo = New SqlClient.SqlCommand("UPDATE [Contatore] SET [Valore] = [Valore] + [Incremento] WHERE [ID] = @IDContatore")
            cmdIncrementaProgressivo.Parameters.Add(New SqlClient.SqlParameter("@IDContatore", SqlDbType.NVarChar, 50))


        End Sub

    End Class
End Namespace
