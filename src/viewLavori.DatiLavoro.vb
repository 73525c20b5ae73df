' Fills the job detail panel of viewLavori from the row selected in gridLavori, and sets the
' colour rules and the periodic refresh of its grids. A selection change runs settaDataConsegna
' and then VisualizzaDatiLavoro. VisualizzaDatiLavoro copies the row's cells into the edit boxes
' and the four sets of header labels, and builds mFilesArchivePath for the job. It then reloads
' the gridAllegati, gridAttivita and gridColli grids through CaricaAllegatiLavoro,
' CaricaAttivitaLavoro and CaricaColliLavoro. Timer1 reloads the job list through CaricaLavori,
' and VisualizzaDatiLavoro pauses it while it runs. The selected-ID fields are shared state that
' every refresh rewrites.
Imports StatoAttivita.fendalia.common
Imports Janus.Windows.GridEX

Partial Public Class viewLavori
    Inherits viewBase
    ''' <summary>
    ''' ID of the job row shown in the panel; 0 means no record row is selected, and the
    ''' empty-selection branch of VisualizzaDatiLavoro resets it to 0.
    ''' </summary>
    Private IDLavoroSelezionato As Long = 0
    ''' <summary>
    ''' This field and the next two hold the IDs read from the current record rows of gridAllegati,
    ''' gridAttivita and gridColli; each is 0 when its grid has no record row.
    ''' </summary>
    Private IDAllegatoSelezionato As Long = 0
    Private IDAttivitaSelezionata As Long = 0
    Private IDColloSelezionato As Long = 0
    ''' <summary>
    ''' Activity filter passed to CaricaLavori on every Timer1 tick; it starts empty and is not
    ''' changed in this file.
    ''' </summary>
    Private filtraAttivita As New List(Of String)

    ''' <summary>
    ''' Rebuilds the whole panel from gridLavori's current row. A record row fills every field and
    ''' reloads the three child grids for that job; any other row, or no row, clears the fields and
    ''' reloads the child grids with ID 0. The OperatorePref and Note column settings are applied
    ''' afterwards in both cases.
    ''' </summary>
    Private Sub VisualizzaDatiLavoro()
        Dim timerAttivo As Boolean = False
        Try
            Dim giorno As Date
            Dim safety As String

            ' Keeps the previous timer state so that Timer1_Tick cannot reload the job list while
            ' this refresh reads from its current row. The timer is restarted at the end and in
            ' the Catch only if it was running, so a stopped timer stays stopped.
            timerAttivo = Timer1.Enabled
            If timerAttivo Then
                Timer1.Stop()
            End If


            If Not gridLavori.GetRow() Is Nothing AndAlso gridLavori.GetRow.RowType = RowType.Record Then
                'Imposta IDLavoroCorrente
                IDLavoroSelezionato = gridLavori.GetValue("IDLavoro")
                ' The child IDs are cleared and then read from the child grids before those grids
                ' are reloaded further down. They therefore reflect the rows the child grids held
                ' at the moment the selection changed.
                IDAllegatoSelezionato = 0
                IDAttivitaSelezionata = 0
                IDColloSelezionato = 0
                If Not gridAllegati.GetRow Is Nothing AndAlso gridAllegati.GetRow.RowType = RowType.Record Then
                    IDAllegatoSelezionato = gridAllegati.GetValue("ID")
                End If
                If Not gridAttivita.GetRow Is Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then
                    IDAttivitaSelezionata = gridAttivita.GetValue("IDStatoAttivita")
                End If
                If Not gridColli.GetRow Is Nothing AndAlso gridColli.GetRow.RowType = RowType.Record Then
                    IDColloSelezionato = gridColli.GetValue("ID")
                End If


                'Visualizzazione nomi di cliente e società
                edCliente.Text = gridLavori.GetValue("IDCliente")
                edSocieta.Text = gridLavori.GetRow.Cells("RagioneSociale").Text
                ' Start of the job's archive folder, built in three steps: root\client, then the
                ' date folder, then _type_code. For example, client C01, date 5 March 2021, type
                ' DV and code 123 give root\C01\20210305__DV_123.
                mFilesArchivePath = CFGManager.FilesArchPath & "\" & edCliente.Text
                edCommessa.Text = gridLavori.GetValue("NumCommessa")
                edSettore.Text = gridLavori.GetValue("SettoreCliente")
                edRuolo.Text = gridLavori.GetRow.Cells("RuoloCliente").Text

                ' The Lavorazione text is shown in all four client labels; CStr turns Nothing into
                ' an empty string, so a missing value leaves the labels blank.
                If CStr(gridLavori.GetValue("Lavorazione")) <> "" Then
                    lblClienteAttivita.Text = gridLavori.GetValue("Lavorazione")
                Else
                    lblClienteAttivita.Text = ""
                End If
                lblClienteAllegati.Text = lblClienteAttivita.Text
                lblClienteMateriale.Text = lblClienteAttivita.Text
                lblClienteColli.Text = lblClienteAttivita.Text

                'Visualizzazione nome di lavoro
                If Date.TryParse(gridLavori.GetValue("DataDocumento"), giorno) Then
                    edDataDocumento.Text = FormatDateTime(giorno, DateFormat.ShortDate)
                    ' The date segment is yyyymmdd with zero padding, built from Year, Month and
                    ' Day, so it does not depend on the regional date format used for display.
                    mFilesArchivePath = mFilesArchivePath & "\" & Year(giorno).ToString("0000") & Month(giorno).ToString("00") & DateAndTime.Day(giorno).ToString("00")
                Else
                    edDataDocumento.Text = ""
                    ' An unparsable or missing date still produces a folder segment, 00000000, so
                    ' the path keeps the same shape.
                    mFilesArchivePath = mFilesArchivePath + "\00000000"
                End If

                edTipoDocumento.Text = gridLavori.GetRow.Cells("TipoDocumento").Text
                edCodiceDocumento.Text = gridLavori.GetValue("CodiceDocumento")
                ' The raw TipoDocumento value is left-padded with underscores and then cut to 3
                ' characters. So "DV" becomes "_DV", "ORDINE" becomes "ORD", and Nothing becomes
                ' "___" because CStr gives an empty string. The Replace runs over the whole path,
                ' client and code included.
                mFilesArchivePath = (mFilesArchivePath + "_" + CStr(gridLavori.GetValue("TipoDocumento")).PadLeft(3, "_").Substring(0, 3) + "_" & edCodiceDocumento.Text).Replace("\"c, IO.Path.DirectorySeparatorChar)
                ' The same heading text goes to all four tab labels, e.g. "TipoDoc 123 del
                ' 05/03/2021 - Cliente: C01 Name".
                lblLavoroAttivita.Text = edTipoDocumento.Text & " " & edCodiceDocumento.Text & " del " & edDataDocumento.Text & " - Cliente: " & edCliente.Text & " " & edSocieta.Text
                lblLavoroAllegati.Text = lblLavoroAttivita.Text
                lblLavoroMateriale.Text = lblLavoroAttivita.Text
                lblLavoroColli.Text = lblLavoroAttivita.Text
                edReferente.Text = gridLavori.GetValue("ReferenteCliente")
                edNoteAmministrative.Text = gridLavori.GetValue("NoteAmministrative")
                edRecapito.Text = gridLavori.GetValue("RecapitiCliente")
                edRecapitoRef.Text = gridLavori.GetValue("RecapitiReferente")
                If Date.TryParse(gridLavori.GetValue("DataConsegna").ToString, giorno) Then
                    edDataConsegna.Text = FormatDateTime(giorno, DateFormat.ShortDate)
                    ' Only the hour is kept, so a delivery at 14:30 shows 14. A value that does
                    ' not parse clears both the date and the hour.
                    edOraConsegna.Text = Hour(giorno)
                Else
                    edDataConsegna.Text = ""
                    edOraConsegna.Text = ""
                End If
                edMezzoConsegna.Text = gridLavori.GetRow.Cells("ConsegnaAMezzo").Text
                edTipoLavoro.Text = gridLavori.GetRow.Cells("Priorita").Text
                ' These colours match the Priorita conditions added in ColoraGriglia, so a change
                ' here needs the same change there. The chosen colour is then copied to all eight
                ' header labels.
                Select Case gridLavori.GetRow.Cells("Priorita").Text
                    Case "URGENTE"
                        edTipoLavoro.BackColor = Color.Red
                        lblLavoroAttivita.ForeColor = Color.Red
                    Case "TASSATIVO"
                        edTipoLavoro.BackColor = Color.Fuchsia
                        lblLavoroAttivita.ForeColor = Color.Fuchsia
                    Case Else
                        edTipoLavoro.BackColor = Color.White
                        lblLavoroAttivita.ForeColor = Color.Black
                End Select
                lblLavoroAllegati.ForeColor = lblLavoroAttivita.ForeColor
                lblLavoroMateriale.ForeColor = lblLavoroAttivita.ForeColor
                lblLavoroColli.ForeColor = lblLavoroAttivita.ForeColor
                lblClienteAttivita.ForeColor = lblLavoroAttivita.ForeColor
                lblClienteAllegati.ForeColor = lblLavoroAttivita.ForeColor
                lblClienteMateriale.ForeColor = lblLavoroAttivita.ForeColor
                lblClienteColli.ForeColor = lblLavoroAttivita.ForeColor
                edStatoLavoro.Text = gridLavori.GetRow.Cells("Stato").Text
                ' These colours match the Stato conditions that ColoraGriglia adds to gridLavori.
                ' Unlisted states fall back to white.
                Select Case gridLavori.GetRow.Cells("Stato").Text
                    Case "SOSPESO"
                        edStatoLavoro.BackColor = System.Drawing.Color.LightPink
                    Case "DAAVVIARE"
                        edStatoLavoro.BackColor = Color.Yellow
                    Case "INLAVORO"
                        edStatoLavoro.BackColor = Color.GreenYellow
                    Case "TERMINATO"
                        edStatoLavoro.BackColor = Color.Gainsboro
                    Case Else
                        edStatoLavoro.BackColor = Color.White
                End Select

                'Visualizzazione delle altre informazioni
                If Date.TryParse(gridLavori.GetValue("DataDocumento").ToString, giorno) Then
                    ' This builds the same folder as mFilesArchivePath (the type's code, not its
                    ' displayed text), and is not used. A Nothing value is treated as empty, so it
                    ' pads to "___".
                    safety = CFGManager.FilesArchPath & "\" & edCliente.Text & "\" & Year(giorno).ToString("0000") & Month(giorno).ToString("00") & DateAndTime.Day(giorno).ToString("00") + "_" & If(gridLavori.GetRow.Cells("TipoDocumento").Value Is Nothing, "", CStr(gridLavori.GetRow.Cells("TipoDocumento").Value)).PadLeft(3, "_").Substring(0, 3) + "_" & edCodiceDocumento.Text
                Else
                    safety = CFGManager.FilesArchPath & "\" & edCliente.Text & "\00000000_" & If(gridLavori.GetRow.Cells("TipoDocumento").Value Is Nothing, "", gridLavori.GetRow.Cells("TipoDocumento").Value.ToString).PadLeft(3, "_").Substring(0, 3) + "_" & edCodiceDocumento.Text
                End If


                ' The child grids are reloaded only after IDLavoroSelezionato and the header
                ' fields are set.
                CaricaAllegatiLavoro(IDLavoroSelezionato)

                CaricaAttivitaLavoro(IDLavoroSelezionato)

                CaricaColliLavoro(IDLavoroSelezionato)

                If Not gridLavori.GetValue("Lavorazione") Is Nothing AndAlso gridLavori.GetValue("Lavorazione").ToString.Length > 0 Then
                    ' The semicolon-separated text becomes one line per item, e.g. "Taglio;Stampa"
                    ' gives two lines.
                    edLavorazione.Lines = Split(gridLavori.GetValue("Lavorazione").ToString, ";")
                Else
                    edLavorazione.Text = ""
                End If
                If Not gridLavori.GetValue("MaterialeRicevuto") Is Nothing AndAlso gridLavori.GetValue("MaterialeRicevuto").ToString.Length > 0 Then
                    edMateriale.Lines = Split(gridLavori.GetValue("MaterialeRicevuto").ToString, ";")
                    ' The material tab is shown in bold only when MaterialeRicevuto has text, so
                    ' users can see that material was recorded.
                    uipMateriale.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
                Else
                    edMateriale.Text = ""
                    uipMateriale.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
                End If
            Else
                ' No record row is selected, for example on the filter row, a group row or an
                ' empty grid. Every field is cleared and colours return to their defaults.
                IDLavoroSelezionato = 0
                IDAllegatoSelezionato = 0
                IDAttivitaSelezionata = 0
                IDColloSelezionato = 0
                edCliente.Text = ""
                edSocieta.Text = ""
                edCommessa.Text = ""
                edSettore.Text = ""
                edRuolo.Text = ""
                lblClienteAttivita.Text = ""
                lblClienteAllegati.Text = lblClienteAttivita.Text
                lblClienteMateriale.Text = lblClienteAttivita.Text
                lblClienteColli.Text = lblClienteAttivita.Text
                lblClienteAttivita.ForeColor = Color.Black
                lblClienteAllegati.ForeColor = lblClienteAttivita.ForeColor
                lblClienteMateriale.ForeColor = lblClienteAttivita.ForeColor
                lblClienteColli.ForeColor = lblClienteAttivita.ForeColor
                edTipoDocumento.Text = ""
                edCodiceDocumento.Text = ""
                edDataDocumento.Text = ""
                lblLavoroAttivita.Text = "Lavoro: "
                lblLavoroAllegati.Text = lblLavoroAttivita.Text
                lblLavoroMateriale.Text = lblLavoroAttivita.Text
                lblLavoroColli.Text = lblLavoroAttivita.Text
                lblLavoroAttivita.ForeColor = Color.Black
                lblLavoroAllegati.ForeColor = lblLavoroAttivita.ForeColor
                lblLavoroMateriale.ForeColor = lblLavoroAttivita.ForeColor
                lblLavoroColli.ForeColor = lblLavoroAttivita.ForeColor
                edReferente.Text = ""
                edNoteAmministrative.Text = ""
                edRecapito.Text = ""
                edRecapitoRef.Text = ""
                edDataConsegna.Text = ""
                edOraConsegna.Text = ""
                edMezzoConsegna.Text = ""
                edTipoLavoro.Text = ""
                edTipoLavoro.BackColor = Color.White
                edStatoLavoro.Text = ""
                edStatoLavoro.BackColor = Color.White
                edLavorazione.Text = ""
                edMateriale.Text = ""
                ' ID 0 is the same value the fields use for "no job", so the child grids are
                ' loaded for no job.
                CaricaAllegatiLavoro(0)
                CaricaAttivitaLavoro(0)
                CaricaColliLavoro(0)
                ' Nothing, not an empty string, marks that there is no archive folder for the
                ' current selection.
                mFilesArchivePath = Nothing
            End If

            ' Runs for every refresh, including the empty branch. amministratore, gestore and
            ' responsabile get the same setting (31) for the OperatorePref and Note columns, and
            ' every other user type gets 4.
            If (CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.amministratore OrElse CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.gestore) Then
                gridAttivita.RootTable.Columns("OperatorePref").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
                gridAttivita.RootTable.Columns("Note").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
            ElseIf CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.responsabile Then
                gridAttivita.RootTable.Columns("OperatorePref").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
                gridAttivita.RootTable.Columns("Note").SelectableCells = CType(31, Janus.Windows.GridEX.SelectableCells)
            Else
                gridAttivita.RootTable.Columns("OperatorePref").SelectableCells = CType(4, Janus.Windows.GridEX.SelectableCells)
                gridAttivita.RootTable.Columns("Note").SelectableCells = CType(4, Janus.Windows.GridEX.SelectableCells)
            End If

            If timerAttivo Then
                Timer1.Start()
            End If

        Catch ex As Exception
            ' Restores the timer before logging, so an error in one refresh does not leave the
            ' periodic reload stopped.
            If timerAttivo Then
                Timer1.Start()
            End If
            MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewLavori", "Errore in visualizzazione Dati Lavoro", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds conditional formats to gridLavori and gridAttivita by matching Stato, Lavorabile and
    ''' Priorita values. Each call appends new conditions without clearing the existing ones, so
    ''' repeated calls leave duplicates in FormatConditions.
    ''' </summary>
    Private Sub ColoraGriglia()
        Try
            Dim myFormatCondition As GridEXFormatCondition
            ' The state colours here are the same ones VisualizzaDatiLavoro applies to
            ' edStatoLavoro, so the list row and the detail box agree.
            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.LightPink
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.Yellow
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.GreenYellow
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.Gainsboro
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)

            'Lavori non lavorabili
            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Lavorabile"), ConditionOperator.Equal, False)
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.WhiteSmoke
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)

            ' gridAttivita reuses the same four state colours as gridLavori for its own Stato
            ' column.
            myFormatCondition = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.Yellow
            gridAttivita.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.GreenYellow
            gridAttivita.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.Gainsboro
            gridAttivita.RootTable.FormatConditions.Add(myFormatCondition)

            myFormatCondition = New GridEXFormatCondition(gridAttivita.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            myFormatCondition.FormatStyle.BackColor = System.Drawing.Color.LightPink
            gridAttivita.RootTable.FormatConditions.Add(myFormatCondition)

            'Colora testo in funzione di priorita'
            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Priorita"), ConditionOperator.Equal, "URGENTE")
            myFormatCondition.FormatStyle.ForeColor = Color.Red
            myFormatCondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)
            myFormatCondition = New GridEXFormatCondition(gridLavori.RootTable.Columns("Priorita"), ConditionOperator.Equal, "TASSATIVO")
            myFormatCondition.FormatStyle.ForeColor = Color.Fuchsia
            myFormatCondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            gridLavori.RootTable.FormatConditions.Add(myFormatCondition)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewLavori", "Errore in colorazione griglia", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only amministratore, gestore and responsabile users can open the editor. A double click on
    ''' the filter row calls EditaLavoro(True, False), and one on a record row calls
    ''' EditaLavoro(False, False). Other row types, such as group headers, do nothing.
    ''' </summary>
    Private Sub gridLavori_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridLavori.RowDoubleClick
        If CurrentUser.GetInstance.Tipo = CurrentUser.TipoUtente.amministratore _
                OrElse frmMain.UtenteCorrente.Tipo = CurrentUser.TipoUtente.gestore _
                OrElse frmMain.UtenteCorrente.Tipo = CurrentUser.TipoUtente.responsabile Then
            If e.Row.RowType = RowType.FilterRow Then
                EditaLavoro(True, False)
            ElseIf e.Row.RowType = RowType.Record Then
                EditaLavoro(False, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flag field; this file only initialises it to False.
    ''' </summary>
    Private dtaConsegnavariata As Boolean = False
    ''' <summary>
    ''' The order matters: settaDataConsegna runs before VisualizzaDatiLavoro, and
    ''' frmMain.programmaInUtilizzo runs after the panel has been refreshed.
    ''' </summary>
    Private Sub gridLavori_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLavori.SelectionChanged
        Try
            'se è settata la data di consegna stabilisce la logica dei semafori
            settaDataConsegna()

            VisualizzaDatiLavoro()
            frmMain.programmaInUtilizzo()
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewLavori", "Errore in utilizzo", ex)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reloads the job list with the current view and the four filters on each tick. Any exception
    ''' is discarded, so a failed reload does not stop the timer.
    ''' </summary>
    Public Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            CaricaLavori(frmMain.vistaLavori, filtraAttivita, filtraPerOperatore, filtraPerStato, filtraAvviateDa)
        Catch ex As Exception

        End Try
    End Sub
End Class
