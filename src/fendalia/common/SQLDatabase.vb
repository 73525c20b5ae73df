' Holds one process-wide SQL Server connection plus a factory for extra ones, all driven by a
' shared connection string. Setting ConnectionString at once closes any open global connection and
' opens a new one, and getDefaultOpenConnection opens it on first use if none exists.
' getNewOpenConnection returns a separate open connection that the caller must close. Open
' failures are logged through MyLog and rethrown wrapped, and objTO hands out transaction options
' built on first read.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Transactions

Namespace fendalia.common

Public Class SQLDatabase

    Private Shared gConnString As String
    'Connessione globale aperta
    Private Shared gConn As sqlconnection = Nothing
    Private Shared mobjTOP As TransactionOptions = New TransactionOptions

    Public Shared ReadOnly Property objTO() As TransactionOptions
        Get
            ' The field starts as a default structure, which equals Nothing, so the first read
            ' sets ReadCommitted with a zero timeout. After that the isolation level differs from
            ' the default, and the values are kept.
            If mobjTOP = Nothing Then
                mobjTOP = New System.Transactions.TransactionOptions
                mobjTOP.IsolationLevel = System.Transactions.IsolationLevel.ReadCommitted
                mobjTOP.Timeout = New System.TimeSpan(0, 0, 0)
            End If
            Return mobjTOP
        End Get
    End Property

    Public Shared Property ConnectionString() As String
        Get
            Return gConnString
        End Get
        Set(ByVal Value As String)
            gConnString = Value
            InitgConn()
        End Set
    End Property
    
    'Restituisce la connessione globale
    Public Shared Function getDefaultOpenConnection() As SqlConnection
        If gConn Is Nothing Then
            InitgConn()
        End If
        Return gConn
    End Function

    'Restutuisce una nuova connessione aperta
    Public Shared Function getNewOpenConnection() As SqlConnection
        Try
            Dim gNewConn As SqlConnection = New SqlConnection(gConnString)
            gNewConn.Open()
            Return gNewConn
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): SQLDatabase", "Fallita la creazione della nuova connessione", ex)
            Throw New System.Exception("Fallita la creazione della nuova connessione.", ex)
        End Try
    End Function

    Private Shared Sub InitgConn()
        ' Any previous global connection is closed and released first, so changing the string
        ' never leaves two global connections open.
        CloseConnection()
        ' An empty or Nothing string fails this test and is logged and rejected instead of being
        ' passed to SqlConnection.
        If gConnString <> "" Then
            Try
                gConn = New SqlConnection(gConnString)
                gConn.Open()
            Catch ex As Exception
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): SQLDatabase", "Fallita la creazione della nuova connessione", ex)
                Throw New System.Exception("Fallita la creazione della nuova connessione.", ex)
            End Try
        Else
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): SQLDatabase", "Stringa di connessione sbagliata!", Nothing)
            Throw New System.Exception("Stringa di connessione sbagliata!")
        End If
    End Sub

    Private Shared Sub CloseConnection()
        If Not gConn Is Nothing Then
            gConn.Close()
            gConn.Dispose()
            gConn = Nothing
        End If
    End Sub

End Class

End Namespace
