' This partial class wires the Janus GridEX grids gridLavori and gridAttivita of viewLavori to
' LavoroManager and to frmMain. On Load it styles the control, subscribes once to
' frmMain.objCurrentView.LoadedObjectView and starts Timer1. When that event names this view,
' VistaCaricata binds every dropdown, loads the rows and shows or hides columns according to
' frmMain.vistaLavori. Cell edits on gridAttivita are saved at once. Edits to the DataConsegna and
' OraConsegna cells on gridLavori are merged into a single date and passed to
' aggiornaDataConsegna. Disposing the control stops the timer.
Imports StatoAttivita.fendalia
Imports StatoAttivita.Manager

Imports Janus.Windows.GridEX
Imports Janus.Windows

Partial Public Class viewLavori
    Inherits viewBase

#Region " PROPERTIES "

#End Region
#Region " METHODS "


    ''' <summary>
    ''' Stops, disables and releases Timer1, which viewLavoro_Load started, so the timer does not
    ''' keep running after the control is gone.
    ''' </summary>
    Private Sub viewLavori_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Dispose()
    End Sub

#End Region

#Region " GRID ATTIVITA' "
    ''' <summary>
    ''' Only edits to OperatorePref or Note are saved, and each save sends both current values
    ''' together with IDAttivita and Sequenza, not just the cell that changed.
    ''' </summary>
    Private Sub gridAttivita_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.CellUpdated
        Select Case e.Column.Key
            Case "OperatorePref", "Note"
                ' DBNull cells are passed to aggiornaAttivitaLavoro as Nothing, and the last
                ' argument is always the literal 0.
                LavoroManager.aggiornaAttivitaLavoro(gridAttivita.GetRow.Cells("IDAttivita").Value, IIf(gridAttivita.GetRow.Cells("OperatorePref").Value Is DBNull.Value, Nothing, gridAttivita.GetRow.Cells("OperatorePref").Value), IIf(gridAttivita.GetRow.Cells("Note").Value Is DBNull.Value, Nothing, gridAttivita.GetRow.Cells("Note").Value), gridAttivita.GetRow.Cells("Sequenza").Value, 0)
        End Select
    End Sub

    ''' <summary>
    ''' In the TERMINATI view a user of type operatore gets no action from a button click, while
    ''' other user types still can act there; programmaInUtilizzo runs in every case.
    ''' </summary>
    Private Sub gridAttivita_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridAttivita.ColumnButtonClick
        If frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI AndAlso common.CurrentUser.GetInstance.Tipo = common.CurrentUser.TipoUtente.operatore Then
            'IN VISUALIZZAZIONE DEI TERMINATI NON POSSO MODIFICARE I DATI
        Else
            Try
                Select Case e.Column.Key
                    Case "Duplica"
                        ' An activity whose VerificaColli cell is True is refused with a message
                        ' and is never duplicated.
                        If CType(gridAttivita.GetRow.Cells("VerificaColli").Value, Boolean) Then
                            frmMsgBox.MostraMessaggio("Non è possibile duplicare questa attività ", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        Else
                            If frmMsgBox.MostraMessaggio("Sei sicuro di voler duplicare l'attività '" & gridAttivita.GetRow.Cells("Codice").Text.ToUpper & "' ?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                                ' Unlike CellUpdated, a DBNull OperatorePref is sent here as an
                                ' empty string rather than Nothing.
                                LavoroManager.duplicaAttivita(gridAttivita.GetRow.Cells("IDAttivita").Value, IIf(gridAttivita.GetRow.Cells("OperatorePref").Value Is DBNull.Value, "", gridAttivita.GetRow.Cells("OperatorePref").Value))
                                ' The activities of the row's IDLavoro are reloaded so the copy
                                ' appears, and ValutaStatoLavoro then runs after that reload.
                                CaricaAttivitaLavoro(gridAttivita.GetRow.Cells("IDLavoro").Value)
                                ValutaStatoLavoro()
                            End If
                        End If
                End Select
            Catch ex As Exception
                ' The log entry carries the machine name and application version, and the user
                ' also sees the exception message; programmaInUtilizzo still runs afterwards.
                common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in DuplicaAttivita", ex)

                frmMsgBox.MostraMessaggio("Errore in duplicazione dell'attività:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try
        End If
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub gridAttivita_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridAttivita.LoadingRow
        Try
            ' Builds the display text of OreFormattate from the raw OreLavoro and MinutiLavoro
            ' values of each row as it loads; a failure is only logged, so the row still loads
            ' without that text.
            e.Row.Cells("OreFormattate").Text = frmMain.getOreFormattate(e.Row.Cells("OreLavoro").Value, e.Row.Cells("MinutiLavoro").Value)
        Catch ex As Exception
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in formattazioneOre", ex)
        End Try
    End Sub

    Private Sub gridAttivita_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridAttivita.RowDoubleClick
        Try
            ' Only Record rows react, so group or other non-data rows do nothing, and among
            ' records only those with a non-blank Codice change state.
            If Not gridAttivita.GetRow Is Nothing AndAlso gridAttivita.GetRow.RowType = RowType.Record Then
                If gridAttivita.CurrentRow.Cells("Codice").Text.Trim.Length > 0 Then
                    ' The current Stato is passed as a string, so cambiaStatoAttivita receives the
                    ' state to move from together with IDAttivita.
                    cambiaStatoAttivita(gridAttivita.CurrentRow.Cells("IDAttivita").Value, gridAttivita.CurrentRow.Cells("Stato").Value.ToString)
                End If
            End If
        Catch ex As Exception
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in CambioStatoAttivita", ex)
            frmMsgBox.MostraMessaggio("Errore in cambio stato dell'attività:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
        frmMain.programmaInUtilizzo()
    End Sub
#End Region
#Region " GRID LAVORI "
    Private Sub gridLavori_CellUpdated(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridLavori.CellUpdated
        ' The date is rebuilt only when the current column is OraConsegna; an edit to DataConsegna
        ' alone keeps its own time, but both cases mark the change and call aggiornaDataConsegna.
        If e.Column.Key = "DataConsegna" OrElse e.Column.Key = "OraConsegna" Then
            Dim datacompleta As Date
            If gridLavori.CurrentColumn.Key = "OraConsegna" Then
                'E' STATA IMPOSTATA L'ORA
                Dim SoloData As Date = If(gridLavori.GetValue("DataConsegna") IsNot DBNull.Value, CDate(CDate(gridLavori.GetValue("DataConsegna")).ToShortDateString), Date.MinValue)
                datacompleta = SoloData
                ' The date is cut to midnight through a round trip via ToShortDateString, which
                ' uses the current culture, and then the chosen hour is added. For example, a date
                ' at 14:30 with hour 9 becomes 09:00 on the same day. With no date set, the value
                ' stays empty and the hour is ignored.
                If datacompleta > Date.MinValue Then datacompleta = datacompleta.AddHours(CInt(If(gridLavori.GetValue("OraConsegna") Is DBNull.Value, 0, gridLavori.GetValue("OraConsegna"))))
                If datacompleta > Date.MinValue Then gridLavori.SetValue("DataConsegna", datacompleta)
            End If
            ' The flag is set before aggiornaDataConsegna, so that method runs with the change
            ' already marked.
            dtaConsegnavariata = True
            aggiornaDataConsegna()
        End If
    End Sub
    ''' <summary>
    ''' Repeats gridLavori_CellUpdated step for step on the CellValueChanged event, so any change to
    ''' the date merge must be made in both handlers.
    ''' </summary>
    Private Sub gridLavori_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridLavori.CellValueChanged

        If e.Column.Key = "DataConsegna" OrElse e.Column.Key = "OraConsegna" Then
            Dim datacompleta As Date
            If gridLavori.CurrentColumn.Key = "OraConsegna" Then
                'E' STATA IMPOSTATA L'ORA
                Dim SoloData As Date = If(gridLavori.GetValue("DataConsegna") IsNot DBNull.Value, CDate(CDate(gridLavori.GetValue("DataConsegna")).ToShortDateString), Date.MinValue)
                datacompleta = SoloData
                ' A DBNull hour counts as 0, so a DataConsegna at 14:30 with no hour becomes
                ' midnight of the same day.
                If datacompleta > Date.MinValue Then datacompleta = datacompleta.AddHours(CInt(If(gridLavori.GetValue("OraConsegna") Is DBNull.Value, 0, gridLavori.GetValue("OraConsegna"))))
                If datacompleta > Date.MinValue Then gridLavori.SetValue("DataConsegna", datacompleta)
            End If
            dtaConsegnavariata = True
            aggiornaDataConsegna()
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Wraps frmMain.programmaInUtilizzo so that a failure is only logged and never reaches the
    ''' caller.
    ''' </summary>
    Private Sub InUtilizzo()

        Try
            frmMain.programmaInUtilizzo()
        Catch ex As Exception
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in utilizzo", ex)
        End Try
    End Sub

    Private Sub viewLavoro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            frmMain.VisualStyleManager1.AddControl(Me, True)
            ' The three state buttons are taken out of the style manager after AddControl and
            ' given Office2007 directly, so they keep their own style instead of the manager's.
            btnDaAvviare.VisualStyleManager = Nothing
            btnInLavoro.VisualStyleManager = Nothing
            btnTerminato.VisualStyleManager = Nothing

            btnDaAvviare.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
            btnInLavoro.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
            btnTerminato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007

            ' VistaCaricata removes this handler on its first call, so the subscription serves one
            ' notification only.
            AddHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata
            ' secRefreshLavori is in seconds and Interval is in milliseconds, so a setting of 30
            ' gives 30000.
            Timer1.Interval = common.CFGManager.secRefreshLavori * 1000
            Timer1.Enabled = True
            Timer1.Start()
        Catch ex As Exception
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in caricamento finestra", ex)
        End Try
    End Sub
    Private Sub VistaCaricata(ByVal NomeVista As String)

        Try
            ' The handler is removed before the name check, so a notification for a different view
            ' ends the subscription, and this view then never binds its data.
            RemoveHandler frmMain.objCurrentView.LoadedObjectView, AddressOf VistaCaricata
            If NomeVista.Contains(Name) Then
                ' Each dropdown is bound to a shared list held on frmMain and shows its
                ' Descrizione field.
                CType(gridLavori.DropDowns.Item("Priorita"), GridEX).SetDataBinding(frmMain.lstPriorita, "Descrizione")
                CType(gridLavori.DropDowns.Item("Stato"), GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")
                CType(gridLavori.DropDowns.Item("TipoDocumento"), GridEX).SetDataBinding(frmMain.lstDocumenti, "Descrizione")
                CType(gridLavori.DropDowns.Item("ConsegnaAmezzo"), GridEX).SetDataBinding(frmMain.lstConsegna, "Descrizione")
                CType(gridLavori.DropDowns.Item("Cliente"), GridEX).SetDataBinding(frmMain.lstClienti, "Descrizione")
                CType(gridLavori.DropDowns.Item("Ore"), GridEX).SetDataBinding(frmMain.lstOre, "Descrizione")

                CType(gridAttivita.DropDowns.Item("Attivita"), GridEX).SetDataBinding(frmMain.lstAttivita, "Descrizione")
                CType(gridAttivita.DropDowns.Item("Stato"), GridEX).SetDataBinding(frmMain.lstStato, "Descrizione")

                Dim lstOperatori As List(Of UtenteManager.Utente)
                lstOperatori = UtenteManager.elenca
                ' An extra "(nessuno)" entry is appended so the Operatori dropdown offers a choice
                ' besides the users returned by UtenteManager.elenca.
                lstOperatori.Add(New UtenteManager.Utente("(nessuno)", "(nessuno)"))
                CType(gridAttivita.DropDowns.Item("Operatori"), GridEX).SetDataBinding(lstOperatori, "Nome")
                ' Rows for the current vistaLavori are loaded with all other filters set to
                ' Nothing, and ColoraGriglia then runs on the loaded rows.
                CaricaLavori(frmMain.vistaLavori, Nothing, Nothing, Nothing, Nothing)
                ColoraGriglia()

                '2014.02.19 - NELLA VIEW DEI LAVORI NON MOSTRO GLI STATI
                If frmMain.vistaLavori = frmMain.tipoVistaLavoro.TERMINATI Then
                    gridLavori.RootTable.Columns("Stato").Visible = False
                    gridLavori.RootTable.Columns("INLAVORO").Visible = False
                    gridLavori.RootTable.Columns("DAAVVIARE").Visible = False
                    gridLavori.RootTable.Columns("TERMINATO").Visible = False

                    gridLavori.RootTable.Columns("DataDocumento").Visible = True
                    ' Only the TERMINATI view shows DataDocumento and applies
                    ' mostraIntervalloPredefinito.
                    mostraIntervalloPredefinito()
                Else
                    ' Every other view shows Stato and the three state columns again and hides
                    ' DataDocumento, reversing the TERMINATI layout.
                    gridLavori.RootTable.Columns("Stato").Visible = True
                    gridLavori.RootTable.Columns("INLAVORO").Visible = True
                    gridLavori.RootTable.Columns("DAAVVIARE").Visible = True
                    gridLavori.RootTable.Columns("TERMINATO").Visible = True

                    gridLavori.RootTable.Columns("DataDocumento").Visible = False
                End If


                ' Once loading finishes, the activities panel is brought forward and selected in
                ' uipTabs.
                uipAttivita.BringToFront()
                uipTabs.SelectedPanel = uipAttivita

            End If
        Catch ex As Exception
            ' A failure at any step is only logged, and the steps after it in this method are
            ' skipped.
            common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewLavori", "Errore in carico dati finestra", ex)
        End Try


    End Sub

End Class
