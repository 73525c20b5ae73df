' Shows a dialog listing the colli of one job (IDLavoro). The user can register new colli by label
' code or, when the dialog is opened with scarica set, mark existing ones as scanned. caricaColli
' loads rows into a DataTable behind ColliBindingSource, which feeds gridColli and is filtered to
' Eliminato = 0. Insert, scan, edit and delete change only that in-memory table and set each
' touched row's Modificato flag. Nothing reaches the database until OK, when salva writes every
' flagged row and the counts and operator become readable through the properties. Each action
' requires controllaOperatore to return a non-empty name for the typed user and password, and that
' name then replaces the user field.
Imports StatoAttivita.fendalia.common

''' <summary>
''' Callers construct the form with the job id and mode, show it as a dialog, and read operatore,
''' nColliCaricati and nColliScaricati once DialogResult is OK. Before OK, the count properties hold
''' the values set at load and operatore is empty.
''' </summary>
Public Class frmInserisciColli
    Private mIDLavoro As Long
    Private mIDAttivita As Long
    Private mColliRichiesti As Long
    Private mScarica As Boolean
    Private mOperatore As String = ""
    Private mNote As String = ""
    ''' <summary>
    ''' Holds the number of non-deleted rows present after loading. In scan mode salva compares it
    ''' with the scanned count in edColli, and OK overwrites it with edColliTotali.
    ''' </summary>
    Private mColliCaricati As Integer = 0
    ''' <summary>
    ''' Set at load to the number of rows with Scaricato true. OK replaces it with edColli only in
    ''' scan mode, so in insert mode it keeps the loaded count.
    ''' </summary>
    Private mColliScaricati As Integer = 0

    Public ReadOnly Property operatore() As String
        Get
            Return mOperatore
        End Get
    End Property

    Public ReadOnly Property note() As String
        Get
            Return mNote
        End Get
    End Property
    Public ReadOnly Property nColliCaricati() As Integer
        Get
            Return mColliCaricati
        End Get
    End Property
    Public ReadOnly Property nColliScaricati() As Integer
        Get
            Return mColliScaricati
        End Get
    End Property
    ''' <summary>
    ''' The counts and operator are copied only after salva returns True. On False the dialog stays
    ''' open with its fields unchanged, so the user can correct the credentials or answer the prompt
    ''' again. When salva succeeds, edUtente holds the checked operator name, unless salva returned
    ''' early because no row was flagged.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If salva() Then
            If mScarica Then
                mColliScaricati = CInt(edColli.Value)
            End If
            ' edColliTotali holds the non-deleted row count as last set by aggiornaNrColli or by
            ' Load.
            mColliCaricati = CInt(edColliTotali.Value)
            mOperatore = edUtente.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' In-memory edits are dropped here, since only salva writes to the database.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' IDAttivita is copied into rows added by inserisciCollo. scarica selects the scan mode that
    ''' Load, the key handlers and salva branch on. The grid is filled later in Load, not in the
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal IDLavoro As Long, Optional ByVal IDAttivita As Long = 0, Optional ByVal scarica As Boolean = False, Optional ByVal colliRichiesti As Long = 0)
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo InitializeComponent().
        Me.mIDLavoro = IDLavoro
        mIDAttivita = IDAttivita
        mColliRichiesti = colliRichiesti
        mScarica = scarica
    End Sub
    ''' <summary>
    ''' Returns True when nothing is flagged or every flagged row was sent. Returns False when the
    ''' user declines the incomplete-scan prompt, the operator check fails, or any error occurs,
    ''' which the outer handler logs.
    ''' </summary>
    Private Function salva() As Boolean
        'questa funzione salva solo quelli che state modificati
        Try
            ' The filter is removed first so rows marked Eliminato, which the grid hides, are also
            ' counted and iterated and their deletion reaches the database. The Finally block
            ' restores the filter on every exit, including the early Return True.
            ColliBindingSource.RemoveFilter()
            Dim filtro As Janus.Windows.GridEX.GridEXFilterCondition
            filtro = New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Modificato"), Janus.Windows.GridEX.ConditionOperator.Equal, 1)
            ' Counts rows whose Modificato is 1. With none flagged the method succeeds without
            ' asking for credentials.
            If CInt(gridColli.GetTotal(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.AggregateFunction.Count, filtro)) = 0 Then
                Return True
            End If

            ' In scan mode the number of rows loaded is compared with the scanned count in
            ' edColli. For example, 10 loaded and 7 scanned triggers the prompt, and answering No
            ' keeps the dialog open.
            If mScarica AndAlso mColliCaricati <> CInt(Me.edColli.Value) Then
                If Not frmMsgBox.MostraMessaggio("Non sono stati scaricati tutti i colli!" & vbNewLine & "Vuoi uscire ugualmente?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    Return False
                End If
            End If

            ' The returned name counts as valid only when non-empty. It is written back to
            ' edUtente and used for every audit stamp set below.
            Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
            If operatore IsNot Nothing AndAlso operatore <> "" Then
                edUtente.Text = operatore
                ' Both commands are built once with typed parameters and reused for every row;
                ' only the parameter values change per iteration.
                Dim uc As New SqlClient.SqlCommand("INSERT INTO [Colli] ([IDLavoro],[IDAttivita],[Codice],[Descrizione],[Scaricato],[ScaricatoDa],[ScaricatoIl],[Eliminato],[UserIns],[DataIns],[UserMod],[DataMod]) VALUES (@IDLavoro,@IDAttivita,@Codice,@Descrizione,@Scaricato,@ScaricatoDa,@ScaricatoIl,@Eliminato,@UserIns,@DataIns,@UserMod,@DataMod)")
                uc.Parameters.Add("@IDLavoro", SqlDbType.Int)
                uc.Parameters.Add("@IDAttivita", SqlDbType.Int)
                uc.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)
                uc.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)
                uc.Parameters.Add("@Scaricato", SqlDbType.Bit)
                uc.Parameters.Add("@ScaricatoDa", SqlDbType.NVarChar, 50)
                uc.Parameters.Add("@ScaricatoIl", SqlDbType.DateTime)
                uc.Parameters.Add("@Eliminato", SqlDbType.Bit)
                uc.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
                uc.Parameters.Add("@DataIns", SqlDbType.DateTime)
                uc.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
                uc.Parameters.Add("@DataMod", SqlDbType.DateTime)

                ' The update matches on Codice alone, so the row's IDLavoro and IDAttivita are
                ' written as values rather than used as keys.
                Dim sc As New SqlClient.SqlCommand("UPDATE [Colli] SET [IDLavoro]=@IDLavoro, [IDAttivita]=@IDAttivita,  [Descrizione]=@Descrizione, [Scaricato]=@Scaricato, [ScaricatoDa]=@ScaricatoDa, [ScaricatoIl]=@ScaricatoIl, [Eliminato]=@Eliminato, [UserIns]=@UserIns, [DataIns]=@DataIns, [UserMod]=@UserMod, [DataMod]=@DataMod WHERE [Codice]=@Codice")
                sc.Parameters.Add("@IDLavoro", SqlDbType.Int)
                sc.Parameters.Add("@IDAttivita", SqlDbType.Int)
                sc.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)
                sc.Parameters.Add("@Scaricato", SqlDbType.Bit)
                sc.Parameters.Add("@ScaricatoDa", SqlDbType.NVarChar, 50)
                sc.Parameters.Add("@ScaricatoIl", SqlDbType.DateTime)
                sc.Parameters.Add("@Eliminato", SqlDbType.Bit)
                sc.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
                sc.Parameters.Add("@DataIns", SqlDbType.DateTime)
                sc.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
                sc.Parameters.Add("@DataMod", SqlDbType.DateTime)

                sc.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)

                Try
                    ' One connection serves all rows and the Using block closes it even when a row
                    ' throws. No transaction wraps the loop, so rows sent before a failing one
                    ' stay written.
                    Using sqlConn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                        uc.Connection = sqlConn
                        sc.Connection = sqlConn
                        For Each row As Janus.Windows.GridEX.GridEXRow In gridColli.GetDataRows()
                            ' Only rows flagged by inserisciCollo, scaricaCollo, modificaCollo or
                            ' eliminaCollo are sent. Loaded rows start with Modificato 0 from the
                            ' query.
                            If row.Cells("Modificato").Value Then
                                ' A missing description is sent as an empty string rather than
                                ' NULL.
                                Dim descrizione As String = CType(IIf(row.Cells("Descrizione").Value Is Nothing OrElse row.Cells("Descrizione").Value Is Convert.DBNull, "", row.Cells("Descrizione").Value), String)
                                sc.Parameters("@IDLavoro").Value = CType(row.Cells("IDLavoro").Value, Integer)
                                sc.Parameters("@IDAttivita").Value = CType(row.Cells("IDAttivita").Value, Integer)
                                sc.Parameters("@Codice").Value = CType(row.Cells("Codice").Value, String)
                                sc.Parameters("@Descrizione").Value = descrizione
                                sc.Parameters("@Scaricato").Value = CType(row.Cells("Scaricato").Value, Boolean)
                                ' ScaricatoDa and ScaricatoIl stay NULL for rows never scanned.
                                If row.Cells("ScaricatoDa").Value Is Nothing OrElse row.Cells("ScaricatoDa").Value Is Convert.DBNull Then
                                    sc.Parameters("@ScaricatoDa").Value = Convert.DBNull
                                Else
                                    sc.Parameters("@ScaricatoDa").Value = CType(row.Cells("ScaricatoDa").Value, String)
                                End If
                                If row.Cells("ScaricatoIl").Value Is Nothing OrElse row.Cells("ScaricatoIl").Value Is Convert.DBNull Then
                                    sc.Parameters("@ScaricatoIl").Value = Convert.DBNull
                                Else
                                    sc.Parameters("@ScaricatoIl").Value = CType(row.Cells("ScaricatoIl").Value, Date)
                                End If
                                sc.Parameters("@Eliminato").Value = CType(row.Cells("Eliminato").Value, Boolean)
                                ' Audit stamps depend on the row's state. For a scanned row that
                                ' is not deleted, the existing insert and modify stamps are kept
                                ' and only empty ones are filled with the operator and Now. For
                                ' every other row the modify stamp is set to the current operator
                                ' and time, while the insert stamp is kept or filled.
                                If sc.Parameters("@ScaricatoDa").Value IsNot Convert.DBNull AndAlso CType(row.Cells("Eliminato").Value, Boolean) = False Then
                                    If row.Cells("UserIns").Value Is Nothing OrElse row.Cells("UserIns").Value Is Convert.DBNull Then
                                        sc.Parameters("@UserIns").Value = operatore
                                    Else
                                        sc.Parameters("@UserIns").Value = CType(row.Cells("UserIns").Value, String)
                                    End If
                                    If row.Cells("DataIns").Value Is Nothing OrElse row.Cells("DataIns").Value Is Convert.DBNull Then
                                        sc.Parameters("@DataIns").Value = Now
                                    Else
                                        sc.Parameters("@DataIns").Value = CType(row.Cells("DataIns").Value, Date)
                                    End If
                                    If row.Cells("UserMod").Value Is Nothing OrElse row.Cells("UserMod").Value Is Convert.DBNull Then
                                        sc.Parameters("@UserMod").Value = operatore
                                    Else
                                        sc.Parameters("@UserMod").Value = CType(row.Cells("UserMod").Value, String)
                                    End If
                                    If row.Cells("DataMod").Value Is Nothing OrElse row.Cells("DataMod").Value Is Convert.DBNull Then
                                        sc.Parameters("@DataMod").Value = Now
                                    Else
                                        sc.Parameters("@DataMod").Value = CType(row.Cells("DataMod").Value, Date)
                                    End If
                                Else
                                    sc.Parameters("@UserMod").Value = operatore
                                    sc.Parameters("@DataMod").Value = Now
                                    If row.Cells("UserIns").Value Is Nothing OrElse row.Cells("UserIns").Value Is Convert.DBNull Then
                                        sc.Parameters("@UserIns").Value = operatore
                                    Else
                                        sc.Parameters("@UserIns").Value = CType(row.Cells("UserIns").Value, String)
                                    End If
                                    If row.Cells("DataIns").Value Is Nothing OrElse row.Cells("DataIns").Value Is Convert.DBNull Then
                                        sc.Parameters("@DataIns").Value = Now
                                    Else
                                        sc.Parameters("@DataIns").Value = CType(row.Cells("DataIns").Value, Date)
                                    End If
                                End If
                                ' Any affected-row count other than one falls through to the
                                ' insert. This includes zero for a code not yet in the table, such
                                ' as a row added this session with ID 0.
                                If sc.ExecuteNonQuery <> 1 Then
                                    uc.Parameters("@IDLavoro").Value = CType(row.Cells("IDLavoro").Value, Integer)
                                    uc.Parameters("@IDAttivita").Value = CType(row.Cells("IDAttivita").Value, Integer)
                                    uc.Parameters("@Codice").Value = CType(row.Cells("Codice").Value, String)
                                    uc.Parameters("@Descrizione").Value = descrizione
                                    uc.Parameters("@Scaricato").Value = CType(row.Cells("Scaricato").Value, Boolean)
                                    If row.Cells("ScaricatoDa").Value Is Nothing OrElse row.Cells("ScaricatoDa").Value Is Convert.DBNull Then
                                        uc.Parameters("@ScaricatoDa").Value = Convert.DBNull
                                    Else
                                        uc.Parameters("@ScaricatoDa").Value = CType(row.Cells("ScaricatoDa").Value, String)
                                    End If
                                    If row.Cells("ScaricatoIl").Value Is Nothing OrElse row.Cells("ScaricatoIl").Value Is Convert.DBNull Then
                                        uc.Parameters("@ScaricatoIl").Value = Convert.DBNull
                                    Else
                                        uc.Parameters("@ScaricatoIl").Value = CType(row.Cells("ScaricatoIl").Value, Date)
                                    End If
                                    uc.Parameters("@Eliminato").Value = CType(row.Cells("Eliminato").Value, Boolean)
                                    ' A row sent by insert gets the current operator and time in
                                    ' all four audit fields, whatever the grid row held.
                                    uc.Parameters("@UserIns").Value = operatore
                                    uc.Parameters("@DataIns").Value = Now
                                    uc.Parameters("@UserMod").Value = operatore
                                    uc.Parameters("@DataMod").Value = Now
                                    ' A failed insert only shows a message naming the code. The
                                    ' loop continues with the next row and the method still
                                    ' returns True.
                                    If uc.ExecuteNonQuery <> 1 Then
                                        frmMsgBox.MostraMessaggio("Codice " & CType(row.Cells("Codice").Value, String) & " non inserito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                                    End If
                                End If
                            End If
                        Next
                    End Using
                    Return True
                Catch ex As Exception
                    ' The rethrow hands any database error to the outer handler, which logs it and
                    ' returns False.
                    Throw ex
                End Try

            Else
                ' Reached when controllaOperatore returns no name. Focus goes back to the user
                ' field for another attempt.
                frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edUtente.Focus()
                Me.edUtente.SelectAll()
                Return False
            End If
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmInserisciColli", "Errore in salvataggio dati colli", ex)
            Return False
        Finally
            ' Restoring the filter hides deleted rows again, whether salva succeeded, returned
            ' early or failed.
            ColliBindingSource.Filter = "Eliminato = 0"
        End Try
    End Function
    ''' <summary>
    ''' Fills ColliBindingSource with the job's non-deleted rows that have a UserMod, then derives
    ''' the loaded and scanned counts and chooses which code column is shown for the mode. A load
    ''' error is only logged.
    ''' </summary>
    Private Sub caricaColli()
        Dim cmd As New SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        ' ISNULL makes UserIns and DataIns fall back to the modify stamps. Modificato starts as
        ' bit 0 on every row, so nothing is written until an action flags it. CodiceLetto carries
        ' the code only for rows already scanned.
        cmd.CommandText = "SELECT [ID],[IDLavoro],[IDAttivita],[Codice],ISNULL([Descrizione],'') AS Descrizione,[Scaricato],[ScaricatoIl],[ScaricatoDa],[Eliminato],ISNULL([UserIns],[UserMod]) AS [UserIns],ISNULL([DataIns],[DataMod]) AS [DataIns],[UserMod],[DataMod],CAST('0' as bit) AS Modificato, CASE WHEN Scaricato=1 THEN Codice ELSE '' END AS CodiceLetto FROM Colli WHERE (Colli.IDLavoro = @IDLavoro) AND [UserMod] IS NOT NULL AND Eliminato=0  ORDER BY ID"
        cmd.Parameters.Add("@IDLavoro", SqlDbType.Int)
        cmd.Parameters("@IDLavoro").Value = mIDLavoro
        Try

            Using sqlConn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = sqlConn
                da.Fill(dt)
                ColliBindingSource.DataSource = dt
                ' This is the same Eliminato = 0 filter that salva removes and restores.
                ColliBindingSource.Filter = "Eliminato = 0"
                Dim filtro As Janus.Windows.GridEX.GridEXFilterCondition
                filtro = New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.ConditionOperator.Equal, True)
                ' Counts scanned rows; for example, 4 of 10 rows with Scaricato true gives 4 here
                ' and 10 in mColliCaricati on the next line.
                mColliScaricati = CInt(gridColli.GetTotal(Me.gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.AggregateFunction.Count, filtro))
                mColliCaricati = Me.ColliBindingSource.List.Count
            End Using
            ' In scan mode the grid shows CodiceLetto instead of Codice, so a collo's code appears
            ' only after it has been scanned.
            Me.gridColli.RootTable.Columns("CodiceLetto").Visible = mScarica
            Me.gridColli.RootTable.Columns("Codice").Visible = Not mScarica
            ' A zero delta refreshes edColliTotali without touching edColli.
            aggiornaNrColli(0)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmInserisciColli", "Errore in CaricaColli", ex)
        Finally
            dt = Nothing
            da = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The label is checked first, and a successful check also fills edDescrizione from the label
    ''' record. inserisciCollo then reads the description from that field, and only a label accepted
    ''' by controllaEtichetta reaches it.
    ''' </summary>
    Private Sub btnInserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisci.Click
        If controllaEtichetta(edCodice.Text) Then
            inserisciCollo(edCodice.Text, edDescrizione.Text)
        End If
        frmMain.programmaInUtilizzo()
    End Sub
    ''' <summary>
    ''' Adds an unsaved row for codiceCollo to the in-memory table after checking its format, that
    ''' it belongs to this job, and that it is not a duplicate. The database is written only later,
    ''' by salva.
    ''' </summary>
    Private Sub inserisciCollo(ByVal codiceCollo As String, Optional ByVal descrizioneCollo As String = "")
        If codiceCollo.Trim <> "" Then

            Dim filtro As Janus.Windows.GridEX.GridEXFilterCondition
            ' Matches a non-deleted row with the same code; it feeds the duplicate count below.
            filtro = New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.ConditionOperator.Equal, codiceCollo)
            filtro.AddCondition(New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Eliminato"), Janus.Windows.GridEX.ConditionOperator.Equal, 0))

            Dim parti() As String = codiceCollo.Split(CType(CFGManager.SeparatoreEtichetteColli, Char))
            ' Requires at least two parts after splitting on the configured separator, with the
            ' first two each numeric and at least five characters long. For example, with '.' as
            ' the separator, '00042.00017' passes and '42.17' is rejected.
            If parti.GetUpperBound(0) > 0 AndAlso parti(0).Length >= 5 AndAlso parti(1).Length >= 5 AndAlso IsNumeric(parti(0)) AndAlso IsNumeric(parti(1)) Then
                ' The first part must equal the job id formatted to at least five digits. Job 42
                ' formats as '00042', so a label starting with '00043' is refused.
                If parti(0) <> Format(mIDLavoro, "#00000") Then
                    frmMsgBox.MostraMessaggio("Il collo è associato ad un altro lavoro!" & vbNewLine & "Impossibile associare questo collo al lavoro corrente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    Return
                Else


                    ' GetTotal counts grid rows that match the filter. A code marked deleted
                    ' earlier in the session is excluded by the filter, so it can be added again.
                    If CInt(gridColli.GetTotal(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.AggregateFunction.Count, filtro)) > 0 Then
                        frmMsgBox.MostraMessaggio("Il collo è già associato al lavoro!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Return
                    End If
                End If
            Else
                frmMsgBox.MostraMessaggio("Inserire un codice etichetta valido! (con formato 'xxxxx.yyyyy' numerico)", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Return
            End If
            Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
            If operatore IsNot Nothing AndAlso operatore <> "" Then
                Try
                    edUtente.Text = operatore
                    ' AddNew makes the new row Current, so every assignment below targets it.
                    ColliBindingSource.AddNew()
                    ' ID 0 marks a row not yet loaded from the database. eliminaCollo reads it to
                    ' undo the count, and salva's update finds no match for it unless the same
                    ' code already exists in the table.
                    CType(ColliBindingSource.Current, DataRowView).Row("ID") = 0
                    CType(ColliBindingSource.Current, DataRowView).Row("IDLavoro") = mIDLavoro
                    CType(ColliBindingSource.Current, DataRowView).Row("IDAttivita") = mIDAttivita
                    CType(ColliBindingSource.Current, DataRowView).Row("Codice") = codiceCollo
                    CType(ColliBindingSource.Current, DataRowView).Row("Descrizione") = descrizioneCollo
                    CType(ColliBindingSource.Current, DataRowView).Row("Scaricato") = False
                    CType(ColliBindingSource.Current, DataRowView).Row("Eliminato") = False
                    CType(ColliBindingSource.Current, DataRowView).Row("UserIns") = operatore
                    CType(ColliBindingSource.Current, DataRowView).Row("DataIns") = Now
                    ' Setting Modificato to True is what makes salva send this row.
                    CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                    ColliBindingSource.EndEdit()
                    gridColli.Refetch()
                    ' Adds one to edColli and refreshes edColliTotali, which now counts one more
                    ' row.
                    aggiornaNrColli(1)
                Catch ex As Exception

                End Try

            Else
                frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edUtente.Focus()
                Me.edUtente.SelectAll()
            End If
        Else
            frmMsgBox.MostraMessaggio("Inserisci il codice del collo!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.edCodice.Text = codiceCollo
            Me.edCodice.SelectAll()
            Me.edCodice.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Marks the row with codiceCollo as scanned by the checked operator. Codes not found in the
    ''' grid and codes already scanned are refused with a message.
    ''' </summary>
    Private Sub scaricaCollo(ByVal codiceCollo As String)
        If codiceCollo.Trim <> "" Then
            Dim filtro As Janus.Windows.GridEX.GridEXFilterCondition
            filtro = New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.ConditionOperator.Equal, codiceCollo)
            filtro.AddCondition(New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Eliminato"), Janus.Windows.GridEX.ConditionOperator.Equal, 0))
            ' Searches the Codice column from the start of the grid. The code below works on
            ' ColliBindingSource.Current, relying on a successful Find to have made the matched
            ' row current.
            If gridColli.Find(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.ConditionOperator.Equal, codiceCollo, -1, 1) Then
                Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
                If operatore IsNot Nothing AndAlso operatore <> "" Then
                    edUtente.Text = operatore
                    Try
                        ' A second scan of the same label is refused, so edColli is not raised
                        ' twice for one collo.
                        If CType(CType(ColliBindingSource.Current, DataRowView).Row("Scaricato"), Boolean) Then
                            frmMsgBox.MostraMessaggio("Il collo è già stato scaricato!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            Me.edCodice.SelectAll()
                            Return
                        End If
                        CType(ColliBindingSource.Current, DataRowView).Row("Scaricato") = True
                        ' CodiceLetto now makes the code visible in the scan-mode grid.
                        CType(ColliBindingSource.Current, DataRowView).Row("CodiceLetto") = codiceCollo
                        ' A non-null ScaricatoDa places this row in the salva branch that keeps
                        ' existing insert and modify stamps.
                        CType(ColliBindingSource.Current, DataRowView).Row("ScaricatoDa") = operatore
                        CType(ColliBindingSource.Current, DataRowView).Row("ScaricatoIl") = Now
                        CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                        ColliBindingSource.EndEdit()
                        gridColli.Refetch()
                        ' Raises the scanned count in edColli by one. The total is unchanged
                        ' because no row was added.
                        aggiornaNrColli(1)
                    Catch ex As Exception

                    End Try
                Else
                    frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    Me.edUtente.Focus()
                    Me.edUtente.SelectAll()
                End If
            Else
                frmMsgBox.MostraMessaggio("Il collo digitato non è presente!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Me.edCodice.Text = codiceCollo
                Me.edCodice.SelectAll()
                Me.edCodice.Focus()
            End If
        Else
            frmMsgBox.MostraMessaggio("Inserisci il codice del collo!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.edCodice.Text = codiceCollo
            Me.edCodice.SelectAll()
            Me.edCodice.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Adds colli to edColli and clamps the result at zero; for example, 0 plus -1 becomes 0. It
    ''' then sets edColliTotali to the number of rows the filtered binding source shows, so rows
    ''' marked Eliminato drop out of the total.
    ''' </summary>
    Private Sub aggiornaNrColli(ByVal colli As Integer)
        Me.edColli.Value = CInt(edColli.Value) + colli
        If CInt(edColli.Value) < 0 Then Me.edColli.Value = 0
        Me.edColliTotali.Value = Me.ColliBindingSource.List.Count
    End Sub
    ''' <summary>
    ''' Rewrites the description of the current row if it has not been scanned. The code itself may
    ''' not change, and a different code only produces a message. The button that calls this method
    ''' is hidden on load.
    ''' </summary>
    Private Sub modificaCollo(ByVal codiceCollo As String, ByVal descrizioneCollo As String)
        If ColliBindingSource.Current IsNot Nothing Then
            If CType(CType(ColliBindingSource.Current, DataRowView).Row("Scaricato"), Boolean) Then
                frmMsgBox.MostraMessaggio("Impossibile modificare un collo già scaricato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Else
                If frmMsgBox.MostraMessaggio("Sei proprio sicuro di voler modificare il collo selezionato?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    If codiceCollo <> CType(CType(ColliBindingSource.Current, DataRowView).Row("Codice"), String) Then
                        frmMsgBox.MostraMessaggio("Impossibile cambiare il codice collo!" & vbNewLine & "Eliminare il collo già inserito e quindi inserire il nuovo collo.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    Else
                        Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
                        If operatore IsNot Nothing AndAlso operatore <> "" Then
                            Try
                                edUtente.Text = operatore
                                ' Codice is written back unchanged because the check above
                                ' guarantees equality. Scaricato and Eliminato are reset to False,
                                ' and the modify stamp is updated.
                                CType(ColliBindingSource.Current, DataRowView).Row("Codice") = codiceCollo
                                CType(ColliBindingSource.Current, DataRowView).Row("Descrizione") = descrizioneCollo
                                CType(ColliBindingSource.Current, DataRowView).Row("Scaricato") = False
                                CType(ColliBindingSource.Current, DataRowView).Row("Eliminato") = False
                                CType(ColliBindingSource.Current, DataRowView).Row("UserMod") = operatore
                                CType(ColliBindingSource.Current, DataRowView).Row("DataMod") = Now
                                CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                                ColliBindingSource.EndEdit()
                                gridColli.Refetch()
                            Catch ex As Exception

                            End Try
                        Else
                            frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            Me.edUtente.Focus()
                            Me.edUtente.SelectAll()
                        End If
                    End If
                End If
            End If
        End If
        ' Runs on every path so the next typed code replaces the field's text.
        Me.edCodice.SelectAll()

    End Sub

    ''' <summary>
    ''' On Enter, focus moves to the mode's action button when the code field has focus, and to OK
    ''' otherwise. The button only receives focus and is not clicked.
    ''' </summary>
    Private Sub frmInserisciColli_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            If edCodice.ContainsFocus Then
                If mScarica Then
                    Me.btnScarica.Focus()
                Else
                    Me.btnInserisci.Focus()
                End If
            Else
                Me.btnOK.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mode-dependent labels and buttons are set before caricaColli loads the grid. In scan mode
    ''' edColli is overwritten afterwards with the scanned count from the loaded data.
    ''' </summary>
    Private Sub frmInserisciColli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        If mScarica Then
            Me.Text = "Scarico Colli"
            lblNrColli.Text = "Scaricati:"
        Else
            Me.Text = "Inserimento Colli"
            lblNrColli.Text = "Inseriti:"
        End If

        Me.btnScarica.Visible = mScarica
        Me.btnInserisci.Visible = Not mScarica
        Me.btnModifica.Visible = False
        ' Users of type operatore never see the delete button; other users see it only in insert
        ' mode.
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.operatore Then
            Me.btnCancella.Visible = False
        Else
            Me.btnCancella.Visible = Not mScarica
        End If
        ' Prefills the current user's name. The password still has to be typed for each action's
        ' operator check.
        edUtente.Text = CurrentUser.GetInstance.Nome
        edDescrizione.Visible = Not mScarica
        lblDescrizione.Visible = Not mScarica
        caricaColli()
        edColliTotali.Value = Me.ColliBindingSource.List.Count
        If mScarica Then
            Dim filtro As Janus.Windows.GridEX.GridEXFilterCondition
            ' Counts rows with Scaricato equal to 1, the same figure caricaColli stored in
            ' mColliScaricati, so scanning resumes from what is already recorded.
            filtro = New Janus.Windows.GridEX.GridEXFilterCondition(Me.gridColli.RootTable.Columns("Scaricato"), Janus.Windows.GridEX.ConditionOperator.Equal, 1)
            edColli.Value = CInt(gridColli.GetTotal(Me.gridColli.RootTable.Columns("Codice"), Janus.Windows.GridEX.AggregateFunction.Count, filtro))
            Me.edDescrizione.ReadOnly = True
        End If
        edCodice.SelectAll()

    End Sub

    Private Sub btnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifica.Click
        modificaCollo(edCodice.Text, edDescrizione.Text)
    End Sub

    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        eliminaCollo()
        frmMain.programmaInUtilizzo()
    End Sub
    ''' <summary>
    ''' Marks the current row deleted in memory. The filter then hides it, and salva later writes
    ''' Eliminato for it. Deleting a scanned row needs a second confirmation.
    ''' </summary>
    Private Sub eliminaCollo()
        If ColliBindingSource.Current IsNot Nothing Then
            If frmMsgBox.MostraMessaggio("Sei proprio sicuro di voler rimuovere il collo selezionato?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                'verfico se il collo è stato già scaricato
                If CType(CType(ColliBindingSource.Current, DataRowView).Row("Scaricato"), Boolean) Then
                    ' Removing a scanned row lowers edColli by one, undoing its scan in the count.
                    If frmMsgBox.MostraMessaggio("Il collo è stato già scaricato." & vbNewLine & "Sei proprio sicuro di volerlo rimuovere?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                        Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
                        If operatore IsNot Nothing AndAlso operatore <> "" Then
                            edUtente.Text = operatore
                            CType(ColliBindingSource.Current, DataRowView).Row("UserMod") = operatore
                            CType(ColliBindingSource.Current, DataRowView).Row("DataMod") = Now
                            CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                            CType(ColliBindingSource.Current, DataRowView).Row("Eliminato") = True
                            ColliBindingSource.EndEdit()
                            aggiornaNrColli(-1)
                        Else
                            frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            Me.edUtente.Focus()
                            Me.edUtente.SelectAll()
                        End If
                    End If
                Else
                    Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
                    If operatore IsNot Nothing AndAlso operatore <> "" Then
                        edUtente.Text = operatore
                        ' ID 0 means the row was added this session. Since inserisciCollo raised
                        ' edColli for it, deleting it lowers the count again. The row stays in the
                        ' table flagged Modificato with Eliminato True, so salva still sends it
                        ' with Eliminato set.
                        If CType(CType(ColliBindingSource.Current, DataRowView).Row("ID"), Long) = 0 Then
                            CType(ColliBindingSource.Current, DataRowView).Row("UserIns") = operatore
                            CType(ColliBindingSource.Current, DataRowView).Row("DataIns") = Now
                            CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                            CType(ColliBindingSource.Current, DataRowView).Row("Eliminato") = True
                            ColliBindingSource.EndEdit()
                            aggiornaNrColli(-1)
                        Else
                            ' This row was not added by inserisciCollo in this session, so edColli
                            ' is left as is and only the total is refreshed.
                            CType(ColliBindingSource.Current, DataRowView).Row("UserMod") = operatore
                            CType(ColliBindingSource.Current, DataRowView).Row("DataMod") = Now
                            CType(ColliBindingSource.Current, DataRowView).Row("Modificato") = True
                            CType(ColliBindingSource.Current, DataRowView).Row("Eliminato") = True
                            ColliBindingSource.EndEdit()
                            aggiornaNrColli(0)
                        End If
                        gridColli.Refetch()
                    Else
                        frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Me.edUtente.Focus()
                        Me.edUtente.SelectAll()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the IDLavoro of a non-deleted row with the given code. It returns -1 when no row
    ''' matches or a database error occurs (the error is logged). It returns 0 when the value read
    ''' does not parse, because Long.TryParse resets its output on failure.
    ''' </summary>
    Private Function getIDLavoroAssociato(ByVal collo As String) As Long
        Dim cmd As New SqlClient.SqlCommand
        Dim retVal As Long = -1
        cmd.CommandText = "SELECT IDLavoro FROM Colli WHERE Codice = @Collo AND Eliminato=0"
        cmd.Parameters.Add("@Collo", SqlDbType.NVarChar, 50)
        cmd.Parameters("@Collo").Value = collo

        Try

            Using sqlConn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = sqlConn
                Dim o As Object = cmd.ExecuteScalar
                If o IsNot Nothing Then Long.TryParse(o.ToString, retVal)
            End Using

        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmInserisciColli", "Errore in verificaCollo", ex)
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' Only data records update the editors; other row types are ignored.
    ''' </summary>
    Private Sub gridColli_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridColli.SelectionChanged
        If Me.gridColli.GetRow IsNot Nothing AndAlso Me.gridColli.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            If mScarica Then
                ' In scan mode the code field is cleared so the next scan starts empty. In insert
                ' mode the selected row's code and description are copied into the editors, which
                ' modificaCollo reads.
                edCodice.Clear()
            Else
                Me.edCodice.Text = CType(gridColli.GetValue("Codice"), String)
                Me.edDescrizione.Text = CType(gridColli.GetValue("Descrizione"), String)
            End If
            Me.edCodice.SelectAll()
        End If

    End Sub

    Private Sub btnScarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScarica.Click
        scaricaCollo(edCodice.Text)
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub edCodice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodice.GotFocus
        Me.edCodice.SelectAll()
    End Sub

    Private Sub edCodice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edCodice.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If mScarica Then
                    ' In scan mode Enter scans at once through the button handler, including that
                    ' handler's call to frmMain.programmaInUtilizzo.
                    btnScarica_Click(Me, New EventArgs)
                Else
                    'controllo che sia un'etichetta valida agli effetti della programmazione di questo lavoro
                    If controllaEtichetta(edCodice.Text) Then
                        ' controllaEtichetta fills edDescrizione on success, so a known label
                        ' usually moves focus straight to the insert button.
                        If edDescrizione.Text <> "" Then
                            btnInserisci.Focus()
                        Else
                            Me.edDescrizione.Focus()
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Validates a label against this job and the label table. It returns True only when the code
    ''' has exactly two five-character parts, the first parses to mIDLavoro, and getEtichetta finds
    ''' a record for the second. On success it copies the label's description into edDescrizione.
    ''' Each refusal shows its own message.
    ''' </summary>
    Private Function controllaEtichetta(ByVal codice As String) As Boolean
        Try
            Dim parti() As String = codice.Split(CType(CFGManager.SeparatoreEtichetteColli, Char))
            ' GetUpperBound equal to 1 means exactly two parts. One part, or three or more, falls
            ' to the generic format message in the Else branch.
            If parti.GetUpperBound(0) = 1 Then
                If parti(0).Length <> 5 OrElse parti(1).Length <> 5 Then
                    frmMsgBox.MostraMessaggio("Inserire un codice etichetta valido! (con formato 'xxxxx.yyyyy')", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    Return False
                Else
                    Dim IDLavoro As Long = -1
                    ' Each part is parsed as a number. For example, '00042.00017' gives IDLavoro
                    ' 42, which must equal mIDLavoro, and IDAttivita 17, which is then passed to
                    ' getEtichetta.
                    Long.TryParse(parti(0), IDLavoro)
                    If IDLavoro = mIDLavoro Then
                        Dim IDAttivita As Long = -1
                        Long.TryParse(parti(1), IDAttivita)
                        If IDAttivita = -1 Then
                            frmMsgBox.MostraMessaggio("L'etichetta letta non è relativa al lavoro selezionato!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            Return False
                        End If
                        'verifica validità etichetta
                        Dim etichetta As Manager.LavoroManager.Etichetta = Manager.LavoroManager.getEtichetta(IDAttivita)
                        ' A Nothing result means there is no label record for that number.
                        If etichetta IsNot Nothing Then
                            edDescrizione.Text = etichetta.Descrizione
                            Return True
                        Else
                            frmMsgBox.MostraMessaggio("L'etichetta letta non è presente nel database!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            Return False
                        End If
                    Else
                        frmMsgBox.MostraMessaggio("L'etichetta letta non è relativa al lavoro selezionato!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Return False
                    End If
                End If
            Else
                frmMsgBox.MostraMessaggio("Inserire un codice etichetta valido! (con formato 'XXXXX.YYYYY')", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Return False
            End If
        Catch ex As Exception
            ' Any error, including one raised by the database lookup, rejects the label; the error
            ' is logged and shown.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmInserisciColli", "Errore in controllaEtichetta", ex)
            frmMsgBox.MostraMessaggio("Errore durante la verifica dell'etichetta!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Every edit of the code field calls frmMain.programmaInUtilizzo, as do several other input
    ''' handlers below.
    ''' </summary>
    Private Sub edCodice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodice.TextChanged
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub edDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescrizione.GotFocus
        Me.edDescrizione.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the mode's action button without pressing it.
    ''' </summary>
    Private Sub edDescrizione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edDescrizione.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If mScarica Then
                    btnScarica.Focus()
                    btnScarica.Select()
                Else
                    btnInserisci.Focus()
                    btnInserisci.Select()
                End If
        End Select
    End Sub

    Private Sub edDescrizione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescrizione.TextChanged
        frmMain.programmaInUtilizzo()
    End Sub

    ''' <summary>
    ''' Enter with a non-empty user clears and focuses the password, so the password is always typed
    ''' fresh for that user.
    ''' </summary>
    Private Sub edUtente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edUtente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.edUtente.Text <> "" Then
                edPassword.Clear()
                edPassword.Select()
                edPassword.Focus()
            End If
        End If
        frmMain.programmaInUtilizzo()
    End Sub

    ''' <summary>
    ''' Clicking the user field clears the password and selects the name, ready to be replaced.
    ''' </summary>
    Private Sub edUtente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles edUtente.MouseClick
        edPassword.Clear()
        edUtente.SelectAll()
    End Sub

    ''' <summary>
    ''' Any change of the user name, whether typed or set in code, clears the password. This
    ''' includes the actions writing back the checked operator name when it differs from the typed
    ''' text, so a password is only used with the name it was typed for.
    ''' </summary>
    Private Sub edUtente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edUtente.TextChanged
        edPassword.Clear()
    End Sub

    Private Sub edPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edPassword.KeyDown
        frmMain.programmaInUtilizzo()
    End Sub

End Class
