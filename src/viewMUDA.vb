''' <summary>
''' Displays records from MudaManager.elenca in a hierarchical GridEX for the date range in ccDaData
''' and ccAData, with comment rows in the first child table. Load subscribes VistaCaricata to the
''' main form's LoadedObjectView event; when that event names this view, the drop-downs are bound,
''' the default start date is set, row colouring is added and the data is loaded. Edits, annotations
''' and deletions go through modal dialogs and call caricaMuda again only when something changed,
''' which also re-expands the record that was selected. Administrator checks gate deletion, comment
''' editing and the cost and operator columns, and esporta writes the grid to an .xls file.
''' </summary>
Public Class viewMUDA
    Inherits StatoAttivita.viewBase

    Private Sub viewMUDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Forms.frmMain.VisualStyleManager1.AddControl(Me, True)

        ' Subscribes to the view object current at load time; VistaCaricata removes this handler
        ' on its first call.
        AddHandler My.Forms.frmMain.objCurrentView.LoadedObjectView, AddressOf Me.VistaCaricata
    End Sub

    Private Sub VistaCaricata(ByVal NomeVista As String)

        ' Unsubscribes before checking the name, so setup runs at most once per subscription, even
        ' when the event is for another view.
        RemoveHandler My.Forms.frmMain.objCurrentView.LoadedObjectView, AddressOf Me.VistaCaricata
        ' A substring match is enough: any view name containing this control's Name triggers
        ' setup.
        If NomeVista.Contains(Me.Name) Then
            caricaDesvar()

            Dim rM As Manager.RepartoManager = New Manager.RepartoManager
            CType(gridMuda.DropDowns("Reparto"), Janus.Windows.GridEX.GridEX).SetDataBinding(rM.elenca, "Descrizione")
            rM = Nothing

            CType(gridMuda.DropDowns("Operatori"), Janus.Windows.GridEX.GridEX).SetDataBinding(UtenteManager.elenca, "Operatore")

            ' The start date is set before caricaMuda so the first load of this sequence already
            ' uses the default interval.
            mostraIntervalloPredefinito()
            FormattaGriglia()
            caricaMuda()
        End If
    End Sub

    ''' <summary>
    ''' Binds four GridEX drop-downs to the DesvarManager.leggi lists for the given codes, each
    ''' showing the Descrizione field.
    ''' </summary>
    Public Sub caricaDesvar()
        Dim dM As fendalia.common.DesvarManager = New fendalia.common.DesvarManager

        CType(gridMuda.DropDowns("Tipo"), Janus.Windows.GridEX.GridEX).SetDataBinding(dM.leggi("MUDA_TIPO"), "Descrizione")
        CType(gridMuda.DropDowns("Causa"), Janus.Windows.GridEX.GridEX).SetDataBinding(dM.leggi("MUDA_CAUSA"), "Descrizione")
        CType(gridMuda.DropDowns("Soluzione"), Janus.Windows.GridEX.GridEX).SetDataBinding(dM.leggi("MUDA_SOLUZ"), "Descrizione")
        CType(gridMuda.DropDowns("Gravita"), Janus.Windows.GridEX.GridEX).SetDataBinding(dM.leggi("MUDA_GRAVITA"), "Descrizione")

        dM = Nothing
    End Sub

    Private Sub caricaMuda()
        Try
            Dim da As Date
            Dim a As Date
            ' Swaps the dates when the range is reversed and writes them back to the pickers. For
            ' example, from the 10th to the 1st becomes from the 1st to the 10th, so the query and
            ' the display agree.
            If ccDaData.Value > ccAData.Value Then
                a = ccAData.Value
                da = ccDaData.Value
                ccDaData.Value = a
                ccAData.Value = da
            End If
            ' Remembers the selected root record's ID, or -1 when nothing is selected. When a
            ' comment row is current, its parent's ID is used instead.
            Dim id_attivita_selezionata As Integer = -1
            If Not gridMuda.GetRow Is Nothing Then
                If gridMuda.GetRow.Table.Key = gridMuda.RootTable.Key Then
                    id_attivita_selezionata = CInt(gridMuda.GetValue("ID"))
                Else
                    id_attivita_selezionata = CInt(gridMuda.GetRow.Parent.Cells("ID").Value)
                End If
            End If

            ' Rebinding replaces every row, so mostraDatiMuda runs next to reapply column
            ' visibility for the current user.
            gridMuda.DataSource = MudaManager.elenca(ccDaData.Value, ccAData.Value, False)
            mostraDatiMuda()
            ' Expanding and then collapsing leaves every record collapsed before the previous
            ' selection is restored.
            gridMuda.ExpandRecords()
            gridMuda.CollapseRecords()
            Try
                ' Relies on Find moving the current row to the matching record, so GetRow then
                ' returns it for expanding. Any failure here is ignored, so a record that is no
                ' longer in the range raises no message.
                If id_attivita_selezionata > 0 Then
                    If gridMuda.Find(gridMuda.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, id_attivita_selezionata, -1, 1) Then gridMuda.GetRow.Expanded = True
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' Failures in the load are logged with machine name and application version, then
            ' shown to the user; the grid keeps whatever binding it had.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CaricaMuda", ex)
            frmMsgBox.MostraMessaggio("Errore nel carico dei Muda:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    Public Sub mostraDatiMuda()
        ' Costo is shown to administrators (checked via CurrentUser) and to gestore users (checked
        ' via frmMain.UtenteCorrente); the four operator columns are shown only to administrators.
        gridMuda.RootTable.Columns("Costo").Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore OrElse _
                                                      My.Forms.frmMain.UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore
        gridMuda.RootTable.Columns("Operatore").Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore
        gridMuda.RootTable.Columns("Operatore1").Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore
        gridMuda.RootTable.Columns("Operatore2").Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore
        gridMuda.RootTable.Columns("Operatore3").Visible = fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore
        gridMuda.Refresh()
    End Sub

    ''' <summary>
    ''' Adds root-table conditions colouring rows by Gravita, with A red, M yellow and B white, plus
    ''' a font condition on Nuovo equal to "True". Each call appends further conditions.
    ''' </summary>
    Private Sub FormattaGriglia()
        Dim fc As Janus.Windows.GridEX.GridEXFormatCondition
        fc = New Janus.Windows.GridEX.GridEXFormatCondition(gridMuda.RootTable.Columns("Gravita"), Janus.Windows.GridEX.ConditionOperator.Equal, "A")
        fc.FormatStyle.BackColor = Color.Red
        gridMuda.RootTable.FormatConditions.Add(fc)
        fc = New Janus.Windows.GridEX.GridEXFormatCondition(gridMuda.RootTable.Columns("Gravita"), Janus.Windows.GridEX.ConditionOperator.Equal, "M")
        fc.FormatStyle.BackColor = Color.Yellow
        gridMuda.RootTable.FormatConditions.Add(fc)
        fc = New Janus.Windows.GridEX.GridEXFormatCondition(gridMuda.RootTable.Columns("Gravita"), Janus.Windows.GridEX.ConditionOperator.Equal, "B")
        fc.FormatStyle.BackColor = Color.White
        gridMuda.RootTable.FormatConditions.Add(fc)

        fc = New Janus.Windows.GridEX.GridEXFormatCondition(gridMuda.RootTable.Columns("Nuovo"), Janus.Windows.GridEX.ConditionOperator.Equal, "True")
        fc.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        gridMuda.RootTable.FormatConditions.Add(fc)

    End Sub

    Private Sub mostraIntervalloPredefinito()
        Try
            ' UpdateData commits any pending grid edit before the interval changes.
            gridMuda.UpdateData()
            ' Only the start date moves, to today minus MesiArchivioMuda months with the time
            ' removed; for example, 3 months on the 15th of May gives the 15th of February. Errors
            ' leave the current dates unchanged.
            ccDaData.Value = Now.AddMonths(-1 * fendalia.common.CFGManager.MesiArchivioMuda).Date
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when an exception occurs during deletion. Cancelling, an empty selection
    ''' and a non-administrator user all return True after the matching message.
    ''' </summary>
    Public Function cancella() As Boolean
        Dim cancellatoAttivita As Boolean = False
        If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore Then
            If gridMuda.SelectedItems.Count > 0 Then
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler rimuovere la riga selezionata?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    Try
                        ' Root records go to MudaManager.cancella and first-child-table rows to
                        ' cancellaCommento; non-record rows such as group headers are skipped.
                        For Each riga As Janus.Windows.GridEX.GridEXSelectedItem In gridMuda.SelectedItems
                            If riga.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                                If riga.Table Is gridMuda.RootTable Then
                                    ' The call stands left of Or, so it runs for every row; the
                                    ' flag becomes True if any single deletion reports success.
                                    cancellatoAttivita = MudaManager.cancella(CInt(riga.GetRow.Cells("ID").Value)) Or cancellatoAttivita
                                ElseIf riga.Table Is gridMuda.RootTable.ChildTables(0) Then
                                    If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore Then
                                        cancellatoAttivita = MudaManager.cancellaCommento(CInt(riga.GetRow.Cells("ID").Value)) Or cancellatoAttivita
                                    Else
                                        frmMsgBox.MostraMessaggio("La Cancellazione dei Commenti è possibile solo per utenti amministatori.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                                    End If
                                End If
                            End If
                        Next
                        If cancellatoAttivita Then caricaMuda()
                        Return True
                    Catch ex As Exception
                        fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewMUDA", "Errore in cancellazione", ex)
                        frmMsgBox.MostraMessaggio("Errore nella cancellazione dei muda richiesti:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        ' Reloads even after a failure so that deletions completed before the
                        ' exception show up in the grid.
                        If cancellatoAttivita Then caricaMuda()
                        Return False
                    End Try
                Else
                    Return True
                End If
            Else
                frmMsgBox.MostraMessaggio("Nessuna riga selezionata!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Return True
            End If
        Else

            frmMsgBox.MostraMessaggio("La Cancellazione dei Commenti è possibile solo per utenti amministatori.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Return True
        End If
    End Function

    ''' <summary>
    ''' With nuovo set, frmMUDA opens with ID 0. Otherwise a root record opens in frmMUDA, and a
    ''' comment row opens the note editor for administrators. The grid reloads only when a dialog
    ''' reports a change.
    ''' </summary>
    Public Sub modifica(Optional ByVal nuovo As Boolean = False)
        Dim idMuda As Long = 0
        Dim modificato As Boolean = False
        If nuovo Then
            modificato = modificaMuda(idMuda)
        Else
            If Not gridMuda.GetRow Is Nothing Then
                If gridMuda.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                    If gridMuda.GetRow.Table Is gridMuda.RootTable Then
                        idMuda = CLng(gridMuda.GetValue("ID"))
                        modificato = modificaMuda(idMuda)
                    ElseIf gridMuda.GetRow.Table Is gridMuda.RootTable.ChildTables(0) Then
                        If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.amministratore Then
                            Dim cm As String = CStr(gridMuda.GetValue("Commento"))
                            ' Passes the parent record's ID, the current text and the comment's
                            ' own ID to the editor.
                            Dim commento As String = ModificaAnnotazione(CLng(gridMuda.GetRow.Parent.Cells("ID").Value), cm, CLng(gridMuda.GetValue("ID")))
                            ' A Nothing result means the dialog was not confirmed; an unchanged
                            ' text also counts as no change, so no reload happens.
                            If Not commento Is Nothing AndAlso commento <> cm Then modificato = True
                        Else
                            frmMsgBox.MostraMessaggio("La Modifica dei Commenti è possibile solo per utenti amministatori.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        End If
                    End If
                Else
                    frmMsgBox.MostraMessaggio("Seleziona prima una riga dati", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    ' Group and other non-record rows stop here without reloading.
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If modificato Then caricaMuda()
    End Sub

    ''' <summary>
    ''' Shows frmMUDA modally for the given ID and reads its modificato flag after it closes, before
    ''' disposing it.
    ''' </summary>
    Private Function modificaMuda(ByVal id As Long) As Boolean
        Dim edf As frmMUDA
        edf = New frmMUDA(id)
        edf.ShowDialog()
        modificaMuda = edf.modificato
        edf.Dispose()
        edf = Nothing
    End Function

    Private Sub gridMuda_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridMuda.LoadingRow
        ' Applies to root records only, because comment rows have no MinutiFermo cell.
        If Not e.Row Is Nothing AndAlso e.Row.RowType = Janus.Windows.GridEX.RowType.Record AndAlso e.Row.Table Is gridMuda.RootTable Then
            ' Builds hours:minutes from the minute count using integer division and remainder. For
            ' example, 135 gives 02:15, and 6000 gives 100:00 because "00" only sets a minimum
            ' width.
            e.Row.Cells("TempoFermo").Text = Format(CInt(e.Row.Cells("MinutiFermo").Value) \ 60, "00") & ":" & Format(CInt(e.Row.Cells("MinutiFermo").Value) Mod 60, "00")
        End If
    End Sub

    ''' <summary>
    ''' Root records open the record editor; comment rows open the annotation window for their
    ''' parent record.
    ''' </summary>
    Private Sub gridMuda_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridMuda.RowDoubleClick
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Table.Key = gridMuda.RootTable.Key Then
                modifica()
            ElseIf e.Row.Table.Key = gridMuda.RootTable.ChildTables(0).Key Then
                finestraAnnotazioni()
            End If

        End If
    End Sub

    Public Sub esporta()

        GridEXExporter1.GridEX = gridMuda
        GridEXExporter1.SheetName = "Muda"
        With New SaveFileDialog
            ' The file name carries a timestamp, MUDA_yyyy-MM-dd_HH.mm.ss.xls, with zero padding
            ' from Format, so successive exports do not share a name.
            .FileName = "MUDA_" & Format(Now.Year, "0000") & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00") & "_" _
                        & Format(Now.Hour, "00") & "." & Format(Now.Minute, "00") & "." & Format(Now.Second, "00") & ".xls"

            .InitialDirectory = fendalia.common.CFGManager.OutputMuda
            .DefaultExt = "*.xls"
            .Filter = "File di testo tabulato(*.xls)|*.xls"
            .AddExtension = False
            ' Cancelling the dialog or an empty name leaves without exporting and without saving
            ' the folder.
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            If .FileName = "" Then Exit Sub

            ' The yes/no answer decides whether comment rows from the child tables go into the
            ' sheet.
            GridEXExporter1.IncludeChildTables = frmMsgBox.MostraMessaggio("Vuoi esportare anche gli eventuali commenti?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No)


            Try
                ' FileMode.Create overwrites an existing file of the same name. The Using block
                ' closes the stream even when Export fails.
                Using stream As New System.IO.FileStream(.FileName, System.IO.FileMode.Create)
                    GridEXExporter1.Export(stream)
                End Using
            Catch ex As Exception
                fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewMUDA", "Errore in esportazione", ex)
                frmMsgBox.MostraMessaggio("Errore nell'esportazione dei muda:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                .Dispose()
                Exit Sub
            End Try
            frmMsgBox.MostraMessaggio("Esportazione avvenuta.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)

            ' Resets the process working directory to the application folder, then stores the
            ' chosen folder as OutputMuda, which sets InitialDirectory for the next export.
            ChDir(My.Application.Info.DirectoryPath)
            fendalia.common.CFGManager.OutputMuda = System.IO.Path.GetDirectoryName(.FileName)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Reports activity to the main form on grouping, cell, selection and mouse-enter events.
    ''' </summary>
    Private Sub InUtilizzo() Handles gridMuda.GroupsChanged, gridMuda.CurrentCellChanged, gridMuda.SelectionChanged, gridMuda.MouseEnter
        My.Forms.frmMain.programmaInUtilizzo()
    End Sub

    Private Sub btnVisualizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click
        caricaMuda()
    End Sub

    Public Sub finestraAnnotazioni()
        Dim idMuda As Long = 0
        Dim riga As Janus.Windows.GridEX.GridEXRow = Nothing
        ' The annotation window always targets a root record: the current one, or the parent when
        ' a comment row is current.
        If gridMuda.GetRow Is Nothing Then Exit Sub
        If gridMuda.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            If gridMuda.GetRow.Table.Key = gridMuda.RootTable.Key Then
                riga = gridMuda.GetRow
                idMuda = CLng(gridMuda.GetValue("ID"))
            ElseIf gridMuda.GetRow.Table.Key = gridMuda.RootTable.ChildTables(0).Key Then
                riga = gridMuda.GetRow.Parent
                idMuda = CLng(gridMuda.GetRow.Parent.Cells("ID").Value)
            End If
            Dim finestra As frmInserisciNote
            ' Passes the record's existing Commenti, read from the bound MudaManager.Muda object
            ' behind the root row.
            finestra = New frmInserisciNote(idMuda, CType(riga.DataRow, MudaManager.Muda).Commenti, "Annotazioni.", "")
            finestra.ShowDialog()
            ' Reloads only when the window reports that comments were updated.
            If finestra.aggiornaCommenti Then caricaMuda()
            finestra = Nothing
        Else
            frmMsgBox.MostraMessaggio("Seleziona prima una riga dati", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End If
    End Sub

    ''' <summary>
    ''' Shows frmModificaNoteMuda owned by this control and returns the edited note on OK. It
    ''' returns Nothing otherwise, which modifica reads as no change.
    ''' </summary>
    Public Function ModificaAnnotazione(ByVal idMuda As Long, ByVal nota As String, ByVal idNota As Long) As String
        Dim finestra As frmModificaNoteMuda
        finestra = New frmModificaNoteMuda(idMuda, nota, idNota)
        finestra.ShowDialog(Me)

        If finestra.DialogResult = Windows.Forms.DialogResult.OK Then
            ModificaAnnotazione = finestra.nota
        Else
            ModificaAnnotazione = Nothing
        End If
        finestra = Nothing
    End Function

    Private Sub btnContrai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContrai.Click
        gridMuda.CollapseRecords()
    End Sub

    Private Sub btnEspandi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspandi.Click
        gridMuda.ExpandRecords()
    End Sub



    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Loads data straight after InitializeComponent, before the drop-downs, default interval
        ' and formatting are set up in VistaCaricata, which reloads afterwards.
        caricaMuda()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
