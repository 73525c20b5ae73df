' Reads and writes jobs (Lavoro) in SQL Server through ADO.NET, together with their activities,
' activity states, attachments, labels and packages, and holds the nested data classes that carry
' those rows. salvaLavoro is the main write path. In one transaction on one connection it inserts
' or updates the job row, assigns a job number to new jobs, saves every activity and its state,
' and deletes stored activities the job no longer lists. It then mirrors the attachments into an
' archive folder before committing. The Shared members each open their own connection and can be
' called without an instance, while the instance members share the commands prepared by initCmd
' and the TransactionSerializable field. On the read side, getLavoro builds a Lavoro whose
' constructor loads attachments and state by itself, and then adds activities and packages.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports Janus.Data.QueryExpression
Imports StatoAttivita.fendalia.common
Imports System.Math

Namespace Manager
''' <summary>
''' The constructor runs initCmd, so each instance owns prepared SqlCommand objects whose parameter
''' collections are already declared. Methods only fill in values and attach Connection and
''' Transaction on each call. Parameter values stay in these commands until they are overwritten,
''' and the transaction is kept in a field, so one instance must not run two saves at the same time.
''' </summary>
Public Class LavoroManager
    ''' <summary>
    ''' Holds the transaction begun by salvaLavoro or aggiornaStatoAttivita, opened at ReadCommitted
    ''' level. The catch blocks roll back whatever this field holds at that moment. If a call fails
    ''' before BeginTransaction, that is the transaction of an earlier call, which has already
    ''' finished, and the error from that rollback is swallowed.
    ''' </summary>
    Private TransactionSerializable As SqlClient.SqlTransaction
    Private cmdNuovoLavoro, cmdAggiornaLavoro As SqlCommand
    Private cmdGetCommessa As SqlCommand
    Private cmdNuovaAttivita, cmdAggiornaAttivita As SqlCommand
    Private cmdNuovoStatoAttivita, cmdAggiornaStatoAttivita As SqlCommand
    Private cmdCancellaLavoro, cmdCancellaAttivitaLavoro, cmdCancellaLogAttivitaLavoro, cmdCancellaAllegatiLavoro As SqlCommand
    Private cmdCancellaAttivita, cmdCancellaLogAttivita As SqlCommand
    Private cmdCancellaStatoAttivita, cmdCancellaLogStatoAttivita As SqlCommand
    Private cmdListaAttivita, cmdListaIDAttivita, cmdLeggiStatoAttivita As SqlCommand
    ''' <summary>
    ''' Template rows for a new job: one row for each activity definition flagged ProponiSempre
    ''' whose department is also flagged ProponiSempre. Each row has zero IDs, state 'NUOVO', no
    ''' start or end data, zero hours and zero packages, and the definition's own notes. Rows are
    ''' ordered by department description and then by the definition's Sequenza.
    ''' </summary>
    Private strSql_NuovoLavoro As String = "SELECT 0 AS IDLavoro, 0 as IDStatoAttivita, 0 as IDAttivita, defAttivita.Codice AS CodiceAttivita, defAttivita.Descrizione AS Attivita , defReparto.Descrizione AS Reparto, 'NUOVO' AS Stato, NULL AS DataAvvio, NULL As UtenteAvvio, NULL AS DataFine, NULL As UtenteFine, 0.00 AS Ore, 0 AS Colli, defAttivita.Note AS NoteAttivita, '' as NoteOperatore, defAttivita.Sequenza FROM defReparto INNER JOIN defAttivita ON defReparto.Codice = defAttivita.Reparto  WHERE (defReparto.ProponiSempre = 1) AND (defAttivita.ProponiSempre = 1) ORDER BY Reparto, defAttivita.Sequenza"
    ''' <summary>
    ''' The one Shared query string. getAttivitaLavoro builds a new command around it on each call,
    ''' filtered on a single job and ordered by Sequenza. No command object is shared between calls.
    ''' </summary>
    Private Shared strSql_StatoLavoro As String = "SELECT IDLavoro, IDStato, IDAttivita, CodiceAttivita, Attivita, Reparto, Stato, DataAvvio, UtenteAvvio, DataFine, UtenteFine, Ore, OreLavoro, MinutiLavoro, Colli, NoteAttivita, NoteOperatore, Sequenza, OperatorePref, RichiediColli, VerificaColli FROM StatoLavori WHERE (StatoLavori.IDLavoro = @IDLavoro) ORDER BY StatoLavori.Sequenza"
    ''' <summary>
    ''' Builds every instance command once. Values are later set by parameter name, so a name used
    ''' in a method must exist here, or the indexer throws IndexOutOfRangeException. The Size given
    ''' for NVarChar parameters is the most the client sends, so a longer string is cut to that
    ''' length rather than rejected.
    ''' </summary>
    Private Sub initCmd()
        ' The job ID is written explicitly: salvaLavoro takes it from the "Lavoro" counter before
        ' running this insert, so the table does not generate it.
        cmdNuovoLavoro = New SqlCommand("INSERT INTO [dbo].[Lavoro]([ID],[IDCliente],[RagioneSocialeCliente],[RecapitiCliente],[ReferenteCliente],[RecapitiReferenteCliente],[SettoreCliente],[RuoloCliente],[TipoDocumento],[CodiceDocumento],[DataDocumento],[MaterialeRicevuto],[DataCreazione],[DataConsegna],[ConsegnaAMezzo],[Lavorazione],[NoteAmministrative],[Priorita],[Stato],[OrdineEsecuzione],[Lavorabile],[UserIns],[DataIns], NumCommessa) VALUES (@IDLavoro,@IDCliente,@RagioneSocialeCliente,@RecapitiCliente,@ReferenteCliente,@RecapitiReferenteCliente,@SettoreCliente,@RuoloCliente,@TipoDocumento,@CodiceDocumento,@DataDocumento,@MaterialeRicevuto,@DataCreazione,@DataConsegna,@ConsegnaAMezzo,@Lavorazione,@NoteAmministrative,@Priorita,@Stato,@OrdineEsecuzione,@Lavorabile,@UserIns,@DataIns, @NumCommessa)")
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@IDCliente", SqlDbType.NVarChar, 20))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@RagioneSocialeCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@RecapitiCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@ReferenteCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@SettoreCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@RuoloCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@RecapitiReferenteCliente", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@TipoDocumento", SqlDbType.NVarChar, 20))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@CodiceDocumento", SqlDbType.NVarChar, 50))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@DataDocumento", SqlDbType.DateTime))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@MaterialeRicevuto", SqlDbType.NVarChar, 1024))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@DataCreazione", SqlDbType.DateTime))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@DataConsegna", SqlDbType.DateTime))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@ConsegnaAMezzo", SqlDbType.NVarChar, 20))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@Lavorazione", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@NoteAmministrative", SqlDbType.NVarChar, 250))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@Priorita", SqlDbType.NVarChar, 20))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@Stato", SqlDbType.NVarChar, 20))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@OrdineEsecuzione", SqlDbType.Int))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@Lavorabile", SqlDbType.Bit))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))
        cmdNuovoLavoro.Parameters.Add(New SqlParameter("@NumCommessa", SqlDbType.NVarChar, 20))


        ' The update runs only when at least one compared column differs from its new value, so
        ' UserMod and DataMod are stamped only on a real change, and ExecuteNonQuery returns 0
        ' otherwise. For the three dates, a NULL parameter becomes SQL Server's base datetime
        ' through ISNULL and CONVERT before the comparison. A stored NULL date always counts as a
        ' change.
        cmdAggiornaLavoro = New SqlCommand("UPDATE [Lavoro] SET [IDCliente]=@IDCliente, [RagioneSocialeCliente]=@RagioneSocialeCliente, [RecapitiCliente]=@RecapitiCliente, [ReferenteCliente]=@ReferenteCliente, [RecapitiReferenteCliente]=@RecapitiReferenteCliente, [SettoreCliente]=@SettoreCliente, [RuoloCliente]=@RuoloCliente, [TipoDocumento]=@TipoDocumento, [CodiceDocumento]=@CodiceDocumento, [DataDocumento]=@DataDocumento, [MaterialeRicevuto]=@MaterialeRicevuto, [DataCreazione]=@DataCreazione, [DataConsegna]=@DataConsegna,[ConsegnaAMezzo]=@ConsegnaAMezzo, [Lavorazione]=@Lavorazione,[NoteAmministrative]=@NoteAmministrative, [Priorita]=@Priorita, [Stato]=@Stato, [OrdineEsecuzione]=@OrdineEsecuzione, [Lavorabile]=@Lavorabile, [UserMod]=@UserMod, [DataMod]=@DataMod  WHERE [ID]=@IDLavoro  AND ([IDCliente]<>@IDCliente OR [RagioneSocialeCliente]<>@RagioneSocialeCliente OR [RecapitiCliente]<>@RecapitiCliente OR [ReferenteCliente]<>@ReferenteCliente OR [RecapitiReferenteCliente]<>@RecapitiReferenteCliente  OR [TipoDocumento]<>@TipoDocumento OR [CodiceDocumento]<>@CodiceDocumento OR [DataDocumento] IS NULL OR [DataDocumento]<>CONVERT(DATETIME, ISNULL(@DataDocumento,''),102) OR [MaterialeRicevuto]<>@MaterialeRicevuto  OR [DataConsegna] IS NULL OR [DataConsegna]<>CONVERT(DATETIME, ISNULL(@DataConsegna,''),102)  OR [DataCreazione] IS NULL OR [DataCreazione]<>CONVERT(DATETIME, ISNULL(@DataCreazione,''),102) OR [ConsegnaAMezzo]<>@ConsegnaAMezzo OR [Lavorazione]<>@Lavorazione OR [NoteAmministrative]<>@NoteAmministrative OR [Priorita]<>@Priorita OR [Stato]<>@Stato OR [OrdineEsecuzione]<>@OrdineEsecuzione OR [Lavorabile]<>@Lavorabile)")
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@IDCliente", SqlDbType.NVarChar, 20))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@RagioneSocialeCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@RecapitiCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@ReferenteCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@RecapitiReferenteCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@SettoreCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@RuoloCliente", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@TipoDocumento", SqlDbType.NVarChar, 20))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@CodiceDocumento", SqlDbType.NVarChar, 50))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@DataDocumento", SqlDbType.DateTime))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@MaterialeRicevuto", SqlDbType.NVarChar, 1024))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@DataCreazione", SqlDbType.DateTime))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@DataConsegna", SqlDbType.DateTime))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@ConsegnaAMezzo", SqlDbType.NVarChar, 20))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@Lavorazione", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@NoteAmministrative", SqlDbType.NVarChar, 250))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@Priorita", SqlDbType.NVarChar, 20))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@Stato", SqlDbType.NVarChar, 20))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@OrdineEsecuzione", SqlDbType.Int))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@Lavorabile", SqlDbType.Bit))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@Datamod", SqlDbType.DateTime))
        cmdAggiornaLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))


        ' The activity ID is supplied from the "Attivita" counter, in the same way as the job ID.
        cmdNuovaAttivita = New SqlCommand("INSERT INTO [Attivita] ([ID],[IDLavoro],[Codice],[Sequenza],[Livello],[Note],[OperatorePref],[UserIns],[DataIns]) VALUES (@IDAttivita,@IDLavoro,@Codice,@Sequenza,@Livello,@Note,@OperatorePref,@UserIns,@DataIns)")
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 20))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@Sequenza", SqlDbType.Int))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@Livello", SqlDbType.Int))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@OperatorePref", SqlDbType.NVarChar, 50))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
        cmdNuovaAttivita.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))

        ' Uses the same change test as the job update: when every compared column already matches,
        ' no row is touched and the earlier UserMod and DataMod stay.
        cmdAggiornaAttivita = New SqlCommand("UPDATE [Attivita] SET [IDLavoro] = @IDLavoro, [Codice] = @Codice, [Sequenza] = @Sequenza, [Livello] = @Livello, [Note] = @Note, [OperatorePref] = @OperatorePref, [UserMod] = @UserMod, [DataMod] = @DataMod  WHERE [ID] = @IDAttivita AND ([IDLavoro]<>@IDLavoro OR [Codice]<>@Codice OR [Sequenza]<>@Sequenza OR [Livello]<>@Livello OR [Note]<>@Note OR [OperatorePref]<>@OperatorePref )")
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@Codice", SqlDbType.NVarChar, 20))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@Sequenza", SqlDbType.Int))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@Livello", SqlDbType.Int))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@OperatorePref", SqlDbType.NVarChar, 50))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiornaAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        ' A state row is tied to its activity through IDAttivita. Its own ID is not supplied, so
        ' the table assigns it; getLavoro later reads that value as IDStato.
        cmdNuovoStatoAttivita = New SqlCommand("INSERT INTO [StatoAttivita]([IDAttivita],[Stato],[Note],[OreLavoro],[MinutiLavoro],[Colli],[AvviataDa],[AvviataIl],[TerminataDa],[TerminataIl],[UserIns],[DataIns]) VALUES (@IDAttivita, @Stato, @Note , @OreLavoro, @MinutiLavoro, @Colli, @AvviataDa, @AvviataIl, @TerminataDa, @TerminataIl, @UserIns, @DataIns)")
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Stato", SqlDbType.NVarChar, 50))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@OreLavoro", SqlDbType.Int))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@MinutiLavoro", SqlDbType.Int))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Colli", SqlDbType.Int))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@AvviataDa", SqlDbType.NVarChar, 50))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@AvviataIl", SqlDbType.DateTime))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@TerminataDa", SqlDbType.NVarChar, 50))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@TerminataIl", SqlDbType.DateTime))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
        cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))

        ' The update is keyed on IDAttivita, not on a state row ID, so every state row of that
        ' activity whose values differ is rewritten. The change test works like the job update,
        ' and the date and text columns compared with <> are skipped as unchanged when both sides
        ' are NULL.
        cmdAggiornaStatoAttivita = New SqlCommand("UPDATE [StatoAttivita] SET [Stato]=@Stato, [Note]=@Note, [OreLavoro]=@OreLavoro, [MinutiLavoro]=@MinutiLavoro, [Colli]=@Colli, [AvviataDa]=@AvviataDa,[AvviataIl]=@AvviataIl,[TerminataDa]=@TerminataDa,[TerminataIl]=@TerminataIl, [UserMod]=@UserMod,[DataMod]=@DataMod WHERE [IDAttivita]=@IDAttivita AND ([Stato]<>@Stato OR [Note]<>@Note OR [OreLavoro]<>@OreLavoro OR [MinutiLavoro]<>@MinutiLavoro OR [Colli]<>@Colli OR [AvviataDa]<>@AvviataDa OR [AvviataIl]<>@AvviataIl OR [TerminataDa]<>@TerminataDa OR [TerminataIl]<>@TerminataIl)")
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@Stato", SqlDbType.NVarChar, 50))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@OreLavoro", SqlDbType.Int))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@MinutiLavoro", SqlDbType.Int))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@Colli", SqlDbType.Int))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@AvviataDa", SqlDbType.NVarChar, 50))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@AvviataIl", SqlDbType.DateTime))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@TerminataDa", SqlDbType.NVarChar, 50))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@TerminataIl", SqlDbType.DateTime))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiornaStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))


        ' The delete commands come in two families, keyed by IDLavoro or by IDAttivita.
        ' salvaLavoro runs the IDAttivita family, children first, for the activities a saved job
        ' no longer contains.
        cmdCancellaLavoro = New SqlCommand("DELETE FROM [Lavoro] WHERE [ID] = @IDLavoro")
        cmdCancellaLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))

        cmdCancellaAttivitaLavoro = New SqlCommand("DELETE FROM Attivita WHERE (Attivita.IDLavoro=@IDLavoro)")
        cmdCancellaAttivitaLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))

        cmdCancellaLogAttivitaLavoro = New SqlCommand("DELETE FROM Log_Attivita WHERE (Log_Attivita.IDLavoro=@IDLavoro)")
        cmdCancellaLogAttivitaLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))

        cmdCancellaAllegatiLavoro = New SqlCommand("DELETE FROM Allegati WHERE (Allegati.IDLavoro=@IDLavoro)")
        cmdCancellaAllegatiLavoro.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))

        cmdCancellaAttivita = New SqlCommand("DELETE FROM Attivita WHERE (Attivita.ID=@IDAttivita)")
        cmdCancellaAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        cmdCancellaLogAttivita = New SqlCommand("DELETE FROM Log_Attivita WHERE (Log_Attivita.IDAttivita=@IDAttivita)")
        cmdCancellaLogAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        cmdCancellaStatoAttivita = New SqlCommand("DELETE FROM StatoAttivita WHERE (StatoAttivita.IDAttivita=@IDAttivita)")
        cmdCancellaStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        cmdCancellaLogStatoAttivita = New SqlCommand("DELETE FROM Log_StatoAttivita WHERE (Log_StatoAttivita.IDAttivita=@IDAttivita)")
        cmdCancellaLogStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        ' Snapshot of the activity IDs stored for one job. salvaLavoro removes from it each ID it
        ' saves and deletes whatever is left at the end.
        cmdListaIDAttivita = New SqlCommand("SELECT Attivita.ID FROM Attivita WHERE (Attivita.IDLavoro = @IDLavoro)")
        cmdListaIDAttivita.Parameters.Add(New SqlParameter("@IDLavoro", SqlDbType.Int))

        ' Returns the most recently touched state of an activity, ordered by DataMod and by
        ' DataIns when DataMod is NULL. ExecuteScalar gives Nothing when the activity has no state
        ' row, and salvaLavoro uses that to choose an insert over an update.
        cmdLeggiStatoAttivita = New SqlCommand("SELECT TOP(1) Stato FROM StatoAttivita WHERE (IDAttivita = @IDAttivita) ORDER BY ISNULL(DataMod,DataIns) DESC")
        cmdLeggiStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))

        ' Rows with a NULL NumCommessa are counted as prefix plus '0000', so they match every
        ' prefix and contribute 0. REPLACE removes the prefix, and MAX is taken on the remaining
        ' text before the CAST. With four-digit zero-padded suffixes, text order and numeric order
        ' agree: '0041' is greater than '0009'. @AM is sized 4 for the yyMM prefix.
        cmdGetCommessa = New SqlCommand("SELECT CAST (MAX(REPLACE(ISNULL(NumCommessa, @AM + '0000'),@AM,'')) AS int) AS NC FROM Lavoro WHERE ISNULL(NumCommessa, @AM + '0000') LIKE @AM +'%'")
        cmdGetCommessa.Parameters.Add(New SqlClient.SqlParameter("@AM", SqlDbType.NVarChar, 4))


    End Sub

    ''' <summary>
    ''' Saves a whole job as one unit. It inserts or updates the row depending on ID, then saves
    ''' activities and their states, deletes activities no longer listed, mirrors attachments and
    ''' finally commits. Any exception rolls back and is rethrown wrapped. Counter values are taken
    ''' on separate connections. salvaAllegati writes to the file system and writes Allegati rows on
    ''' its own connections. These effects are not part of the transaction and remain after a
    ''' rollback.
    ''' </summary>
    Public Sub salvaLavoro(ByVal lavoro As Lavoro)
        ' Joins the Lavorazioni array back into the ';'-separated form that Lavoro.Lavorazioni
        ' splits. For example {"A","B"} gives "A;B;", and the trim below makes it "A;B". An empty
        ' stored value splits into one empty element, which gives ";" and is trimmed back to "".
        Dim lavorazione As String = ""
        For Each l In lavoro.Lavorazioni
            lavorazione &= l & ";"
        Next
        ' Removes the trailing separator. The Length check keeps Substring from receiving -1 when
        ' there are no elements at all.
        If lavorazione.Length > 0 Then
            lavorazione = lavorazione.Substring(0, lavorazione.Length - 1)
        End If

        ' Same join as Lavorazioni, for the materials received, which Lavoro.MaterialeRicevuto
        ' splits on ';'.
        Dim materialeRicevuto As String = ""
        For Each m In lavoro.MaterialeRicevuto
            materialeRicevuto &= m & ";"
        Next
        If materialeRicevuto.Length > 0 Then
            materialeRicevuto = materialeRicevuto.Substring(0, materialeRicevuto.Length - 1)
        End If

        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                ' Every command that runs on cnn from here on must have its Transaction set to
                ' this object. SqlClient rejects a command on a connection with a pending local
                ' transaction when its Transaction property is not set, which is why each block
                ' below assigns it before executing.
                TransactionSerializable = cnn.BeginTransaction(IsolationLevel.ReadCommitted)
                ' ID greater than 0 means the job is already stored. A new job gets its ID from
                ' the counter below before the insert, so after a failed insert lavoro.ID still
                ' holds that counter value, even though the row was rolled back.
                If lavoro.ID > 0 Then
                    cmdAggiornaLavoro.Transaction = TransactionSerializable
                    cmdAggiornaLavoro.Connection = cnn
                    ' CodiceCliente, TipoDocumento and CodiceDocumento are trimmed here, on the
                    ' insert and in the folder name. A Nothing value in any of them throws and the
                    ' whole save rolls back.
                    cmdAggiornaLavoro.Parameters("@IDCliente").Value = lavoro.CodiceCliente.Trim
                    cmdAggiornaLavoro.Parameters("@RagioneSocialeCliente").Value = lavoro.RagioneSocialeCliente
                    cmdAggiornaLavoro.Parameters("@RecapitiCliente").Value = lavoro.Recapiti
                    cmdAggiornaLavoro.Parameters("@ReferenteCliente").Value = lavoro.Referente
                    cmdAggiornaLavoro.Parameters("@RecapitiReferenteCliente").Value = lavoro.RecapitiReferente
                    cmdAggiornaLavoro.Parameters("@SettoreCliente").Value = lavoro.SettoreCliente
                    cmdAggiornaLavoro.Parameters("@RuoloCliente").Value = lavoro.RuoloCliente
                    cmdAggiornaLavoro.Parameters("@TipoDocumento").Value = lavoro.TipoDocumento.Trim
                    cmdAggiornaLavoro.Parameters("@CodiceDocumento").Value = lavoro.CodiceDocumento.Trim
                    cmdAggiornaLavoro.Parameters("@DataDocumento").Value = lavoro.DataDocumento
                    cmdAggiornaLavoro.Parameters("@MaterialeRicevuto").Value = materialeRicevuto
                    ' A Date left at its default is below SqlDateTime.MinValue, so an unset
                    ' DataCreazione is written as NULL instead of failing the DateTime parameter.
                    If lavoro.DataCreazione >= CDate(SqlTypes.SqlDateTime.MinValue) And lavoro.DataCreazione <= CDate(SqlTypes.SqlDateTime.MaxValue) Then
                        cmdAggiornaLavoro.Parameters("@DataCreazione").Value = lavoro.DataCreazione
                    Else
                        cmdAggiornaLavoro.Parameters("@DataCreazione").Value = DBNull.Value
                    End If
                    ' DataConsegna is nullable. Comparing a missing value gives Nothing, which If
                    ' treats as False, so a missing delivery date is written as NULL. These bounds
                    ' are strict, while the insert path uses inclusive ones.
                    If lavoro.DataConsegna > CDate(SqlTypes.SqlDateTime.MinValue) And lavoro.DataConsegna < CDate(SqlTypes.SqlDateTime.MaxValue) Then
                        cmdAggiornaLavoro.Parameters("@DataConsegna").Value = lavoro.DataConsegna.Value
                    Else
                        cmdAggiornaLavoro.Parameters("@DataConsegna").Value = DBNull.Value
                    End If
                    cmdAggiornaLavoro.Parameters("@ConsegnaAMezzo").Value = lavoro.ConsegnaMezzo
                    cmdAggiornaLavoro.Parameters("@Lavorazione").Value = lavorazione
                    cmdAggiornaLavoro.Parameters("@NoteAmministrative").Value = lavoro.NoteAmministrative
                    cmdAggiornaLavoro.Parameters("@Priorita").Value = lavoro.Priorita
                    cmdAggiornaLavoro.Parameters("@Stato").Value = lavoro.Stato
                    cmdAggiornaLavoro.Parameters("@OrdineEsecuzione").Value = lavoro.OrdineEsecuzione
                    cmdAggiornaLavoro.Parameters("@Lavorabile").Value = lavoro.Lavorabile
                    ' The editing user comes from the CurrentUser singleton and is read again at
                    ' each use in this method.
                    cmdAggiornaLavoro.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                    cmdAggiornaLavoro.Parameters("@DataMod").Value = Now
                    cmdAggiornaLavoro.Parameters("@IDLavoro").Value = lavoro.ID
                    ' The affected-row count is not checked. An unchanged job still goes on to its
                    ' activities and attachments.
                    cmdAggiornaLavoro.ExecuteNonQuery()
                Else 'Inserimento 
                    cmdNuovoLavoro.Transaction = TransactionSerializable
                    cmdNuovoLavoro.Connection = cnn
                    ' The new job ID is read on a separate connection, outside the transaction. It
                    ' is stored in lavoro.ID before the insert, so the activities below link to
                    ' it.
                    Using cnn2 As New SqlClient.SqlConnection(My.Settings.cnnDbSQL)
                        cnn2.Open()
                        lavoro.ID = ContatoreManager.getInstance.getLngContatore(cnn2, "Lavoro")
                        cnn2.Close()
                    End Using
                    cmdNuovoLavoro.Parameters("@IDLavoro").Value = lavoro.ID
                    cmdNuovoLavoro.Parameters("@IDCliente").Value = lavoro.CodiceCliente.Trim
                    cmdNuovoLavoro.Parameters("@RagioneSocialeCliente").Value = lavoro.RagioneSocialeCliente
                    cmdNuovoLavoro.Parameters("@RecapitiCliente").Value = lavoro.Recapiti
                    cmdNuovoLavoro.Parameters("@ReferenteCliente").Value = lavoro.Referente
                    cmdNuovoLavoro.Parameters("@RecapitiReferenteCliente").Value = lavoro.RecapitiReferente
                    cmdNuovoLavoro.Parameters("@SettoreCliente").Value = lavoro.SettoreCliente
                    cmdNuovoLavoro.Parameters("@RuoloCliente").Value = lavoro.RuoloCliente
                    cmdNuovoLavoro.Parameters("@TipoDocumento").Value = lavoro.TipoDocumento.Trim
                    cmdNuovoLavoro.Parameters("@CodiceDocumento").Value = lavoro.CodiceDocumento.Trim
                    cmdNuovoLavoro.Parameters("@DataDocumento").Value = lavoro.DataDocumento
                    cmdNuovoLavoro.Parameters("@MaterialeRicevuto").Value = materialeRicevuto
                    If lavoro.DataCreazione >= CDate(SqlTypes.SqlDateTime.MinValue) And lavoro.DataCreazione <= CDate(SqlTypes.SqlDateTime.MaxValue) Then
                        cmdNuovoLavoro.Parameters("@DataCreazione").Value = lavoro.DataCreazione
                    Else
                        cmdNuovoLavoro.Parameters("@DataCreazione").Value = DBNull.Value
                    End If
                    ' On insert the bounds are inclusive and the nullable itself is passed. A
                    ' missing value still becomes NULL, because the comparison gives Nothing and
                    ' falls to the Else branch.
                    If lavoro.DataConsegna >= CDate(SqlTypes.SqlDateTime.MinValue) And lavoro.DataConsegna <= CDate(SqlTypes.SqlDateTime.MaxValue) Then
                        cmdNuovoLavoro.Parameters("@DataConsegna").Value = lavoro.DataConsegna
                    Else
                        cmdNuovoLavoro.Parameters("@DataConsegna").Value = DBNull.Value
                    End If
                    cmdNuovoLavoro.Parameters("@ConsegnaAMezzo").Value = lavoro.ConsegnaMezzo
                    cmdNuovoLavoro.Parameters("@Lavorazione").Value = lavorazione
                    cmdNuovoLavoro.Parameters("@NoteAmministrative").Value = lavoro.NoteAmministrative
                    cmdNuovoLavoro.Parameters("@Priorita").Value = lavoro.Priorita
                    cmdNuovoLavoro.Parameters("@Stato").Value = lavoro.Stato
                    cmdNuovoLavoro.Parameters("@OrdineEsecuzione").Value = lavoro.OrdineEsecuzione
                    cmdNuovoLavoro.Parameters("@Lavorabile").Value = lavoro.Lavorabile
                    cmdNuovoLavoro.Parameters("@UserIns").Value = CurrentUser.GetInstance.Nome
                    cmdNuovoLavoro.Parameters("@DataIns").Value = Now

                    ' imposto il numero di commessa del lavoro
                    Dim dte As Date = Now
                    ' The prefix is the current two-digit year followed by the two-digit month, so
                    ' numbering starts again from 0001 each month.
                    Dim ns As String = dte.ToString("yyMM")
                    Dim nc As Integer = 0
                    cmdGetCommessa.Parameters("@AM").Value = ns
                    cmdGetCommessa.Transaction = TransactionSerializable
                    ' The job-number query runs on cnn inside the transaction, so it sees rows
                    ' this transaction has already written.
                    cmdGetCommessa.Connection = cnn
                    ' Example: if the highest stored number under the prefix ends in 0041, the
                    ' scalar is 41 and the new number is the prefix followed by 0042. If the
                    ' scalar does not parse, NumCommessa keeps whatever the Lavoro already
                    ' carried; with no job yet under the prefix the scalar is NULL, read as 0.
                    ' The {1:0000} format only pads, so a counter past 9999 gives a five-digit
                    ' suffix.
                    Dim ultima As Object = cmdGetCommessa.ExecuteScalar
                    If Integer.TryParse(If(IsDBNull(ultima), "0", ultima), nc) Then
                        lavoro.NumCommessa = String.Format("{0}{1:0000}", ns, nc + 1)
                    End If
                    cmdNuovoLavoro.Parameters("@NumCommessa").Value = lavoro.NumCommessa

                    ' The row is inserted only after NumCommessa is set, so a new job is stored
                    ' with its job number in the same statement.
                    cmdNuovoLavoro.ExecuteNonQuery()
                End If
                ' IDAttivita carries the current activity's ID across both branches.
                ' AttivitaLavoro.ID is read-only and is not updated with a new counter value, so
                ' the state insert below reads this variable instead.
                Dim IDAttivita As Long = 0
                Dim Stato As String = Nothing
                Dim opNome As String = CurrentUser.GetInstance.Nome
                ' The snapshot is taken on its own connection before any activity changes. If it
                ' fails it is Nothing, the deletion loop below then throws NullReferenceException,
                ' and the whole save rolls back.
                Dim listaIDAtt As List(Of Long) = listaIDAttivita(lavoro.ID)
                For Each a In lavoro.Attivita
                    ' An activity with ID greater than 0 already exists and is updated. One with
                    ' ID 0 is inserted with a new counter ID.
                    If a.ID > 0 Then
                        cmdAggiornaAttivita.Transaction = TransactionSerializable
                        cmdAggiornaAttivita.Connection = cnn
                        cmdAggiornaAttivita.Parameters("@IDLavoro").Value = lavoro.ID
                        cmdAggiornaAttivita.Parameters("@Codice").Value = a.Attivita.Codice
                        cmdAggiornaAttivita.Parameters("@Sequenza").Value = a.Sequenza
                        cmdAggiornaAttivita.Parameters("@Livello").Value = a.Livello
                        cmdAggiornaAttivita.Parameters("@Note").Value = a.Note
                        cmdAggiornaAttivita.Parameters("@OperatorePref").Value = a.OperatorePreferenziale
                        cmdAggiornaAttivita.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                        cmdAggiornaAttivita.Parameters("@DataMod").Value = Now
                        cmdAggiornaAttivita.Parameters("@IDAttivita").Value = a.ID
                        cmdAggiornaAttivita.ExecuteNonQuery()
                        ' Removing the ID marks the activity as kept. IDs still in the list after
                        ' the loop belong to activities dropped from the job.
                        If listaIDAtt IsNot Nothing AndAlso listaIDAtt.Contains(a.ID) Then
                            listaIDAtt.Remove(a.ID)
                        End If
                        IDAttivita = a.ID
                        cmdLeggiStatoAttivita.Parameters("@IDAttivita").Value = IDAttivita
                        cmdLeggiStatoAttivita.Transaction = TransactionSerializable
                        cmdLeggiStatoAttivita.Connection = cnn
                        ' Reads the latest state on cnn inside the transaction. The result decides
                        ' below whether the state row is updated or inserted.
                        Stato = cmdLeggiStatoAttivita.ExecuteScalar()
                    Else
                        cmdNuovaAttivita.Transaction = TransactionSerializable
                        cmdNuovaAttivita.Connection = cnn
                        Using cnn2 As New SqlClient.SqlConnection(My.Settings.cnnDbSQL)
                            cnn2.Open()
                            ' CInt narrows the counter value, so a value above Integer.MaxValue
                            ' throws OverflowException and the save rolls back.
                            IDAttivita = CInt(ContatoreManager.getInstance.getLngContatore(cnn2, "Attivita"))
                            cnn2.Close()
                        End Using
                        cmdNuovaAttivita.Parameters("@IDAttivita").Value = IDAttivita
                        cmdNuovaAttivita.Parameters("@IDLavoro").Value = lavoro.ID
                        cmdNuovaAttivita.Parameters("@Codice").Value = a.Attivita.Codice
                        cmdNuovaAttivita.Parameters("@Sequenza").Value = a.Sequenza
                        cmdNuovaAttivita.Parameters("@Livello").Value = a.Livello
                        cmdNuovaAttivita.Parameters("@Note").Value = a.Note
                        cmdNuovaAttivita.Parameters("@OperatorePref").Value = a.OperatorePreferenziale
                        cmdNuovaAttivita.Parameters("@UserIns").Value = opNome
                        cmdNuovaAttivita.Parameters("@DataIns").Value = Now
                        cmdNuovaAttivita.ExecuteNonQuery()
                        ' Setting Stato to Nothing forces the state insert below for a newly
                        ' created activity.
                        Stato = Nothing
                    End If
                    ' An update happens only for an existing activity that already has a state
                    ' row. A new activity, or an existing one without any state, gets an inserted
                    ' state row. For example, a.ID 57 with a state row is updated, while a.ID 0
                    ' gets a row with the counter ID.
                    If a.ID > 0 AndAlso Stato IsNot Nothing Then

                        cmdAggiornaStatoAttivita.Parameters("@Stato").Value = a.Stato
                        ' NoteOperatore falls back to an empty string, not NULL, so the <> change
                        ' test in the update compares real values.
                        cmdAggiornaStatoAttivita.Parameters("@Note").Value = IIf(a.NoteOperatore Is Nothing, "", a.NoteOperatore)
                        cmdAggiornaStatoAttivita.Parameters("@OreLavoro").Value = a.OreLavoro
                        cmdAggiornaStatoAttivita.Parameters("@MinutiLavoro").Value = a.MinutiLavoro
                        cmdAggiornaStatoAttivita.Parameters("@Colli").Value = a.Colli
                        If a.AvviataDa Is Nothing Then
                            cmdAggiornaStatoAttivita.Parameters("@AvviataDa").Value = DBNull.Value
                        Else
                            cmdAggiornaStatoAttivita.Parameters("@AvviataDa").Value = a.AvviataDa
                        End If
                        If a.AvviataIl Is Nothing OrElse Not a.AvviataIl.HasValue Then
                            cmdAggiornaStatoAttivita.Parameters("@AvviataIl").Value = DBNull.Value
                        Else
                            cmdAggiornaStatoAttivita.Parameters("@AvviataIl").Value = a.AvviataIl.Value.ToString
                        End If
                        If a.TerminataDa Is Nothing Then
                            cmdAggiornaStatoAttivita.Parameters("@TerminataDa").Value = DBNull.Value
                        Else
                            cmdAggiornaStatoAttivita.Parameters("@TerminataDa").Value = a.TerminataDa
                        End If
                        If a.TerminataIl Is Nothing OrElse Not a.TerminataIl.HasValue Then
                            cmdAggiornaStatoAttivita.Parameters("@TerminataIl").Value = DBNull.Value
                        Else
                            cmdAggiornaStatoAttivita.Parameters("@TerminataIl").Value = a.TerminataIl.Value.ToString
                        End If

                        cmdAggiornaStatoAttivita.Parameters("@UserMod").Value = opNome
                        cmdAggiornaStatoAttivita.Parameters("@DataMod").Value = DateAndTime.Now
                        cmdAggiornaStatoAttivita.Parameters("@IDAttivita").Value = a.ID
                        cmdAggiornaStatoAttivita.Transaction = TransactionSerializable
                        cmdAggiornaStatoAttivita.Connection = cnn
                        cmdAggiornaStatoAttivita.ExecuteNonQuery()
                    Else
                        ' IDAttivita here is a.ID for an existing activity that had no state, or
                        ' the counter value for a new one.
                        cmdNuovoStatoAttivita.Parameters("@IDAttivita").Value = IDAttivita
                        cmdNuovoStatoAttivita.Parameters("@Stato").Value = a.Stato
                        cmdNuovoStatoAttivita.Parameters("@Note").Value = IIf(a.NoteOperatore Is Nothing, "", a.NoteOperatore)
                        cmdNuovoStatoAttivita.Parameters("@OreLavoro").Value = a.OreLavoro
                        cmdNuovoStatoAttivita.Parameters("@MinutiLavoro").Value = a.MinutiLavoro
                        cmdNuovoStatoAttivita.Parameters("@Colli").Value = a.Colli
                        If a.AvviataDa Is Nothing Then
                            cmdNuovoStatoAttivita.Parameters("@AvviataDa").Value = DBNull.Value
                        Else
                            cmdNuovoStatoAttivita.Parameters("@AvviataDa").Value = a.AvviataDa
                        End If
                        If a.AvviataIl Is Nothing OrElse Not a.AvviataIl.HasValue Then
                            cmdNuovoStatoAttivita.Parameters("@AvviataIl").Value = DBNull.Value
                        Else
                            cmdNuovoStatoAttivita.Parameters("@AvviataIl").Value = a.AvviataIl.Value.ToString
                        End If
                        If a.TerminataDa Is Nothing Then
                            cmdNuovoStatoAttivita.Parameters("@TerminataDa").Value = DBNull.Value
                        Else
                            cmdNuovoStatoAttivita.Parameters("@TerminataDa").Value = a.TerminataDa
                        End If
                        If a.TerminataIl Is Nothing OrElse Not a.TerminataIl.HasValue Then
                            cmdNuovoStatoAttivita.Parameters("@TerminataIl").Value = DBNull.Value
                        Else
                            cmdNuovoStatoAttivita.Parameters("@TerminataIl").Value = a.TerminataIl.Value.ToString
                        End If
                        cmdNuovoStatoAttivita.Parameters("@UserIns").Value = opNome
                        cmdNuovoStatoAttivita.Parameters("@DataIns").Value = DateAndTime.Now
                        cmdNuovoStatoAttivita.Transaction = TransactionSerializable
                        cmdNuovoStatoAttivita.Connection = cnn
                        cmdNuovoStatoAttivita.ExecuteNonQuery()
                    End If
                Next
                ' Each dropped activity is removed children first: the state log, the states, the
                ' activity log, and then the activity row. All four run on cnn inside the
                ' transaction, so a failure rolls back the deletions already made.
                For Each idAtt As Integer In listaIDAtt
                    cmdCancellaLogStatoAttivita.Transaction = TransactionSerializable
                    cmdCancellaLogStatoAttivita.Connection = cnn
                    cmdCancellaLogStatoAttivita.Parameters("@IDAttivita").Value = idAtt
                    cmdCancellaLogStatoAttivita.ExecuteNonQuery()
                    cmdCancellaStatoAttivita.Transaction = TransactionSerializable
                    cmdCancellaStatoAttivita.Connection = cnn
                    cmdCancellaStatoAttivita.Parameters("@IDAttivita").Value = idAtt
                    cmdCancellaStatoAttivita.ExecuteNonQuery()
                    cmdCancellaLogAttivita.Transaction = TransactionSerializable
                    cmdCancellaLogAttivita.Connection = cnn
                    cmdCancellaLogAttivita.Parameters("@IDAttivita").Value = idAtt
                    cmdCancellaLogAttivita.ExecuteNonQuery()
                    cmdCancellaAttivita.Transaction = TransactionSerializable
                    cmdCancellaAttivita.Connection = cnn
                    cmdCancellaAttivita.Parameters("@IDAttivita").Value = idAtt
                    cmdCancellaAttivita.ExecuteNonQuery()
                Next
                ' Builds the archive folder as
                ' FilesArchPath\CodiceCliente\yyyyMMdd_TTT_CodiceDocumento. TTT is TipoDocumento
                ' trimmed, left-padded with '_' to three characters and cut to three: "FT" becomes
                ' "_FT" and "FATT" becomes "FAT". salvaAllegati rebuilds the same path when it is
                ' not passed one.
                Dim cartSoggetto As String = CFGManager.FilesArchPath.Trim & "\" & lavoro.CodiceCliente.Trim & "\" & _
                    Year(lavoro.DataDocumento).ToString("0000") & Month(lavoro.DataDocumento).ToString("00") & DateAndTime.Day(lavoro.DataDocumento).ToString("00") & "_" & _
                    lavoro.TipoDocumento.Trim.PadLeft(3, "_").Substring(0, 3) & "_" & lavoro.CodiceDocumento.Trim
                ' Attachments are saved before the commit. If this throws, the database changes
                ' roll back, but files already copied and Allegati rows written on other
                ' connections stay.
                salvaAllegati(lavoro.Allegati, lavoro.ID, cartellaAllegati:=cartSoggetto)

                ' The commit comes last, so the job, activities, states and deletions become
                ' visible together.
                TransactionSerializable.Commit()
            End Using
        Catch ex As Exception
            Try
                ' The rollback can throw when the transaction is already finished or was never
                ' begun. It is swallowed so that the original error is the one reported.
                TransactionSerializable.Rollback()
            Catch
            End Try
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore creazione del nuovo Lavoro", ex)
            ' The rethrown exception adds the inner message when there is one and keeps ex as
            ' InnerException for the full trace.
            Throw New Exception("Errore nella creazione del nuovo Lavoro:" & vbCrLf & ex.Message & If(ex.InnerException IsNot Nothing, vbCrLf & ex.InnerException.Message, ""), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the attachment folder match the list. A missing idLavoro is taken from the first
    ''' attachment, so an empty list throws and is rethrown wrapped. A missing folder path is
    ''' rebuilt from the job read through getLavoro on another connection. Every database write goes
    ''' through aggiornaTabellaAllegati, whose returned ID is ignored here, so a newly inserted
    ''' attachment keeps ID 0 in memory.
    ''' </summary>
    Private Sub salvaAllegati(ByVal lstAllegati As List(Of Allegato), Optional ByVal idLavoro As Long = 0, Optional ByVal cartellaAllegati As String = Nothing)
        Try
            If idLavoro = 0 Then
                idLavoro = lstAllegati(0).IDLavoro
            End If
            Dim cartsogg As String = cartellaAllegati
            Dim lavoro As Lavoro
            If cartellaAllegati Is Nothing OrElse cartellaAllegati.Trim = "" Then
                lavoro = getLavoro(idLavoro, False)
                cartsogg = CFGManager.FilesArchPath.Trim & "\" & lavoro.CodiceCliente.Trim & "\" & _
                    Year(lavoro.DataDocumento).ToString("0000") & Month(lavoro.DataDocumento).ToString("00") & DateAndTime.Day(lavoro.DataDocumento).ToString("00") & "_" & _
                    lavoro.TipoDocumento.Trim.PadLeft(3, "_").Substring(0, 3) & "_" & lavoro.CodiceDocumento.Trim
            End If
            ' As in salvaAllegato: Mono makes one folder of a name with "\" in it.
            cartsogg = cartsogg.Replace("\"c, Path.DirectorySeparatorChar)
            ' When the folder exists, the first pass deletes every file whose name matches no live
            ' attachment, meaning one with a blank EliminatoDa. Files put there by other means are
            ' removed too. For example, with a.pdf and b.pdf in the folder and only a.pdf live,
            ' b.pdf is deleted.
            If Directory.Exists(cartsogg) Then
                ' The listing is taken once, before any deletions. The copy pass below also checks
                ' against it, so "already present" means present when this call started.
                Dim filesAllegati() As String = Directory.GetFiles(cartsogg)
                For Each a As String In filesAllegati
                    Dim esistente As Boolean = False
                    For Each b In lstAllegati
                        Dim bp As String = Path.GetFileName(b.PathFile)
                        ' Matching uses the file name only, with case-sensitive string equality,
                        ' so an attachment from any source folder counts as present if a file of
                        ' that name is here.
                        If Path.GetFileName(a) = bp AndAlso (b.EliminatoDa Is Nothing OrElse b.EliminatoDa.Trim = "") Then
                            esistente = True
                            Exit For
                        End If
                    Next
                    If Not esistente Then
                        ' A file that cannot be deleted is only logged, so the pass continues with
                        ' the other files.
                        Try
                            FileIO.FileSystem.DeleteFile(a, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                        Catch ex As Exception
                            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in cancellazione Allegato " & a, ex)
                        End Try

                    End If
                Next
                ' The second pass copies each live attachment whose name was not in the folder,
                ' points PathFile at the folder copy and writes the row. A deleted attachment with
                ' ID greater than 0 only has its row updated to record the deletion. A deleted one
                ' with ID 0 is never stored.
                For Each v In lstAllegati
                    If v.EliminatoDa Is Nothing OrElse v.EliminatoDa.Trim = "" Then
                        Dim filename As String = Path.GetFileName(v.PathFile)
                        Dim nPath As String = cartsogg & "\" & filename
                        Dim copiato As Boolean = False
                        For Each a As String In filesAllegati
                            If Path.GetFileName(a) = filename Then
                                copiato = True
                                Exit For
                            End If
                        Next
                        If Not copiato Then
                            Try
                                ' AllDialogs lets the copy show its file dialogs, and
                                ' UICancelOption.DoNothing makes a user cancel end the copy
                                ' without an exception. The one-second pause after each copy makes
                                ' a list of ten new files take at least ten seconds.
                                FileIO.FileSystem.CopyFile(v.PathFile, nPath, FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                                Thread.Sleep(1000)
                            Catch ex As Exception
                                ' A failed copy marks the attachment as deleted with the reason
                                ' "file non trovato". PathFile is still set to the destination and
                                ' the row is written, so the table records a deleted attachment at
                                ' the target path.
                                v.EliminatoIl = Now
                                v.EliminatoDa = "file non trovato"
                                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in salvaAllegati", ex)
                            End Try
                        End If
                        v.IDLavoro = idLavoro
                        v.PathFile = nPath
                        aggiornaTabellaAllegati(v)
                    ElseIf v.ID > 0 Then
                        v.IDLavoro = idLavoro
                        aggiornaTabellaAllegati(v)
                    End If
                Next
            Else
                ' When the folder is missing, it is created and every live attachment is copied.
                ' The copy here is not wrapped in a Try, so the first failure stops the loop and
                ' surfaces as the wrapped exception, with earlier rows already written.
                Directory.CreateDirectory(cartsogg)
                System.Threading.Thread.Sleep(1000)
                For Each v In lstAllegati
                    If v.EliminatoDa Is Nothing OrElse v.EliminatoDa.Trim = "" Then
                        Dim nPath As String = cartsogg & "\" & Path.GetFileName(v.PathFile)
                        FileIO.FileSystem.CopyFile(v.PathFile, nPath, FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                        Thread.Sleep(1000)
                        v.IDLavoro = idLavoro
                        v.PathFile = nPath
                        aggiornaTabellaAllegati(v)
                    ElseIf v.ID > 0 Then
                        v.IDLavoro = idLavoro
                        aggiornaTabellaAllegati(v)
                    End If
                Next
            End If
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in salvaAllegati", ex)
            ' Only the message is carried into the new exception. The caller, salvaLavoro, then
            ' rolls back its transaction.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a label with an ID from the "Etichette" counter, read on the same connection, and
    ''' returns an Etichetta built in memory. The time is passed through ToShortDateString, so
    ''' InseritoIl has no time part. It then adds a Colli row for the label. A failure of that
    ''' second insert is only logged. Any other failure returns Nothing without logging.
    ''' </summary>
    Public Shared Function salvaEtichetta(ByVal IDLavoro As Long, ByVal Utente As String, Optional ByVal descrizione As String = "") As Etichetta
        salvaEtichetta = Nothing
        Dim cmd As New SqlCommand("INSERT INTO [Etichette]([ID],[IDLavoro],[Descrizione],[UserIns],[DataIns]) VALUES(@ID, @IDLavoro, @Descrizione, @UserIns, @DataIns)")
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        cmd.Parameters.Add("@IDLavoro", SqlDbType.Int)
        cmd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 250)
        cmd.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
        cmd.Parameters.Add("@DataIns", SqlDbType.DateTime)

        ' The package row is inserted with IDAttivita 0, Eliminato 1 and no UserMod.
        ' leggiDatiColli requires UserMod to be set and, by default, Eliminato to be 0, so it does
        ' not return this row as inserted.
        Dim cmd2 As New SqlCommand("INSERT INTO [Colli] ([IDLavoro],[IDAttivita],[Codice],[Descrizione],[Eliminato]) VALUES (@IDLavoro,0,@Codice,@Descrizione,1)")
        ' campi gestiti:
        cmd2.Parameters.Add("@IDLavoro", SqlDbType.Int)
        cmd2.Parameters.Add("@Codice", SqlDbType.NVarChar, 50)
        cmd2.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)

        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection()
                Dim nId As Long = ContatoreManager.getInstance.getLngContatore(cnn, "Etichette")
                Dim ditem As Date = Now
                cmd.Parameters("@ID").Value = nId
                cmd.Parameters("@IDLavoro").Value = IDLavoro
                cmd.Parameters("@Descrizione").Value = descrizione
                cmd.Parameters("@UserIns").Value = Utente
                cmd.Parameters("@DataIns").Value = ditem
                cmd.Connection = cnn
                cmd.ExecuteNonQuery()
                salvaEtichetta = New Etichetta(IDLavoro, descrizione, Utente, ditem.ToShortDateString, nId)

                ' creo un collo per ogni etichetta
                Try
                    cmd2.Parameters("@IDLavoro").Value = IDLavoro
                    ' The package code is the job ID, the configured separator and the label ID,
                    ' each formatted "#00000". Job 123 with label 7 gives "00123", the separator,
                    ' then "00007". The format only pads, so 1234567 stays "1234567".
                    cmd2.Parameters("@Codice").Value = Format(IDLavoro, "#00000") & CFGManager.SeparatoreEtichetteColli & Format(nId, "#00000")
                    cmd2.Parameters("@Descrizione").Value = descrizione
                    cmd2.Connection = cnn
                    cmd2.ExecuteNonQuery()
                Catch ex As Exception
                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in salvaEtichetta-crea colli.", ex)
                End Try

            End Using
        Catch ex As Exception
            salvaEtichetta = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reads one label by ID and returns Nothing when no row matches or on a logged error. DataIns
    ''' is cast to String and parsed back by the Etichetta constructor with Date.TryParse. If
    ''' several rows were read, the last one would win.
    ''' </summary>
    Public Shared Function getEtichetta(ByVal idEtichetta As Long) As Etichetta
        getEtichetta = Nothing
        Dim strSql As String = "SELECT [IDLavoro],[Descrizione],[UserIns],[DataIns] FROM Etichette WHERE [ID] = @ID"
        Dim cmdRicercaEtichetta As New SqlCommand(strSql)
        cmdRicercaEtichetta.Parameters.Add("@ID", SqlDbType.Int)
        Dim dr As SqlDataReader = Nothing
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdRicercaEtichetta.Parameters("@ID").Value = idEtichetta
                cmdRicercaEtichetta.Connection = cnn
                dr = cmdRicercaEtichetta.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        getEtichetta = New Etichetta(CType(dr("IDLavoro"), Long), CType(dr("Descrizione"), String), CType(dr("UserIns"), String), CType(dr("DataIns"), String), idEtichetta)
                    End While
                End If
            End Using
        Catch ex As Exception
            getEtichetta = Nothing
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella lettura dell'etichetta " & idEtichetta.ToString, ex)
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Checks for an existing job with the same client, document type, code and date. ExecuteScalar
    ''' returns Nothing only when no row matches, so any match gives True, including a job
    ''' soft-deleted by cancella. Only CodiceDocumento is trimmed here, while salvaLavoro stores
    ''' CodiceCliente and TipoDocumento trimmed as well, so callers pass those already trimmed. A
    ''' database error returns False and is logged.
    ''' </summary>
    Public Shared Function lavoroEsistente(ByVal IDCliente As String, ByVal TipoDocumento As String, ByVal CodiceDocumento As String, ByVal DataDocumento As Date) As Boolean
        lavoroEsistente = False
        Dim strSql As String = "SELECT * FROM Lavoro WHERE [IDCliente] = @IDCliente AND [TipoDocumento] = @TipoDocumento AND [CodiceDocumento] = @CodiceDocumento AND [DataDocumento] = @DataDocumento"
        Dim cmdLavoroEsistente As New SqlCommand(strSql)
        cmdLavoroEsistente.Parameters.Add("@IDCliente", SqlDbType.NVarChar, 20)
        cmdLavoroEsistente.Parameters.Add("@TipoDocumento", SqlDbType.NVarChar, 20)
        cmdLavoroEsistente.Parameters.Add("@CodiceDocumento", SqlDbType.NVarChar, 50)
        cmdLavoroEsistente.Parameters.Add("@DataDocumento", SqlDbType.DateTime)
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdLavoroEsistente.Parameters("@IDCliente").Value = IDCliente
                cmdLavoroEsistente.Parameters("@TipoDocumento").Value = TipoDocumento
                cmdLavoroEsistente.Parameters("@CodiceDocumento").Value = CodiceDocumento.Trim
                cmdLavoroEsistente.Parameters("@DataDocumento").Value = DataDocumento
                cmdLavoroEsistente.Connection = cnn
                lavoroEsistente = (cmdLavoroEsistente.ExecuteScalar IsNot Nothing)
            End Using
        Catch ex As Exception
            lavoroEsistente = False
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella ricerca del lavoro " & IDCliente & "-" & TipoDocumento & "-" & CodiceDocumento & "-" & DataDocumento.ToShortDateString, ex)
        End Try
    End Function
    ''' <summary>
    ''' Saves one attachment and returns its ID: the value returned by aggiornaTabellaAllegati, or
    ''' the incoming ID when no table write happens. It is the single-item counterpart of
    ''' salvaAllegati, but it never deletes unrelated files from the folder.
    ''' </summary>
    Public Shared Function salvaAllegato(ByVal allegato As Allegato, Optional ByVal idLavoro As Long = 0, Optional ByVal cartellaAllegati As String = Nothing) As Long
        salvaAllegato = allegato.ID
        Try
            If idLavoro = 0 Then
                idLavoro = allegato.IDLavoro
            End If
            Dim cartsogg As String = cartellaAllegati
            If cartellaAllegati Is Nothing OrElse cartellaAllegati.Trim = "" Then
                Dim lavoro As Lavoro = getLavoro(idLavoro, False)
                cartsogg = CFGManager.FilesArchPath & "\" & lavoro.CodiceCliente & "\" & _
                     Year(lavoro.DataDocumento).ToString("0000") & Month(lavoro.DataDocumento).ToString("00") & DateAndTime.Day(lavoro.DataDocumento).ToString("00") & "_" & _
                     lavoro.TipoDocumento.PadLeft(3, "_").Substring(0, 3) & "_" & lavoro.CodiceDocumento
            End If
            ' Mono's Path takes only "/" between folders (MONO_IOMAP maps "\" for file access only).
            cartsogg = cartsogg.Replace("\"c, Path.DirectorySeparatorChar) : allegato.PathFile = allegato.PathFile.Replace("\"c, Path.DirectorySeparatorChar)
            ' Fast path: a live attachment whose file already sits directly in the target folder
            ' needs no copy, only the table write. The comparison is exact string equality on the
            ' directory.
            If Not (Path.GetDirectoryName(allegato.PathFile) = cartsogg AndAlso (allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "")) Then
                If Directory.Exists(cartsogg) Then
                    Dim filesAllegati() As String = Directory.GetFiles(cartsogg)
                    Dim esistente As Boolean = False
                    ' A file with the same name already in the folder. If the attachment is
                    ' deleted, the file is removed and the row updated when ID is greater than 0.
                    ' If it is live, the existing file is adopted by pointing PathFile at it,
                    ' without copying over it.
                    For Each a As String In filesAllegati
                        Dim np As String = Path.GetFileName(allegato.PathFile)
                        If Path.GetFileName(a) = np Then
                            If Not (allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "") Then
                                Try
                                    FileIO.FileSystem.DeleteFile(a, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                Catch ex As Exception
                                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in cancellazione Allegato " & a, ex)
                                End Try
                                If allegato.ID > 0 Then
                                    allegato.IDLavoro = idLavoro
                                    salvaAllegato = aggiornaTabellaAllegati(allegato)
                                End If
                            Else
                                allegato.IDLavoro = idLavoro
                                allegato.PathFile = cartsogg & "\" & Path.GetFileName(allegato.PathFile)
                                salvaAllegato = aggiornaTabellaAllegati(allegato)
                            End If
                            esistente = True
                            Exit For
                        End If
                    Next
                    ' No file with that name. A live attachment is copied and written. A deleted
                    ' one with ID greater than 0 only gets its row updated. A deleted one with ID
                    ' 0 writes nothing and returns the incoming 0.
                    If Not esistente Then
                        If allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "" Then
                            Dim nPath As String = cartsogg & "\" & Path.GetFileName(allegato.PathFile)
                            FileIO.FileSystem.CopyFile(allegato.PathFile, nPath, FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                            Threading.Thread.Sleep(50)
                            allegato.IDLavoro = idLavoro
                            allegato.PathFile = nPath
                            salvaAllegato = aggiornaTabellaAllegati(allegato)
                        ElseIf allegato.ID > 0 Then
                            allegato.IDLavoro = idLavoro
                            salvaAllegato = aggiornaTabellaAllegati(allegato)
                        End If
                    End If
                Else
                    ' The folder is created only for a live attachment. A deleted one with ID
                    ' greater than 0 updates its row and creates nothing.
                    If allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "" Then
                        Directory.CreateDirectory(cartsogg)
                        Threading.Thread.Sleep(50)
                        Dim nPath As String = cartsogg & "\" & Path.GetFileName(allegato.PathFile)
                        FileIO.FileSystem.CopyFile(allegato.PathFile, nPath, FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                        Threading.Thread.Sleep(50)
                        allegato.IDLavoro = idLavoro
                        allegato.PathFile = nPath
                        salvaAllegato = aggiornaTabellaAllegati(allegato)
                    ElseIf allegato.ID > 0 Then
                        allegato.IDLavoro = idLavoro
                        salvaAllegato = aggiornaTabellaAllegati(allegato)
                    End If
                End If
            Else
                salvaAllegato = aggiornaTabellaAllegati(allegato)
            End If

        Catch ex As Exception
            ' The exception is rethrown after logging, so the 0 assigned here does not reach the
            ' caller.
            salvaAllegato = 0
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in salvaAllegati", ex)
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Inserts or updates one attachment row. It first runs an UPDATE by ID. When that affects no
    ''' row, because ID is 0 or the row is gone, it inserts the row and returns MAX(ID) of Allegati
    ''' as the new ID. For example, ID 0 with the highest stored ID then at 315 returns 315.
    ''' allegato.ID itself is not changed, so callers must store the returned value.
    ''' </summary>
    Public Shared Function aggiornaTabellaAllegati(ByVal allegato As Allegato) As Long
        Dim cmdAggiornaAllegato As New SqlClient.SqlCommand("UPDATE Allegati SET [IDLavoro] = @IDLavoro, [PathFile] = @PathFile, [Note] = @Note, [InseritoDa] = @InseritoDa, [InseritoIl] = @InseritoIl ,[EliminatoDa] = @EliminatoDa, [EliminatoIl] = @EliminatoIl WHERE (Allegati.ID = @ID)")
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        ' NVarChar without a size lets the length follow the value, so long paths are not cut as
        ' the sized parameters would be.
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@PathFile", SqlDbType.NVarChar))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 255))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@InseritoDa", SqlDbType.NVarChar, 50))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@InseritoIl", SqlDbType.DateTime))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@EliminatoDa", SqlDbType.NVarChar, 50))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@EliminatoIl", SqlDbType.DateTime))
        cmdAggiornaAllegato.Parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int))

        Dim cmdInserisciAllegati As New SqlClient.SqlCommand("INSERT INTO [Allegati]([IDLavoro],[PathFile],[Note],[InseritoDa],[InseritoIl],[EliminatoDa],[EliminatoIl]) VALUES (@IDLavoro,@PathFile,@Note,@InseritoDa,@InseritoIl,@EliminatoDa,@EliminatoIl)")
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@PathFile", SqlDbType.NVarChar))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 255))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@InseritoDa", SqlDbType.NVarChar, 50))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@InseritoIl", SqlDbType.DateTime))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@EliminatoDa", SqlDbType.NVarChar, 50))
        cmdInserisciAllegati.Parameters.Add(New SqlClient.SqlParameter("@EliminatoIl", SqlDbType.DateTime))

        Dim cmdLeggiID As New SqlClient.SqlCommand("SELECT MAX(ID) FROM [Allegati]")

        ' The default return is the incoming ID, which is what the caller gets when the UPDATE
        ' matched a row.
        aggiornaTabellaAllegati = allegato.ID
        ' The paths are built with "\", which Mono's File.Exists does not take in a relative path.
        allegato.PathFile = allegato.PathFile.Replace("\"c, Path.DirectorySeparatorChar)
        Try
            Using cnn = SQLDatabase.getNewOpenConnection
                cmdAggiornaAllegato.Parameters("@IDLavoro").Value = allegato.IDLavoro
                cmdAggiornaAllegato.Parameters("@PathFile").Value = allegato.PathFile
                cmdAggiornaAllegato.Parameters("@Note").Value = IIf(allegato.Note Is Nothing, DBNull.Value, allegato.Note)
                cmdAggiornaAllegato.Parameters("@InseritoDa").Value = allegato.InseritoDa
                cmdAggiornaAllegato.Parameters("@InseritoIl").Value = allegato.InseritoIl
                ' A blank EliminatoDa is written as NULL. The readers filter on "EliminatoDa IS
                ' NULL", so a blank and a missing value both mean live.
                cmdAggiornaAllegato.Parameters("@EliminatoDa").Value = IIf(allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "", DBNull.Value, allegato.EliminatoDa)
                ' IIf evaluates both branches and boxes the nullable. A missing date becomes
                ' DBNull, and a present one goes out as its value.
                cmdAggiornaAllegato.Parameters("@EliminatoIl").Value = IIf(allegato.EliminatoIl.HasValue, allegato.EliminatoIl, DBNull.Value)
                cmdAggiornaAllegato.Parameters("@ID").Value = allegato.ID
                cmdAggiornaAllegato.Connection = cnn
                If cmdAggiornaAllegato.ExecuteNonQuery = 0 Then
                    cmdInserisciAllegati.Parameters("@IDLavoro").Value = allegato.IDLavoro
                    cmdInserisciAllegati.Parameters("@PathFile").Value = allegato.PathFile
                    cmdInserisciAllegati.Parameters("@Note").Value = IIf(allegato.Note Is Nothing, DBNull.Value, allegato.Note)
                    cmdInserisciAllegati.Parameters("@InseritoDa").Value = allegato.InseritoDa
                    cmdInserisciAllegati.Parameters("@InseritoIl").Value = allegato.InseritoIl
                    cmdInserisciAllegati.Parameters("@EliminatoDa").Value = IIf(allegato.EliminatoDa Is Nothing OrElse allegato.EliminatoDa.Trim = "", DBNull.Value, allegato.EliminatoDa)
                    cmdInserisciAllegati.Parameters("@EliminatoIl").Value = IIf(allegato.EliminatoIl.HasValue, allegato.EliminatoIl, DBNull.Value)
                    cmdInserisciAllegati.Connection = cnn
                    cmdInserisciAllegati.ExecuteNonQuery()
                    cmdLeggiID.Connection = cnn
                    aggiornaTabellaAllegati = CType(cmdLeggiID.ExecuteScalar, Long)
                End If
            End Using

        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in aggiornaPathAllegato", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the attachment rows of a job as a DataTable, leaving out deleted ones unless
    ''' mostraEliminati is True. Errors give an empty table and a log entry, not an exception, while
    ''' getAllegati rethrows.
    ''' </summary>
    Public Shared Function getAllegatiLavoro(ByVal IDLavoro As Long, Optional ByVal mostraEliminati As Boolean = False) As DataTable
        Dim cmdLeggiAllegati As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter(cmdLeggiAllegati)
        Dim tab As New DataTable
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdLeggiAllegati.CommandText = "SELECT * FROM Allegati WHERE (Allegati.IDLavoro = @IDLavoro) " & _
                    If(mostraEliminati = True, "", " AND (Allegati.EliminatoDa IS NULL)")
                cmdLeggiAllegati.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
                cmdLeggiAllegati.Parameters("@IDLavoro").Value = IDLavoro
                cmdLeggiAllegati.Connection = cnn
                da.Fill(tab)
            End Using
        Catch ex As Exception
            tab = New DataTable
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAllegatiLavoro", ex)
        Finally
            da = Nothing
        End Try
        Return tab
    End Function
    ''' <summary>
    ''' List form of the same query. EliminatoIl is passed as text, "" when NULL, and parsed by the
    ''' Allegato constructor. InseritoDa and InseritoIl are cast directly, so a NULL in either
    ''' throws and the call fails with the wrapped exception. Called by the Lavoro constructor when
    ''' it is given no list.
    ''' </summary>
    Public Shared Function getAllegati(ByVal IDLavoro As Long, Optional ByVal mostraEliminati As Boolean = False) As List(Of Allegato)
        getAllegati = New List(Of Allegato)
        Dim cmdLeggiAllegati As New SqlCommand("SELECT * FROM Allegati WHERE (Allegati.IDLavoro = @IDLavoro) " & _
                    If(mostraEliminati = True, "", " AND (Allegati.EliminatoDa IS NULL)"))
        Dim dr As SqlClient.SqlDataReader = Nothing
        cmdLeggiAllegati.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdLeggiAllegati.Parameters("@IDLavoro").Value = IDLavoro
                cmdLeggiAllegati.Connection = cnn
                dr = cmdLeggiAllegati.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        getAllegati.Add(New Allegato(pathFile:=CType(dr("PathFile"), String), inseritoDa:=CType(dr("InseritoDa"), String), inseritoIl:=CType(dr("InseritoIL"), Date), _
                                                     note:=CType(IIf(Not dr("Note") Is DBNull.Value, dr("Note"), Nothing), String), _
                                                     EliminatoDa:=CType(IIf(Not dr("EliminatoDa") Is DBNull.Value, dr("EliminatoDa"), Nothing), String), _
                                                     EliminatoIl:=CType(IIf(Not dr("EliminatoIl") Is DBNull.Value, dr("EliminatoIl"), ""), String), _
                                                     IDLavoro:=CType(IIf(Not dr("IDLavoro") Is DBNull.Value, dr("IDLavoro"), 0), Long), _
                                                     ID:=CType(IIf(Not dr("ID") Is DBNull.Value, dr("ID"), 0), Long)))
                    End While
                End If
            End Using
        Catch ex As Exception
            getAllegati.Clear()
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella lettura degli allegati del lavoro " & IDLavoro.ToString, ex)
            Throw New Exception("Errore nella lettura degli allegati del lavoro  " & IDLavoro, ex)
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Returns the StatoLavori rows of a job through strSql_StatoLavoro. A failure gives an empty
    ''' table and a log entry instead of throwing.
    ''' </summary>
    Public Shared Function getAttivitaLavoro(ByVal IDLavoro As Long) As DataTable
        Dim cmd_CaricaStatoLavoro As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter(cmd_CaricaStatoLavoro)
        Dim tab As New DataTable
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmd_CaricaStatoLavoro.CommandText = strSql_StatoLavoro
                cmd_CaricaStatoLavoro.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
                cmd_CaricaStatoLavoro.Parameters("@IDLavoro").Value = IDLavoro
                cmd_CaricaStatoLavoro.Connection = cnn
                da.Fill(tab)
            End Using
        Catch ex As Exception
            tab = New DataTable
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAttivitaLavoro", ex)
        Finally
            da = Nothing
        End Try
        Return tab
    End Function
    ''' <summary>
    ''' Returns "NUOVO" without a query for Nothing or an unsaved job. Otherwise it returns the
    ''' result of the database function dbo.getStatoLavoro. Any failure gives "" and is not logged.
    ''' The Lavoro constructor calls this overload, so each Lavoro built with a non-zero ID costs
    ''' one query.
    ''' </summary>
    Public Shared Function getStatoLavoro(ByVal Lavoro As Lavoro) As String
        getStatoLavoro = ""
        If Lavoro Is Nothing OrElse Lavoro.ID = 0 Then
            getStatoLavoro = "NUOVO"
        Else
            Dim cmd_CaricaStatoLavoro As New SqlClient.SqlCommand("SELECT [dbo].[getStatoLavoro] (@IDLavoro)")
            cmd_CaricaStatoLavoro.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
            cmd_CaricaStatoLavoro.Parameters("@IDLavoro").Value = Lavoro.ID
            Try
                Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                    cmd_CaricaStatoLavoro.Connection = cnn
                    getStatoLavoro = cmd_CaricaStatoLavoro.ExecuteScalar
                End Using
            Catch ex As Exception
                getStatoLavoro = ""
            Finally
            End Try
        End If
    End Function
    ''' <summary>
    ''' Same rule keyed by ID alone. aggiornaStatoLavoro uses it to work out the state when none is
    ''' given.
    ''' </summary>
    Public Shared Function getStatoLavoro(ByVal IDLavoro As Long) As String
        getStatoLavoro = ""
        If IDLavoro = 0 Then
            getStatoLavoro = "NUOVO"
        Else
            Dim cmd_CaricaStatoLavoro As New SqlClient.SqlCommand("SELECT [dbo].[getStatoLavoro] (@IDLavoro)")
            cmd_CaricaStatoLavoro.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
            cmd_CaricaStatoLavoro.Parameters("@IDLavoro").Value = IDLavoro
            Try
                Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                    cmd_CaricaStatoLavoro.Connection = cnn
                    getStatoLavoro = cmd_CaricaStatoLavoro.ExecuteScalar
                End Using
            Catch ex As Exception
                getStatoLavoro = ""
            Finally
            End Try
        End If
    End Function
    ''' <summary>
    ''' Soft delete: only EliminatoDa and EliminatoIl are set, and the job's activities, states and
    ''' attachments stay in place. ExecuteScalar on an UPDATE returns nothing useful, so a job ID
    ''' that matches no row passes without notice.
    ''' </summary>
    Public Sub cancella(ByVal lavoro As Lavoro)
        Try
            Using cnn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                Dim cmdCancella As New SqlClient.SqlCommand("UPDATE Lavoro SET EliminatoDa = @EliminatoDa, EliminatoIl = @EliminatoIl WHERE ID = @ID", cnn)
                cmdCancella.Parameters.AddWithValue("@EliminatoDa", CurrentUser.GetInstance.Nome)
                cmdCancella.Parameters.AddWithValue("@EliminatoIl", DateAndTime.Now)
                cmdCancella.Parameters.AddWithValue("@ID", lavoro.ID)
                cmdCancella.ExecuteScalar()
            End Using
            Exit Sub
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella cancellazione del Lavoro " & lavoro.ID.ToString, ex)
            Throw New Exception("Errore nella cancellazione del Lavoro " & lavoro.ID.ToString, ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Runs on its own connection, outside any transaction. It returns an empty list for a job
    ''' without activities and Nothing on any error, without logging. The Finally runs after the
    ''' return value is fixed and closes the reader.
    ''' </summary>
    Private Function listaIDAttivita(ByVal IDLavoro As Long) As List(Of Long)
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim tmp As New List(Of Long)
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdListaIDAttivita.Parameters("@IDLavoro").Value = IDLavoro
                cmdListaIDAttivita.Connection = cnn
                dr = cmdListaIDAttivita.ExecuteReader
                While dr.Read
                    tmp.Add(CType(dr("ID"), Long))
                End While
                Return tmp
            End Using
        Catch ex As Exception
            Return Nothing
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Loads a job and returns Nothing when the ID matches no row or any step fails, without
    ''' logging. The constructor call below gets Allegati as Nothing, so the Lavoro loads its own
    ''' attachments and state on other connections. A single getLavoro therefore makes several round
    ''' trips. With listaAttivita False the activity list stays empty.
    ''' </summary>
    Public Shared Function getLavoro(ByVal IDLavoro As Long, Optional ByVal listaAttivita As Boolean = True) As Lavoro
        ' DataCreazione falls back to DataIns when it is NULL, and NumCommessa becomes '' instead
        ' of NULL.
        Dim strSql As String = "SELECT [IDCliente],[RagioneSocialeCliente],[RecapitiCliente],[ReferenteCliente],[RecapitiReferenteCliente],[SettoreCliente],[RuoloCliente],[TipoDocumento],[CodiceDocumento],[DataDocumento],[MaterialeRicevuto],ISNULL([DataCreazione],[DataIns]) AS [DataCreazione], ISNULL(NumCommessa,'') AS NumCommessa, [DataConsegna],[ConsegnaAMezzo],[Lavorazione],[NoteAmministrative],[Priorita],[Stato],[OrdineEsecuzione],[Lavorabile] FROM [Lavoro] WHERE [ID] = @IDLavoro"
        Dim cmdLeggiLavoro As New SqlClient.SqlCommand(strSql)
        cmdLeggiLavoro.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        Dim cmdLeggiAttivitaLavoro As New SqlClient.SqlCommand("SELECT StatoAttivita.ID AS IDStato, StatoAttivita.IDAttivita, StatoAttivita.Note AS NoteOperatore, StatoAttivita.OreLavoro, StatoAttivita.MinutiLavoro, StatoAttivita.Colli, StatoAttivita.Stato, StatoAttivita.AvviataDa, StatoAttivita.AvviataIl, StatoAttivita.TerminataDa, StatoAttivita.TerminataIl, Attivita.Codice, Attivita.Sequenza, Attivita.Livello, Attivita.Note, Attivita.OperatorePref, defAttivita.Descrizione, defReparto.Descrizione AS Reparto FROM defAttivita INNER JOIN Attivita ON defAttivita.Codice = Attivita.Codice INNER JOIN defReparto ON defAttivita.Reparto = defReparto.Codice INNER JOIN statoattivita ON Attivita.ID = StatoAttivita.IDAttivita WHERE (Attivita.IDLavoro = @IDLavoro)")
        cmdLeggiAttivitaLavoro.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))

        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim newLavoro As Lavoro = Nothing
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdLeggiLavoro.Parameters("@IDLavoro").Value = IDLavoro
                cmdLeggiLavoro.Connection = cnn
                dr = cmdLeggiLavoro.ExecuteReader
                If dr.Read Then
                    ' IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento and
                    ' DataDocumento are cast directly, so a NULL in any of them throws and the
                    ' function returns Nothing. A NULL DataConsegna becomes a default Date, which
                    ' the constructor stores as no value because it is below SqlDateTime.MinValue.
                    newLavoro = New Lavoro(CodiceCliente:=CType(dr("IDCliente"), String),
                                            RagioneSocialeCliente:=CType(dr("RagioneSocialeCliente"), String),
                                            tipodocumento:=CType(dr("TipoDocumento"), String),
                                            codicedocumento:=CType(dr("CodiceDocumento"), String),
                                            datadocumento:=CType(dr("DataDocumento"), Date),
                                            NumCommessa:=CType(IIf(Not dr("NumCommessa") Is DBNull.Value, dr("NumCommessa"), ""), String),
                                            SettoreCliente:=CType(IIf(Not dr("SettoreCliente") Is DBNull.Value, dr("SettoreCliente"), ""), String),
                                            RuoloCliente:=CType(IIf(Not dr("RuoloCliente") Is DBNull.Value, dr("RuoloCliente"), ""), String),
                                            recapiti:=CType(IIf(Not dr("RecapitiCliente") Is DBNull.Value, dr("RecapitiCliente"), ""), String),
                                            referente:=CType(IIf(Not dr("ReferenteCliente") Is DBNull.Value, dr("ReferenteCliente"), ""), String),
                                            recapitiReferente:=CType(IIf(Not dr("RecapitiReferenteCliente") Is DBNull.Value, dr("RecapitiReferenteCliente"), ""), String),
                                            MaterialeRicevuto:=CType(IIf(Not dr("MaterialeRicevuto") Is DBNull.Value, dr("MaterialeRicevuto"), ""), String),
                                            Allegati:=Nothing,
                                            lavorazioni:=CType(IIf(Not dr("Lavorazione") Is DBNull.Value, dr("Lavorazione"), ""), String),
                                            noteAmministrative:=CType(IIf(Not dr("NoteAmministrative") Is DBNull.Value, dr("NoteAmministrative"), ""), String),
                                            DataCreazione:=CType(IIf(Not dr("DataCreazione") Is DBNull.Value, dr("DataCreazione"), Nothing), Date),
                                            DataConsegna:=CType(IIf(Not dr("DataConsegna") Is DBNull.Value, dr("DataConsegna"), Nothing), Date),
                                            ConsegnaMezzo:=CType(IIf(Not dr("ConsegnaAMezzo") Is DBNull.Value, dr("ConsegnaAMezzo"), ""), String),
                                            Priorita:=CType(IIf(Not dr("Priorita") Is DBNull.Value, dr("Priorita"), ""), String),
                                            Colli:=Nothing,
                                            OrdineEsecuzione:=CType(IIf(Not dr("OrdineEsecuzione") Is DBNull.Value, dr("OrdineEsecuzione"), 0), Integer),
                                            Lavorabile:=CType(IIf(Not dr("Lavorabile") Is DBNull.Value, dr("Lavorabile"), 0), Boolean),
                                            Attivita:=Nothing,
                                            IDLavoro:=IDLavoro)
                    ' The reader is closed before the next command runs on the same connection.
                    ' Without multiple active result sets, SqlClient allows only one open reader
                    ' per connection.
                    dr.Close()
                    If listaAttivita Then
                        cmdLeggiAttivitaLavoro.Parameters("@IDLavoro").Value = IDLavoro
                        cmdLeggiAttivitaLavoro.Connection = cnn
                        dr = cmdLeggiAttivitaLavoro.ExecuteReader
                        ' The query inner-joins defAttivita, defReparto and StatoAttivita, so only
                        ' activities with a definition, a department and at least one state row
                        ' are loaded. Dates reach the AttivitaLavoro constructor as text, and ""
                        ' or Nothing parse to no value. The string "0" used for hours, minutes and
                        ' packages is converted by CType.
                        While dr.Read
                            newLavoro.Attivita.Add(New AttivitaLavoro(codiceAttivita:=CType(dr("Codice"), String), sequenza:=CType(IIf(Not dr("Sequenza") Is DBNull.Value, dr("Sequenza"), 0), Integer), _
                                                                        Livello:=CType(IIf(Not dr("Livello") Is DBNull.Value, dr("Livello"), 0), Integer), _
                                                                        Note:=CType(IIf(Not dr("Note") Is DBNull.Value, dr("Note"), ""), String), _
                                                                        Stato:=CType(IIf(Not dr("Stato") Is DBNull.Value, dr("Stato"), ""), String), _
                                                                        AvviataDa:=CType(IIf(Not dr("AvviataDa") Is DBNull.Value, dr("AvviataDa"), ""), String), _
                                                                        AvviataIl:=CType(IIf(Not dr("AvviataIl") Is DBNull.Value, dr("AvviataIl"), ""), String), _
                                                                        TerminataDa:=CType(IIf(Not dr("TerminataDa") Is DBNull.Value, dr("TerminataDa"), ""), String), _
                                                                        TerminataIl:=CType(IIf(Not dr("TerminataIl") Is DBNull.Value, dr("TerminataIl"), Nothing), String), _
                                                                        NoteOperatore:=CType(IIf(Not dr("NoteOperatore") Is DBNull.Value, dr("NoteOperatore"), Nothing), String), _
                                                                        OreLavorate:=CType(IIf(Not dr("OreLavoro") Is DBNull.Value, dr("OreLavoro"), "0"), Integer), _
                                                                        MinutiLavorati:=CType(IIf(Not dr("MinutiLavoro") Is DBNull.Value, dr("MinutiLavoro"), "0"), Integer), _
                                                                        OperatorePreferenziale:=CType(IIf(Not dr("OperatorePref") Is DBNull.Value, dr("OperatorePref"), ""), String), _
                                                                        Colli:=CType(IIf(Not dr("Colli") Is DBNull.Value, dr("Colli"), "0"), Integer), _
                                                                        IDAttivita:=CType(dr("IDAttivita"), Integer)))

                        End While
                    End If
                    ' Packages are loaded last. leggiDatiColli throws on a database error, and
                    ' that error is caught below and turns the whole result into Nothing.
                    newLavoro.Colli = leggiDatiColli(newLavoro.ID)
                    Return newLavoro
                End If


            End Using
        Catch ex As Exception
            Return Nothing
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
            newLavoro = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reads one activity with its most recently inserted state, the first row by
    ''' StatoAttivita.DataIns descending. cmdLeggiStatoAttivita instead orders by DataMod, falling
    ''' back to DataIns. The WHERE on Attivita.ID keeps only rows whose activity exists. Returns
    ''' Nothing when there is none, and throws the wrapped exception on a database error.
    ''' </summary>
    Public Shared Function leggiDatiAttivita(ByVal IDAttivita As Long) As AttivitaLavoro
        leggiDatiAttivita = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim tmp As AttivitaLavoro = Nothing
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                Dim cmdRicercaAttivita As New SqlClient.SqlCommand("SELECT Attivita.IDLavoro, StatoAttivita.ID AS IDStato, StatoAttivita.IDAttivita, StatoAttivita.Note AS NoteOperatore, StatoAttivita.OreLavoro,StatoAttivita.MinutiLavoro, StatoAttivita.Colli, StatoAttivita.Stato, StatoAttivita.AvviataDa, StatoAttivita.AvviataIl, StatoAttivita.TerminataDa, StatoAttivita.TerminataIl, Attivita.Codice, Attivita.Sequenza, Attivita.Livello, Attivita.Note, Attivita.OperatorePref FROM Attivita RIGHT OUTER JOIN StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita WHERE (Attivita.ID = @IDAttivita) ORDER BY StatoAttivita.DataIns DESC")
                cmdRicercaAttivita.Parameters.Add(New SqlClient.SqlParameter("@IDAttivita", SqlDbType.Int))
                cmdRicercaAttivita.Parameters("@IDAttivita").Value = IDAttivita
                cmdRicercaAttivita.Connection = cnn
                dr = cmdRicercaAttivita.ExecuteReader
                If dr.Read Then
                    tmp = New AttivitaLavoro(codiceAttivita:=CType(dr("Codice"), String), sequenza:=CType(IIf(Not dr("Sequenza") Is DBNull.Value, dr("Sequenza"), 0), Integer), _
                                                                       Livello:=CType(IIf(Not dr("Livello") Is DBNull.Value, dr("Livello"), 0), Integer), _
                                                                       Note:=CType(IIf(Not dr("Note") Is DBNull.Value, dr("Note"), ""), String), _
                                                                       Stato:=CType(IIf(Not dr("Stato") Is DBNull.Value, dr("Stato"), ""), String), _
                                                                       AvviataDa:=CType(IIf(Not dr("AvviataDa") Is DBNull.Value, dr("AvviataDa"), Nothing), String), _
                                                                       AvviataIl:=CType(IIf(Not dr("AvviataIl") Is DBNull.Value, dr("AvviataIl"), Nothing), String), _
                                                                       TerminataDa:=CType(IIf(Not dr("TerminataDa") Is DBNull.Value, dr("TerminataDa"), Nothing), String), _
                                                                       TerminataIl:=CType(IIf(Not dr("TerminataIl") Is DBNull.Value, dr("TerminataIl"), Nothing), String), _
                                                                       NoteOperatore:=CType(IIf(Not dr("NoteOperatore") Is DBNull.Value, dr("NoteOperatore"), ""), String), _
                                                                       OreLavorate:=CType(IIf(Not dr("OreLavoro") Is DBNull.Value, dr("OreLavoro"), "0"), Integer), _
                                                                       MinutiLavorati:=CType(IIf(Not dr("MinutiLavoro") Is DBNull.Value, dr("MinutiLavoro"), "0"), Integer), _
                                                                       OperatorePreferenziale:=CType(IIf(Not dr("OperatorePref") Is DBNull.Value, dr("OperatorePref"), ""), String), _
                                                                       Colli:=CType(IIf(Not dr("Colli") Is DBNull.Value, dr("Colli"), "0"), Integer), _
                                                                       IDAttivita:=CType(dr("IDAttivita"), Long), _
                                                                       IDLavoro:=CType(dr("IDLavoro"), Long))
                End If
            End Using
            Return tmp
        Catch ex As Exception
            leggiDatiAttivita = Nothing
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella lettura dell'attivita " & IDAttivita.ToString, ex)
            Throw New Exception("Errore nella lettura dell'attivita " & IDAttivita, ex)
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
            tmp = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A state given as Nothing or "" (VB treats both as equal to Nothing) is recomputed with
    ''' getStatoLavoro. The UPDATE runs only when the stored state differs. The result is True
    ''' whether or not a row changed, and False only on a logged error. If the recompute fails it
    ''' returns "", and "" is then written whenever the stored state differs.
    ''' </summary>
    Public Shared Function aggiornaStatoLavoro(ByVal IDLavoro As Long, Optional ByVal nuovostato As String = Nothing) As Boolean
        Dim cmdAggiornaStato As New SqlClient.SqlCommand("UPDATE [Lavoro] SET [Stato] = @Stato, [UserMod] = @UserMod, [DataMod] = @DataMod WHERE [ID]=@IDLavoro AND  [Stato]<>@Stato")
        ' campi gestiti:
        cmdAggiornaStato.Parameters.Add(New SqlClient.SqlParameter("@Stato", SqlDbType.NVarChar, 20))
        cmdAggiornaStato.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiornaStato.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiornaStato.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        If nuovostato = Nothing Then
            nuovostato = LavoroManager.getStatoLavoro(IDLavoro)
        End If
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdAggiornaStato.Connection = cnn
                cmdAggiornaStato.Parameters("@Stato").Value = nuovostato
                cmdAggiornaStato.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                cmdAggiornaStato.Parameters("@DataMod").Value = Now
                cmdAggiornaStato.Parameters("@IDLavoro").Value = IDLavoro
                cmdAggiornaStato.ExecuteNonQuery()
            End Using
            aggiornaStatoLavoro = True
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nell'aggiornamento dello stato Lavoro " & IDLavoro, ex)
            aggiornaStatoLavoro = False
        End Try
    End Function
    ''' <summary>
    ''' Sets only DataConsegna, writing NULL when the value is missing or equal to Date.MinValue.
    ''' The change test includes DataMod &lt;&gt; the current time, so a row with a non-NULL DataMod
    ''' is rewritten on every call. Returns True unless an exception is raised.
    ''' </summary>
    Public Shared Function aggiornaLavoro(ByVal IDLavoro As Long, ByVal DataConsegna As Nullable(Of Date)) As Boolean
        Dim cmdAggiorna As New SqlClient.SqlCommand("UPDATE [Lavoro] SET [DataConsegna] = CONVERT(DATETIME, @DataConsegna,102), [UserMod] = @UserMod, [DataMod] = @DataMod WHERE [ID] = @IDLavoro AND ([DataConsegna]<> CONVERT(DATETIME, @DataConsegna,102) OR [UserMod]<>@UserMod OR [DataMod]<>@DataMod)")
        ' campi gestiti:
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@DataConsegna", SqlDbType.DateTime))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiorna.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdAggiorna.Connection = cnn
                If Not DataConsegna.HasValue OrElse DataConsegna.Value = Date.MinValue Then
                    cmdAggiorna.Parameters("@DataConsegna").Value = DBNull.Value
                Else
                    cmdAggiorna.Parameters("@DataConsegna").Value = DataConsegna.Value
                End If
                cmdAggiorna.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                cmdAggiorna.Parameters("@DataMod").Value = Now
                cmdAggiorna.Parameters("@IDLavoro").Value = IDLavoro
                cmdAggiorna.ExecuteNonQuery()
            End Using
            aggiornaLavoro = True
        Catch ex As Exception
            aggiornaLavoro = False
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nell'aggiornamento Lavoro", ex)
        End Try
    End Function
    ''' <summary>
    ''' Reads the current activity and writes it back with new values. A Sequenza or Livello of 0
    ''' keeps the stored one: Sequenza 0 and Livello 3 on an activity at 5/1 write 5/3. A Nothing
    ''' Note or OperatorePreferenziale becomes NULL. An unknown ID gives Nothing from
    ''' leggiDatiAttivita, so reading Sequenza throws before the Try.
    ''' </summary>
    Public Shared Function aggiornaAttivitaLavoro(ByVal IDAttivita As Long, ByVal OperatorePreferenziale As String, ByVal Note As String, Optional ByVal Sequenza As Integer = 0, Optional ByVal Livello As Integer = 0) As AttivitaLavoro
        Dim attivita As AttivitaLavoro = leggiDatiAttivita(IDAttivita)
        Dim newSeq As Integer = attivita.Sequenza
        If Sequenza <> 0 Then
            newSeq = Sequenza
        End If
        Dim newLiv As Integer = attivita.Livello
        If Livello <> 0 Then
            newLiv = Livello
        End If
        Dim cmdAggiornaAtt As New SqlClient.SqlCommand("UPDATE [Attivita] SET [IDLavoro] = @IDLavoro, [Codice] = @Codice, [Sequenza] = @Sequenza, [Livello] = @Livello, [Note] = @Note, [OperatorePref] = @OperatorePref, [UserMod] = @UserMod, [DataMod] = @DataMod WHERE [ID]=@IDAttivita AND ([IDLavoro]<>@IDLavoro OR [Codice]<>@Codice OR [Sequenza]<>@Sequenza OR [Livello]<>@Livello OR [Note]<>@Note OR [OperatorePref]<>@OperatorePref)")
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@Livello", SqlDbType.Int))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@OperatorePref", SqlDbType.NVarChar, 50))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@DataMod", SqlDbType.DateTime))
        cmdAggiornaAtt.Parameters.Add(New SqlClient.SqlParameter("@IDAttivita", SqlDbType.Int))
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdAggiornaAtt.Connection = cnn
                cmdAggiornaAtt.Parameters("@IDLavoro").Value = attivita.IDLavoro
                cmdAggiornaAtt.Parameters("@Codice").Value = attivita.Attivita.Codice
                cmdAggiornaAtt.Parameters("@Sequenza").Value = newSeq
                cmdAggiornaAtt.Parameters("@Livello").Value = newLiv
                cmdAggiornaAtt.Parameters("@Note").Value = IIf(Note Is Nothing, DBNull.Value, Note)
                cmdAggiornaAtt.Parameters("@OperatorePref").Value = IIf(OperatorePreferenziale Is Nothing, DBNull.Value, OperatorePreferenziale)
                cmdAggiornaAtt.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                cmdAggiornaAtt.Parameters("@DataMod").Value = Now
                cmdAggiornaAtt.Parameters("@IDAttivita").Value = attivita.ID

                cmdAggiornaAtt.ExecuteNonQuery()
                ' Only Sequenza, OperatorePreferenziale and Note can be set on AttivitaLavoro, so
                ' the returned object keeps its earlier Livello even when a new one was written.
                attivita.Sequenza = newSeq
                attivita.OperatorePreferenziale = OperatorePreferenziale
                attivita.Note = Note
            End Using

        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore creazione del nuovo Lavoro", ex)
            Throw New Exception("Errore nella creazione del nuovo Lavoro.", ex)
        Finally
            ' Assigning the result in Finally does not stop the Throw above from propagating. The
            ' value reaches the caller only on success.
            aggiornaAttivitaLavoro = attivita
        End Try

    End Function
    ''' <summary>
    ''' Inserts a copy of an activity right after the source, in a transaction together with a fresh
    ''' 'NUOVO' state row. For example, with sequences 1, 2 and 3, duplicating 2 moves 3 to 4 and
    ''' puts the copy at 3. The new ID is taken from the "Attivita" counter on its own connection,
    ''' so it is used up even if the transaction rolls back.
    ''' </summary>
    Public Shared Function duplicaAttivita(ByVal IDAttivita As Long, Optional ByVal opPreferenziale As String = "") As AttivitaLavoro
        Dim attivita As AttivitaLavoro = leggiDatiAttivita(IDAttivita)
        Dim newAttivita As AttivitaLavoro = Nothing
        Dim opNome As String = CurrentUser.GetInstance.Nome
        Dim newID As Long = 0
        Dim SerialTran As SqlTransaction = Nothing
        Try

            Using nConn As New SqlClient.SqlConnection(My.Settings.cnnDbSQL)
                nConn.Open()
                newID = CInt(ContatoreManager.getInstance.getLngContatore(nConn, "Attivita"))
                nConn.Close()
            End Using

            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                SerialTran = cnn.BeginTransaction(IsolationLevel.ReadCommitted)
                ' The shift has to run before the insert. Only activities of the same job with
                ' Sequenza above the source move up by one, which frees the position source+1 for
                ' the copy.
                Dim cmdUpSeq As New SqlCommand("UPDATE [Attivita] SET [Sequenza] = [Sequenza] + 1 , [UserMod] = @UserMod, [DataMod] = @DataMod WHERE [IDLavoro] = @IDLavoro AND [Sequenza] > @Sequenza")
                cmdUpSeq.Parameters.Add(New SqlClient.SqlParameter("@UserMod", SqlDbType.NVarChar, 50))
                cmdUpSeq.Parameters.Add(New SqlClient.SqlParameter("@Datamod", SqlDbType.DateTime))
                cmdUpSeq.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
                cmdUpSeq.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
                cmdUpSeq.Parameters("@UserMod").Value = opNome
                cmdUpSeq.Parameters("@DataMod").Value = DateAndTime.Now
                cmdUpSeq.Parameters("@IDLavoro").Value = attivita.IDLavoro
                cmdUpSeq.Parameters("@Sequenza").Value = attivita.Sequenza
                cmdUpSeq.Transaction = SerialTran
                cmdUpSeq.Connection = cnn
                cmdUpSeq.ExecuteNonQuery()


                Dim cmdNuovaAttivita As New SqlClient.SqlCommand("INSERT INTO [Attivita] ([ID],[IDLavoro],[Codice],[Sequenza],[Livello],[Note],[OperatorePref],[UserIns],[DataIns]) VALUES (@IDAttivita,@IDLavoro,@Codice,@Sequenza,@Livello,@Note,@OperatorePref,@UserIns,@DataIns)")
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@IDAttivita", SqlDbType.Int))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@Codice", SqlDbType.NVarChar, 20))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@Sequenza", SqlDbType.Int))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@Livello", SqlDbType.Int))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@Note", SqlDbType.NVarChar, 250))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@OperatorePref", SqlDbType.NVarChar, 50))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
                cmdNuovaAttivita.Parameters.Add(New SqlClient.SqlParameter("@DataIns", SqlDbType.DateTime))

                cmdNuovaAttivita.Parameters("@IDAttivita").Value = newID
                cmdNuovaAttivita.Parameters("@IDLavoro").Value = attivita.IDLavoro
                cmdNuovaAttivita.Parameters("@Codice").Value = attivita.Attivita.Codice
                cmdNuovaAttivita.Parameters("@Sequenza").Value = attivita.Sequenza + 1
                cmdNuovaAttivita.Parameters("@Livello").Value = attivita.Livello
                cmdNuovaAttivita.Parameters("@Note").Value = attivita.Note
                ' The copy takes its preferred operator from the argument, "" by default, not from
                ' the source activity. Code, level and notes come from the source.
                cmdNuovaAttivita.Parameters("@OperatorePref").Value = opPreferenziale
                cmdNuovaAttivita.Parameters("@UserIns").Value = opNome
                cmdNuovaAttivita.Parameters("@DataIns").Value = Now
                cmdNuovaAttivita.Transaction = SerialTran
                cmdNuovaAttivita.Connection = cnn
                cmdNuovaAttivita.ExecuteNonQuery()


                ' The copy starts with zero hours, minutes and packages and no start or end data,
                ' whatever the source's state was.
                Dim new_cmdNuovoStatoAttivita As New SqlCommand("INSERT INTO [StatoAttivita]([IDAttivita],[Stato],[Note],[OreLavoro],[MinutiLavoro],[Colli],[AvviataDa],[AvviataIl],[TerminataDa],[TerminataIl],[UserIns],[DataIns]) VALUES (@IDAttivita, @Stato, @Note , @OreLavoro, @MinutiLavoro, @Colli, @AvviataDa, @AvviataIl, @TerminataDa, @TerminataIl, @UserIns, @DataIns)")
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@IDAttivita", SqlDbType.Int))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Stato", SqlDbType.NVarChar, 50))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Note", SqlDbType.NVarChar, 250))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@OreLavoro", SqlDbType.Int))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@MinutiLavoro", SqlDbType.Int))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@Colli", SqlDbType.Int))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@AvviataDa", SqlDbType.NVarChar, 50))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@AvviataIl", SqlDbType.DateTime))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@TerminataDa", SqlDbType.NVarChar, 50))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@TerminataIl", SqlDbType.DateTime))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@UserIns", SqlDbType.NVarChar, 50))
                new_cmdNuovoStatoAttivita.Parameters.Add(New SqlParameter("@DataIns", SqlDbType.DateTime))

                new_cmdNuovoStatoAttivita.Parameters("@IDAttivita").Value = newID
                new_cmdNuovoStatoAttivita.Parameters("@Stato").Value = "NUOVO"
                new_cmdNuovoStatoAttivita.Parameters("@Note").Value = ""
                new_cmdNuovoStatoAttivita.Parameters("@OreLavoro").Value = 0 'Ore
                new_cmdNuovoStatoAttivita.Parameters("@MinutiLavoro").Value = 0 'Minuti
                new_cmdNuovoStatoAttivita.Parameters("@Colli").Value = 0
                new_cmdNuovoStatoAttivita.Parameters("@AvviataDa").Value = DBNull.Value
                new_cmdNuovoStatoAttivita.Parameters("@AvviataIl").Value = DBNull.Value
                new_cmdNuovoStatoAttivita.Parameters("@TerminataDa").Value = DBNull.Value
                new_cmdNuovoStatoAttivita.Parameters("@TerminataIl").Value = DBNull.Value
                new_cmdNuovoStatoAttivita.Parameters("@UserIns").Value = opNome
                new_cmdNuovoStatoAttivita.Parameters("@DataIns").Value = DateAndTime.Now
                new_cmdNuovoStatoAttivita.Transaction = SerialTran
                new_cmdNuovoStatoAttivita.Connection = cnn
                new_cmdNuovoStatoAttivita.ExecuteNonQuery()

                SerialTran.Commit()
            End Using
            ' The returned object is built in memory, not read back. The positional arguments are:
            ' the code, sequence+1, the level, an empty note, "NUOVO", no start or end data, empty
            ' operator notes, zero hours and minutes, the chosen operator, zero packages,
            ' IDAttivita 0, and the job ID.
            newAttivita = New AttivitaLavoro(attivita.Attivita.Codice, attivita.Sequenza + 1, attivita.Livello, "", "NUOVO", Nothing, Nothing, Nothing, Nothing, "", 0, 0, opPreferenziale, 0, 0, attivita.IDLavoro)
        Catch ex As Exception
            Try
                ' SerialTran is still Nothing when the failure happens before BeginTransaction,
                ' for example in the counter step. The Rollback then throws
                ' NullReferenceException, which is swallowed.
                SerialTran.Rollback()
            Catch

            End Try
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore creazione del nuovo Lavoro", ex)
            Throw New Exception("Errore nella creazione del nuovo Lavoro.", ex)
        End Try
        Return newAttivita
    End Function
    ''' <summary>
    ''' Returns the packages of a job, but only rows with UserMod set and, unless mostraEliminati is
    ''' True, not deleted. Missing insert data falls back in order: UserIns, then UserMod for the
    ''' author; DataIns, then DataMod, then Now for the time. A database error is logged and
    ''' rethrown wrapped.
    ''' </summary>
    Public Shared Function leggiDatiColli(ByVal IDLavoro As Long, Optional ByVal mostraEliminati As Boolean = False) As List(Of Collo)
        Dim strSql As String = "SELECT [ID],[IDLavoro],[IDAttivita],[Codice],ISNULL([Descrizione],'') AS Descrizione,[Scaricato],[ScaricatoIl],[ScaricatoDa],[Eliminato],[UserIns],[DataIns],[UserMod],[DataMod] FROM Colli WHERE (Colli.IDLavoro = @IDLavoro) AND [UserMod] IS NOT NULL" &
            If(mostraEliminati, "", " AND (Colli.Eliminato=0)")
        Dim cmdLeggiColli As New SqlClient.SqlCommand(strSql)
        leggiDatiColli = New List(Of Collo)
        Dim dr As SqlClient.SqlDataReader = Nothing

        cmdLeggiColli.Parameters.Add(New SqlClient.SqlParameter("@IDLavoro", SqlDbType.Int))
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmdLeggiColli.Parameters("@IDLavoro").Value = IDLavoro
                cmdLeggiColli.Connection = cnn
                dr = cmdLeggiColli.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        leggiDatiColli.Add(New Collo(
                                           Codice:=CType(dr("Codice"), String),
                                           inseritoDa:=CType(IIf(Not dr("UserIns") Is DBNull.Value, dr("UserIns"), CType(IIf(Not dr("UserMod") Is DBNull.Value, dr("UserMod"), Nothing), String)), String),
                                           inseritoIl:=CType(IIf(Not dr("DataIns") Is DBNull.Value, dr("DataIns"), CType(IIf(Not dr("DataMod") Is DBNull.Value, dr("DataMod"), Now), Date)), Date),
                                           IDLavoro:=CType(IIf(Not dr("IDLavoro") Is DBNull.Value, dr("IDLavoro"), 0), Long),
                                           IDAttivita:=CType(IIf(Not dr("IDAttivita") Is DBNull.Value, dr("IDAttivita"), 0), Long),
                                           Scaricato:=CType(IIf(Not dr("Scaricato") Is DBNull.Value, dr("Scaricato"), False), Boolean),
                                           ScaricatoDa:=CType(IIf(Not dr("ScaricatoDa") Is DBNull.Value, dr("ScaricatoDa"), Nothing), String),
                                           ScaricatoIl:=CType(IIf(Not dr("ScaricatoIl") Is DBNull.Value, dr("ScaricatoIl"), ""), String),
                                           Eliminato:=CType(IIf(Not dr("Eliminato") Is DBNull.Value, dr("Eliminato"), False), Boolean),
                                           ModificatoDa:=CType(IIf(Not dr("UserMod") Is DBNull.Value, dr("UserMod"), Nothing), String),
                                           ModificatoIl:=CType(IIf(Not dr("DataMod") Is DBNull.Value, dr("DataMod"), ""), String),
                                           Descrizione:=CType(IIf(Not dr("Descrizione") Is DBNull.Value, dr("Descrizione"), Nothing), String),
                                           ID:=CType(IIf(Not dr("ID") Is DBNull.Value, dr("ID"), 0), Long)))

                    End While
                End If
            End Using
        Catch ex As Exception
            leggiDatiColli.Clear()
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore nella lettura dei dati colli del lavoro " & IDLavoro.ToString, ex)
            Throw New Exception("Errore nella lettura dei dati colli del lavoro  " & IDLavoro, ex)
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A non-zero IDStato only selects the update branch. The update itself is keyed by IDAttivita,
    ''' so every differing state row of the activity is rewritten. IDStato 0 inserts a new state
    ''' row. Both run in a transaction held in the instance field. Hours and minutes are stored as
    ''' given: 1 and 75 stay 1 and 75 rather than becoming 2 and 15.
    ''' </summary>
    Public Sub aggiornaStatoAttivita(IDAttivita As Long, stato As String, utente As String, note As String, ore As Long, minuti As Long, avviataDa As String, avviataIl As Date?, terminataDa As String, terminataIl As Date?, Optional colli As Integer = 0, Optional IDStato As Long = 0)
        Try
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                TransactionSerializable = cnn.BeginTransaction(IsolationLevel.ReadCommitted)
                If IDStato <> 0 Then
                    cmdAggiornaStatoAttivita.Parameters("@Stato").Value = stato
                    cmdAggiornaStatoAttivita.Parameters("@Note").Value = IIf(note Is Nothing, "", note)
                    cmdAggiornaStatoAttivita.Parameters("@OreLavoro").Value = ore
                    cmdAggiornaStatoAttivita.Parameters("@MinutiLavoro").Value = minuti
                    cmdAggiornaStatoAttivita.Parameters("@Colli").Value = colli
                    If avviataDa Is Nothing Then
                        cmdAggiornaStatoAttivita.Parameters("@AvviataDa").Value = DBNull.Value
                    Else
                        cmdAggiornaStatoAttivita.Parameters("@AvviataDa").Value = avviataDa
                    End If
                    If Not avviataIl.HasValue Then
                        cmdAggiornaStatoAttivita.Parameters("@AvviataIl").Value = DBNull.Value
                    Else
                        cmdAggiornaStatoAttivita.Parameters("@AvviataIl").Value = avviataIl.ToString
                    End If
                    If terminataDa Is Nothing Then
                        cmdAggiornaStatoAttivita.Parameters("@TerminataDa").Value = DBNull.Value
                    Else
                        cmdAggiornaStatoAttivita.Parameters("@TerminataDa").Value = terminataDa
                    End If
                    If Not terminataIl.HasValue Then
                        cmdAggiornaStatoAttivita.Parameters("@TerminataIl").Value = DBNull.Value
                    Else
                        cmdAggiornaStatoAttivita.Parameters("@TerminataIl").Value = terminataIl.ToString
                    End If
                    cmdAggiornaStatoAttivita.Parameters("@UserMod").Value = utente
                    cmdAggiornaStatoAttivita.Parameters("@DataMod").Value = DateAndTime.Now
                    cmdAggiornaStatoAttivita.Parameters("@IDAttivita").Value = IDAttivita
                    cmdAggiornaStatoAttivita.Transaction = TransactionSerializable
                    cmdAggiornaStatoAttivita.Connection = cnn
                    cmdAggiornaStatoAttivita.ExecuteNonQuery()
                    cmdAggiornaStatoAttivita.Transaction = TransactionSerializable
                    cmdAggiornaStatoAttivita.Connection = cnn
                    cmdAggiornaStatoAttivita.ExecuteNonQuery()
                Else 'nuovo stato
                    cmdNuovoStatoAttivita.Parameters("@IDAttivita").Value = IDAttivita
                    cmdNuovoStatoAttivita.Parameters("@Stato").Value = stato
                    cmdNuovoStatoAttivita.Parameters("@Note").Value = If(note Is Nothing, "", note)
                    cmdNuovoStatoAttivita.Parameters("@OreLavoro").Value = ore
                    cmdNuovoStatoAttivita.Parameters("@MinutiLavoro").Value = minuti
                    cmdNuovoStatoAttivita.Parameters("@Colli").Value = colli
                    If avviataDa Is Nothing Then
                        cmdNuovoStatoAttivita.Parameters("@AvviataDa").Value = DBNull.Value
                    Else
                        cmdNuovoStatoAttivita.Parameters("@AvviataDa").Value = avviataDa
                    End If
                    If Not avviataIl.HasValue Then
                        cmdNuovoStatoAttivita.Parameters("@AvviataIl").Value = DBNull.Value
                    Else
                        cmdNuovoStatoAttivita.Parameters("@AvviataIl").Value = avviataIl.ToString
                    End If
                    If terminataDa Is Nothing Then
                        cmdNuovoStatoAttivita.Parameters("@TerminataDa").Value = DBNull.Value
                    Else
                        cmdNuovoStatoAttivita.Parameters("@TerminataDa").Value = terminataDa
                    End If
                    If Not terminataIl.HasValue Then
                        cmdNuovoStatoAttivita.Parameters("@TerminataIl").Value = DBNull.Value
                    Else
                        cmdNuovoStatoAttivita.Parameters("@TerminataIl").Value = terminataIl.ToString
                    End If
                    cmdNuovoStatoAttivita.Parameters("@UserIns").Value = utente
                    cmdNuovoStatoAttivita.Parameters("@DataIns").Value = DateAndTime.Now
                    cmdNuovoStatoAttivita.Transaction = TransactionSerializable
                    cmdNuovoStatoAttivita.Connection = cnn
                    cmdNuovoStatoAttivita.ExecuteNonQuery()
                End If
                TransactionSerializable.Commit()
            End Using
        Catch ex As Exception
            Try
                TransactionSerializable.Rollback()
            Catch

            End Try
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): LavoroManager", "Errore in inserimento/aggiornamento stato attività", ex)
            Throw New Exception("Errore in inserimento/aggiornamento stato attività.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares all instance commands, so the save methods can simply fill them in.
    ''' </summary>
    Public Sub New()
        initCmd()
    End Sub

    ''' <summary>
    ''' An immutable label row. The insert time arrives as text and is parsed with Date.TryParse;
    ''' text that cannot be parsed, or Nothing, leaves InseritoIl with no value.
    ''' </summary>
    Public Class Etichetta
        Private mID As Long
        Private mIDLavoro As Long
        Private mLavoro As String
        Private mDescrizione As String
        Private mInseritoDa As String
        Private mInseritoIl As Nullable(Of Date) = Nothing
        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property IDLavoro As Long
            Get
                Return mIDLavoro
            End Get
        End Property
        Public ReadOnly Property Descrizione As String
            Get
                Return mDescrizione
            End Get
        End Property
        Public ReadOnly Property InseritoDa As String
            Get
                Return mInseritoDa
            End Get
        End Property
        Public ReadOnly Property InseritoIl As Nullable(Of Date)
            Get
                Return mInseritoIl
            End Get
        End Property
        Public Sub New(ByVal IDLavoro As Long, Optional ByVal Descrizione As String = "", Optional ByVal inseritoDa As String = Nothing, Optional ByVal inseritoIl As String = Nothing, Optional ID As Long = 0)
            mID = ID
            mIDLavoro = IDLavoro
            mDescrizione = Descrizione
            mInseritoDa = inseritoDa
            Dim dd As Date
            If Not inseritoIl Is Nothing Then
                If Date.TryParse(inseritoIl, dd) Then
                    mInseritoIl = dd
                End If
            End If
        End Sub
    End Class
    Public Class PackingList
        Private mID As Long
        Private mIDLavoro As Long
        Private mIDCliente As String
        Private mIDEtichetta As Long
        Private mNote As String
        Private mRighe As List(Of PackingList_Riga)
        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property IDLavoro As Long
            Get
                Return mIDLavoro
            End Get
        End Property
        Public ReadOnly Property IDCliente As String
            Get
                Return mIDCliente
            End Get
        End Property
        Public ReadOnly Property IDEtichetta As Long
            Get
                Return mIDEtichetta
            End Get
        End Property
        Public ReadOnly Property Note As String
            Get
                Return mNote
            End Get
        End Property
        Public ReadOnly Property Righe As List(Of PackingList_Riga)
            Get
                Return mRighe
            End Get
        End Property
        Public Class PackingList_Riga
            Private mID As Long
            Private mIDT As Long
            Private mArticolo As String
            Private mDescrizione As String
            Private mBarcode As String
            Private mOrigine As String
            Private mQta As Decimal
            Private mNote As String
            Public ReadOnly Property ID As Long
                Get
                    Return mID
                End Get
            End Property
            Public ReadOnly Property IDT As Long
                Get
                    Return mIDT
                End Get
            End Property
            Public ReadOnly Property Articolo As String
                Get
                    Return mArticolo
                End Get
            End Property
            Public ReadOnly Property Descrizione As String
                Get
                    Return mDescrizione
                End Get
            End Property
            Public ReadOnly Property Barcode As String
                Get
                    Return mBarcode
                End Get
            End Property
            Public ReadOnly Property Origine As String
                Get
                    Return mOrigine
                End Get
            End Property
            Public ReadOnly Property Quantita As Decimal
                Get
                    Return mQta
                End Get
            End Property
            Public ReadOnly Property Note As String
                Get
                    Return mNote
                End Get
            End Property
        End Class
    End Class
    ''' <summary>
    ''' An immutable package row. Times other than InseritoIl arrive as text, and Nothing or ""
    ''' leave them without a value because Date.TryParse returns False for both.
    ''' </summary>
    Public Class Collo
        Private mID As Long
        Private mIDLavoro As Long
        Private mIDAttivita As Long
        Private mCodice As String
        Private mDescrizione As String
        Private mInseritoDa As String
        Private mInseritoIl As Date
        Private mModificatoDa As String = Nothing
        Private mModificatoIl As Nullable(Of Date) = Nothing
        Private mScaricato As Boolean = False
        Private mScaricatoDa As String = Nothing
        Private mScaricatoIl As Nullable(Of Date) = Nothing
        Private mEliminato As Boolean = False
        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property IDLavoro As Long
            Get
                Return mIDLavoro
            End Get
        End Property
        Public ReadOnly Property IDAttivita As Long
            Get
                Return mIDAttivita
            End Get
        End Property
        Public ReadOnly Property Codice As String
            Get
                Return mCodice
            End Get
        End Property
        Public ReadOnly Property Descrizione As String
            Get
                Return mDescrizione
            End Get
        End Property
        Public ReadOnly Property InseritoDa As String
            Get
                Return mInseritoDa
            End Get
        End Property
        Public ReadOnly Property InseritoIl As Date
            Get
                Return mInseritoIl
            End Get
        End Property
        Public ReadOnly Property ModificatoDa As String
            Get
                Return mModificatoDa
            End Get
        End Property
        Public ReadOnly Property ModificatoIl As Nullable(Of Date)
            Get
                Return mModificatoIl
            End Get
        End Property
        Public ReadOnly Property Scaricato As Boolean
            Get
                Return mScaricato
            End Get
        End Property
        Public ReadOnly Property ScaricatoDa As String
            Get
                Return mScaricatoDa
            End Get
        End Property
        Public ReadOnly Property ScaricatoIl As Nullable(Of Date)
            Get
                Return mScaricatoIl
            End Get
        End Property
        Public ReadOnly Property Eliminato As Boolean
            Get
                Return mEliminato
            End Get
        End Property
        Public Sub New(ByVal Codice As String, ByVal inseritoDa As String, ByVal inseritoIl As Date, Optional ByVal IDLavoro As Long = 0, Optional ByVal IDAttivita As Long = 0, Optional ByVal Scaricato As Boolean = False, Optional ByVal ScaricatoDa As String = Nothing, Optional ByVal ScaricatoIl As String = Nothing, Optional ByVal Eliminato As Boolean = False, Optional ByVal ModificatoDa As String = Nothing, Optional ByVal ModificatoIl As String = Nothing, Optional ByVal Descrizione As String = "", Optional ByVal ID As Long = 0)
            mID = ID
            mIDLavoro = IDLavoro
            mIDAttivita = IDAttivita
            mCodice = Codice
            mDescrizione = Descrizione
            mInseritoDa = inseritoDa
            mInseritoIl = inseritoIl
            mScaricato = Scaricato
            mScaricatoDa = ScaricatoDa
            Dim dd As Date
            If Date.TryParse(ScaricatoIl, dd) Then
                mScaricatoIl = dd
            End If
            mEliminato = Eliminato
            mModificatoDa = ModificatoDa
            If Date.TryParse(ModificatoIl, dd) Then
                mModificatoIl = dd
            End If
        End Sub
    End Class
    ''' <summary>
    ''' An attachment. A non-blank EliminatoDa is the deletion mark that salvaAllegati,
    ''' salvaAllegato and aggiornaTabellaAllegati test. ID 0 means the row has not been stored yet.
    ''' </summary>
    Public Class Allegato
        Private mID As Long
        Private mIDLavoro As Long
        Private mPathFile As String
        Private mNote As String
        Private mInseritoDa As String
        Private mInseritoIl As Date
        Private mEliminatoDa As String = Nothing
        Private mEliminatoIl As Nullable(Of Date)
        Public Property ID As Long
            Get
                Return mID
            End Get
            Set(value As Long)
                mID = value
            End Set
        End Property
        Public Property IDLavoro As Long
            Get
                Return mIDLavoro
            End Get
            Set(value As Long)
                mIDLavoro = value
            End Set
        End Property
        Public Property PathFile As String
            Get
                Return mPathFile
            End Get
            Set(value As String)
                mPathFile = value
            End Set
        End Property
        Public Property Note As String
            Get
                Return mNote
            End Get
            Set(value As String)
                mNote = value
            End Set
        End Property
        Public Property InseritoDa As String
            Get
                Return mInseritoDa
            End Get
            Set(value As String)
                mInseritoDa = value
            End Set
        End Property
        Public Property InseritoIl As Date
            Get
                Return mInseritoIl
            End Get
            Set(value As Date)
                mInseritoIl = value
            End Set
        End Property
        Public Property EliminatoDa As String
            Get
                Return mEliminatoDa
            End Get
            Set(value As String)
                mEliminatoDa = value
            End Set
        End Property
        Public Property EliminatoIl As Nullable(Of Date)
            Get
                Return mEliminatoIl
            End Get
            Set(value As Nullable(Of Date))
                mEliminatoIl = value
            End Set
        End Property
        Public Sub New(ByVal pathFile As String, ByVal inseritoDa As String, ByVal inseritoIl As Date, Optional note As String = Nothing, Optional EliminatoDa As String = Nothing, Optional EliminatoIl As String = Nothing, Optional IDLavoro As Long = 0, Optional ID As Long = 0)
            mID = ID
            mIDLavoro = IDLavoro
            mPathFile = pathFile
            mNote = note
            mInseritoDa = inseritoDa
            mInseritoIl = inseritoIl
            mEliminatoDa = EliminatoDa
            Dim dd As Date
            ' EliminatoIl arrives as text; getAllegati passes "" for NULL, and that fails to
            ' parse, leaving no value.
            If Date.TryParse(EliminatoIl, dd) Then
                mEliminatoIl = dd
            End If
        End Sub
    End Class
    ''' <summary>
    ''' An activity of a job together with its latest state. Only Sequenza, Note and
    ''' OperatorePreferenziale can be changed after construction, and the Attivita property holds
    ''' the definition looked up from the code.
    ''' </summary>
    Public Class AttivitaLavoro
        Private mID As Long
        Private mIDLavoro As Long
        Private mSequenza As Integer
        Private mLivello As Integer
        Private mNote As String = ""
        Private mOperatorePreferenziale As String = ""
        Private mStato As String
        Private mOreLavoro As Integer = 0
        Private mMinutiLavoro As Integer = 0
        Private mNoteOperatore As String = ""
        Private mColli As Integer = 0
        Private mAvviataDa As String = Nothing
        Private mAvviataIl As Nullable(Of Date) = Nothing
        Private mTerminataDa As String = Nothing
        Private mTerminataIl As Nullable(Of Date) = Nothing
        Private mdefAttivita As AttivitaManager.Attivita
        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property
        Public ReadOnly Property IDLavoro As Long
            Get
                Return mIDLavoro
            End Get
        End Property
        Public ReadOnly Property Attivita As AttivitaManager.Attivita
            Get
                Return mdefAttivita
            End Get
        End Property
        Public Property Sequenza As Integer
            Get
                Return mSequenza
            End Get
            Set(value As Integer)
                mSequenza = value
            End Set
        End Property
        Public ReadOnly Property Livello As Integer
            Get
                Return mLivello
            End Get
        End Property
        Public Property Note As String
            Get
                Return mNote
            End Get
            Set(value As String)
                mNote = value
            End Set
        End Property
        Public ReadOnly Property Stato As String
            Get
                Return mStato
            End Get
        End Property
        Public ReadOnly Property AvviataDa As String
            Get
                Return mAvviataDa
            End Get
        End Property
        Public ReadOnly Property AvviataIl As Nullable(Of Date)
            Get
                Return mAvviataIl
            End Get
        End Property
        Public ReadOnly Property TerminataDa As String
            Get
                Return mTerminataDa
            End Get
        End Property
        Public ReadOnly Property TerminataIl As Nullable(Of Date)
            Get
                Return mTerminataIl
            End Get
        End Property
        Public ReadOnly Property NoteOperatore As String
            Get
                Return mNoteOperatore
            End Get
        End Property
        Public ReadOnly Property OreLavoro As Integer
            Get
                Return mOreLavoro
            End Get
        End Property
        Public ReadOnly Property MinutiLavoro As Integer
            Get
                Return mMinutiLavoro
            End Get
        End Property

        Public ReadOnly Property Colli As Integer
            Get
                Return mColli
            End Get
        End Property
        Public Property OperatorePreferenziale As String
            Get
                Return mOperatorePreferenziale
            End Get
            Set(value As String)
                mOperatorePreferenziale = value
            End Set
        End Property
        Public Sub New(ByVal CodiceAttivita As String, Optional ByVal Sequenza As Integer = 0, Optional ByVal Livello As Integer = 0, Optional ByVal Note As String = "", Optional ByVal Stato As String = "", Optional ByVal AvviataDa As String = Nothing, Optional ByVal AvviataIl As String = Nothing, Optional ByVal TerminataDa As String = Nothing, Optional ByVal TerminataIl As String = Nothing, Optional ByVal NoteOperatore As String = "", Optional ByVal OreLavorate As Integer = 0, Optional ByVal MinutiLavorati As Integer = 0, Optional ByVal OperatorePreferenziale As String = "", Optional ByVal Colli As Integer = 0, Optional ByVal IDAttivita As Long = 0, Optional ByVal IDLavoro As Long = 0)
            mID = IDAttivita
            mIDLavoro = IDLavoro
            ' Each constructor call creates an AttivitaManager and looks up the definition by
            ' code, so loading a job with many activities makes one lookup per activity.
            With New AttivitaManager
                mdefAttivita = .leggi(CodiceAttivita)
            End With
            mSequenza = Sequenza
            mLivello = Livello
            mNote = Note
            mStato = Stato
            mAvviataDa = AvviataDa
            Dim dd As Date
            ' The text is parsed with TryParse first, so CDate runs only on text that parses. Text
            ' that cannot be parsed leaves the time empty instead of throwing.
            If Date.TryParse(AvviataIl, dd) Then
                mAvviataIl = CDate(AvviataIl)
            Else
                mAvviataIl = Nothing
            End If
            mTerminataDa = TerminataDa
            If Date.TryParse(TerminataIl, dd) Then
                mTerminataIl = CDate(TerminataIl)
            Else
                mTerminataIl = Nothing
            End If
            ' Hours and minutes are normalised through total minutes. For example, 1 h and 75 min
            ' gives 135 minutes, stored as 2 h 15 min. Fix rounds toward zero, so -1 h and 30 min
            ' gives -30 minutes, stored as 0 h and -30 min.
            Dim tmp As Long = (OreLavorate * 60) + MinutiLavorati
            mOreLavoro = Fix(tmp / 60)
            mMinutiLavoro = tmp Mod 60
            mNoteOperatore = NoteOperatore
            mOperatorePreferenziale = OperatorePreferenziale
            mColli = Colli
        End Sub
    End Class
    ''' <summary>
    ''' A job with its client data, documents, activities, attachments and packages. Materials and
    ''' processing steps are kept as ';'-joined strings and exposed as arrays.
    ''' </summary>
    Public Class Lavoro
        Private mID As Long
        Private mCliente As String
        Private mRagioneSociale As String
        Private mRecapiti As String
        Private mReferente As String
        Private mRecapitiReferente As String
        Private mSettore As String
        Private mRuolo As String
        Private mNoteAmministrative As String
        Private mLavorazione As String
        Private mTipoDocumento As String
        Private mCodiceDocumento As String
        Private mDataDocumento As Date
        Private mMateriale As String = ""
        Private mAllegati As List(Of LavoroManager.Allegato)
        Private mDataCreazione As Date
        Private mDataConsegna As Nullable(Of Date)
        Private mConsegnaMezzo As String
        Private mOrdEsecuzione As Integer = 0
        Private mPriorita As String
        Private mStato As String
        Private mLavorabile As Boolean
        Private mAttivita As List(Of AttivitaLavoro)
        Private mColli As List(Of Collo)
        Private mNumCommessa As String
        Public Property ID As Long
            Get
                Return mID
            End Get
            Set(value As Long)
                mID = value
            End Set
        End Property
        Public ReadOnly Property CodiceCliente As String
            Get
                Return mCliente
            End Get
        End Property
        Public ReadOnly Property RagioneSocialeCliente As String
            Get
                Return mRagioneSociale
            End Get
        End Property
        Public ReadOnly Property Recapiti As String
            Get
                Return mRecapiti
            End Get
        End Property
        Public ReadOnly Property Referente As String
            Get
                Return mReferente
            End Get
        End Property
        Public ReadOnly Property SettoreCliente As String
            Get
                Return mSettore
            End Get
        End Property
        Public ReadOnly Property RuoloCliente As String
            Get
                Return mRuolo
            End Get
        End Property
        Public ReadOnly Property RecapitiReferente As String
            Get
                Return mRecapitiReferente
            End Get
        End Property
        Public ReadOnly Property TipoDocumento As String
            Get
                Return mTipoDocumento
            End Get
        End Property
        Public ReadOnly Property CodiceDocumento As String
            Get
                Return mCodiceDocumento
            End Get
        End Property
        Public ReadOnly Property DataDocumento As Date
            Get
                Return mDataDocumento
            End Get
        End Property
        Public ReadOnly Property MaterialeRicevuto As String()
            Get
                ' Split turns an empty string into one empty element, and salvaLavoro's join and
                ' trim turn that back into "".
                Return Split(mMateriale, ";")
            End Get
        End Property
        Public ReadOnly Property Allegati As List(Of Allegato)
            Get
                Return mAllegati
            End Get
        End Property
        Public ReadOnly Property NoteAmministrative As String
            Get
                Return mNoteAmministrative
            End Get
        End Property
        Public ReadOnly Property Lavorazioni As String()
            Get
                Return Split(mLavorazione, ";")
            End Get
        End Property
        Public ReadOnly Property DataCreazione As Date
            Get
                Return mDataCreazione
            End Get
        End Property
        Public ReadOnly Property DataConsegna As Nullable(Of Date)
            Get
                Return mDataConsegna
            End Get
        End Property
        Public ReadOnly Property ConsegnaMezzo As String
            Get
                Return mConsegnaMezzo
            End Get
        End Property
        Public ReadOnly Property Priorita As String
            Get
                Return mPriorita
            End Get
        End Property
        Public ReadOnly Property Stato As String
            Get
                Return mStato
            End Get
        End Property
        Public Property Colli As List(Of Collo)
            Get
                Return mColli
            End Get
            Set(value As List(Of Collo))
                mColli = value
            End Set
        End Property
        Public ReadOnly Property ColliCaricati As Integer
            Get
                ' Counts every loaded package. mColli is set only by the constructor argument or
                ' the Colli setter, so it is Nothing unless one of them was used, and this then
                ' throws. getLavoro fills it through leggiDatiColli.
                Return mColli.Count
            End Get
        End Property
        Public ReadOnly Property ColliScaricati As Integer
            Get
                Return mColli.FindAll(AddressOf colloscaricato).Count
            End Get
        End Property
        ''' <summary>
        ''' The predicate for ColliScaricati: counts only packages marked Scaricato.
        ''' </summary>
        Private Function colloscaricato(ByVal collo As Collo) As Boolean
            Return collo.Scaricato
        End Function
        Public Property Attivita As List(Of AttivitaLavoro)
            Get
                Return mAttivita
            End Get
            Set(value As List(Of AttivitaLavoro))
                mAttivita = value
            End Set
        End Property
        Public Property OrdineEsecuzione As Integer
            Get
                Return mOrdEsecuzione
            End Get
            Set(value As Integer)
                mOrdEsecuzione = value
            End Set
        End Property
        Public Property Lavorabile As Boolean
            Get
                Return mLavorabile
            End Get
            Set(value As Boolean)
                mLavorabile = value
            End Set
        End Property
        Public Property NumCommessa As String
            Get
                Return mNumCommessa
            End Get
            Set(value As String)
                mNumCommessa = value
            End Set
        End Property
        ''' <summary>
        ''' mID is assigned first because the attachment and state lookups at the end of the
        ''' constructor depend on it. Dates outside the SqlDateTime range are stored as no value.
        ''' With no Allegati given, the attachments are read from the database, and for ID 0 that
        ''' query asks for IDLavoro 0.
        ''' </summary>
        Public Sub New(ByVal CodiceCliente As String, ByVal RagioneSocialeCliente As String, ByVal TipoDocumento As String, ByVal CodiceDocumento As String, ByVal DataDocumento As Date, _
            Optional NumCommessa As String = "", Optional ByVal SettoreCliente As String = "", Optional RuoloCliente As String = "", Optional ByVal Recapiti As String = "", Optional Referente As String = "", _
            Optional RecapitiReferente As String = "", Optional MaterialeRicevuto As String = "", Optional ByVal Allegati As List(Of LavoroManager.Allegato) = Nothing, Optional ByVal Lavorazioni As String = "", _
            Optional NoteAmministrative As String = "", Optional ByVal DataCreazione As Date = Nothing, Optional ByVal DataConsegna As Date = Nothing, _
            Optional ConsegnaMezzo As String = "", Optional ByVal Priorita As String = "", Optional ByVal Colli As List(Of Collo) = Nothing, Optional OrdineEsecuzione As Integer = 0, Optional Lavorabile As Boolean = False, _
            Optional ByVal Attivita As List(Of AttivitaLavoro) = Nothing, Optional ByVal IDLavoro As Long = 0)
            mID = IDLavoro
            mCliente = CodiceCliente
            mRagioneSociale = RagioneSocialeCliente
            mTipoDocumento = TipoDocumento
            mCodiceDocumento = CodiceDocumento
            mDataDocumento = DataDocumento
            mNumCommessa = NumCommessa
            mRecapiti = Recapiti
            mReferente = Referente
            mRecapitiReferente = RecapitiReferente
            mSettore = SettoreCliente
            mRuolo = RuoloCliente
            mMateriale = MaterialeRicevuto
            mLavorazione = Lavorazioni
            mNoteAmministrative = NoteAmministrative
            ' A DataCreazione left at its default Date is below SqlDateTime.MinValue, so it stays
            ' at the default. salvaLavoro then writes it as NULL because it fails the same range
            ' test.
            If DataCreazione >= CDate(SqlTypes.SqlDateTime.MinValue) And DataCreazione <= CDate(SqlTypes.SqlDateTime.MaxValue) Then
                mDataCreazione = DataCreazione
            Else
                mDataCreazione = Nothing
            End If
            If DataConsegna >= CDate(SqlTypes.SqlDateTime.MinValue) And DataConsegna <= CDate(SqlTypes.SqlDateTime.MaxValue) Then
                mDataConsegna = DataConsegna
            Else
                mDataConsegna = Nothing
            End If
            mConsegnaMezzo = ConsegnaMezzo
            mPriorita = Priorita
            mColli = Colli
            mOrdEsecuzione = OrdineEsecuzione
            mLavorabile = Lavorabile
            If Not Attivita Is Nothing Then
                mAttivita = Attivita
            Else
                mAttivita = New List(Of AttivitaLavoro)
            End If
            If Not Allegati Is Nothing Then
                mAllegati = Allegati
            Else
                ' Live attachments only: getAllegati is called with mostraEliminati False, so
                ' deleted ones are not in the list. salvaAllegati then leaves their rows
                ' untouched, and their files are deleted from the folder.
                mAllegati = LavoroManager.getAllegati(mID, False)
            End If
            ' The state is computed last, from the stored job. An unsaved job (ID 0) gets "NUOVO"
            ' without a query.
            mStato = getStatoLavoro(Me)
        End Sub
    End Class
End Class
End Namespace
