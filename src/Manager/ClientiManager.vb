' Loads customer registry records from the SQL Server database named in
' My.Settings.cnnDbImagingpro and turns them into read-only Cliente and Cliente.Referente objects.
' The constructor builds three parameterised SqlCommand objects once, and leggi, elenca and
' elencaReferenti reuse them. Each of those methods opens its own connection, attaches it to the
' shared command, reads rows through a SqlDataReader and maps the columns positionally onto the
' constructors. leggi and elenca never fill a Cliente's Referenti list, so callers fetch contacts
' separately with elencaReferenti using the same ID. Failures in leggi and elencaReferenti are
' logged and rethrown, while elenca returns Nothing.
Namespace Manager
    Public Class ClientiManager

        Private cmdLeggi As SqlClient.SqlCommand
        Private cmdElenca As SqlClient.SqlCommand
        Private cmdElencaReferenti As SqlClient.SqlCommand

        ''' <summary>
        ''' initCmd must run here, because every query method dereferences the command fields and
        ''' would fail on Nothing without it.
        ''' </summary>
        Public Sub New()
            initCmd()
        End Sub

        ''' <summary>
        ''' Value object whose fields are assigned only through the constructor and exposed through
        ''' read-only properties, so a Cliente does not change after it is built.
        ''' </summary>
        Public Class Cliente
            Private mIDCliente As String
            Private mRagioneSociale As String
            Private mTelefono As String
            Private mTelefono2 As String
            Private mFax As String
            Private mEMail As String
            ''' <summary>
            ''' Comes only from the contatto column in elenca; leggi leaves it at the constructor
            ''' default of False.
            ''' </summary>
            Private mContatto As Boolean
            ''' <summary>
            ''' elenca stores "C" for a customer, "F" for a supplier and "" for neither; leggi
            ''' leaves it empty.
            ''' </summary>
            Private mTipo As String
            Private mSettore As String
            Private mRuolo As String
            ''' <summary>
            ''' Stays Nothing unless the caller passes a list, because neither leggi nor elenca
            ''' supplies one.
            ''' </summary>
            Private mReferenti As List(Of Referente)

            Public ReadOnly Property IDCliente As String
                Get
                    Return mIDCliente
                End Get
            End Property

            Public ReadOnly Property RagioneSociale As String
                Get
                    Return mRagioneSociale
                End Get
            End Property

            ''' <summary>
            ''' Returns the stored list reference, so a caller that adds to it changes what this
            ''' Cliente exposes.
            ''' </summary>
            Public ReadOnly Property Referenti As List(Of Referente)
                Get
                    Return mReferenti
                End Get
            End Property

            Public ReadOnly Property Telefono As String
                Get
                    Return mTelefono
                End Get
            End Property

            Public ReadOnly Property Telefono2 As String
                Get
                    Return mTelefono2
                End Get
            End Property

            Public ReadOnly Property Fax As String
                Get
                    Return mFax
                End Get
            End Property

            Public ReadOnly Property EMail As String
                Get
                    Return mEMail
                End Get
            End Property

            Public ReadOnly Property Tipo As String
                Get
                    Return mTipo
                End Get
            End Property

            Public ReadOnly Property Contatto As Boolean
                Get
                    Return mContatto
                End Get
            End Property

            Public ReadOnly Property Settore As String
                Get
                    Return mSettore
                End Get
            End Property

            Public ReadOnly Property Ruolo As String
                Get
                    Return mRuolo
                End Get
            End Property


            ''' <summary>
            ''' Only the ID and name are required. Every omitted string defaults to "" and Referenti
            ''' defaults to Nothing, which lets leggi skip Tipo and Contatto with empty argument
            ''' slots.
            ''' </summary>
            Sub New(IDCliente As String, _
                    RagioneSociale As String, _
                    Optional Telefono As String = "", _
                    Optional Telefono2 As String = "", _
                    Optional Fax As String = "", _
                    Optional EMail As String = "", _
                    Optional Tipo As String = "", _
                    Optional Contatto As Boolean = False, _
                    Optional Settore As String = "", _
                    Optional Ruolo As String = "", _
                    Optional Referenti As List(Of Referente) = Nothing)

                mIDCliente = IDCliente
                mRagioneSociale = RagioneSociale
                mTelefono = Telefono
                mTelefono2 = Telefono2
                mFax = Fax
                mEMail = EMail
                mTipo = Tipo
                mContatto = Contatto
                mSettore = Settore
                mRuolo = Ruolo
                mReferenti = Referenti


            End Sub

            ''' <summary>
            ''' Read-only contact person attached to a customer, built by elencaReferenti with one
            ''' instance per active row.
            ''' </summary>
            Public Class Referente
                Private mIDCliente As String
                Private mNome As String
                Private mTelefono As String
                ''' <summary>
                ''' Holds the contact's second phone number; elencaReferenti fills it from the
                ''' Telefono2 column.
                ''' </summary>
                Private mTelefono1 As String
                Private mCellulare As String
                Private mFax As String
                Private mEMail As String
                Private mNote As String

                Public ReadOnly Property IDCliente As String
                    Get
                        Return mIDCliente
                    End Get
                End Property

                Public ReadOnly Property Nome As String
                    Get
                        Return mNome
                    End Get
                End Property

                Public ReadOnly Property Telefono As String
                    Get
                        Return mTelefono
                    End Get
                End Property

                Public ReadOnly Property Telefono1 As String
                    Get
                        Return mTelefono1
                    End Get
                End Property

                Public ReadOnly Property Cellulare As String
                    Get
                        Return mCellulare
                    End Get
                End Property

                Public ReadOnly Property Fax As String
                    Get
                        Return mFax
                    End Get
                End Property

                Public ReadOnly Property EMail As String
                    Get
                        Return mEMail
                    End Get
                End Property

                Public ReadOnly Property Note As String
                    Get
                        Return mNote
                    End Get
                End Property


                ''' <summary>
                ''' Fax comes before Cellulare in this parameter order, so positional callers such
                ''' as elencaReferenti must pass fax fourth and mobile fifth.
                ''' </summary>
                Public Sub New(Nome As String, _
                               Optional Telefono As String = "", _
                               Optional Telefono1 As String = "", _
                               Optional Fax As String = "", _
                               Optional Cellulare As String = "", _
                               Optional EMail As String = "", _
                               Optional Note As String = "", _
                               Optional IDCliente As String = Nothing)
                    mNome = Nome
                    mTelefono = Telefono
                    mTelefono1 = Telefono1
                    mFax = Fax
                    mCellulare = Cellulare
                    mEMail = EMail
                    mNote = Note
                    ' Defaults to Nothing rather than "", unlike the other optional fields.
                    mIDCliente = IDCliente
                End Sub
            End Class
        End Class


        ''' <summary>
        ''' Reads one customer by registry ID and returns Nothing when the query yields no row.
        ''' Tipo, Contatto and Referenti are not populated.
        ''' </summary>
        Function leggi(ByVal IDCliente As String) As Cliente


            Dim rdr As SqlClient.SqlDataReader = Nothing
            Dim Cliente As Cliente = Nothing
            Try
                ' A new connection is opened for each call, and the Using block disposes it even
                ' when an exception leaves the block early.
                Using cnn As New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
                    cnn.Open()
                    cmdLeggi.Parameters("@IDCliente").Value = IDCliente
                    cmdLeggi.Connection = cnn

                    rdr = cmdLeggi.ExecuteReader
                    ' Only the first row is consumed. Because of the joins in cmdLeggi, an ID that
                    ' exists in the view gives a row even without sector or role data.
                    If rdr.Read Then
                        ' The two name columns are joined with a space. For example, "ALFA" and ""
                        ' give "ALFA " with a trailing space. The two empty slots keep the
                        ' defaults for Tipo and Contatto.
                        Cliente = New Cliente(IDCliente, _
                                              rdr("RagioneSociale").ToString & " " & rdr("RagioneSociale2").ToString, _
                                              rdr("Telefono").ToString, _
                                              rdr("Telefono2").ToString, _
                                              rdr("Fax").ToString, _
                                              rdr("E_mail").ToString, , , _
                                              rdr("Settore").ToString, _
                                              rdr("Ruolo").ToString)
                    End If
                    rdr.Close()
                    cnn.Close()
                End Using
                ' The Return value is fixed here, before Finally runs, so the Cliente = Nothing in
                ' Finally does not change what the caller receives.
                Return Cliente

            Catch ex As Exception
                ' The log entry is tagged with the machine name and application version, and the
                ' original exception is then kept as InnerException of the rethrown one.
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ClientiManager", "Eccezione nella lettura del Cliente " & IDCliente.ToString, ex)
                Throw New Exception("Eccezione nella lettura del Cliente " & IDCliente.ToString, ex)
            Finally
                ' Closes the reader if an exception fired between ExecuteReader and the explicit
                ' Close.
                If Not rdr Is Nothing Then
                    If Not rdr.IsClosed Then rdr.Close()
                End If
                rdr = Nothing
                Cliente = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the active contacts of one customer, or an empty list when the customer has
        ''' none. Errors are logged and rethrown, like in leggi.
        ''' </summary>
        Function elencaReferenti(ByVal IDCliente As String) As List(Of Cliente.Referente)
            Dim rdr As SqlClient.SqlDataReader = Nothing
            Dim Referenti As New List(Of Cliente.Referente)
            Try
                Using cnn As New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
                    cnn.Open()
                    cmdElencaReferenti.Parameters("@IDCliente").Value = IDCliente
                    cmdElencaReferenti.Connection = cnn

                    rdr = cmdElencaReferenti.ExecuteReader
                    ' Builds one Referente per row, in whatever order the database returns them,
                    ' since cmdElencaReferenti has no ORDER BY.
                    Do While rdr.Read
                        ' Nome is "first last", so first name "A" and an empty surname give "A ".
                        ' Telefono1 becomes Telefono and Telefono2 becomes Telefono1. Note is
                        ' skipped, and the requested ID is stored on each contact.
                        Referenti.Add(New Cliente.Referente(rdr("Nome").ToString & " " & rdr("Cognome").ToString, _
                                                            rdr("Telefono1").ToString, _
                                                            rdr("Telefono2").ToString, _
                                                            rdr("Fax").ToString, _
                                                            rdr("Cellulare").ToString, _
                                                            rdr("Mail").ToString, , IDCliente))
                    Loop

                    rdr.Close()
                    cnn.Close()
                End Using
                ' An ID with no active contacts falls through the loop and returns the empty list,
                ' not Nothing.
                Return Referenti

            Catch ex As Exception
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): ClientiManager", "Eccezione nella lettura dei referenti del Cliente " & IDCliente.ToString, ex)
                Throw New Exception("Eccezione nella lettura dei Referenti del Cliente " & IDCliente, ex)
            Finally
                If Not rdr Is Nothing Then
                    If Not rdr.IsClosed Then rdr.Close()
                End If
                rdr = Nothing
                Referenti = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Builds the three command objects without connections. Each query method attaches a
        ''' connection just before it executes.
        ''' </summary>
        Private Sub initCmd()

            ' The final RIGHT OUTER JOIN keeps every row of STDViewAnagrafiche that matches the
            ' ID, and ISNULL turns missing columns into "", so the ToString calls in leggi never
            ' see DBNull for these fields.
            cmdLeggi = New SqlClient.SqlCommand( _
            "SELECT ISNULL([RagioneSociale],'') AS RagioneSociale, ISNULL([RagioneSociale2],'') AS RagioneSociale2,ISNULL([Telefono],'') AS Telefono,ISNULL([Telefono2],'') AS Telefono2, " & _
            "ISNULL([Fax],'') AS Fax,ISNULL([E_mail],'') AS E_mail, " & _
            "ISNULL( NTPClienti_Settore.NCPDescrizione,'') AS Settore, ISNULL(NTPClienti_Ruolo.NCPDescrizione, '') AS Ruolo " & _
            "FROM  NTPClienti_Settore LEFT OUTER JOIN  STDAnagraficaClienti ON NTPClienti_Settore.NCPIdSettore = STDAnagraficaClienti.NCPIdSettore LEFT OUTER JOIN " & _
            " NTPClienti_Ruolo ON STDAnagraficaClienti.NCPIdRuolo = NTPClienti_Ruolo.NCPIdRuolo RIGHT OUTER JOIN [STDViewAnagrafiche]  ON STDAnagraficaClienti.IdAnagrafica = STDViewAnagrafiche.IdAnagrafica" & _
            " WHERE STDViewAnagrafiche.IdAnagrafica = @IDCliente")
            ' Declared as NVarChar of size 20. Its value is assigned on each call to leggi.
            cmdLeggi.Parameters.Add(New SqlClient.SqlParameter("@IDCliente", SqlDbType.NVarChar, 20))

            ' Disattivo=0 restricts the result to active contacts. The IDAnagrafica column is
            ' selected but not read, because elencaReferenti uses the requested ID instead.
            cmdElencaReferenti = New SqlClient.SqlCommand( _
            "SELECT ISNULL([Nome],'') AS Nome,ISNULL([Cognome],'') AS Cognome,ISNULL([Telefono1],'') AS Telefono1,ISNULL([Telefono2],'') AS Telefono2,ISNULL([Cellulare],'') AS Cellulare,ISNULL([Fax],'') AS Fax,ISNULL([Mail],'') AS Mail,[IDAnagrafica] FROM [STDAnagRiferimenti] WHERE IDAnagrafica = @IDCliente AND Disattivo=0")
            cmdElencaReferenti.Parameters.Add(New SqlClient.SqlParameter("@IDCliente", SqlDbType.NVarChar, 20))

            ' Has no parameters and returns the whole registry view sorted by the two name
            ' columns. The joins match cmdLeggi, with flags for contact, customer and supplier
            ' added.
            cmdElenca = New SqlClient.SqlCommand( _
            "SELECT [STDViewAnagrafiche].[IDAnagrafica],ISNULL([RagioneSociale],'') AS RagioneSociale, ISNULL([RagioneSociale2],'') AS RagioneSociale2,ISNULL([Telefono],'') AS Telefono,ISNULL([Telefono2],'') AS Telefono2, " & _
            "ISNULL([Fax],'') AS Fax,ISNULL([E_mail],'') AS E_mail,isnull( STDViewAnagrafiche.Contatto,'0') as contatto, isnull(STDViewAnagrafiche.Cliente,'0') as cliente,isnull( STDViewAnagrafiche.Fornitore,'0') as fornitore , " & _
            "ISNULL( NTPClienti_Settore.NCPDescrizione,'') AS Settore, ISNULL(NTPClienti_Ruolo.NCPDescrizione, '') AS Ruolo " & _
            "FROM  NTPClienti_Settore LEFT OUTER JOIN  STDAnagraficaClienti ON NTPClienti_Settore.NCPIdSettore = STDAnagraficaClienti.NCPIdSettore LEFT OUTER JOIN " & _
            " NTPClienti_Ruolo ON STDAnagraficaClienti.NCPIdRuolo = NTPClienti_Ruolo.NCPIdRuolo RIGHT OUTER JOIN [STDViewAnagrafiche]  ON STDAnagraficaClienti.IdAnagrafica = STDViewAnagrafiche.IdAnagrafica " & _
            " ORDER BY RagioneSociale,RagioneSociale2")

        End Sub

        ''' <summary>
        ''' Lists every registry entry as a Cliente with Tipo and Contatto filled in. Callers must
        ''' handle a Nothing result, which stands for any failure.
        ''' </summary>
        Function elenca() As List(Of Cliente)
            Dim rdr As SqlClient.SqlDataReader = Nothing
            Dim Clienti As New List(Of Cliente)
            Try
                Using cnn As New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
                    cnn.Open()

                    cmdElenca.Connection = cnn

                    rdr = cmdElenca.ExecuteReader
                    Do While rdr.Read

                        ' The ID comes from each row, unlike leggi, which reuses its argument.
                        Clienti.Add(New Cliente(rdr("IdAnagrafica").ToString, _
                                                rdr("RagioneSociale").ToString & " " & rdr("RagioneSociale2").ToString, _
                                                rdr("Telefono").ToString, _
                                                rdr("Telefono2").ToString, _
                                                rdr("Fax").ToString, _
                                                rdr("E_mail").ToString, _
                                                If(CBool(rdr("cliente").ToString()), "C", If(CBool(rdr("fornitore").ToString), "F", "")), _
                                                CBool(rdr("contatto").ToString), _
                                                rdr("Settore").ToString, _
                                                rdr("Ruolo").ToString))

                    Loop
                    rdr.Close()
                    ' Returning inside Using still disposes the connection, and the Finally below
                    ' still runs.
                    Return Clienti
                End Using
            Catch ex As Exception
                ' Any exception is swallowed here without logging, and the caller gets Nothing
                ' instead of a list.
                Return Nothing
            Finally
                If Not rdr Is Nothing Then
                    If Not rdr.IsClosed Then rdr.Close()
                End If
                rdr = Nothing
                Clienti = Nothing
            End Try
        End Function


    End Class

End Namespace
