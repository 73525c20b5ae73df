Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data

Namespace fendalia.common

    Public Class CurrentUser

#Region "Singleton"

        ''' <summary>
        ''' Holds the instance returned by the parameterless GetInstance; it is Nothing until one of
        ''' the other two overloads has been called, and each of those replaces it with a new
        ''' object.
        ''' </summary>
        Private Shared myInstance As CurrentUser

        ''' <summary>
        ''' Returns the last instance built by an overload without creating one, so a login or a
        ''' default user must have been set up first.
        ''' </summary>
        Public Shared Function GetInstance() As CurrentUser
            Return myInstance
        End Function

        ''' <summary>
        ''' Builds a fresh instance and makes it the current one: True yields the authorized
        ''' "Default" operator, False an empty, unauthorized user.
        ''' </summary>
        Public Shared Function GetInstance(ByVal DefaultUser As Boolean) As CurrentUser
            myInstance = New CurrentUser(DefaultUser)
            Return myInstance
        End Function

        ''' <summary>
        ''' Builds a fresh instance by logging in with the given name and password. It becomes the
        ''' current one even when the login fails, so callers check Autorizzato on the result.
        ''' </summary>
        Public Shared Function GetInstance(ByVal Nome As String, Optional ByVal Password As String = Nothing, Optional ByVal forzaTipoOperatore As Boolean = False) As CurrentUser
            myInstance = New CurrentUser(Nome, Password, forzaTipoOperatore)
            Return myInstance
        End Function
#End Region

#Region "Dichiarazioni"

        Private da As SqlDataAdapter

        ''' <summary>
        ''' These statements are built once by initCmd with no connection; each public method
        ''' attaches a newly opened connection and sets the parameters before executing.
        ''' </summary>
        Private cmdNuovo As SqlCommand
        Private cmdCancella As SqlCommand
        Private cmdAggiorna As SqlCommand
        Private cmdAutentifica As SqlCommand
        Private cmdInfoUtente As SqlCommand
#End Region

#Region "Proprietà"

        Private mNome As String
        Public ReadOnly Property Nome() As String
            Get
                Return mNome
            End Get
        End Property

        Private mDescrizione As String
        Public ReadOnly Property Descrizione() As String
            Get
                Return mDescrizione
            End Get
        End Property

        Private mCodice As String = ""
        Public ReadOnly Property Codice() As String
            Get
                Return mCodice
            End Get
        End Property
        ''' <summary>
        ''' True only for the default user, for the service user, or after Accedi has matched a name
        ''' and password in Utente.
        ''' </summary>
        Private mAutorizzato As Boolean
        Public ReadOnly Property Autorizzato() As Boolean
            Get
                Return mAutorizzato
            End Get
        End Property

        Private mTipo As TipoUtente
        Public ReadOnly Property Tipo() As TipoUtente
            Get
                Return mTipo
            End Get
        End Property

        ''' <summary>
        ''' Semicolon-separated activities as stored in Utente.Attivita, or "ALL" for the service
        ''' user.
        ''' </summary>
        Private mAttivita As String = ""
        Public ReadOnly Property Attivita() As String()
            Get
                ' Splitting an empty string yields a one-element array holding an empty string, so
                ' an unauthorized user gets {""} rather than an empty array.
                Return Split(mAttivita, ";")
            End Get
        End Property

        ''' <summary>
        ''' The planning resources named after the user: their types and their IDs. Empty for a user with none.
        ''' </summary>
        Public ReadOnly Property TipoRisorsePlanning() As List(Of String)
            Get
                ' Every read of this property or of IdRisorsePlanning runs a new query, so keep
                ' the list if it is needed repeatedly.
                Return leggiRisorsePlanning("Tipo")
            End Get
        End Property

        Public ReadOnly Property IdRisorsePlanning() As List(Of String)
            Get
                Return leggiRisorsePlanning("ID")
            End Get
        End Property

        ''' <summary>
        ''' Reads one column from the Risorse rows whose Nome equals the current user's name and
        ''' that are not disabled, and returns each value as a string in reader order. The column
        ''' name goes into the SQL text itself, so it must be an actual column such as Tipo or ID.
        ''' </summary>
        Private Function leggiRisorsePlanning(ByVal colonna As String) As List(Of String)
            Dim lista As New List(Of String)
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                Dim cmd As New SqlCommand("SELECT [" & colonna & "] FROM Risorse WHERE Nome = @Nome AND Disabilitata = 0", cnn)
                cmd.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50)).Value = mNome
                Using r As SqlDataReader = cmd.ExecuteReader
                    While r.Read
                        ' DBNull.ToString gives an empty string, so null cells appear as ""
                        ' entries.
                        lista.Add(r(0).ToString)
                    End While
                End Using
            End Using
            Return lista
        End Function

#End Region

#Region "Costruttori"

        ''' <summary>
        ''' With True it creates a ready-made authorized operator named "Default" without touching
        ''' the database; with False it leaves an empty, unauthorized user.
        ''' </summary>
        Private Sub New(Optional ByVal DefaultUser As Boolean = False)
            initCmd()

            If DefaultUser Then
                mNome = "Default"
                mDescrizione = "Utente di default."
                mAutorizzato = True
                mTipo = TipoUtente.operatore
            Else
                mNome = ""
                mDescrizione = ""
                ' mTipo is not set here, so it keeps the enum default, which is operatore because
                ' that is the first member.
                mAutorizzato = False
            End If

        End Sub

        ''' <summary>
        ''' Nome must not be Nothing because ToLower is called on it; the password arrives as typed,
        ''' before any hashing.
        ''' </summary>
        Private Sub New(ByVal Nome As String, Optional ByVal Password As String = Nothing, Optional ByVal forzaTipoOperatore As Boolean = False)
            initCmd()

            ' The service account is matched case-insensitively on the name and exactly on the
            ' password, and it never reads the database; And evaluates both sides.
            If Nome.ToLower = "assistenza" And Password = "<SERVICE_PASSWORD>" Then
                'Se utente di assistenza crea l'utente di servizio
                mNome = "ASSISTENZA"
                mDescrizione = "Utente di servizio."
                mAutorizzato = True
                mTipo = TipoUtente.amministratore
                mAttivita = "ALL"
            Else
                ' The fields are reset first so that a failed Accedi leaves an unauthorized user
                ' with an empty name and description; Accedi overwrites them only when the
                ' credentials match.
                mNome = ""
                mDescrizione = ""
                mTipo = TipoUtente.operatore
                mAttivita = ""
                mAutorizzato = False
                ' The Boolean result is discarded; the outcome shows only through Autorizzato.
                Accedi(Nome, Password, forzaTipoOperatore)
            End If


        End Sub

#End Region

#Region "Metodi e funzioni Private"
        ''' <summary>
        ''' Prepares the five parameterized statements on Utente, with parameter sizes matching the
        ''' column widths; every method that uses a command looks up its parameters by these names.
        ''' </summary>
        Private Sub initCmd()
            cmdNuovo = New SqlCommand("INSERT INTO Utente (Nome, [Password], Descrizione, [Tipo], [Attivita], [Codice], UserIns, DataIns) VALUES (@Nome, @Password, @Descrizione, @Tipo, @Attivita, @Codice, @UserIns, @DataIns)")
            cmdNuovo.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Password", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Descrizione", SqlDbType.NVarChar, 255))
            cmdNuovo.Parameters.Add(New SqlParameter("@Tipo", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@Attivita", SqlDbType.NVarChar, 255))
            cmdNuovo.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 255))
            cmdNuovo.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
            cmdNuovo.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))

            cmdCancella = New SqlCommand("DELETE FROM Utente WHERE ( Nome = @Nome )")
            cmdCancella.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))

            cmdAggiorna = New SqlCommand("UPDATE Utente SET Nome = @Nome, Descrizione = @Descrizione, [Password] = @Password, [Tipo] = @Tipo, [Attivita] = @Attivita, [Codice] = @Codice, [Disabilitato] = @Disabilitato, UserMod = @UserMod, DataMod = @DataMod WHERE ( Nome = @NomeOriginale )")
            cmdAggiorna.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Descrizione", SqlDbType.NVarChar, 255))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Password", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Tipo", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Attivita", SqlDbType.NVarChar, 255))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 255))
            cmdAggiorna.Parameters.Add(New SqlParameter("@Disabilitato", SqlDbType.Bit))
            cmdAggiorna.Parameters.Add(New SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
            cmdAggiorna.Parameters.Add(New SqlParameter("@DataMod", SqlDbType.DateTime))
            cmdAggiorna.Parameters.Add(New SqlParameter("@NomeOriginale", SqlDbType.NVarChar, 50))

            ' Matches the name and the stored password form together and skips disabled users; it
            ' returns the name when found and no row otherwise.
            cmdAutentifica = New SqlCommand("SELECT Nome FROM Utente WHERE ( Nome = @Nome ) AND ([Password] = @Password  AND [Disabilitato]=0)")
            cmdAutentifica.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))
            cmdAutentifica.Parameters.Add(New SqlParameter("@Password", SqlDbType.NVarChar, 50))

            ' Runs only after cmdAutentifica has succeeded for the same name, so a row is
            ' expected.
            cmdInfoUtente = New SqlCommand("SELECT Nome, Descrizione, [Tipo], [Attivita], [Codice], UserIns, DataIns, UserMod, DataMod FROM Utente WHERE (Nome = @Nome) AND [Disabilitato]=0")
            cmdInfoUtente.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))
        End Sub

#End Region

#Region "Metodi e funzioni Public"

        ''' <summary>
        ''' Creates a user row with the password stored in Base64 form by Encode, not hashed; Accedi
        ''' finds such rows on its second, Base64 attempt.
        ''' </summary>
        Public Sub Nuovo(ByVal Nome As String, ByVal Password As String, ByVal Descrizione As String, ByVal Tipo As TipoUtente, ByVal Attivita As List(Of String), Optional ByVal codice As String = "")
            Dim cleanPassword As String = Password
            cleanPassword = Encode(Password)

            Dim cleanAttivita As String = String.Empty
            For Each att As String In Attivita
                ' Joins the activities with semicolons, so {"A", "B"} gives "A;B;" and the
                ' trailing separator is then cut to leave "A;B". An empty list stays "", and a
                ' Nothing list throws in the loop.
                cleanAttivita &= att & ";"
            Next
            If cleanAttivita.Length > 0 Then cleanAttivita = cleanAttivita.Substring(0, cleanAttivita.Length - 1)

            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmdNuovo.Connection = cnn
                cmdNuovo.Parameters("@Nome").Value = Nome
                cmdNuovo.Parameters("@Password").Value = cleanPassword
                cmdNuovo.Parameters("@Descrizione").Value = Descrizione
                ' The enum name is stored as text, e.g. "gestore", and Accedi parses it back
                ' later.
                cmdNuovo.Parameters("@Tipo").Value = Tipo.ToString
                cmdNuovo.Parameters("@Attivita").Value = cleanAttivita
                If codice Is Nothing Then
                    cmdNuovo.Parameters("@Codice").Value = ""
                Else
                    cmdNuovo.Parameters("@Codice").Value = codice
                End If
                ' The audit column records the name held by this instance, so the method should be
                ' called on the acting user's instance.
                cmdNuovo.Parameters("@UserIns").Value = mNome
                cmdNuovo.Parameters("@DataIns").Value = Now
                cmdNuovo.ExecuteNonQuery()
            End Using

        End Sub

        ''' <summary>
        ''' Deletes the row with exactly this name; a name with no row affects nothing and raises no
        ''' error.
        ''' </summary>
        Public Sub Cancella(ByVal Nome As String)
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmdCancella.Connection = cnn
                cmdCancella.Parameters("@Nome").Value = Nome
                cmdCancella.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Rewrites every column of the row found by NomeOriginale, including a rename to
        ''' NuovoNome. The password is always stored again in Base64 form, and leaving out
        ''' Disabilitato re-enables the user.
        ''' </summary>
        Public Sub Modifica(ByVal NomeOriginale As String, ByVal NuovoNome As String, ByVal NuovaPassword As String, ByVal NuovaDescrizione As String, ByVal NuovoTipo As TipoUtente, ByVal NuoveAttivita As List(Of String), ByVal NuovoCodice As String, Optional ByVal Disabilitato As Boolean = False)
            Dim cleanPassword As String = NuovaPassword
            cleanPassword = Encode(NuovaPassword)

            Dim cleanAttivita As String = String.Empty
            For Each att As String In NuoveAttivita
                cleanAttivita &= att & ";"
            Next
            If cleanAttivita.Length > 0 Then cleanAttivita = cleanAttivita.Substring(0, cleanAttivita.Length - 1)

            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                cmdAggiorna.Connection = cnn
                cmdAggiorna.Parameters("@Nome").Value = NuovoNome
                cmdAggiorna.Parameters("@Descrizione").Value = NuovaDescrizione
                cmdAggiorna.Parameters("@Password").Value = cleanPassword
                cmdAggiorna.Parameters("@Tipo").Value = NuovoTipo.ToString
                cmdAggiorna.Parameters("@Attivita").Value = cleanAttivita
                If NuovoCodice Is Nothing Then
                    cmdAggiorna.Parameters("@Codice").Value = ""
                Else
                    cmdAggiorna.Parameters("@Codice").Value = NuovoCodice
                End If
                cmdAggiorna.Parameters("@Disabilitato").Value = Disabilitato
                cmdAggiorna.Parameters("@UserMod").Value = mNome
                cmdAggiorna.Parameters("@DataMod").Value = Now
                cmdAggiorna.Parameters("@NomeOriginale").Value = NomeOriginale
                cmdAggiorna.ExecuteNonQuery()
            End Using

        End Sub

        ''' <summary>
        ''' Checks the credentials against Utente and, on success, loads the name, description,
        ''' type, activities and code into this instance.
        ''' </summary>
        Private Function Accedi(ByVal Nome As String, Optional ByVal Password As String = Nothing, Optional ByVal forzaTipoOperatore As Boolean = False) As Boolean
            Dim result As Object

            Dim cleanPassword As String = Password
            ' An empty password means the name holds a user code. getUtenteDaCodice then swaps in
            ' the matching user name and the stored password text, which matches itself in
            ' cmdAutentifica. When no code matches, both values stay unchanged.
            If Password Is Nothing OrElse Password = "" Then
                getUtenteDaCodice(Nome, cleanPassword)
            Else
                ' A typed password is first tried as the SHA-1 hash produced by Encrypt.
                cleanPassword = Encrypt(Password)
            End If

            ' Opens its own connection from My.Settings.cnnDbSQL instead of using SQLDatabase, and
            ' both commands below share it.
            Using cnn As SqlConnection = New SqlConnection(My.Settings.cnnDbSQL)
                cnn.Open()

                cmdAutentifica.Connection = cnn
                cmdAutentifica.Parameters("@Nome").Value = Nome
                ' A Nothing password is sent as DBNull; under default ANSI null handling, an
                ' equality test against NULL matches no row.
                cmdAutentifica.Parameters("@Password").Value = If(CObj(cleanPassword), DBNull.Value)
                result = cmdAutentifica.ExecuteScalar
                ' ExecuteScalar returns Nothing when no row matches; the retry compares against
                ' the Base64 form that Nuovo and Modifica write.
                If result Is Nothing OrElse result Is DBNull.Value Then
                    'prova a vedere se esiste il vecchio utente nella versione precedente
                    cleanPassword = Encode(Password)
                    cmdAutentifica.Parameters("@Password").Value = If(CObj(cleanPassword), DBNull.Value)
                    result = cmdAutentifica.ExecuteScalar
                End If

                If result Is Nothing OrElse result Is DBNull.Value Then
                    mAutorizzato = False
                Else
                    mAutorizzato = True

                    cmdInfoUtente.Connection = cnn
                    cmdInfoUtente.Parameters("@Nome").Value = Nome
                    Dim r As SqlDataReader
                    r = cmdInfoUtente.ExecuteReader
                    ' Read is expected to succeed because the same name, also filtered on
                    ' Disabilitato, has just authenticated.
                    r.Read()

                    mNome = CType(r("Nome"), String)
                    mDescrizione = CType(r("Descrizione"), String)
                    ' forzaTipoOperatore demotes any user to operatore whatever type is stored.
                    If Not forzaTipoOperatore Then
                        ' The Tipo text is lower-cased to match the enum members, which are all
                        ' lower-case; Enum.Parse throws for text that names no member.
                        mTipo = CType([Enum].Parse(GetType(TipoUtente), CType(r("Tipo").ToString.ToLower, String)), TipoUtente)
                    Else
                        mTipo = TipoUtente.operatore
                    End If

                    ' CType throws on DBNull, so the Attivita column is expected to hold text,
                    ' whereas Codice may be null.
                    mAttivita = CType(r("Attivita"), String)
                    If r("Codice") Is DBNull.Value Then
                        mCodice = ""
                    Else
                        mCodice = CType(r("Codice"), String)
                    End If



                    r.Close()
                End If

            End Using

            ' True when either attempt returned a row.
            Return Not result Is Nothing
        End Function

        ''' <summary>
        ''' Looks up an enabled user by the Codice column, using nome as the code. On a match it
        ''' overwrites nome with the user's name and password with the stored password text;
        ''' otherwise it leaves both as they were. Callers pass their own variables ByRef to receive
        ''' the values.
        ''' </summary>
        Public Shared Sub getUtenteDaCodice(ByRef nome As String, ByRef password As String)
            Dim cmdGetNewPassword As SqlCommand = New SqlCommand("SELECT Nome, Password FROM Utente WHERE ( Codice = @Codice AND [Disabilitato]=0 )")
            cmdGetNewPassword.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 255))

            Using cnn As SqlConnection = New SqlConnection(My.Settings.cnnDbSQL)
                cnn.Open()
                cmdGetNewPassword.Connection = cnn

                cmdGetNewPassword.Parameters("@Codice").Value = nome
                Dim r As SqlDataReader = cmdGetNewPassword.ExecuteReader
                If r.Read() Then
                    nome = CType(r(0), String)
                    password = CType(r(1), String)
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Runs the same two-step credential check as Accedi but loads no fields and leaves the
        ''' instance unchanged. An error while connecting or querying is swallowed and the result
        ''' reached so far is returned, while errors in getUtenteDaCodice, which runs before the
        ''' Try, still propagate.
        ''' </summary>
        Public Function Esiste(ByVal Nome As String, Optional ByVal Password As String = Nothing) As Boolean
            Dim result As Object = Nothing

            Dim cleanPassword As String = Password
            If Password Is Nothing OrElse Password = "" Then
                getUtenteDaCodice(Nome, cleanPassword)
            Else
                cleanPassword = Encrypt(Password)
            End If

            Try
                Using cnn As SqlConnection = New SqlConnection(My.Settings.cnnDbSQL)
                    cnn.Open()

                    cmdAutentifica.Connection = cnn
                    cmdAutentifica.Parameters("@Nome").Value = Nome
                    cmdAutentifica.Parameters("@Password").Value = cleanPassword
                    result = cmdAutentifica.ExecuteScalar
                    If result Is Nothing OrElse result Is DBNull.Value Then
                        'prova a vedere se esiste il vecchio utente nella versione precedente
                        cleanPassword = Encode(Password)
                        cmdAutentifica.Parameters("@Password").Value = cleanPassword
                        result = cmdAutentifica.ExecuteScalar
                    End If
                End Using
            Catch ex As Exception

            End Try
            Return Not result Is Nothing
        End Function



        ''' <summary>
        ''' Hashes the UTF-16 little-endian bytes of the text with SHA-1 and returns the digest as
        ''' Base64. The result is always 28 characters for the 20-byte digest, which fits the
        ''' 50-character Password parameter; strText must not be Nothing.
        ''' </summary>
        Private Function Encrypt(ByVal strText As String) As String
            Dim sha1 As SHA1Managed = New SHA1Managed

            Dim unicode As UnicodeEncoding = New UnicodeEncoding

            ' Use one-way hashing algoritm
            Dim result As Byte()
            result = sha1.ComputeHash(unicode.GetBytes(strText))

            Return Convert.ToBase64String(result)
        End Function

        ''' <summary>
        ''' Reversible Base64 of the UTF-8 bytes, so "ab" becomes "YWI="; Nothing and "" are
        ''' returned unchanged.
        ''' </summary>
        Private Function Encode(ByVal strTxt As String) As String
            If Not strTxt Is Nothing AndAlso strTxt <> "" Then
                Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(strTxt))
            Else
                Return strTxt
            End If

        End Function

        ''' <summary>
        ''' Inverse of Encode; Convert.FromBase64String throws FormatException for text that is not
        ''' valid Base64.
        ''' </summary>
        Public Shared Function Decode(ByVal strTxt As String) As String
            If Not strTxt Is Nothing AndAlso strTxt <> "" Then
                Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(strTxt))
            Else
                Return strTxt
            End If

        End Function

#End Region

#Region "Enumerations"


        ''' <summary>
        ''' Stored in Utente.Tipo by name, so renaming a member breaks parsing of existing rows; the
        ''' members take the default values 0 to 3 in declaration order.
        ''' </summary>
        Public Enum TipoUtente
            operatore
            responsabile
            gestore
            amministratore
        End Enum
#End Region

    End Class
End Namespace
