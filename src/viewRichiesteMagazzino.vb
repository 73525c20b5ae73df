' Backs a warehouse request screen whose three pages are switched in code rather than by visible
' tabs: one enters a material request for an article, one lists open requests for cancellation or
' editing, and one exports pending requests to a tab-separated .xls file and a semicolon-separated
' .txt file. All three pages work on the RichiesteMag table, whose Stato column moves through the
' STATO_RICHIESTA values: insertion writes NUOVA, cancellation and export advance it, and a dated
' purge deletes exported rows. On the request page, caricaDatiArticolo must load an article before
' inserisciRichiesta can run, and edBarcode holds the code that was last loaded. Switching page
' resets that page's inputs. When CFGManager.ScaricoAutomatico is set, opening the export page
' exports at once and then ends the program.
Imports System.IO
Imports StatoAttivita.fendalia.common
Imports StatoAttivita.VistaMagazzino
Imports CrystalDecisions.Shared

Public Class viewRichiesteMagazzino
    Inherits viewBase

#Region " Variabili Private " '=============================================================
    ''' <summary>
    ''' Numeric values stored in RichiesteMag.Stato. In the code shown, an insert writes 0, export
    ''' moves 0 to 1 and 2 to 3, deletion from the grid moves 0 to 4 and 1 to 2, and the dated purge
    ''' removes rows in 1 or 3. The list grid shows only 0 and 1, and the export grid shows only 0
    ''' and 2.
    ''' </summary>
    Enum STATO_RICHIESTA
        NUOVA = 0
        ACQUISITA = 1
        ''' <summary>
        ''' This value is also hard-coded as the literal 2 in scriviFileEsportazione, so renumbering
        ''' it would change which export lines are negated and which are left out of the .txt.
        ''' </summary>
        CANCELLATA = 2
        CANCELLATAACQUISITA = 3
        CANCELLATANONACQUISITA = 4
    End Enum
#End Region

    '***************************************************************************
    '   Metodi Private
    '***************************************************************************
    Private Sub VistaCaricata(ByVal NomeVista As String)
        Try
            ' The handler removes itself before doing anything else, so it runs once per
            ' subscription whether or not the loaded view is this one.
            RemoveHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata

            ' A substring test on the view name, so any loaded view whose name contains this
            ' form's Name also brings the request page forward and focuses the code box.
            If NomeVista.Contains(Me.Name) Then
                Me.uiTabRichiesta.BringToFront()
                Me.uiTab.SelectedTab = Me.uiTabRichiesta
                edCodice.SelectAll()
                edCodice.Focus()
            End If
        Catch ex As Exception
            ' The error is only logged; the user sees no message.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore in carico dati finestra", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting everything on focus lets a scanned or typed code replace the previous one,
    ''' including the placeholder text.
    ''' </summary>
    Private Sub edCodice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodice.GotFocus
        edCodice.SelectAll()
    End Sub

    ''' <summary>
    ''' The stock query (CodArt, TotGiacenza), also used by viewMagazzino. With FiltroDeposito it
    ''' takes the parameter @CodDep.
    ''' </summary>
    Friend Shared Function sqlQtaGiacenza() As String
        ' Stock per article is this year's movements plus the opening balance. Each movement row
        ' adds QtaBase times the reason's FlagQtaGiacenza, and a NULL QtaBase counts as 0. Only
        ' rows from 1 January of the current year up to now are included. Opening rows count when
        ' CodEsercizio is the current year or NULL. Example: opening 10, a load of 5 with flag 1
        ' and an unload of 3 with flag -1 give 10 + 5 - 3 = 12.
        Dim strSQLQtaGiacenza As String = "SELECT CodArt,SUM(GiacenzaIniziale + GiacenzaAttuale) AS TotGiacenza " _
                                        & "FROM (" _
                                        & "SELECT MAGMovRighe.CodArt,0 As GiacenzaIniziale,SUM(ISNULL(MAGMovRighe.QtaBase, 0) * MAGCausaliMagazzino.FlagQtaGiacenza) AS GiacenzaAttuale " _
                                        & "FROM MAGMovRighe INNER JOIN MAGMovDettaglioRighe ON (MAGMovRighe.IdMovMAg =  MAGMovDettaglioRighe.IdMovMag AND  MAGMovRighe.IDRiga = MAGMovDettaglioRighe.IDRiga) INNER JOIN MAGCausaliMagazzino " & _
                                        "ON MAGMovDettaglioRighe.CodCausale = MAGCausaliMagazzino.CodCausale " _
                                        & "WHERE " & If(CFGManager.FiltroDeposito, "(MAGMovDettaglioRighe.CodDep = @CodDep) AND ", "") _
                                        & "(MAGMovRighe.DataReg Between convert(datetime,datename(Year,getdate())+ '-01-01',102) AND getdate()) " _
                                        & "GROUP BY MAGMovRighe.CodArt  " _
                                        & "UNION ALL " _
                                        & "SELECT MAGQtaDepositiIniz.CodArt,QtaGiacenza AS GiacenzaIniziale,0 As GiacenzaAttuale " _
                                        & "FROM MAGQtaDepositiIniz " _
                                        & "WHERE " & If(CFGManager.FiltroDeposito, "(MAGQtaDepositiIniz.CodDep = @CodDep) AND ", "") _
                                        & "(MAGQtaDepositiIniz.CodEsercizio = Year(getdate()) OR MAGQtaDepositiIniz.CodEsercizio Is Null) " _
                                        & ") AS TMPQtaGiacenza " _
                                        & "GROUP BY CodArt "
        ' With FiltroDeposito on, @CodDep appears twice in the text, so the caller must add that
        ' parameter once to the command.
        Return strSQLQtaGiacenza
    End Function

    ''' <summary>
    ''' Looks up the code in edCodice and fills the description, the three unit entries, the default
    ''' quantity, the stock and the expired flag. If no row matches, it clears the form instead.
    ''' edBarcode must already hold the code, because cmdConferma compares the two fields to decide
    ''' whether to reload or to insert.
    ''' </summary>
    Private Sub caricaDatiArticolo()
        Dim db As New SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim cnn As SqlClient.SqlConnection
        ' Default quantity proposed to the user; it becomes 0.5 only for the unit name tested
        ' below.
        Dim qta As Double = 1.0
        Dim strSQLQtaGiacenza As String = sqlQtaGiacenza()

        Try
            ' TOP(1) with a lookup by code yields at most one row. The LEFT JOINs keep the article
            ' even when it has no units or no stock row. A NULL FineValidita is replaced by the
            ' current time, so such an article is never flagged as expired.
            Dim strSQL As String = "SELECT TOP(1) MagAnagraficaArticoli.CodArt, MagAnagraficaArticoli.Descrizione, " _
                                    & " ISNULL([FineValidita],GETDATE()) AS [FineValidita], GETDATE() AS [Data], " _
                                    & " MagUnitaMisura.Descrizione as UM , null as QtaMax, " _
                                    & " MisuraAcq.Descrizione as UMAcq , null as QtaMaxAcq, " _
                                    & " MisuraVend.Descrizione as UMVend , null as QtaMaxVend, " _
                                    & " ISNULL(MAGQtaGiacenza.TotGiacenza,0) AS Giacenza " _
                                    & " FROM MAGAnagraficaArticoli LEFT JOIN MAGUnitaMisura ON MagAnagraficaArticoli.CodUnMisBase=MagUnitaMisura.CodUnMis " _
                                    & " LEFT JOIN MAGUnitaMisura as MisuraAcq ON MagAnagraficaArticoli.CodUnMisAcq=MisuraAcq.CodUnMis " _
                                    & " LEFT JOIN MAGUnitaMisura as MisuraVend ON MagAnagraficaArticoli.CodUnMisVend=MisuraVend.CodUnMis " _
                                    & " LEFT JOIN (" & strSQLQtaGiacenza & ") AS MAGQtaGiacenza ON MagAnagraficaArticoli.CodArt=MAGQtaGiacenza.CodArt"

            ' With the depot filter, only articles linked through MagArticoliProduzione to the
            ' configured source depot are found, and any other code takes the not-found branch.
            If CFGManager.FiltroDeposito Then
                strSQL &= " INNER JOIN MagArticoliProduzione ON MagAnagraficaArticoli.CodArt=MagArticoliProduzione.CodArt "
            End If

            strSQL &= " WHERE MagAnagraficaArticoli.CodArt=@CodArt "

            If CFGManager.FiltroDeposito Then
                strSQL &= " AND MagArticoliProduzione.CodDepProvenienza=@CodDep"
            End If

            ' Articles whose TipoArticolo is 2 are excluded, so they also take the not-found
            ' branch.
            If CFGManager.FiltroTipoArticolo Then
                strSQL &= " AND (MAGAnagraficaArticoli.TipoArticolo <> 2)"
            End If

            ' The Using block disposes this connection even when the query throws, and the outer
            ' Catch then reports the error.
            cnn = New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
            Using (cnn)
                cnn.Open()
                db.CommandText = strSQL
                ' The code is passed as typed in edCodice, which the callers shown have already
                ' upper-cased.
                db.Parameters.AddWithValue("@CodArt", edCodice.Text)
                If CFGManager.FiltroDeposito Then
                    db.Parameters.AddWithValue("@CodDep", CFGManager.CodiceFiltroDeposito)
                End If
                db.Connection = cnn
                dr = db.ExecuteReader

                ' Read returns False when the filters leave no row, which sends control to the
                ' reset branch.
                If dr.Read Then

                    ' A NULL description is shown as "--", so a found article never leaves
                    ' edDescrizione empty.
                    If dr.Item("Descrizione") IsNot DBNull.Value Then
                        edDescrizione.Text = dr.Item("Descrizione").ToString()
                    Else
                        edDescrizione.Text = "--"
                    End If

                    ' The index is reset before Clear. The -1 index fires SelectedIndexChanged,
                    ' which cmbUM_SelectedIndexChanged ignores.
                    cmbUM.SelectedIndex = -1
                    cmbUM.Items.Clear()
                    ' Each of the three units adds one item, using "<VUOTA>" when the unit is
                    ' NULL, so the list always has three entries in a fixed order: base, purchase,
                    ' sale. That order is what cmbUM_SelectedIndexChanged relies on.
                    If dr.Item("UM") IsNot DBNull.Value Then
                        cmbUM.Items.Add(dr.Item("UM").ToString)
                        ' Exact, case-sensitive string match on the base unit's description; only
                        ' this text proposes 0.5 instead of 1.
                        If dr.Item("UM").ToString = "Rotolo" Then
                            qta = 0.5
                        Else
                            qta = 1.0
                        End If
                    Else
                        cmbUM.Items.Add("<VUOTA>")
                    End If

                    If dr.Item("UMAcq") IsNot DBNull.Value Then
                        cmbUM.Items.Add(dr.Item("UmAcq").ToString)
                    Else
                        cmbUM.Items.Add("<VUOTA>")
                    End If

                    If dr.Item("UMVend") IsNot DBNull.Value Then
                        cmbUM.Items.Add(dr.Item("UmVend").ToString)
                    Else
                        cmbUM.Items.Add("<VUOTA>")
                    End If

                    ' Index 1 is always present because of the three fixed entries, so the
                    ' purchase unit (or "<VUOTA>") is preselected, and its text is what
                    ' inserisciRichiesta stores in UM.
                    cmbUM.SelectedIndex = 1
                    Me.edQta.Value = qta
                    Me.edGiacenza.Value = dr.Item("Giacenza")
                    ' Compares the end of validity with the server's current time read in the same
                    ' row. Example: FineValidita yesterday and Data today gives True. A NULL end
                    ' date becomes Data itself, so the comparison is False.
                    Me.chkScaduto.Checked = CDate(dr.Item("FineValidita")) < CDate(dr.Item("Data"))
                    ' Starts the keyboard chain: Enter in the notes moves to quantity, and Enter
                    ' in quantity moves to the confirm button.
                    edNote.Focus()

                Else
                    'Messaggio articolo non trovato
                    Me.edQta.Value = 0
                    ' Not found or filtered out. Clearing edBarcode makes the next Confirm reload
                    ' the article instead of inserting, so a request cannot be saved for an
                    ' unknown code.
                    Me.edGiacenza.Value = 0
                    Me.chkScaduto.Checked = False
                    Me.edDescrizione.Text = ""
                    Me.edBarcode.Text = ""
                    cmbUM.SelectedIndex = -1
                    cmbUM.Items.Clear()
                    edCodice.SelectAll()
                End If
                cnn.Close()
            End Using

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore nella lettura dei dati Articolo.", ex)
            ' Any failure, including a failed connection, is both logged and shown. The form keeps
            ' whatever values were already set.
            frmMsgBox.MostraMessaggio("Errore nella lettura dei dati Articolo:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            ' The reader is closed here because it was opened outside a Using block.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then inserts one request with state NUOVA and the current client
    ''' time. On success it clears notes and quantity, so the quantity check in cmdConferma blocks
    ''' an immediate second insert.
    ''' </summary>
    Private Sub inserisciRichiesta()
        Dim cmd As New SqlClient.SqlCommand()

        Try
            ' The Yes/No dialog's result drives the branch. Declining returns focus to the code
            ' without writing anything.
            If frmMsgBox.MostraMessaggio("Sei sicuro di voler richiedere l'articolo " & vbNewLine & "'" & _
                                         edCodice.Text & " - " & edDescrizione.Text & _
                                         "'" & vbNewLine & "in quantità " & edQta.Text & "?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then

                cmd.CommandText = "INSERT INTO [RichiesteMag] ([CodArt],[Descrizione],[Quantita],[Data],[Stato],[Note],[UM]) VALUES (@CodArt,@Descrizione,@Quantita,@Data,@Stato,@Note,@UM)"
                cmd.Parameters.Add("@CodArt", SqlDbType.NVarChar, 50)
                cmd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255)
                cmd.Parameters.Add("@Quantita", SqlDbType.Decimal)
                cmd.Parameters.Add("@Data", SqlDbType.DateTime)
                cmd.Parameters.Add("@Stato", SqlDbType.Int)
                cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 255)
                cmd.Parameters.Add("@UM", SqlDbType.NVarChar, 20)

                ' The code is upper-cased again here, so a request is always saved in upper case.
                cmd.Parameters("@CodArt").Value = edCodice.Text.ToUpper
                cmd.Parameters("@Descrizione").Value = edDescrizione.Text
                ' The Double from the quantity editor is sent through a Decimal parameter.
                cmd.Parameters("@Quantita").Value = CType(edQta.Value, Double)
                cmd.Parameters("@Data").Value = Now
                ' 0 is STATO_RICHIESTA.NUOVA, the only state the request page ever writes.
                cmd.Parameters("@Stato").Value = 0
                cmd.Parameters("@Note").Value = edNote.Text
                ' Stores the text of the selected unit, which can be the placeholder "<VUOTA>"
                ' when that unit was NULL.
                cmd.Parameters("@UM").Value = cmbUM.Text

                Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                    cmd.Connection = cnn
                    cmd.ExecuteScalar()
                End Using

                edNote.Clear()
                edQta.Value = 0
                edCodice.Focus()
                edCodice.SelectAll()
            Else
                edCodice.Focus()
                edCodice.SelectAll()
                Exit Sub

            End If

        Catch ex As Exception
            ' The error is shown but not logged, and the form inputs are left as they were.
            frmMsgBox.MostraMessaggio("Errore nella richiesta di materiale: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try

    End Sub

    '***************************************************************************
    '   Metodi Eventi Controlli
    '***************************************************************************

    Private Sub btnCercaArticolo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCercaArticolo.Click
        ricercaArticoli()
    End Sub

    Private Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        ' The placeholder is the text the page sets when it is shown, so it counts as empty.
        If edCodice.Text.Trim = "" OrElse edCodice.Text = "<Inserisci Codice Articolo>" Then
            frmMsgBox.MostraMessaggio("Seleziona un codice articolo.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edCodice.SelectAll()
            edCodice.Focus()
            Exit Sub
        End If

        ' edBarcode holds the code last loaded. A different code means this press only loads the
        ' article and stops. Example: typing "ab12" becomes "AB12", which differs from the stored
        ' value, so the article is loaded; the next press finds them equal and moves on to the
        ' checks below.
        If edCodice.Text.ToUpper <> edBarcode.Text Then
            edCodice.Text = edCodice.Text.ToUpper
            edBarcode.Text = edCodice.Text
            caricaDatiArticolo()
            Exit Sub
        End If

        ' After an insert the quantity is reset to 0, so each request needs a fresh non-zero
        ' quantity; negative values pass this check.
        If edQta.Text.Trim = "" OrElse CDbl(edQta.Value) = 0 Then
            frmMsgBox.MostraMessaggio("Inserisci una quantità diversa da 0.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edQta.SelectAll()
            edQta.Focus()
            Exit Sub
        End If


            ' For an expired article the question defaults to No; declining returns to the code
            ' without inserting.
            If Me.chkScaduto.Checked AndAlso Not frmMsgBox.MostraMessaggio("L'articolo è scaduto!" & vbNewLine & _
                                                               "Sei sicuro di voler richiedere questo articolo?", _
                                                                frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                edCodice.Focus()
                edCodice.SelectAll()
                Exit Sub
            End If
            inserisciRichiesta()
    End Sub

    Private Sub edCodice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles edCodice.KeyPress
        ' *********************************************************************************
        ' Controllo il valore del tasto premuto
        ' *********************************************************************************
        Select Case e.KeyChar
            ' Enter on an empty code or on the placeholder opens the search dialog; any other text
            ' is upper-cased, recorded as loaded and looked up.
            Case Chr(Keys.Enter)
                If edCodice.Text = "" OrElse edCodice.Text = "<Inserisci Codice Articolo>" Then
                    ricercaArticoli()
                Else
                    edCodice.Text = edCodice.Text.ToUpper
                    edBarcode.Text = edCodice.Text
                    caricaDatiArticolo()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' The code is read from the dialog and loaded whatever way the dialog was closed. The dialog
    ''' is disposed only after its Codice has been read.
    ''' </summary>
    Private Sub ricercaArticoli()
        Dim frmRicerca As New frmRicercaArticolo
        frmRicerca.ShowDialog(Me)
        edCodice.Text = frmRicerca.Codice.ToUpper
        edBarcode.Text = edCodice.Text
        caricaDatiArticolo()
        frmRicerca.Dispose()
    End Sub


    Private Sub viewMagazzino_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub frmRichiesteMagazzino_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' Pairs with VistaCaricata, which unsubscribes itself, so each load of this form focuses
        ' the request page at most once.
        AddHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata

    End Sub

    Private Sub edNote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles edNote.KeyPress
        ' Moves focus through the form on Enter; the key itself is not marked as handled.
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                edQta.Focus()
        End Select
    End Sub

    Private Sub edQta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles edQta.KeyPress
        ' Focus goes to the confirm button, so a further Enter presses it.
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                cmdConferma.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The index maps to the fixed item order set in caricaDatiArticolo: 0 base, 1 purchase, 2
    ''' sale.
    ''' </summary>
    Private Sub cmbUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUM.SelectedIndexChanged
        If Not cmbUM.SelectedIndex = -1 Then
            Select Case cmbUM.SelectedIndex
                Case 0
                    lblUM.Text = "Unità di misura (base)"
                Case 1
                    lblUM.Text = "Unità di misura (Acq.)"
                Case 2
                    lblUM.Text = "Unità di misura (Vend.)"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills the list grid with requests in state NUOVA or ACQUISITA, newest first. When the filter
    ''' box holds a real code, it is used as a prefix match: "AB" becomes LIKE "AB%". Any % or _
    ''' typed by the user also acts as a wildcard.
    ''' </summary>
    Private Sub caricaRichieste()
        Dim cmd As New SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Try

            Dim sql As String
            If Not edRichiesteArticolo.Text = "" AndAlso Not edRichiesteArticolo.Text = "<Inserisci Codice Articolo>" Then
                ' The state values are concatenated as their integers, giving Stato=0 OR Stato=1.
                sql = "SELECT * FROM RichiesteMag WHERE (Stato=" & STATO_RICHIESTA.NUOVA & " OR Stato=" & STATO_RICHIESTA.ACQUISITA & ") and CodArt LIKE @CodArt ORDER BY [Data] DESC"
                cmd.Parameters.AddWithValue("@CodArt", edRichiesteArticolo.Text & "%")
            Else
                sql = "SELECT * FROM RichiesteMag WHERE (Stato=" & STATO_RICHIESTA.NUOVA & " OR Stato=" & STATO_RICHIESTA.ACQUISITA & ") ORDER BY [Data] DESC"
            End If
            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.CommandText = sql
                cmd.Connection = cnn
                da.Fill(dt)

                ' The grid keeps the table, so clearing the local variables in Finally does not
                ' affect what is shown.
                grdMovimenti.DataSource = dt
            End Using


        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore nella lettura dei Movimenti.", ex)
            frmMsgBox.MostraMessaggio("Errore nella lettura dei Movimenti:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            dt = Nothing
            da = Nothing
        End Try
        ' Runs after success or failure, ready for the next filter.
        edRichiesteArticolo.SelectAll()

    End Sub

    Private Sub edMovimentiArticolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edRichiesteArticolo.GotFocus
        edRichiesteArticolo.SelectAll()
    End Sub

    Private Sub edMovimentiArticolo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles edRichiesteArticolo.KeyPress
        ' *********************************************************************************
        ' Controllo il valore del tasto premuto
        ' *********************************************************************************
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                caricaRichieste()
        End Select
    End Sub

    Private Sub eliminaRichieste()
        ' Does nothing when no row is current.
        If Not grdMovimenti.GetRow Is Nothing Then
            If frmMsgBox.MostraMessaggio("Sei sicuro di volere eliminare la richiesta dell'articolo '" & grdMovimenti.GetValue("CodArt").ToString() & "' ?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then

                Dim cmd As New SqlClient.SqlCommand
                Try

                    cmd.CommandText = "UPDATE RichiesteMag SET Stato = @NuovoStato WHERE ID = @ID"
                    cmd.Parameters.Add("@NuovoStato", SqlDbType.Int)
                    cmd.Parameters.Add("@ID", SqlDbType.Int)

                    ' The state is read from the grid row, not from the database, so it is the
                    ' value from the last reload.
                    Select Case CInt(grdMovimenti.GetValue("Stato"))
                        Case STATO_RICHIESTA.NUOVA
                            ' A request not yet exported becomes CANCELLATANONACQUISITA, which
                            ' none of the queries shown select, so it drops out of every grid.
                            cmd.Parameters("@NuovoStato").Value = STATO_RICHIESTA.CANCELLATANONACQUISITA
                            cmd.Parameters("@ID").Value = CInt(grdMovimenti.GetValue("ID"))
                            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                                cmd.Connection = cnn
                                cmd.ExecuteNonQuery()
                            End Using
                            caricaRichieste()
                        Case STATO_RICHIESTA.ACQUISITA
                            ' An exported request becomes CANCELLATA. It then appears on the
                            ' export page and is written to the .xls with a negative quantity, is
                            ' left out of the .txt, and is moved to CANCELLATAACQUISITA by that
                            ' export.
                            cmd.Parameters("@NuovoStato").Value = STATO_RICHIESTA.CANCELLATA
                            cmd.Parameters("@ID").Value = CInt(grdMovimenti.GetValue("ID"))
                            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                                cmd.Connection = cnn
                                cmd.ExecuteNonQuery()
                            End Using
                            caricaRichieste()
                        Case STATO_RICHIESTA.CANCELLATA
                            ' The list shows only states 0 and 1, so these branches only report a
                            ' row in any other state and change nothing.
                            frmMsgBox.MostraMessaggio("Attenzione... non è possibile eliminare la riga. Incoerenza di stato del movimento!" & vbNewLine & "Stato=2", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Case STATO_RICHIESTA.CANCELLATAACQUISITA
                            frmMsgBox.MostraMessaggio("Attenzione... non è possibile eliminare la riga. Incoerenza di stato del movimento!" & vbNewLine & "Stato=3", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Case STATO_RICHIESTA.CANCELLATANONACQUISITA
                            frmMsgBox.MostraMessaggio("Attenzione... non è possibile eliminare la riga. Incoerenza di stato del movimento!" & vbNewLine & "Stato=4", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End Select

                Catch ex As Exception
                    fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore eliminazione movimento", ex)
                    frmMsgBox.MostraMessaggio("Cancellazione non riuscita per il seguente motivo: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End Try
            Else
                Exit Sub
            End If
        End If

    End Sub

    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        eliminaRichieste()
    End Sub

    ''' <summary>
    ''' Physically deletes requests that have already been exported (ACQUISITA or
    ''' CANCELLATAACQUISITA) up to and including the chosen day. Whenever the filter box is not
    ''' empty, the same prefix match as the list is applied.
    ''' </summary>
    Private Sub eliminaRichiesteFinoAl(ByVal data As Date)
        Dim strMsg As String = "Vuoi cancellare tutte le richieste di carico GIA' EVASE " & vbNewLine & " fino alla data " & data.ToShortDateString & " compresa "
        If Not edRichiesteArticolo.Text = "" Then
            strMsg &= vbNewLine & " per solo l'articolo con codice simile a '" & edRichiesteArticolo.Text & "' "
        End If
        strMsg &= "?"
        If frmMsgBox.MostraMessaggio(strMsg, _
                                     frmMsgBox.tipoFinestra.SiNo, _
                                     frmMsgBox.defaultposition.Si) Then
            ' Only exported states are removed. Rows still NUOVA or CANCELLATA are kept so that
            ' they can still be exported.
            Dim sql As String = "DELETE FROM RichiesteMag WHERE (Data <= @Data) AND ((Stato =" & STATO_RICHIESTA.ACQUISITA & ") OR (Stato =" & STATO_RICHIESTA.CANCELLATAACQUISITA & ")) "
            If Not Me.edRichiesteArticolo.Text = "" Then
                sql &= " AND CodArt LIKE @CodArt"
            End If
            Dim cnn As SqlClient.SqlConnection
            Dim cmd As New SqlClient.SqlCommand(sql)
            Dim trn As SqlClient.SqlTransaction = Nothing
            cmd.Parameters.Add("@Data", SqlDbType.DateTime)
            If Not Me.edRichiesteArticolo.Text = "" Then
                cmd.Parameters.AddWithValue("@CodArt", edRichiesteArticolo.Text & "%")
            End If
            Try
                cnn = fendalia.common.SQLDatabase.getNewOpenConnection
                Using (cnn)
                    ' A transaction around a single DELETE makes the statement all-or-nothing
                    ' together with the explicit Rollback in the Catch.
                    trn = cnn.BeginTransaction(IsolationLevel.ReadCommitted)
                    cmd.Transaction = trn
                    cmd.Connection = cnn
                    ' The bound is midnight after the chosen day, so every time of that day is
                    ' included. Example: choosing 10 March gives Data <= 11 March 00:00.
                    cmd.Parameters("@Data").Value = data.Date.AddDays(1)
                    cmd.ExecuteNonQuery()

                    trn.Commit()
                End Using

                frmMsgBox.MostraMessaggio("Operazione completata con successo", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                caricaRichieste()
            Catch ex As Exception
                ' If the connection failed before BeginTransaction, trn is still Nothing, and the
                ' empty Catch swallows the resulting error so the original one is the one
                ' reported.
                Try : trn.Rollback() : Catch : End Try
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore nell'eliminazione dei movimenti", ex)
                frmMsgBox.MostraMessaggio("Operazione annullata per il seguente motivo: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try

        End If

    End Sub

    Private Sub btnEliminaFinoA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminaFinoA.Click
        ' Passes the date chosen in ccEliminaMovimenti; eliminaRichiesteFinoAl keeps only its day
        ' part.
        eliminaRichiesteFinoAl(Me.ccEliminaMovimenti.Value)
    End Sub

    ' *******************************************************************************************************
    ' *******************************************************************************************************
    ' *******************************************************************************************************

    ' TAB ESPORTAZIONI

    ' *******************************************************************************************************
    ' *******************************************************************************************************
    ' *******************************************************************************************************
    Private Sub PreparaDati()
        ' Loads the rows to export: states NUOVA and CANCELLATA, newest first. The Barcode column
        ' is CodArt wrapped in asterisks and is written unchanged to the .xls.
        Dim cmd As New SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Try

            Dim sql As String
            sql = "SELECT [ID],[CodArt],[Descrizione],[Quantita],[UM],[Data],[Stato],[Note], '*' + [CodArt] + '*' AS Barcode " & _
                    "FROM [RichiesteMag] " & _
                    "WHERE Stato=" & STATO_RICHIESTA.NUOVA & " OR Stato=" & STATO_RICHIESTA.CANCELLATA & " " & _
                    "ORDER BY [Data] DESC"

            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.CommandText = sql
                cmd.Connection = cnn
                da.Fill(dt)

                grdEsporta.DataSource = dt
            End Using


        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore nella lettura dei Movimenti da Esportare.", ex)
            frmMsgBox.MostraMessaggio("Errore nella lettura delle Richieste da Evadere:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            ' Only local references are dropped; grdEsporta keeps the bound table that
            ' esportaRichieste iterates.
            dt = Nothing
            da = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Writes the export files from the rows given (columns Data, CodArt, Descrizione, Quantita,
    ''' Stato, Note, Barcode); also used by viewMagazzino.
    ''' </summary>
    Friend Shared Sub scriviFileEsportazione(ByVal strFileName As String, ByVal righe() As Janus.Windows.GridEX.GridEXRow)
        ' -----------------------------------------------------------------------------------------------------------
        ' Scrivi il file mercurio
        Dim i As Integer = 0
        ' Reused for each output line; for each row it is rebuilt first for the .xls and then for
        ' the .txt.
        Dim str As String

        Dim objRec As Janus.Windows.GridEX.GridEXRow
        Dim fw As StreamWriter = Nothing
        Dim fw_ots As StreamWriter = Nothing
        Try
            ' Both files are overwritten, not appended, and use the system's default ANSI code
            ' page.
            fw = New StreamWriter(strFileName, False, System.Text.Encoding.Default)
            ' The .txt path is the given path with its last extension replaced. Example:
            ' "out\R_1.xls" gives "out\R_1.txt". A name with no dot makes LastIndexOf return -1,
            ' so Substring throws, and the Finally closes the .xls that was already created.
            fw_ots = New StreamWriter(strFileName.Substring(0, strFileName.LastIndexOf(".")) & ".txt", False, System.Text.Encoding.Default)
            ' Only the .xls gets a header row; the .txt holds data lines only.
            str = "Data" & vbTab & "Ora" & vbTab & "Codice" & vbTab & "Descrizione" & vbTab & "Quantità" & vbTab & "Stato" & vbTab & "Note" & vbTab & "Barcode"
            fw.WriteLine(str)

            For Each objRec In righe
                ' Date and time go in separate columns, both formatted with the current culture's
                ' short date and long time patterns.
                str = CDate(objRec.Cells("Data").Value).ToShortDateString()
                str &= vbTab & CDate(objRec.Cells("Data").Value).ToLongTimeString()
                str &= vbTab & CStr(objRec.Cells("CodArt").Value)
                str &= vbTab & CStr(objRec.Cells("Descrizione").Value)
                If IsNumeric(objRec.Cells("Stato").Value) Then
                    ' Cancelled-after-export rows (state 2) get a negated quantity. Example: 3 is
                    ' written as "-3.0". Format "0.0" uses the current culture, so under an
                    ' Italian culture 2.5 is written as "2,5".
                    If CLng(objRec.Cells("Stato").Value) = 2 Then
                        str &= vbTab & "-" & Format(CDec(objRec.Cells("Quantita").Value), "0.0")
                    Else
                        str &= vbTab & Format(CDec(objRec.Cells("Quantita").Value), "0.0")
                    End If
                Else
                    str &= vbTab & Format(CDec(objRec.Cells("Quantita").Value), "0.0")
                End If
                str &= vbTab & CStr(objRec.Cells("Stato").Value)
                ' CR and LF are stripped so that a multi-line note cannot split a tab-separated
                ' record.
                str &= vbTab & CStr(objRec.Cells("Note").Value).Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
                str &= vbTab & CStr(objRec.Cells("Barcode").Value)
                fw.WriteLine(str)

                ' The .txt gets one "CODE;quantity;" line for each row that is not state 2.
                ' Example: "AB12;2.5;" with the culture's decimal separator.
                If Not (IsNumeric(objRec.Cells("Stato").Value) AndAlso CLng(objRec.Cells("Stato").Value) = 2) Then

                    str = CStr(objRec.Cells("CodArt").Value)
                    str &= ";" & Format(CDec(objRec.Cells("Quantita").Value), "0.0") & ";"

                    fw_ots.WriteLine(str)
                    i += 1
                End If
            Next
        Finally
            ' Both writers are closed even when a row fails; the exception still reaches the
            ' caller, which then skips the state update.
            If fw IsNot Nothing Then fw.Close()
            If fw_ots IsNot Nothing Then fw_ots.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An empty file name aborts before any file or state change.
    ''' </summary>
    Private Sub esportaRichieste(ByVal strFileName As String)
        If strFileName = "" Then Exit Sub
        Try
            ' Exports exactly the rows bound by the last PreparaDati call, not a fresh query.
            scriviFileEsportazione(strFileName, grdEsporta.GetRows)

            ' Aggiorna lo stato dei movimenti acquisiti
            Dim cmd As New SqlClient.SqlCommand
            ' The state change goes by ID, for the written rows only: a NUOVA row becomes ACQUISITA and
            ' a CANCELLATA row becomes CANCELLATAACQUISITA, and Export gets the server time.
            ' It runs only after both files are fully written, so a write error leaves all states
            ' unchanged.
            cmd.CommandText = "UPDATE RichiesteMag " & _
                                "SET Stato=@NuovoStato, Export=GetDate() " & _
                                "WHERE ID=@ID AND Stato=@Stato"
            cmd.Parameters.Add("@NuovoStato", SqlDbType.Int)
            cmd.Parameters.Add("@Stato", SqlDbType.Int)
            cmd.Parameters.Add("@ID", SqlDbType.Int)
            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                For Each objRec In grdEsporta.GetRows
                    ' Any row that is not CANCELLATA is treated as NUOVA, which matches the only
                    ' two states PreparaDati selects.
                    If CInt(objRec.Cells("Stato").Value) = StatoAttivita.viewRichiesteMagazzino.STATO_RICHIESTA.CANCELLATA Then
                        cmd.Parameters("@NuovoStato").Value = StatoAttivita.viewRichiesteMagazzino.STATO_RICHIESTA.CANCELLATAACQUISITA
                        cmd.Parameters("@Stato").Value = StatoAttivita.viewRichiesteMagazzino.STATO_RICHIESTA.CANCELLATA
                    Else
                        cmd.Parameters("@NuovoStato").Value = StatoAttivita.viewRichiesteMagazzino.STATO_RICHIESTA.ACQUISITA
                        cmd.Parameters("@Stato").Value = StatoAttivita.viewRichiesteMagazzino.STATO_RICHIESTA.NUOVA
                    End If
                    cmd.Parameters("@ID").Value = CInt(objRec.Cells("ID").Value)
                    ' The guard on the old state in the WHERE clause means a row whose state
                    ' changed after the grid was loaded is matched by no row and left alone.
                    cmd.ExecuteScalar()
                Next

            End Using

            frmMsgBox.MostraMessaggio("Esportazione completata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)

            ' Reloading drops the rows just exported, since they are no longer NUOVA or
            ' CANCELLATA.
            PreparaDati()

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): frmRichiesteMagazzino", "Errore in esportazione movimenti", ex)
            frmMsgBox.MostraMessaggio("Esportazione non riuscita per il seguente motivo: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to btnAcquisisci. It proposes a name of the form
    ''' RichiesteMagazzino_yyyy-MM-dd_HH.mm.ss.xls in the configured output folder.
    ''' </summary>
    Private Sub btnEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcquisisci.Click
        Dim SaveFileDialog As New SaveFileDialog

        ' Each part of the name reads Now separately, so the parts can come from consecutive
        ' instants.
        SaveFileDialog.FileName = "RichiesteMagazzino_" & _
            Format(Now.Year, "0000") & _
            "-" & Format(Now.Month, "00") & _
            "-" & Format(Now.Day, "00") & _
            "_" & Format(Now.Hour, "00") & "." & Format(Now.Minute, "00") & "." & Format(Now.Second, "00") & _
            ".xls"
        SaveFileDialog.InitialDirectory = fendalia.common.CFGManager.OutputMagazzino
        SaveFileDialog.DefaultExt = "*.xls"
        SaveFileDialog.Filter = "File di testo tabulato(*.xls)|*.xls"
        ' With AddExtension off, the path is used exactly as chosen or typed.
        SaveFileDialog.AddExtension = False

        ' Cancel or an empty name leaves files and states untouched.
        If SaveFileDialog.ShowDialog() = DialogResult.Cancel OrElse SaveFileDialog.FileName = "" Then
            Exit Sub
        End If

        esportaRichieste(SaveFileDialog.FileName)

    End Sub



    '***************************************************************************
    '   Eventi Form
    '***************************************************************************
    Public Sub visualizzaTab(ByVal tabKey As String)
        ' Public way to change page, since the tab headers are hidden in the Load handler; tabKey
        ' must match a page key in uiTab.
        uiTab.SelectedTab = uiTab.TabPages(tabKey)
    End Sub

    Private Sub viewMagazzino_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' Hidden headers mean pages change only through visualizzaTab or VistaCaricata.
        uiTab.ShowTabs = False
        uiTab.SelectedTab = uiTabRichiesta
        uiTabRichiesta.Focus()
    End Sub

    '***************************************************************************
    '   Eventi di controllo Form
    '***************************************************************************

    Private Sub uiTabs_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles uiTab.SelectedTabChanged

        ' Each page is reset whenever it is selected, so stale input from a previous visit never
        ' carries over.
        Select Case e.Page.Name
            Case "uiTabRichiesta"
                ' The placeholder and the empty edBarcode together make the first Confirm or Enter
                ' load an article rather than insert a request.
                edCodice.Text = "<Inserisci Codice Articolo>"
                edDescrizione.Text = ""
                edBarcode.Text = ""
                edQta.Value = 0
                edCodice.SelectAll()
                edCodice.Focus()

            Case "uiTabControllo"
                ' The list stays empty until Enter is pressed in the filter box.
                grdMovimenti.DataSource = Nothing
                edRichiesteArticolo.Text = "<Inserisci Codice Articolo>"
                edRichiesteArticolo.SelectAll()
                edRichiesteArticolo.Focus()

            Case "uiTabEsporta"
                ' The pending rows are loaded every time the page opens, before any automatic
                ' export.
                PreparaDati()

                ' ----------------------------------------------
                ' Caso di eseguibile solo esportatore.

                If CFGManager.ScaricoAutomatico Then
                    ' The path is a plain concatenation, so OutputMagazzino must end with a
                    ' directory separator. esportaRichieste catches its own errors and shows a
                    ' message, and End then terminates the process even if the export failed.
                    esportaRichieste(CFGManager.OutputMagazzino & "Movimenti_Magazzino_" & _
                    Format(Now.Year, "0000") & _
                    "-" & Format(Now.Month, "00") & _
                    "-" & Format(Now.Day, "00") & _
                    "_" & Format(Now.Hour, "00") & "." & Format(Now.Minute, "00") & "." & Format(Now.Second, "00") & _
                    ".xls")

                    End
                End If
                ' ----------------------------------------------
        End Select


    End Sub

    ''' <summary>
    ''' Overwrites quantity and notes of one request by ID and resets Data to the server time, which
    ''' also moves the row in the newest-first ordering. A failure is logged and rethrown as a new
    ''' exception carrying the original message.
    ''' </summary>
    Private Function aggiornaRichiesteMagazzino(ByVal id As Integer, ByVal quantita As Decimal, ByVal note As String) As Boolean

        Dim cmd As New SqlClient.SqlCommand("UPDATE [RichiesteMag] SET [Quantita] = @Quantita, [Note] = @Note, [Data] = getdate() WHERE [ID] = @ID")
        cmd.Parameters.Add("@Quantita", SqlDbType.Decimal)
        cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 255)
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        Try
            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                cmd.Parameters("@Quantita").Value = quantita
                cmd.Parameters("@Note").Value = note
                cmd.Parameters("@ID").Value = id
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", _
                                                "Errore in aggiornamento scarico magazzino", ex)
            Throw New Exception("Errore in aggiornamento scarico magazzino:" & vbNewLine & ex.Message)

        End Try
    End Function

    Private Sub grdMovimenti_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdMovimenti.CellUpdated
        Try
            ' Commits the pending cell edit to the bound row, so the GetValue calls below read the
            ' new values.
            grdMovimenti.UpdateData()

            ' The Object values are converted implicitly to Integer, Decimal and String. Any
            ' exception from the update is caught below and shown to the user.
            aggiornaRichiesteMagazzino(grdMovimenti.GetValue("ID"), grdMovimenti.GetValue("Quantita"), grdMovimenti.GetValue("Note"))
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", _
                                                "Errore in aggiornamento dati scarico magazzino", ex)
            frmMsgBox.MostraMessaggio("Aggiornamento dati scarico magazzino non riuscito: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Select Case fendalia.common.CurrentUser.GetInstance().Tipo
            ' Operators cannot select the Quantita or Note cells in the list grid; every other
            ' user type can select them one cell at a time, and grdMovimenti_CellUpdated writes
            ' such edits back to the database.
            Case StatoAttivita.fendalia.common.CurrentUser.TipoUtente.operatore
                Me.grdMovimenti.RootTable.Columns("Quantita").Selectable = False
                Me.grdMovimenti.RootTable.Columns("Note").Selectable = False
            Case Else
                Me.grdMovimenti.RootTable.Columns("Quantita").Selectable = True
                Me.grdMovimenti.RootTable.Columns("Quantita").SelectableCells = Janus.Windows.GridEX.SelectableCells.SingleCell
                Me.grdMovimenti.RootTable.Columns("Note").Selectable = True
                Me.grdMovimenti.RootTable.Columns("Note").SelectableCells = Janus.Windows.GridEX.SelectableCells.SingleCell

        End Select


    End Sub
End Class
