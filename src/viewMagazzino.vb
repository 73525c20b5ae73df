Imports System.IO
Imports StatoAttivita.fendalia.common

''' <summary>
''' The warehouse: unload an article (Scarica), confirm the unloads (Controlla), export the confirmed
''' ones to files (Esporta) and the stock of each article in the ERP (Inventario). The tabs are hidden:
''' the ribbon switches the pages through visualizzaTab.
''' </summary>
Public Class viewMagazzino

    ''' <summary>
    ''' Each page gets fresh data from the database on every switch, so edits made elsewhere appear
    ''' as soon as the page is shown again.
    ''' </summary>
    Public Sub visualizzaTab(ByVal tabKey As String)
        ' tabKey is one of the page Key values set in the designer; each call reloads the page.
        uiTab.SelectedTab = uiTab.TabPages(tabKey)
        uiPanelProva.Text = "Magazzino - " & uiTab.SelectedTab.Text
        Select Case tabKey
            Case "Scarica"
                pulisciScarico()
            Case "Controlla"
                ' Confirmed and unconfirmed movements are both listed here, as long as they have
                ' not been exported, with the newest first.
                grdMovimenti.DataSource = leggiMovimenti("SELECT ID, CodArt, Descrizione, Quantita, Note, Data, Utente, Confermato, ConfermatoDa FROM MovimentiMag WHERE Esportato=0 ORDER BY Data DESC")
            Case "Esporta"
                ' Only confirmed rows that have not been exported are listed. The Barcode column
                ' wraps the code in asterisks, so article ABC12 becomes *ABC12*.
                grdEsporta.DataSource = leggiMovimenti("SELECT ID, CodArt, Descrizione, Quantita, Note, Data, Utente, ConfermatoDa, '*' + CodArt + '*' AS Barcode FROM MovimentiMag WHERE Confermato=1 AND Esportato=0 ORDER BY Data DESC")
            Case "Inventario"
                ' Nothing removes the WHERE filter in leggiGiacenze, so the page lists every
                ' article in the ERP.
                grdInventario.DataSource = leggiGiacenze(Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Runs any query text as given on a fresh connection. If the query fails, the error is logged
    ''' and shown, and the empty table is still returned, so the bound grid simply empties.
    ''' </summary>
    Private Function leggiMovimenti(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Try
            Using cnn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                Dim da As New SqlClient.SqlDataAdapter(New SqlClient.SqlCommand(sql, cnn))
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore nella lettura dei Movimenti.", ex)
            frmMsgBox.MostraMessaggio("Errore nella lettura dei Movimenti:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' The articles of the ERP with their stock, by viewRichiesteMagazzino's stock query: one article,
    ''' or all of them when codArt is Nothing.
    ''' </summary>
    Private Function leggiGiacenze(ByVal codArt As String) As DataTable
        Dim dt As New DataTable
        Dim cmd As New SqlClient.SqlCommand
        ' The LEFT JOIN keeps articles with no stock rows, and ISNULL turns their missing total
        ' into 0 instead of NULL.
        Dim sql As String = "SELECT A.CodArt, A.Descrizione, ISNULL(G.TotGiacenza,0) AS Giacenza FROM MAGAnagraficaArticoli AS A " & _
                            "LEFT JOIN (" & viewRichiesteMagazzino.sqlQtaGiacenza() & ") AS G ON A.CodArt=G.CodArt"
        If codArt IsNot Nothing Then
            ' This is an exact match on the code, which is why callers trim and upper-case it
            ' first.
            sql &= " WHERE A.CodArt=@CodArt"
            cmd.Parameters.AddWithValue("@CodArt", codArt)
        End If
        ' The SQL built here never names @CodDep, so this parameter serves the subquery from
        ' sqlQtaGiacenza, and only when the depot filter is configured.
        If CFGManager.FiltroDeposito Then cmd.Parameters.AddWithValue("@CodDep", CFGManager.CodiceFiltroDeposito)
        cmd.CommandText = sql & " ORDER BY A.CodArt"
        Try
            ' The articles and stock come from the connection string in the settings, not from
            ' SQLDatabase like the movements.
            Using cnn As New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
                cnn.Open()
                cmd.Connection = cnn
                Dim da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore nella lettura delle giacenze.", ex)
            frmMsgBox.MostraMessaggio("Errore nella lettura delle giacenze:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
        Return dt
    End Function

    ' SCARICO --------------------------------------------------------------------------------------

    Private Sub pulisciScarico()
        ' Every unload field is reset and the cursor goes back to the code, ready for the next
        ' scan.
        edCodice.Text = ""
        edDescrizione.Text = ""
        edGiacenza.Value = 0
        edQta.Value = 0
        edNote.Text = ""
        edCodice.Focus()
    End Sub

    Private Sub caricaDatiArticolo()
        Dim dt As DataTable = leggiGiacenze(edCodice.Text)
        ' An empty table, whether the code is unknown or the read failed, is treated as not found.
        If dt.Rows.Count > 0 Then
            edDescrizione.Text = dt.Rows(0)("Descrizione").ToString
            edGiacenza.Value = dt.Rows(0)("Giacenza")
            ' The quantity defaults to 1 and takes the focus, so a single scan followed by Enter
            ' on the button unloads one piece.
            edQta.Value = 1
            edQta.Focus()
        Else
            edDescrizione.Text = ""
            edGiacenza.Value = 0
            ' The wrong code is left selected so the next scan or keystroke replaces it.
            edCodice.SelectAll()
        End If
    End Sub

    Private Sub ricercaArticoli()
        Dim frmRicerca As New frmRicercaArticolo
        frmRicerca.ShowDialog(Me)
        ' The code is read after the dialog closes, whatever the user chose, and it is upper-cased
        ' to match the stored codes.
        edCodice.Text = frmRicerca.Codice.ToUpper
        frmRicerca.Dispose()
        ' An empty code from the search loads nothing and leaves the other fields as they were.
        If edCodice.Text <> "" Then caricaDatiArticolo()
    End Sub

    Private Sub btnCercaArticolo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCercaArticolo.Click
        ricercaArticoli()
    End Sub

    Private Sub edCodice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles edCodice.KeyPress
        ' Enter (also sent by the barcode reader after the code) loads the article; on an empty box
        ' it opens the search.
        If e.KeyChar = Chr(Keys.Enter) Then
            If edCodice.Text.Trim = "" Then
                ricercaArticoli()
            Else
                ' The box is normalised before lookup, so " abc12 " is searched as "ABC12".
                edCodice.Text = edCodice.Text.Trim.ToUpper
                caricaDatiArticolo()
            End If
        End If
    End Sub

    Private Sub btnScarica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScarica.Click
        If edCodice.Text.Trim = "" Then
            frmMsgBox.MostraMessaggio("Seleziona un codice articolo.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edCodice.Focus()
            Exit Sub
        End If
        ' Only zero is rejected here, so a negative quantity passes this check and is recorded as
        ' entered.
        If CDec(edQta.Value) = 0 Then
            frmMsgBox.MostraMessaggio("Inserisci una quantità diversa da 0.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edQta.Focus()
            Exit Sub
        End If
        If Not frmMsgBox.MostraMessaggio("Sei sicuro di voler scaricare l'articolo " & vbNewLine & "'" & edCodice.Text & " - " & edDescrizione.Text & _
                                         "'" & vbNewLine & "in quantità " & edQta.Text & "?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
            edCodice.Focus()
            Exit Sub
        End If

        ' The row stores the description and quantity shown at confirmation time. The stock value
        ' is not recorded and the ERP stock is not changed here.
        Dim cmd As New SqlClient.SqlCommand("INSERT INTO [MovimentiMag] ([CodArt],[Descrizione],[Quantita],[Note],[Data],[Utente]) VALUES (@CodArt,@Descrizione,@Quantita,@Note,@Data,@Utente)")
        cmd.Parameters.Add("@CodArt", SqlDbType.NVarChar, 50).Value = edCodice.Text.Trim.ToUpper
        cmd.Parameters.Add("@Descrizione", SqlDbType.NVarChar, 255).Value = edDescrizione.Text
        cmd.Parameters.Add("@Quantita", SqlDbType.Decimal).Value = CDec(edQta.Value)
        cmd.Parameters.Add("@Note", SqlDbType.NVarChar, 255).Value = edNote.Text
        ' The movement is stamped with the client machine's clock.
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Now
        cmd.Parameters.Add("@Utente", SqlDbType.NVarChar, 50).Value = CurrentUser.GetInstance().Nome
        Try
            Using cnn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                cmd.ExecuteNonQuery()
            End Using
            ' The form is cleared only after a successful insert. On failure the entered values
            ' stay, so the user can retry.
            pulisciScarico()
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore nello scarico di magazzino", ex)
            frmMsgBox.MostraMessaggio("Errore nello scarico di magazzino: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ' CONTROLLO ------------------------------------------------------------------------------------

    Private Sub cmdConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        ' The checked movements, else the current one.
        Dim righe() As Janus.Windows.GridEX.GridEXRow = grdMovimenti.GetCheckedRows
        ' Without checked rows, the current row is used, so a single click is enough to confirm
        ' one movement.
        If righe.Length = 0 AndAlso grdMovimenti.GetRow IsNot Nothing Then righe = {grdMovimenti.GetRow}
        If righe.Length = 0 Then
            frmMsgBox.MostraMessaggio("Nessun movimento selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Exit Sub
        End If

        ' Confermato=0 in the WHERE makes a second confirmation affect no rows, so the first
        ' confirmer and time are kept.
        Dim cmd As New SqlClient.SqlCommand("UPDATE [MovimentiMag] SET [Confermato]=@Confermato, [ConfermatoDa]=@Utente, [ConfermatoIl]=@Data WHERE [ID]=@ID AND [Confermato]=0")
        cmd.Parameters.Add("@Confermato", SqlDbType.Bit).Value = True
        cmd.Parameters.Add("@Utente", SqlDbType.NVarChar, 50).Value = CurrentUser.GetInstance().Nome
        ' The time is taken once, so every row confirmed in this click gets the same ConfermatoIl.
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Now
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        Try
            Using cnn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                For Each riga As Janus.Windows.GridEX.GridEXRow In righe
                    ' Only @ID changes between executions of the same command. Each row is updated
                    ' on its own, so an error partway leaves the earlier rows confirmed.
                    cmd.Parameters("@ID").Value = riga.Cells("ID").Value
                    cmd.ExecuteNonQuery()
                Next
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore nella conferma dei movimenti", ex)
            frmMsgBox.MostraMessaggio("Conferma non riuscita per il seguente motivo: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
        ' The page reloads whether or not the update succeeded, so the grid shows what was
        ' actually saved.
        visualizzaTab("Controlla")
    End Sub

    ' ESPORTAZIONE ---------------------------------------------------------------------------------

    Private Sub btnEsporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsporta.Click
        ' GetRows takes every row shown in the grid, not only checked or selected ones.
        Dim righe() As Janus.Windows.GridEX.GridEXRow = grdEsporta.GetRows
        If righe.Length = 0 Then
            frmMsgBox.MostraMessaggio("Nessun movimento da esportare.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Exit Sub
        End If

        ' The files are written as viewRichiesteMagazzino writes the requests; then the rows written
        ' are marked exported.
        Dim cmd As New SqlClient.SqlCommand("UPDATE [MovimentiMag] SET [Esportato]=@Esportato, [EsportatoIl]=@Data WHERE [ID]=@ID")
        cmd.Parameters.Add("@Esportato", SqlDbType.Bit).Value = True
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Now
        cmd.Parameters.Add("@ID", SqlDbType.Int)
        Try
            ' The folder is created if it is missing, and an existing one is kept.
            Directory.CreateDirectory(CFGManager.OutputMagazzino)
            ' The name is stamped to the second, for example
            ' Movimenti_Magazzino_yyyy-MM-dd_HH.mm.ss.xls, so two exports in the same second would
            ' share a name.
            viewRichiesteMagazzino.scriviFileEsportazione(Path.Combine(CFGManager.OutputMagazzino, "Movimenti_Magazzino_" & Format(Now, "yyyy-MM-dd_HH.mm.ss") & ".xls"), righe)
            ' The file is written before any row is marked. If writing fails, nothing is marked.
            ' If marking fails partway, the unmarked rows appear again in the next export.
            Using cnn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                For Each riga As Janus.Windows.GridEX.GridEXRow In righe
                    cmd.Parameters("@ID").Value = riga.Cells("ID").Value
                    cmd.ExecuteNonQuery()
                Next
            End Using
            frmMsgBox.MostraMessaggio("Esportazione completata.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString() & "): viewMagazzino", "Errore in esportazione movimenti", ex)
            frmMsgBox.MostraMessaggio("Esportazione non riuscita per il seguente motivo: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
        ' The reload drops the rows now marked exported from the grid.
        visualizzaTab("Esporta")
    End Sub

    Private Sub viewMagazzino_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' The tab strip is hidden, so visualizzaTab is the only way to change the page.
        uiTab.ShowTabs = False
        ' As frmMain.aggiornaVista: operators and responsabili do not confirm.
        cmdConferma.Enabled = Not (CurrentUser.GetInstance().Tipo = CurrentUser.TipoUtente.operatore OrElse CurrentUser.GetInstance().Tipo = CurrentUser.TipoUtente.responsabile)
        ' The form opens on the unload page with its fields cleared.
        visualizzaTab("Scarica")
    End Sub
End Class
