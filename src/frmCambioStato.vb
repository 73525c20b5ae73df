''' <summary>
''' Shows, in two grids, the jobs inserted and the jobs modified within a recent time window set by
''' edOre and edMinuti, and shows the activities of the selected job in a third grid. When the form
''' is shown, lookup dropdowns are bound and colour rules are added before the first load, so bound
''' rows show descriptions and colours from the start. getLavori queries both lists over one
''' connection and stores in dataUltimaRichiesta when a load succeeded; UiButton1 uses that time to
''' reload only the span since then. Selection changes and tab activation pass the current job's
''' IDLavoro to CaricaAttivitaLavoro, which rebinds the activities grid.
''' </summary>
Public Class frmCambioStato

	' ----------------------------------------------------------------------------------------------------------------
	' Procedure di CARICAMENTO
	' ----------------------------------------------------------------------------------------------------------------
	Private Sub getLavori()
		Dim LavoriNuoviCount, lavoriModificatiCount As Integer
		LavoriNuoviCount = 0 : lavoriModificatiCount = 0
		Dim NewCmd, ModCmd As SqlClient.SqlCommand
		Dim DM As SqlClient.SqlDataAdapter
		Dim DT As DataTable
		Dim DT2 As DataTable
		' Window length in minutes is hours times 60 plus minutes. For example, 2 h and 30 min
		' give 150, so @DataIni below becomes Now minus 150 minutes.
		Dim mintMinuti As Long = CInt(edOre.Value) * 60 + CInt(edMinuti.Value)

		' -------- Carica griglia lavori INSERITI
		NewCmd = New SqlClient.SqlCommand("SELECT * FROM [dbo].[getLavoriNuovi] (@DataIni)")
		' The start time goes to the table-valued functions as a typed DateTime parameter rather
		' than being built into the query text.
		NewCmd.Parameters.Add("@DataIni", SqlDbType.DateTime)
		NewCmd.Parameters("@DataIni").Value = Now.AddMinutes(-1 * mintMinuti)
		ModCmd = New SqlClient.SqlCommand("SELECT * FROM [dbo].[getLavoriModificati] (@DataIni)")
		ModCmd.Parameters.Add("@DataIni", SqlDbType.DateTime)
		ModCmd.Parameters("@DataIni").Value = Now.AddMinutes(-1 * mintMinuti)

		Try
			' Both commands run on this one connection, which the Using block closes even when a
			' Fill throws.
			Using CN As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
				With NewCmd
					.Connection = CN
					DM = New SqlClient.SqlDataAdapter(NewCmd)
					DT = New DataTable
					DM.Fill(DT)
					gridNuoviLavori.DataSource = DT
					gridNuoviLavori.Refresh()
					' Counts are taken from the grid's data rows after binding; a bold tab title
					' tells the user that list is not empty.
					LavoriNuoviCount = gridNuoviLavori.GetDataRows.Length()
					If LavoriNuoviCount > 0 Then
						uipNuovi.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
					Else
						uipNuovi.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
					End If
				End With
				With ModCmd
					.Connection = CN
					DM = New SqlClient.SqlDataAdapter(ModCmd)
					DT2 = New DataTable
					DM.Fill(DT2)
					gridLavoriModificati.DataSource = DT2
					gridLavoriModificati.Refresh()
					lavoriModificatiCount = gridLavoriModificati.GetDataRows.Length()
					If lavoriModificatiCount > 0 Then
						uipModificati.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
					Else
						uipModificati.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
					End If
					' The modified tab is brought forward only when there are no new jobs but some
					' modified ones; in every other case, including both lists empty, the new-jobs
					' tab is selected.
					If LavoriNuoviCount = 0 AndAlso lavoriModificatiCount > 0 Then
						uipDati.SelectedPanel = uipModificati
					Else
						uipDati.SelectedPanel = uipNuovi
					End If
				End With
			End Using
			' This line is reached only when both loads succeeded, so UiButton1_Click measures
			' from the last successful load; on failure the previous time stays.
			dataUltimaRichiesta = Now
		Catch ex As Exception
			' The error is logged with machine name and application version and not rethrown, so a
			' grid whose Fill had not completed keeps its earlier data.
			fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaLavori", ex)
		Finally
			DT = Nothing : DT2 = Nothing
			DM = Nothing
		End Try

	End Sub
	' ----------------------------------------------------------------------------------------------------------------
	' Procedure di CARICAMENTO LAVORI e ATTIVITA'
	' ----------------------------------------------------------------------------------------------------------------
	Private Sub frmCambioStato_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		' Carica griglie e combo
		Me.caricaCombo()
		' Dropdowns and format conditions are set before the first load so rows display
		' descriptions and colours as soon as they are bound.
		Me.ColoraGriglia()
		' Solo dopo che è stata caricata la griglia dei lavori, carica anche quella delle ATTIVITA'
		Me.getLavori()

	End Sub
	Private Sub caricaCombo()
		' Each dropdown is looked up by name and bound to a shared list held on frmMain, showing
		' its Descrizione; both job grids get the same five lookups.
		DirectCast(gridNuoviLavori.DropDowns("Priorita"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstPriorita, "Descrizione")
		DirectCast(gridNuoviLavori.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
		DirectCast(gridNuoviLavori.DropDowns("TipoDocumento"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstDocumenti, "Descrizione")
		DirectCast(gridNuoviLavori.DropDowns("ConsegnaAmezzo"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstConsegna, "Descrizione")
		DirectCast(gridNuoviLavori.DropDowns("Cliente"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstClienti, "Descrizione")

		DirectCast(gridLavoriModificati.DropDowns("Priorita"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstPriorita, "Descrizione")
		DirectCast(gridLavoriModificati.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
		DirectCast(gridLavoriModificati.DropDowns("TipoDocumento"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstDocumenti, "Descrizione")
		DirectCast(gridLavoriModificati.DropDowns("ConsegnaAmezzo"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstConsegna, "Descrizione")
		DirectCast(gridLavoriModificati.DropDowns("Cliente"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstClienti, "Descrizione")

		DirectCast(gridAttivita.DropDowns("Attivita"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstAttivita, "Descrizione")
		DirectCast(gridAttivita.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
		Dim lstOperatori As List(Of UtenteManager.Utente) = UtenteManager.elenca
		' An extra "(nessuno)" entry is appended at the end of the operator list so an activity
		' without an operator still has a value to display.
		lstOperatori.Add(New UtenteManager.Utente("(nessuno)", "(nessuno)"))
		DirectCast(gridAttivita.DropDowns("Operatori"), Janus.Windows.GridEX.GridEX).SetDataBinding(lstOperatori, "Nome")
	End Sub
	' ----------------------------------------------------------------------------------------------------------------
	' Procedure di aggiornamento
	' ----------------------------------------------------------------------------------------------------------------

	Private Sub btnAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
		' Reloads using whatever window the hour and minute editors hold at this moment.
		getLavori()
	End Sub

	Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
		Me.Close()
	End Sub
	' ----------------------------------------------------------------------------------------------------------------
	' Rappresentazione GRIGLIE
	' ----------------------------------------------------------------------------------------------------------------

	Private dataUltimaRichiesta As Date
	' Formattazione Griglie
	Private Sub gridLavoriModificati_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridLavoriModificati.FormattingRow
		' Only rows of the root table are checked; rows of any child table keep their default
		' style.
		If e.Row.Table.Key = gridLavoriModificati.RootTable.Key Then
			' Evidenzia cambiamenti
			Dim gFormat As Janus.Windows.GridEX.GridEXFormatStyle
			' Columns are read in pairs by position: 7/8, 9/10, 11/12, 13/14 and 15/16, with the
			' two cells of each pair compared by displayed text. Reordering the grid's columns
			' changes which values are compared.
			For myrow As Integer = 7 To 15 Step 2
				If e.Row.Cells(myrow).Text <> e.Row.Cells(myrow + 1).Text Then
					gFormat = New Janus.Windows.GridEX.GridEXFormatStyle
					gFormat.FontBold = Janus.Windows.GridEX.TriState.True
					' The offset from the first pair picks the colour: offsets 0, 4 and 8 (cells
					' 7, 11, 15) go red, and 2 and 6 (cells 9, 13) go yellow. Every differing pair
					' is also made bold.
					Select Case myrow - 7
						Case 0, 4, 8
							gFormat.BackColor = Color.Red
						Case 2, 6
							gFormat.BackColor = Color.Yellow
					End Select
					' Both cells of the pair share one style object, created new for each
					' difference found.
					e.Row.Cells(myrow).FormatStyle = gFormat
					e.Row.Cells(myrow + 1).FormatStyle = gFormat
				End If
			Next

		End If

	End Sub

	Private Sub edMinuti_GotFocus(sender As Object, e As EventArgs) Handles edMinuti.GotFocus
		' Selecting all on focus lets a typed number replace the old value.
		edMinuti.SelectAll()
	End Sub
	' ---------------------------------------------------------------------------------------------------------------
	' Caricamento Attivita'
	' ---------------------------------------------------------------------------------------------------------------
	Private Sub CaricaAttivitaLavoro(ByVal IDLavoro As Long)
		Dim IDAttivita As Long = 0
		If Not gridAttivita.CurrentRow Is Nothing AndAlso gridAttivita.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record AndAlso CLng(gridAttivita.CurrentRow.Cells("IDLavoro").Value) = IDLavoro Then
			IDAttivita = gridAttivita.CurrentRow.Cells("IDAttivita").Value
		End If
		Try
			' Rebinds the activities grid to the given job's activities. Sort keys are cleared
			' before adding Sequenza ascending so only that one key applies after repeated loads.
			gridAttivita.DataSource = StatoAttivita.Manager.LavoroManager.getAttivitaLavoro(IDLavoro)
			gridAttivita.RootTable.SortKeys.Clear()
			gridAttivita.RootTable.SortKeys.Add("Sequenza", Janus.Windows.GridEX.SortOrder.Ascending)
		Catch ex As Exception
			' Logged and not rethrown; if the fetch fails, the grid keeps the previous job's
			' activities.
			fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaAttivitaLavoro", ex)
		End Try
	End Sub
	Private Sub ColoraGriglia()
		Try

			' Each call appends conditions to the root tables rather than replacing them; the
			' Shown handler is its only caller here, so each rule is added once.
			Dim gFcondition As Janus.Windows.GridEX.GridEXFormatCondition
			' Stato colours in the new-jobs grid are SOSPESO pink, DAAVVIARE yellow, INLAVORO
			' green-yellow and TERMINATO grey, and jobs with Lavorabile False get WhiteSmoke.
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "SOSPESO")
			gFcondition.FormatStyle.BackColor = Color.LightPink
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "DAAVVIARE")
			gFcondition.FormatStyle.BackColor = Color.Yellow
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "INLAVORO")
			gFcondition.FormatStyle.BackColor = Color.GreenYellow
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "TERMINATO")
			gFcondition.FormatStyle.BackColor = Color.Gainsboro
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Lavorabile"), Janus.Windows.GridEX.ConditionOperator.Equal, False)
			gFcondition.FormatStyle.BackColor = Color.WhiteSmoke
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)

			' The activities grid uses the same four Stato colours.
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridAttivita.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "DAAVVIARE")
			gFcondition.FormatStyle.BackColor = Color.Yellow
			Me.gridAttivita.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridAttivita.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "INLAVORO")
			gFcondition.FormatStyle.BackColor = Color.GreenYellow
			Me.gridAttivita.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridAttivita.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "TERMINATO")
			gFcondition.FormatStyle.BackColor = Color.Gainsboro
			Me.gridAttivita.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridAttivita.RootTable.Columns("Stato"), Janus.Windows.GridEX.ConditionOperator.Equal, "SOSPESO")
			gFcondition.FormatStyle.BackColor = Color.LightPink
			Me.gridAttivita.RootTable.FormatConditions.Add(gFcondition)

			' Priority rules change only fore colour and weight, not background: URGENTE is red
			' and TASSATIVO is fuchsia, both bold.
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Priorita"), Janus.Windows.GridEX.ConditionOperator.Equal, "URGENTE")
			gFcondition.FormatStyle.ForeColor = Color.Red
			gFcondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)
			gFcondition = New Janus.Windows.GridEX.GridEXFormatCondition(Me.gridNuoviLavori.RootTable.Columns("Priorita"), Janus.Windows.GridEX.ConditionOperator.Equal, "TASSATIVO")
			gFcondition.FormatStyle.ForeColor = Color.Fuchsia
			gFcondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
			Me.gridNuoviLavori.RootTable.FormatConditions.Add(gFcondition)

		Catch ex As Exception
			fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmCambioStato", "Errore in colorazione griglia", ex)
		End Try
	End Sub

	Private Sub gridLavoriModificati_SelectionChanged(sender As Object, e As EventArgs) Handles gridLavoriModificati.SelectionChanged
		' GetValue reads IDLavoro from the grid's current row, so the activities follow the job
		' the user selects.
		CaricaAttivitaLavoro(gridLavoriModificati.GetValue("IDLavoro"))
	End Sub

	Private Sub gridNuoviLavori_SelectionChanged(sender As Object, e As EventArgs) Handles gridNuoviLavori.SelectionChanged
		CaricaAttivitaLavoro(gridNuoviLavori.GetValue("IDLavoro"))
	End Sub

	Private Sub UiPanelManager1_PanelActivated(sender As Object, e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles UiPanelManager1.PanelActivated
		' Switching tabs reloads the activities for the current row of the grid on the newly shown
		' tab, because the activities grid holds one job at a time.
		Select Case e.Panel.Name
			Case "uipNuovi"
				CaricaAttivitaLavoro(gridNuoviLavori.GetValue("IDLavoro"))
			Case "uipModificati"
				CaricaAttivitaLavoro(gridLavoriModificati.GetValue("IDLavoro"))
		End Select
	End Sub

	Private Sub UiButton1_Click(sender As Object, e As EventArgs) Handles UiButton1.Click
		Dim ore As Integer, minuti As Long
		' Minutes since the last successful load are counted here. For example, a last load at
		' 10:00 and now 11:47 give 107.
		minuti = DateDiff(DateInterval.Minute, dataUltimaRichiesta, Now)
		' Continuing the example, 107 splits into ore 1 and minuti 47, which getLavori joins back
		' into a 107-minute window.
		ore = Math.Floor(minuti / 60)
		edOre.Value = ore
		edMinuti.Value = minuti - 60 * ore
		getLavori()

	End Sub

	Private Sub edOre_GotFocus(sender As Object, e As EventArgs) Handles edOre.GotFocus
		' Mirrors edMinuti_GotFocus for the hours editor.
		Me.edOre.SelectAll()
	End Sub

	Private Sub edMinuti_ValueChanged(sender As Object, e As EventArgs) Handles edMinuti.ValueChanged
		' Minutes of 60 or more are moved into hours. For example, 135 sets edOre to 2 and
		' edMinuti to 15; edOre is overwritten, not increased. The nested ValueChanged then sees
		' 15 and does nothing.
		If CInt(edMinuti.Value) >= 60 Then
			Me.edOre.Value = CInt(Math.Floor(CInt(edMinuti.Value) / 60))
			Me.edMinuti.Value = CInt(edMinuti.Value) Mod 60
		End If
	End Sub
End Class
