' Shows job and downtime statistics for a chosen date range on three tabs (jobs, per department,
' per operator) and exports the current tab's grids to .xls files. Load only subscribes to the
' main form's view-loaded event, and VistaCaricata does the one-time setup: default range,
' dropdown bindings and colour conditions, then sets init. After that, selecting a tab or pressing
' Mostra calls caricaDatiGriglie, which fills the typed dataset tables for the selected tab. Each
' tab keeps the range it last loaded in its own field pair, so the database is queried again only
' when the range changes. The row-formatting handlers turn hour and minute columns into display
' text, and esportaDati passes each grid through esporta via the shared GridEXExporter1.
Imports Janus.Windows.GridEX

Public Class viewStatistica
    ''' <summary>
    ''' Filter for rows whose Lavorabile equals the string "True". It is built in VistaCaricata and
    ''' used only by the jobs grid total row to count workable jobs, so it stays Nothing until setup
    ''' has run.
    ''' </summary>
    Dim fcLavorabile As GridEXFilterCondition
    ''' <summary>
    ''' Start and end of the range last loaded into the jobs tab, compared in caricaDatiGriglie to
    ''' skip a reload. They begin at the default DateTime, which the pickers set from Now never
    ''' match, so the first visit always queries.
    ''' </summary>
    Dim datainiLavori, datafineLavori As DateTime
    ''' <summary>
    ''' Same reload cache as above for the department tab. It is updated only after all of that
    ''' tab's fills succeed.
    ''' </summary>
    Dim datainiReparti, datafinereparti As DateTime
    ''' <summary>
    ''' Same reload cache for the operator tab. It works together with opDisabilitati.
    ''' </summary>
    Dim datainiOperatori, datafineOperatori As DateTime
    ''' <summary>
    ''' State of chkOpDisabilitati at the last operator load. It is part of that tab's cache key
    ''' because the checkbox decides between Fill and FillAll.
    ''' </summary>
    Dim opDisabilitati As Boolean = False
    ''' <summary>
    ''' False until VistaCaricata has prepared the grids. It keeps SelectedPanelChanged from loading
    ''' data earlier.
    ''' </summary>
    Dim init As Boolean

    ''' <summary>
    ''' Only applies the main form's visual style and subscribes. Data is loaded later, once the
    ''' main form reports through LoadedObjectView that this view has loaded.
    ''' </summary>
    Private Sub viewStatistica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        AddHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata
    End Sub
    ''' <summary>
    ''' The handler is removed before the name check, so it runs at most once per subscription, and
    ''' the format conditions added by ColoraGriglie are not added twice. Setup happens only when
    ''' NomeVista contains this form's Name.
    ''' </summary>
    Private Sub VistaCaricata(ByVal NomeVista As String)
        Try
            RemoveHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata
            If NomeVista.Contains(Me.Name) = True Then
                ' The default range runs from Now back by the configured number of months to Now.
                ' For example, with MesiStatistica = 3 the start is the same day and time three
                ' months earlier. The time part is kept here but dropped by .Date when querying.
                ccDataIni.Value = Now.AddMonths(-1 * fendalia.common.CFGManager.MesiStatistica)
                ccDataFine.Value = Now
                fcLavorabile = New GridEXFilterCondition(gridStatistica.RootTable.Columns("Lavorabile"), ConditionOperator.Equal, "True")
                init = True
                ' init is set before this selection so that, if it changes the panel,
                ' SelectedPanelChanged loads the jobs data straight away.
                uipTab.SelectPanel(uipTabGenerale, True)
                chkEsportaDettaglioStatistica.Checked = fendalia.common.CFGManager.ExportDettaglioStatistica
                ' The Stato dropdowns of the three job grids share frmMain.lstStato, with
                ' "Descrizione" as the data member.
                CType(gridStatistica.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
                CType(gridLavoriPerReparto.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
                CType(gridLavoriPerOperatore.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
                caricaDesvar()
                ColoraGriglie()
            End If
        Catch ex As Exception
            ' The log entry carries the machine name and application version. The user also sees
            ' the exception message.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewStatistica", "Errore in carico dati finestra", ex)
            frmMsgBox.MostraMessaggio("Errore in caricamento dati:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
    ''' <summary>
    ''' Adds GridEX format conditions to the root and first child tables. Each call appends new
    ''' conditions, so it must run only once, as VistaCaricata does. Everything sits in a single
    ''' Try: if a column or child table is missing, the conditions after it are skipped and the
    ''' error is only logged.
    ''' </summary>
    Private Sub ColoraGriglie()
        '' griglia generale
        Dim fc As GridEXFormatCondition
        Try
            'lavoro sospeso
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fc.FormatStyle.BackColor = Color.LightPink
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridStatistica.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fc.FormatStyle.BackColor = Color.LightPink
            gridStatistica.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fc.FormatStyle.BackColor = Color.LightPink
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "SOSPESO")
            fc.FormatStyle.BackColor = Color.LightPink
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            'lavoro da avviare
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fc.FormatStyle.BackColor = Color.Yellow
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridStatistica.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fc.FormatStyle.BackColor = Color.Yellow
            gridStatistica.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fc.FormatStyle.BackColor = Color.Yellow
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "DAAVVIARE")
            fc.FormatStyle.BackColor = Color.Yellow
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            'lavoro in corso
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fc.FormatStyle.BackColor = Color.GreenYellow
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridStatistica.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fc.FormatStyle.BackColor = Color.GreenYellow
            gridStatistica.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fc.FormatStyle.BackColor = Color.GreenYellow
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "INLAVORO")
            fc.FormatStyle.BackColor = Color.GreenYellow
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            'lavoro terminato
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fc.FormatStyle.BackColor = Color.Gainsboro
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridStatistica.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fc.FormatStyle.BackColor = Color.Gainsboro
            gridStatistica.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fc.FormatStyle.BackColor = Color.Gainsboro
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Stato"), ConditionOperator.Equal, "TERMINATO")
            fc.FormatStyle.BackColor = Color.Gainsboro
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            ''lavoro non lavorabile
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Lavorabile"), ConditionOperator.Equal, False)
            fc.FormatStyle.BackColor = Color.WhiteSmoke
            gridStatistica.RootTable.FormatConditions.Add(fc)

            ''lavoro urgente
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Priorita"), ConditionOperator.BeginsWith, "URG")
            fc.FormatStyle.ForeColor = Color.Red
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Priorita"), ConditionOperator.BeginsWith, "URG")
            fc.FormatStyle.ForeColor = Color.Red
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Priorita"), ConditionOperator.BeginsWith, "URG")
            fc.FormatStyle.ForeColor = Color.Red
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            ''lavoro taskforce
            fc = New GridEXFormatCondition(gridStatistica.RootTable.Columns("Priorita"), ConditionOperator.BeginsWith, "TAS")
            fc.FormatStyle.ForeColor = Color.Fuchsia
            gridStatistica.RootTable.FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerReparto.RootTable.ChildTables(0).Columns("Priorita"), ConditionOperator.BeginsWith, "TAS")
            fc.FormatStyle.ForeColor = Color.Fuchsia
            gridLavoriPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridLavoriPerOperatore.RootTable.ChildTables(0).Columns("Priorita"), ConditionOperator.BeginsWith, "TAS")
            fc.FormatStyle.ForeColor = Color.Fuchsia
            gridLavoriPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

            'gravità
            fc = New GridEXFormatCondition(gridMudaPerReparto.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "A")
            fc.FormatStyle.BackColor = Color.Red
            gridMudaPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridMudaPerOperatore.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "A")
            fc.FormatStyle.BackColor = Color.Red
            gridMudaPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridMudaPerReparto.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "M")
            fc.FormatStyle.BackColor = Color.Yellow
            gridMudaPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridMudaPerOperatore.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "M")
            fc.FormatStyle.BackColor = Color.Yellow
            gridMudaPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridMudaPerReparto.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "B")
            fc.FormatStyle.BackColor = Color.White
            gridMudaPerReparto.RootTable.ChildTables(0).FormatConditions.Add(fc)
            fc = New GridEXFormatCondition(gridMudaPerOperatore.RootTable.ChildTables(0).Columns("Gravita"), ConditionOperator.Equal, "B")
            fc.FormatStyle.BackColor = Color.White
            gridMudaPerOperatore.RootTable.ChildTables(0).FormatConditions.Add(fc)

        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewStatistica", "Errore in colorazione griglia", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the display text for OreFormattate from OreLavoro and MinutiLavoro via
    ''' frmMain.getOreFormattate, then appends ":00" and turns every colon into a dot. For example,
    ''' a returned "12:30" becomes "12.30.00". Any exception is swallowed, so a row with bad values
    ''' keeps its previous text.
    ''' </summary>
    Private Sub gridStatistica_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridStatistica.FormattingRow
        Try
            If e.Row.Table Is gridStatistica.RootTable Then
                e.Row.Cells("OreFormattate").Text = Replace(frmMain.getOreFormattate(e.Row.Cells("OreLavoro").Value, e.Row.Cells("MinutiLavoro").Value) & ":00", ":", ".")
                ' Only the root table's total row shows, in the Lavorabile cell, the count of rows
                ' matching fcLavorabile instead of the bound value.
                If e.Row.RowType = Janus.Windows.GridEX.RowType.TotalRow Then
                    e.Row.Cells("Lavorabile").Value = gridStatistica.GetTotal(gridStatistica.RootTable.Columns("Lavorabile"), Janus.Windows.GridEX.AggregateFunction.Count, fcLavorabile)
                End If
            Else
                e.Row.Cells("OreFormattate").Text = Replace(frmMain.getOreFormattate(e.Row.Cells("OreLavoro").Value, e.Row.Cells("MinutiLavoro").Value) & ":00", ":", ".")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the selected tab. If the pickers hold the same values as at that tab's last
    ''' load, the cache check makes this do nothing.
    ''' </summary>
    Private Sub btnMostra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMostra.Click
        caricaDatiGriglie()
    End Sub
    ''' <summary>
    ''' Public entry point that selects a tab by name; names other than the three listed change
    ''' nothing. The disabled-operators checkbox is shown only on the operator tab, the only tab
    ''' whose query reads it. Once init is set, selecting a different panel also loads its data.
    ''' </summary>
    Public Sub visualizzaTab(ByVal Tab As String)
        Select Case Tab
            Case "Lavori"
                uipTab.SelectPanel(uipTabGenerale, True)
                chkOpDisabilitati.Visible = False
            Case "Reparti"
                uipTab.SelectPanel(uipTabReparto, True)
                chkOpDisabilitati.Visible = False
            Case "Operatori"
                uipTab.SelectPanel(uipTabOperatore, True)
                chkOpDisabilitati.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' The suffix follows the pattern _YYYY-MM-DD_hh.mm.ss and is computed once, so both files of a
    ''' tab share it. The department and operator tabs export two files in turn: the second save
    ''' dialog opens only if the first export returned True, and the confirmation appears only after
    ''' both. A cancel shows nothing.
    ''' </summary>
    Public Sub esportaDati(Optional ByVal conDettaglio As Boolean = False)
        Dim dataora As String = "_" & Format(Now.Year, "0000") & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & "." & Format(Now.Minute, "00") & "." & Format(Now.Second, "00")
        Dim nomeFile As String
        Select Case uipTab.SelectedPanel.Name
            Case uipTabGenerale.Name
                ' GridEXExporter1 is shared by all exports, so its GridEX and SheetName are set
                ' again before every call to esporta.
                GridEXExporter1.GridEX = gridStatistica
                GridEXExporter1.SheetName = "Lavori"
                nomeFile = "STAT_LAVORI" & dataora & ".xls"
                If (esporta(nomeFile, conDettaglio) = True) Then
                    frmMsgBox.MostraMessaggio("Esportazione avvenuta.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End If
            Case uipTabReparto.Name
                ' per lavoro
                GridEXExporter1.GridEX = gridLavoriPerReparto
                GridEXExporter1.SheetName = "Lav. per Reparti"
                nomeFile = "STAT_LAVORI_REPARTO" & dataora & ".xls"
                If (esporta(nomeFile, conDettaglio) = True) Then
                    'muda
                    GridEXExporter1.GridEX = gridMudaPerReparto
                    GridEXExporter1.SheetName = "Muda per Reparti"
                    nomeFile = "STAT_MUDA_REPARTO" & dataora & ".xls"
                    If (esporta(nomeFile, conDettaglio) = True) Then
                        frmMsgBox.MostraMessaggio("Esportazione avvenuta.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End If
                End If
            Case uipTabOperatore.Name
                'x lavoro
                GridEXExporter1.GridEX = gridLavoriPerOperatore
                GridEXExporter1.SheetName = "Lav. per Operatore"
                nomeFile = "STAT_LAVORI_OPERATORE" & dataora & ".xls"
                If (esporta(nomeFile, conDettaglio) = True) Then
                    'x muda
                    GridEXExporter1.GridEX = gridMudaPerOperatore
                    GridEXExporter1.SheetName = "Muda per Operatori"
                    nomeFile = "STAT_MUDA_OPERATORE" & dataora & ".xls"
                    If (esporta(nomeFile, conDettaglio) = True) Then
                        frmMsgBox.MostraMessaggio("Esportazione avvenuta.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Asks for the target path, prefilled with nomefile and the last export folder, and writes the
    ''' grid currently assigned to GridEXExporter1. It returns False on cancel, an empty name or an
    ''' exception (after showing the message), and True once the file is written. Child rows are
    ''' included only when conDettaglio is True.
    ''' </summary>
    Private Function esporta(ByVal nomefile As String, Optional ByVal conDettaglio As Boolean = False) As Boolean
        Try
            Using s As New SaveFileDialog()
            s.FileName = nomefile
            s.InitialDirectory = fendalia.common.CFGManager.PathExportStatistica
            s.DefaultExt = "*.xls"
            s.Filter = "File di testo tabulato(*.xls)|*.xls"
            s.AddExtension = True
            If s.ShowDialog = Windows.Forms.DialogResult.Cancel OrElse s.FileName = "" Then
                esporta = False
            Else
                Cursor.Current = Cursors.WaitCursor
                ' FileMode.Create overwrites an existing file of the same name.
                Using stream As New System.IO.FileStream(s.FileName, System.IO.FileMode.Create)
                ' Repaints the form after the dialog closes, before the export blocks the UI
                ' thread.
                Me.Refresh()
                GridEXExporter1.IncludeChildTables = conDettaglio
                GridEXExporter1.Export(stream)
                End Using
                ' Points the process working directory back at the application folder after the
                ' dialog.
                ChDir(My.Application.Info.DirectoryPath)

                ' Stores the chosen folder so that the next export dialog opens there.
                fendalia.common.CFGManager.PathExportStatistica = System.IO.Path.GetDirectoryName(s.FileName)

                esporta = True
                Cursor.Current = Cursors.Default
            End If
            End Using
        Catch ex As Exception
            esporta = False
            frmMsgBox.MostraMessaggio("Errore nell'Esportazione:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            ' Resets the cursor on every path, including after an exception.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Ignored until init is set in VistaCaricata.
    ''' </summary>
    Private Sub uipTab_SelectedPanelChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Dock.PanelActionEventArgs) Handles uipTab.SelectedPanelChanged
        If init = True Then caricaDatiGriglie()
    End Sub
    ''' <summary>
    ''' Fills the dataset tables for the selected tab only. The range starts at midnight of the
    ''' start date and ends at the end date plus 1439 minutes, which is 23:59 of that day; for
    ''' example, an end picker at 10:15 queries up to 23:59 of the same day. The cache compares full
    ''' picker values, times included, so changing only a time triggers a new query. If any fill
    ''' throws, the cache is not updated, the error is logged and the next call retries.
    ''' </summary>
    Private Sub caricaDatiGriglie()
        Try
            Cursor.Current = Cursors.WaitCursor
            Select Case uipTab.SelectedPanel.Name
                Case uipTabGenerale.Name
                    ' The empty Then branch means the tables already hold this range.
                    If datainiLavori = ccDataIni.Value AndAlso datafineLavori = ccDataFine.Value Then
                    Else
                        'presenti lavori con datafinelavoro inferiore a data ini
                        LavoriTableAdapter.Fill(Statistica.Lavori, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        DettaglioLavoriTableAdapter.Fill(Statistica.DettaglioLavori, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        datainiLavori = ccDataIni.Value
                        datafineLavori = ccDataFine.Value
                    End If
                Case uipTabReparto.Name
                    If datainiReparti = ccDataIni.Value AndAlso datafinereparti = ccDataFine.Value Then
                        'nulla da fare
                    Else
                        LavoriPerRepartoTableAdapter.Fill(Statistica.LavoriPerReparto, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        ' A failure of the department detail fill is ignored, so the remaining
                        ' fills and the cache update still happen while the detail table keeps its
                        ' previous contents.
                        Try
                            DettaglioLavoriPerRepartoTableAdapter.Fill(Statistica.DettaglioLavoriPerReparto, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        Catch ex As Exception
                        End Try

                        MudaPerRepartoTableAdapter.Fill(Statistica.MudaPerReparto, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        DettaglioMudaPerRepartoTableAdapter.Fill(Statistica.DettaglioMudaPerReparto, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        ' MudaCommento is filled without a range.
                        MudaCommentoTableAdapter.Fill(Statistica.MudaCommento)
                        datainiReparti = ccDataIni.Value
                        datafinereparti = ccDataFine.Value
                    End If
                Case uipTabOperatore.Name
                    If datainiOperatori = ccDataIni.Value AndAlso datafineOperatori = ccDataFine.Value AndAlso opDisabilitati = chkOpDisabilitati.Checked Then
                        'nulla da fare
                    Else
                        ' The checkbox picks FillAll or Fill only for the two operator summary
                        ' tables. The detail tables use the same query either way.
                        If chkOpDisabilitati.Checked = True Then
                            LavoriPerOperatoreTableAdapter.FillAll(Statistica.LavoriPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                            MudaPerOperatoreTableAdapter.FillAll(Statistica.MudaPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        Else
                            LavoriPerOperatoreTableAdapter.Fill(Statistica.LavoriPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                            MudaPerOperatoreTableAdapter.Fill(Statistica.MudaPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        End If

                        DettaglioLavoriPerOperatoreTableAdapter.Fill(Statistica.DettaglioLavoriPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        DettaglioMudaPerOperatoreTableAdapter.Fill(Statistica.DettaglioMudaPerOperatore, ccDataIni.Value.Date, ccDataFine.Value.Date.AddMinutes(1439))
                        MudaCommentoTableAdapter.Fill(Statistica.MudaCommento)
                        datainiOperatori = ccDataIni.Value
                        datafineOperatori = ccDataFine.Value
                        opDisabilitati = chkOpDisabilitati.Checked
                    End If
            End Select
        Catch ex As Exception
            ' The log message includes the selected panel's name.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "):viewStatistica", "Errore nella visualizzazione dei dati per " & uipTab.SelectedPanel.Name, ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Binds the Tipo, Causa, Soluzione and Gravita dropdowns of both downtime grids to lists that
    ''' DesvarManager.leggi returns for the MUDA_ codes. leggi is called once per grid for each
    ''' code. It is public, so it can be run again to rebind the lists.
    ''' </summary>
    Public Sub caricaDesvar()
        Dim d As New fendalia.common.DesvarManager
        CType(gridMudaPerReparto.DropDowns("Tipo"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_TIPO"), "Descrizione")
        CType(gridMudaPerReparto.DropDowns("Causa"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_CAUSA"), "Descrizione")
        CType(gridMudaPerReparto.DropDowns("Soluzione"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_SOLUZ"), "Descrizione")
        CType(gridMudaPerReparto.DropDowns("Gravita"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_GRAVITA"), "Descrizione")
        CType(gridMudaPerOperatore.DropDowns("Tipo"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_TIPO"), "Descrizione")
        CType(gridMudaPerOperatore.DropDowns("Causa"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_CAUSA"), "Descrizione")
        CType(gridMudaPerOperatore.DropDowns("Soluzione"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_SOLUZ"), "Descrizione")
        CType(gridMudaPerOperatore.DropDowns("Gravita"), Janus.Windows.GridEX.GridEX).SetDataBinding(d.leggi("MUDA_GRAVITA"), "Descrizione")
        d = Nothing
    End Sub

    ''' <summary>
    ''' Same OreFormattate text as in the jobs grid, applied to every row. There is no Try here, so
    ''' exceptions are not caught in this handler.
    ''' </summary>
    Private Sub gridLavoriPerReparto_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridLavoriPerReparto.FormattingRow
        e.Row.Cells("OreFormattate").Text = Replace(frmMain.getOreFormattate(e.Row.Cells("OreLavoro").Value, e.Row.Cells("MinutiLavoro").Value) & ":00", ":", ".")

    End Sub

    ''' <summary>
    ''' The expand and collapse buttons each act on one grid's records, whatever tab is showing.
    ''' </summary>
    Private Sub btnEspandiRepLav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandiRepLav.Click
        gridLavoriPerReparto.ExpandRecords()
    End Sub

    Private Sub btnContraiRepLav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContraiRepLav.Click
        gridLavoriPerReparto.CollapseRecords()
    End Sub

    Private Sub btnEspandiMudaRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandiMudaRep.Click
        gridMudaPerReparto.ExpandRecords()
    End Sub

    Private Sub btnContraiMudaRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContraiMudaRep.Click
        gridMudaPerReparto.CollapseRecords()
    End Sub

    Private Sub btnContraiLavori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContraiLavori.Click
        gridStatistica.CollapseRecords()
    End Sub

    Private Sub btnEspandiLavori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandiLavori.Click
        gridStatistica.ExpandRecords()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the detail checkbox has been turned on since the saved
    ''' preference. For example, with the saved value False and the box checked, a False answer
    ''' unchecks the box and the export runs without child rows. The box's final state is then saved
    ''' as the new preference.
    ''' </summary>
    Private Sub btnEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsporta.Click
        If fendalia.common.CFGManager.ExportDettaglioStatistica <> Me.chkEsportaDettaglioStatistica.Checked _
        AndAlso Me.chkEsportaDettaglioStatistica.Checked = True _
        AndAlso frmMsgBox.MostraMessaggio("Vuoi esportare anche le righe di dettaglio?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) = False Then
            Me.chkEsportaDettaglioStatistica.Checked = False
        End If
        esportaDati(Me.chkEsportaDettaglioStatistica.Checked)
        fendalia.common.CFGManager.ExportDettaglioStatistica = Me.chkEsportaDettaglioStatistica.Checked
    End Sub

    ''' <summary>
    ''' Same OreFormattate text as in the other job grids, with no exception handling.
    ''' </summary>
    Private Sub gridLavoriPerOperatore_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridLavoriPerOperatore.FormattingRow
        e.Row.Cells("OreFormattate").Text = Replace(frmMain.getOreFormattate(e.Row.Cells("OreLavoro").Value, e.Row.Cells("MinutiLavoro").Value) & ":00", ":", ".")
    End Sub

    Private Sub btnEspandiOPLav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandiOPLav.Click
        gridLavoriPerOperatore.ExpandRecords()
    End Sub

    Private Sub btnEspandiOpMuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandiOpMuda.Click
        gridMudaPerOperatore.ExpandRecords()
    End Sub

    Private Sub btnContraiOpLav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContraiOpLav.Click
        gridLavoriPerOperatore.CollapseRecords()
    End Sub

    Private Sub btnContraiOPMuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContraiOPMuda.Click
        gridMudaPerOperatore.CollapseRecords()
    End Sub

    ''' <summary>
    ''' For record rows of the first child table only, TempoFermo shows MinutiFermo as
    ''' hours.minutes.00, using integer division and Mod by 60, each part formatted "00". For
    ''' example, 135 minutes gives "02.15.00" and 6000 gives "100.00.00".
    ''' </summary>
    Private Sub gridMudaPerOperatore_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridMudaPerOperatore.LoadingRow
        If Not e.Row Is Nothing AndAlso e.Row.RowType = RowType.Record AndAlso e.Row.Table Is gridMudaPerOperatore.RootTable.ChildTables(0) Then
            e.Row.Cells("TempoFermo").Text = Format(CInt(e.Row.Cells("MinutiFermo").Value) \ 60, "00") & "." & Format(CInt(e.Row.Cells("MinutiFermo").Value) Mod 60, "00") & ".00"
        End If
    End Sub

    ''' <summary>
    ''' Same TempoFermo conversion for the department downtime detail rows.
    ''' </summary>
    Private Sub gridMudaPerReparto_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridMudaPerReparto.LoadingRow
        If Not e.Row Is Nothing AndAlso e.Row.RowType = RowType.Record AndAlso e.Row.Table Is gridMudaPerReparto.RootTable.ChildTables(0) Then
            e.Row.Cells("TempoFermo").Text = Format(CInt(e.Row.Cells("MinutiFermo").Value) \ 60, "00") & "." & Format(CInt(e.Row.Cells("MinutiFermo").Value) Mod 60, "00") & ".00"
        End If
    End Sub

    ''' <summary>
    ''' Hands both the root table and its first child table to frmMain.sortByOre after every sort
    ''' change in the jobs grid. The next two handlers do the same for their grids.
    ''' </summary>
    Private Sub gridStatistica_SortKeysChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridStatistica.SortKeysChanged
        frmMain.sortByOre(gridStatistica.RootTable)
        frmMain.sortByOre(gridStatistica.RootTable.ChildTables(0))
    End Sub

    Private Sub gridLavoriPerReparto_SortKeysChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLavoriPerReparto.SortKeysChanged
        frmMain.sortByOre(gridLavoriPerReparto.RootTable)
        frmMain.sortByOre(gridLavoriPerReparto.RootTable.ChildTables(0))
    End Sub

    Private Sub gridLavoriPerOperatore_SortKeysChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridLavoriPerOperatore.SortKeysChanged
        frmMain.sortByOre(gridLavoriPerOperatore.RootTable)
        frmMain.sortByOre(gridLavoriPerOperatore.RootTable.ChildTables(0))
    End Sub
End Class
