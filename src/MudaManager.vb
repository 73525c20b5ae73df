' Reads and writes waste-event records ("Muda") and their comments in a SQL Server database using
' ADO.NET commands. The nested Muda and MudaCommento classes are read-only snapshots built from
' table rows, and the shared methods of MudaManager do all the querying and saving. When a Muda is
' built, its constructor immediately runs its own query to load that record's non-deleted
' comments. So elenca and leggi issue one extra query per record returned. Deletion is logical
' only: cancella and cancellaCommento set Stato to STATO_ELIMINATO, and the readers filter that
' value out. salva inserts when the ID is 0 and updates otherwise, then writes the new ID back
' into the object so the next save becomes an update.
Imports System.Data.SqlClient

''' <summary>
''' Holds no instance state; every operation is Shared and opens its own connection per call.
''' </summary>
Public Class MudaManager

    ''' <summary>
    ''' Immutable from outside except mID, which salva assigns after an insert; all other fields are
    ''' set once by the constructor.
    ''' </summary>
    Public Class Muda
        ''' <summary>
        ''' Friend so that MudaManager.salva can store the counter-generated ID after an insert; 0
        ''' means the record has not been saved yet.
        ''' </summary>
        Friend mID As Long
        Private mData As DateTime
        Private mOperatore As String
        Private mOperatore1 As String
        Private mOperatore2 As String
        Private mOperatore3 As String
        Private mReparto As String
        Private mTipo As String
        Private mDescrizione As String
        Private mCausa As String
        Private mGravita As String

        Private mNuovo As Boolean

        Private mSoluzione As String
        Private mSuggerimenti As String
        Private mModo As String
        Private mMinutiFermo As Long
        Private mCosto As Decimal
        Private mStato As String
        ''' <summary>
        ''' Filled in the constructor with the comments loaded from the database, followed by any
        ''' comments passed in by the caller.
        ''' </summary>
        Private mCommenti As List(Of MudaCommento)

        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property Data As DateTime
            Get
                Return mData
            End Get
        End Property

        Public ReadOnly Property Operatore As String
            Get
                Return mOperatore
            End Get
        End Property
        Public ReadOnly Property Operatore1 As String
            Get
                Return mOperatore1
            End Get
        End Property
        Public ReadOnly Property Operatore2 As String
            Get
                Return mOperatore2
            End Get
        End Property
        Public ReadOnly Property Operatore3 As String
            Get
                Return mOperatore3
            End Get
        End Property
        Public ReadOnly Property Reparto As String
            Get
                Return mReparto
            End Get
        End Property
        Public ReadOnly Property Tipo As String
            Get
                Return mTipo
            End Get
        End Property
        Public ReadOnly Property Descrizione As String
            Get
                Return mDescrizione
            End Get
        End Property
        Public ReadOnly Property Causa As String
            Get
                Return mCausa
            End Get
        End Property
        Public ReadOnly Property Gravita As String
            Get
                Return mGravita
            End Get
        End Property
        Public ReadOnly Property Nuovo As Boolean
            Get
                Return mNuovo
            End Get
        End Property
        Public ReadOnly Property Soluzione As String
            Get
                Return mSoluzione
            End Get
        End Property
        Public ReadOnly Property Suggerimenti As String
            Get
                Return mSuggerimenti
            End Get
        End Property
        Public ReadOnly Property Modo As String
            Get
                Return mModo
            End Get
        End Property
        Public ReadOnly Property minutiFermo As Long
            Get
                Return mMinutiFermo
            End Get
        End Property
        Public ReadOnly Property Costo As Decimal
            Get
                Return mCosto
            End Get
        End Property
        Public ReadOnly Property Stato As String
            Get
                Return mStato
            End Get
        End Property

        ''' <summary>
        ''' Returns the live list, not a copy, so callers that add or remove items change this
        ''' object's comments directly.
        ''' </summary>
        Public ReadOnly Property Commenti As List(Of MudaCommento)
            Get
                Return mCommenti
            End Get
        End Property

        ''' <summary>
        ''' MinutiFermo is received as Integer but stored in a Long field; omitted optionals give 0
        ''' minutes, zero cost, an empty Stato and ID 0, which salva treats as a new record.
        ''' </summary>
        Public Sub New(operatore As String, operatore1 As String, operatore2 As String, operatore3 As String, data As DateTime, reparto As String, tipo As String, descrizione As String, causa As String, gravita As String, nuovo As Boolean,
                       soluzione As String, suggerimenti As String, modo As String, Optional minutiFermo As Integer = 0, Optional costo As Decimal = 0,
                       Optional stato As String = "", Optional ID As Long = 0, Optional commenti As List(Of MudaCommento) = Nothing)
            mOperatore = operatore
            mOperatore1 = operatore1
            mOperatore2 = operatore2
            mOperatore3 = operatore3
            mData = data
            mReparto = reparto
            mTipo = tipo
            mDescrizione = descrizione
            mCausa = causa
            mGravita = gravita
            mNuovo = nuovo

            mSoluzione = soluzione
            mSuggerimenti = suggerimenti
            mModo = modo
            mMinutiFermo = minutiFermo
            mCosto = costo
            mStato = stato
            ' mID must be assigned before caricaCommenti runs, because the comment query filters
            ' on mID; with ID 0 the query looks for comments whose IDMuda is 0.
            mID = ID
            mCommenti = New List(Of MudaCommento)
            caricaCommenti()
            ' Caller-supplied comments are appended after the stored ones and are never checked
            ' against them, so passing a comment that is already in the database lists it twice.
            If commenti IsNot Nothing Then
                mCommenti.AddRange(commenti)
            End If
        End Sub

        ''' <summary>
        ''' Runs a database round trip during construction; a failure is logged and swallowed, so
        ''' the object is still created, holding whatever comments were read before the error.
        ''' </summary>
        Private Sub caricaCommenti()

            ' ISNULL turns a NULL Stato into an empty string so those rows pass the filter; a
            ' plain NULL <> 'EL' is not true in SQL and would drop them. The literal 'EL' must
            ' match STATO_ELIMINATO if that constant changes.
            Dim cmd As New SqlCommand("SELECT * FROM [MudaCommento] WHERE IDMuda = @ID AND ISNULL(Stato,'') <> 'EL'")
            cmd.Parameters.Add("@ID", SqlDbType.Int)
            cmd.Parameters("@ID").Value = mID
            Dim oraLetta As SqlDataReader = Nothing

            Try
                Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                    cmd.Connection = conn
                    oraLetta = cmd.ExecuteReader()

                    While oraLetta.Read
                        ' In If(..., Nothing, CDate(...)) VB infers Date, so a NULL DataMod
                        ' arrives as DateTime.MinValue rather than an empty Nullable; the
                        ' MudaCommento constructor turns that MinValue back into no value.
                        ' Commento, UserIns and DataIns are converted without DBNull checks, so a
                        ' NULL there throws and ends the loop.
                        mCommenti.Add(New MudaCommento(CLng(oraLetta("ID")), CLng(oraLetta("IDMuda")), CStr(oraLetta("Commento")), CStr(oraLetta("UserIns")), CDate(oraLetta("DataIns")), If(oraLetta("UserMod") Is DBNull.Value, Nothing, CStr(oraLetta("UserMod"))), If(oraLetta("DataMod") Is DBNull.Value, Nothing, CDate(oraLetta("DataMod")))))
                    End While

                    oraLetta.Close()
                End Using
            Catch ex As Exception
                ' Logged only; the constructor does not learn that loading failed.
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): Muda", "Errore in caricaCommenti", ex)
            Finally
                ' Closes the reader if an exception left it open; the Using block has already
                ' disposed the connection by this point.
                If oraLetta IsNot Nothing AndAlso Not oraLetta.IsClosed Then
                    oraLetta.Close()
                End If
                oraLetta = Nothing
            End Try

        End Sub

    End Class

    ''' <summary>
    ''' Read-only snapshot of one comment row, built by caricaCommenti and leggiCommenti.
    ''' </summary>
    Public Class MudaCommento
        Private mID As Long
        Private mIDMuda As Long
        Private mInseritoDa As String
        Private mInseritoIl As DateTime
        Private mModificatoDa As String
        ''' <summary>
        ''' Stays without a value both when the row has no modification date and when the date
        ''' passed in equals DateTime.MinValue.
        ''' </summary>
        Private mModificatoIl As Nullable(Of DateTime)
        Private mCommento As String

        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property IDMuda As Long
            Get
                Return mIDMuda
            End Get
        End Property
        Public ReadOnly Property InseritoDa As String
            Get
                Return mInseritoDa
            End Get
        End Property

        Public ReadOnly Property InseritoIl As DateTime
            Get
                Return mInseritoIl
            End Get
        End Property
        Public ReadOnly Property ModificatoDa As String
            Get
                Return mModificatoDa
            End Get
        End Property
        ''' <summary>
        ''' Both branches return the same thing in practice, because an empty Nullable and Nothing
        ''' are the same value here.
        ''' </summary>
        Public ReadOnly Property ModificatoIl As Nullable(Of DateTime)
            Get
                If mModificatoIl.HasValue Then
                    Return mModificatoIl
                Else
                    Return Nothing
                End If
            End Get
        End Property
        Public ReadOnly Property Commento As String
            Get
                Return mCommento
            End Get
        End Property

        Public Sub New(ID As Long, IDMuda As Long, commento As String, inseritoDa As String, inseritoIl As DateTime, modificatoDa As String, modificatoIl As Nullable(Of DateTime))
            mID = ID
            mIDMuda = IDMuda
            mCommento = commento
            mInseritoDa = inseritoDa
            mInseritoIl = inseritoIl
            mModificatoDa = modificatoDa
            ' Treats DateTime.MinValue as "not modified". For example, a NULL DataMod reaches here
            ' as MinValue because of the If() typing in the readers, fails this test, and leaves
            ' mModificatoIl empty.
            If modificatoIl.HasValue AndAlso modificatoIl.Value > DateTime.MinValue Then
                mModificatoIl = modificatoIl
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Stato value that marks a soft-deleted Muda or comment; the readers exclude it unless asked
    ''' otherwise.
    ''' </summary>
    Public Const STATO_ELIMINATO As String = "EL"

    ''' <summary>
    ''' Returns records whose Data lies between the two bounds, both inclusive, newest first, then
    ''' by Gravita and Operatore ascending. Returns Nothing, not an empty list, if anything fails,
    ''' so callers must check for it. An aData at midnight excludes rows later that same day.
    ''' </summary>
    Public Shared Function elenca(daData As Date, aData As Date, Optional includiCancellati As Boolean = False) As List(Of Muda)
        Dim listMuda As New List(Of Muda)
        Dim cmd As New SqlCommand()
        Dim oraLetta As SqlDataReader = Nothing

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                ' The two branches bind identical parameters and differ only in the Stato filter.
                If includiCancellati Then
                    cmd.CommandText = "SELECT * FROM [Muda] WHERE Data >= @DaData AND Data <= @AData ORDER BY Data DESC,Gravita,Operatore"
                    cmd.Parameters.Add("@DaData", SqlDbType.DateTime)
                    cmd.Parameters.Add("@AData", SqlDbType.DateTime)
                    cmd.Parameters("@DaData").Value = daData
                    cmd.Parameters("@AData").Value = aData
                Else
                    ' The constant is concatenated into the SQL rather than bound; the ISNULL
                    ' keeps rows with a NULL Stato visible.
                    cmd.CommandText = "SELECT * FROM [Muda] WHERE Data >= @DaData AND Data <= @AData AND ISNULL(Stato,'') <> '" & STATO_ELIMINATO & "' ORDER BY Data DESC,Gravita,Operatore"
                    cmd.Parameters.Add("@DaData", SqlDbType.DateTime)
                    cmd.Parameters.Add("@AData", SqlDbType.DateTime)
                    cmd.Parameters("@DaData").Value = daData
                    cmd.Parameters("@AData").Value = aData
                End If
                cmd.Connection = conn

                ' While this reader is open, each Muda constructor below opens a second connection
                ' to load that record's comments, so N rows mean N extra queries.
                oraLetta = cmd.ExecuteReader()

                While oraLetta.Read
                    ' Text columns map DBNull to Nothing, but Data, Nuovo, MinutiFermo, Costo and
                    ' ID are converted directly; a NULL in any of them throws, and the whole call
                    ' returns Nothing. No comment list is passed, so each Muda holds only the
                    ' comments its constructor loads.
                    listMuda.Add(New Muda(If(oraLetta("Operatore") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore"))),
                                          If(oraLetta("Operatore1") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore1"))),
                                          If(oraLetta("Operatore2") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore2"))),
                                          If(oraLetta("Operatore3") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore3"))),
                                          CDate(oraLetta("Data")),
                                          If(oraLetta("Reparto") Is DBNull.Value, Nothing, CStr(oraLetta("Reparto"))),
                                          If(oraLetta("Tipo") Is DBNull.Value, Nothing, CStr(oraLetta("Tipo"))),
                                          If(oraLetta("Descrizione") Is DBNull.Value, Nothing, CStr(oraLetta("Descrizione"))),
                                          If(oraLetta("Causa") Is DBNull.Value, Nothing, CStr(oraLetta("Causa"))),
                                          If(oraLetta("Gravita") Is DBNull.Value, Nothing, CStr(oraLetta("Gravita"))),
                                          CBool(oraLetta("Nuovo")),
                                          If(oraLetta("Soluzione") Is DBNull.Value, Nothing, CStr(oraLetta("Soluzione"))),
                                          If(oraLetta("Suggerimenti") Is DBNull.Value, Nothing, CStr(oraLetta("Suggerimenti"))),
                                          If(oraLetta("Modo") Is DBNull.Value, Nothing, CStr(oraLetta("Modo"))),
                                          CInt(oraLetta("MinutiFermo")),
                                          CDec(oraLetta("Costo")),
                                          If(oraLetta("Stato") Is DBNull.Value, Nothing, CStr(oraLetta("Stato"))),
                                          CLng(oraLetta("ID"))))
                End While

                oraLetta.Close()
            End Using
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in elenca", ex)
            ' Discards any rows already read, so a partial result is never returned.
            listMuda = Nothing
        Finally
            If oraLetta IsNot Nothing AndAlso Not oraLetta.IsClosed Then
                oraLetta.Close()
            End If
            oraLetta = Nothing
        End Try

        Return listMuda
    End Function

    ''' <summary>
    ''' Looks up one record by ID regardless of its Stato, so soft-deleted records are still
    ''' returned. Returns Nothing when no row matches or when an error occurs; the two cases cannot
    ''' be told apart.
    ''' </summary>
    Public Shared Function leggi(ID As Long) As Muda
        Dim muda As Muda = Nothing
        Dim cmd As New SqlCommand("SELECT * FROM [Muda] WHERE ID = @ID")
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        cmd.Parameters("@ID").Value = ID
        Dim oraLetta As SqlDataReader = Nothing

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = conn

                oraLetta = cmd.ExecuteReader()

                ' Only the first row is read; ID is expected to identify at most one record.
                If oraLetta.Read Then
                    muda = New Muda(If(oraLetta("Operatore") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore"))),
                                          If(oraLetta("Operatore1") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore1"))),
                                          If(oraLetta("Operatore2") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore2"))),
                                          If(oraLetta("Operatore3") Is DBNull.Value, Nothing, CStr(oraLetta("Operatore3"))),
                                          CDate(oraLetta("Data")),
                                          If(oraLetta("Reparto") Is DBNull.Value, Nothing, CStr(oraLetta("Reparto"))),
                                          If(oraLetta("Tipo") Is DBNull.Value, Nothing, CStr(oraLetta("Tipo"))),
                                          If(oraLetta("Descrizione") Is DBNull.Value, Nothing, CStr(oraLetta("Descrizione"))),
                                          If(oraLetta("Causa") Is DBNull.Value, Nothing, CStr(oraLetta("Causa"))),
                                          If(oraLetta("Gravita") Is DBNull.Value, Nothing, CStr(oraLetta("Gravita"))),
                                          CBool(oraLetta("Nuovo")),
                                          If(oraLetta("Soluzione") Is DBNull.Value, Nothing, CStr(oraLetta("Soluzione"))),
                                          If(oraLetta("Suggerimenti") Is DBNull.Value, Nothing, CStr(oraLetta("Suggerimenti"))),
                                          If(oraLetta("Modo") Is DBNull.Value, Nothing, CStr(oraLetta("Modo"))),
                                          CInt(oraLetta("MinutiFermo")),
                                          CDec(oraLetta("Costo")),
                                          If(oraLetta("Stato") Is DBNull.Value, Nothing, CStr(oraLetta("Stato"))),
                                          CLng(oraLetta("ID")))
                End If

                oraLetta.Close()
            End Using
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in elenca", ex)
            muda = Nothing
        Finally
            If oraLetta IsNot Nothing AndAlso Not oraLetta.IsClosed Then
                oraLetta.Close()
            End If
            oraLetta = Nothing
        End Try

        Return muda
    End Function

    ''' <summary>
    ''' Inserts when nuovoMuda.ID is 0 and updates the row with that ID otherwise. Returns True on
    ''' success; on failure it logs and rethrows, so it never returns False. An update whose ID
    ''' matches no row changes nothing and still returns True.
    ''' </summary>
    Public Shared Function salva(nuovoMuda As Muda) As Boolean

        ' The update rewrites every column, plus UserMod and DataMod, and leaves UserIns and
        ' DataIns as they are; the insert does the opposite for the audit columns.
        Dim cmdUpd As New SqlCommand("UPDATE Muda SET Data=@Data, Operatore=@Operatore, Operatore1=@Operatore1, Operatore2=@Operatore2, Operatore3=@Operatore3, Reparto=@Reparto, Tipo=@Tipo, Descrizione=@Descrizione, Causa=@Causa, Gravita=@Gravita, Soluzione=@Soluzione,Suggerimenti=@Suggerimenti,Modo=@Modo,MinutiFermo=@minutiFermo,Costo=@Costo, Nuovo=@Nuovo, Stato=@Stato,UserMod=@UserMod, DataMod=@DataMod WHERE ID=@ID")
        cmdUpd.Parameters.Add("@Data", SqlDbType.DateTime)
        cmdUpd.Parameters.Add("@Operatore", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Operatore1", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Operatore2", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Operatore3", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Reparto", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Tipo", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 250)
        cmdUpd.Parameters.Add("@Causa", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@Gravita", SqlDbType.NVarChar, 50)

        cmdUpd.Parameters.Add("@Soluzione", SqlDbType.NVarChar, 250)
        cmdUpd.Parameters.Add("@Suggerimenti", SqlDbType.NVarChar, 250)
        cmdUpd.Parameters.Add("@Modo", SqlDbType.NVarChar, 250)
        cmdUpd.Parameters.Add("@minutiFermo", SqlDbType.Int)
        cmdUpd.Parameters.Add("@Costo", SqlDbType.Decimal)

        cmdUpd.Parameters.Add("@Nuovo", SqlDbType.Bit)
        cmdUpd.Parameters.Add("@Stato", SqlDbType.NVarChar, 5)
        cmdUpd.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@DataMod", SqlDbType.DateTime)

        cmdUpd.Parameters.Add("@ID", SqlDbType.Int)

        ' ID is supplied explicitly, taken from the application counter rather than generated by
        ' the table.
        Dim cmd As New SqlCommand("INSERT INTO Muda (ID, Data, Operatore, Operatore1, Operatore2, Operatore3, Reparto, Tipo, Descrizione, Causa, Gravita, Soluzione, Suggerimenti, Modo, MinutiFermo, Costo, Nuovo, Stato,UserIns, DataIns) VALUES (@ID, @Data, @Operatore, @Operatore1, @Operatore2, @Operatore3, @Reparto, @Tipo, @Descrizione, @Causa, @Gravita, @Soluzione, @Suggerimenti, @Modo, @MinutiFermo, @Costo, @Nuovo, @Stato, @UserIns, @DataIns)")
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        cmd.Parameters.Add("@Data", SqlDbType.DateTime)
        cmd.Parameters.Add("@Operatore", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Operatore1", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Operatore2", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Operatore3", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Reparto", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Tipo", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 250)
        cmd.Parameters.Add("@Causa", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Gravita", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@Soluzione", SqlDbType.NVarChar, 250)
        cmd.Parameters.Add("@Suggerimenti", SqlDbType.NVarChar, 250)
        cmd.Parameters.Add("@Modo", SqlDbType.NVarChar, 250)
        cmd.Parameters.Add("@MinutiFermo", SqlDbType.Int)
        cmd.Parameters.Add("@Costo", SqlDbType.Decimal)
        cmd.Parameters.Add("@Nuovo", SqlDbType.Bit)
        cmd.Parameters.Add("@Stato", SqlDbType.NVarChar, 5)
        cmd.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@DataIns", SqlDbType.DateTime)

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                ' ID 0 is the "unsaved" marker set by the Muda constructor default.
                If nuovoMuda.ID = 0 Then
                    ' The counter is read on the same connection as the insert; if the insert then
                    ' fails, that number is already consumed.
                    Dim newID As Long = fendalia.common.ContatoreManager.getInstance.getLngContatore(conn, "Muda")
                    cmd.Parameters("@ID").Value = newID
                    cmd.Parameters("@Data").Value = nuovoMuda.Data
                    cmd.Parameters("@Operatore").Value = nuovoMuda.Operatore
                    cmd.Parameters("@Operatore1").Value = nuovoMuda.Operatore1
                    cmd.Parameters("@Operatore2").Value = nuovoMuda.Operatore2
                    cmd.Parameters("@Operatore3").Value = nuovoMuda.Operatore3
                    cmd.Parameters("@Reparto").Value = nuovoMuda.Reparto
                    cmd.Parameters("@Tipo").Value = nuovoMuda.Tipo
                    cmd.Parameters("@Descrizione").Value = nuovoMuda.Descrizione
                    cmd.Parameters("@Causa").Value = nuovoMuda.Causa
                    cmd.Parameters("@Gravita").Value = nuovoMuda.Gravita
                    cmd.Parameters("@Soluzione").Value = nuovoMuda.Soluzione
                    cmd.Parameters("@Suggerimenti").Value = nuovoMuda.Suggerimenti
                    cmd.Parameters("@Modo").Value = nuovoMuda.Modo
                    cmd.Parameters("@MinutiFermo").Value = nuovoMuda.minutiFermo
                    cmd.Parameters("@Costo").Value = nuovoMuda.Costo

                    cmd.Parameters("@Nuovo").Value = nuovoMuda.Nuovo
                    cmd.Parameters("@Stato").Value = nuovoMuda.Stato
                    cmd.Parameters("@UserIns").Value = fendalia.common.CurrentUser.GetInstance.Nome
                    ' Now is the local clock of the client machine, not the server time.
                    cmd.Parameters("@DataIns").Value = Now
                    cmd.Connection = conn

                    cmd.ExecuteNonQuery()
                    ' Written back only after ExecuteNonQuery succeeds, so a failed insert leaves
                    ' the object with ID 0 and a retry inserts again.
                    nuovoMuda.mID = newID
                Else
                    cmdUpd.Parameters("@Data").Value = nuovoMuda.Data
                    cmdUpd.Parameters("@Operatore").Value = nuovoMuda.Operatore
                    cmdUpd.Parameters("@Operatore1").Value = nuovoMuda.Operatore1
                    cmdUpd.Parameters("@Operatore2").Value = nuovoMuda.Operatore2
                    cmdUpd.Parameters("@Operatore3").Value = nuovoMuda.Operatore3
                    cmdUpd.Parameters("@Reparto").Value = nuovoMuda.Reparto
                    cmdUpd.Parameters("@Tipo").Value = nuovoMuda.Tipo
                    cmdUpd.Parameters("@Descrizione").Value = nuovoMuda.Descrizione
                    cmdUpd.Parameters("@Causa").Value = nuovoMuda.Causa
                    cmdUpd.Parameters("@Gravita").Value = nuovoMuda.Gravita
                    cmdUpd.Parameters("@Soluzione").Value = nuovoMuda.Soluzione
                    cmdUpd.Parameters("@Suggerimenti").Value = nuovoMuda.Suggerimenti
                    cmdUpd.Parameters("@Modo").Value = nuovoMuda.Modo
                    cmdUpd.Parameters("@MinutiFermo").Value = nuovoMuda.minutiFermo
                    cmdUpd.Parameters("@Costo").Value = nuovoMuda.Costo

                    cmdUpd.Parameters("@Nuovo").Value = nuovoMuda.Nuovo
                    cmdUpd.Parameters("@Stato").Value = nuovoMuda.Stato
                    cmdUpd.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
                    cmdUpd.Parameters("@DataMod").Value = Now

                    cmdUpd.Parameters("@ID").Value = nuovoMuda.ID
                    ' ADO.NET treats a parameter whose Value is Nothing as not supplied and raises
                    ' an error, so each Nothing is replaced with DBNull.Value to store SQL NULL
                    ' instead.
                    For Each p As SqlParameter In cmdUpd.Parameters
                        If p.Value Is Nothing Then p.Value = DBNull.Value
                    Next
                    cmdUpd.Connection = conn
                    cmdUpd.ExecuteNonQuery()
                End If
            End Using
            Return True
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in salva", ex)
            ' Callers receive the exception after it has been logged; the Boolean result is only
            ' ever True.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes a record by setting its Stato to STATO_ELIMINATO and stamping UserMod and
    ''' DataMod. The row and its comments remain in place; elenca then hides it unless
    ''' includiCancellati is True, while leggi still returns it.
    ''' </summary>
    Public Shared Function cancella(ID As Long) As Boolean
        Dim cmdUpd As New SqlCommand("UPDATE Muda SET Stato=@Stato, UserMod=@UserMod, DataMod=@DataMod WHERE ID=@ID")
        cmdUpd.Parameters.Add("@Stato", SqlDbType.NVarChar, 5)
        cmdUpd.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@DataMod", SqlDbType.DateTime)

        cmdUpd.Parameters.Add("@ID", SqlDbType.Int)

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                cmdUpd.Connection = conn

                cmdUpd.Parameters("@Stato").Value = STATO_ELIMINATO
                cmdUpd.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
                cmdUpd.Parameters("@DataMod").Value = Now

                cmdUpd.Parameters("@ID").Value = ID
                ' The UPDATE returns no result set, so ExecuteScalar yields nothing useful, and
                ' the result is discarded.
                cmdUpd.ExecuteScalar()
            End Using
            Return True
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in cancella", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes one comment, which caricaCommenti and leggiCommenti then skip. An id of 0 or
    ''' less writes nothing but still opens a connection and returns True.
    ''' </summary>
    Public Shared Function cancellaCommento(id As Long) As Boolean
        Dim cmdUpd As New SqlCommand("UPDATE MudaCommento SET Stato=@Stato, UserMod=@UserMod, DataMod=@DataMod WHERE ID=@ID")
        cmdUpd.Parameters.Add("@Stato", SqlDbType.NVarChar, 5)
        cmdUpd.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@DataMod", SqlDbType.DateTime)
        cmdUpd.Parameters.Add("@ID", SqlDbType.Int)

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                ' Guards against the unsaved-comment ID 0, for which no row could match.
                If id > 0 Then

                    cmdUpd.Parameters("@Stato").Value = STATO_ELIMINATO
                    cmdUpd.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
                    cmdUpd.Parameters("@DataMod").Value = Now

                    cmdUpd.Parameters("@ID").Value = id
                    cmdUpd.Connection = conn
                    cmdUpd.ExecuteNonQuery()
                End If
            End Using
            Return True
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in inserisciCommento", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds a comment or updates an existing one. With IDEsistente greater than 0 it updates that
    ''' comment's text; if no row has that ID, it inserts a new comment under idMuda instead. A
    ''' negative IDEsistente matches neither branch, so nothing is written and True is returned.
    ''' </summary>
    Public Shared Function inserisciCommento(idMuda As Long, commento As String, Optional IDEsistente As Long = 0, Optional operatore As String = Nothing) As Boolean
        ' @ID here carries the parent IDMuda, not a comment ID; the statement supplies no comment
        ' ID, so that value comes from the database side.
        Dim cmdIns As New SqlCommand("INSERT INTO MudaCommento (IDMuda, Commento, UserIns, DataIns) VALUES (@ID, @Commento,@UserIns, @DataIns)")
        cmdIns.Parameters.Add("@ID", SqlDbType.Int)
        cmdIns.Parameters.Add("@Commento", SqlDbType.NVarChar, 500)
        cmdIns.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
        cmdIns.Parameters.Add("@DataIns", SqlDbType.DateTime)

        Dim cmdUpd As New SqlCommand("UPDATE MudaCommento SET Commento=@Commento, UserMod=@UserMod, DataMod=@DataMod WHERE ID=@ID")
        cmdUpd.Parameters.Add("@Commento", SqlDbType.NVarChar, 500)
        cmdUpd.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        cmdUpd.Parameters.Add("@DataMod", SqlDbType.DateTime)
        cmdUpd.Parameters.Add("@ID", SqlDbType.Int)

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                ' The update locates the comment by its own ID only; idMuda is not checked on this
                ' path, and a soft-deleted comment keeps its EL status while its text changes.
                If IDEsistente > 0 Then
                    ' aggiorno

                    cmdUpd.Parameters("@Commento").Value = commento
                    ' An empty or missing operatore falls back to the current user's name; the
                    ' same rule is applied again for the insert path.
                    If operatore Is Nothing OrElse operatore = "" Then
                        cmdUpd.Parameters("@UserMod").Value = fendalia.common.CurrentUser.GetInstance.Nome
                    Else
                        cmdUpd.Parameters("@UserMod").Value = operatore
                    End If
                    cmdUpd.Parameters("@DataMod").Value = Now

                    cmdUpd.Parameters("@ID").Value = IDEsistente
                    cmdUpd.Connection = conn
                    ' Zero affected rows means the comment ID does not exist. For example,
                    ' IDEsistente 17 with no such row updates 0 rows, is reset to 0, and the block
                    ' below inserts a new comment under idMuda.
                    If cmdUpd.ExecuteNonQuery() = 0 Then
                        ' serve l'inserimento !
                        IDEsistente = 0
                    End If
                End If
                ' Reached both for a fresh comment (IDEsistente 0 from the start) and after the
                ' failed update above.
                If IDEsistente = 0 Then
                    cmdIns.Parameters("@ID").Value = idMuda
                    cmdIns.Parameters("@Commento").Value = commento
                    If operatore Is Nothing OrElse operatore = "" Then
                        cmdIns.Parameters("@UserIns").Value = fendalia.common.CurrentUser.GetInstance.Nome
                    Else
                        cmdIns.Parameters("@UserIns").Value = operatore
                    End If
                    cmdIns.Parameters("@DataIns").Value = Now
                    cmdIns.Connection = conn
                    cmdIns.ExecuteNonQuery()
                End If
            End Using
            Return True
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in inserisciCommento", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same query and mapping as Muda.caricaCommenti, but it returns a new list and reports failure
    ''' by returning Nothing instead of a partial list.
    ''' </summary>
    Public Shared Function leggiCommenti(ID As Long) As List(Of MudaCommento)
        Dim listMudaCommento As New List(Of MudaCommento)
        ' Uses the constant where caricaCommenti uses the literal 'EL'; the two filters must stay
        ' equal.
        Dim cmd As New SqlCommand("SELECT * FROM [MudaCommento] WHERE IDMuda = @ID AND ISNULL(Stato,'') <> '" & STATO_ELIMINATO & "'")
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        cmd.Parameters("@ID").Value = ID
        Dim oraLetta As SqlDataReader = Nothing

        Try
            Using conn = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = conn
                oraLetta = cmd.ExecuteReader()

                While oraLetta.Read
                    ' A NULL DataMod becomes DateTime.MinValue through If() type inference, and
                    ' the MudaCommento constructor then stores it as no value.
                    listMudaCommento.Add(New MudaCommento(CLng(oraLetta("ID")), CLng(oraLetta("IDMuda")), CStr(oraLetta("Commento")), CStr(oraLetta("UserIns")), CDate(oraLetta("DataIns")), If(oraLetta("UserMod") Is DBNull.Value, Nothing, CStr(oraLetta("UserMod"))), If(oraLetta("DataMod") Is DBNull.Value, Nothing, CDate(oraLetta("DataMod")))))
                End While

                oraLetta.Close()
            End Using
        Catch ex As System.Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): MudaManager", "Errore in leggiCommenti", ex)
            ' Any comments read before the error are dropped, so callers get either the full list
            ' or Nothing.
            listMudaCommento = Nothing
        Finally
            If oraLetta IsNot Nothing AndAlso Not oraLetta.IsClosed Then
                oraLetta.Close()
            End If
            oraLetta = Nothing
        End Try

        Return listMudaCommento
    End Function

End Class
