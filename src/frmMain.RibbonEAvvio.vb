' Routes ribbon commands and tab changes to the view object currently loaded in the panel, opens
' the user editing dialog, and runs startup. A tab change unloads the current view through
' objCurrentView and loads another one by type name, and sets vistaLavori for the three job tabs
' that share viewLavori. A command click then casts objCurrentView.myView to the type that tab
' loaded, so view-specific commands rely on the matching tab being selected. Startup checks for a
' remote update, loads settings, logs the user in, fills the shared lists and starts the idle
' timer. programmaInUtilizzo is called on clicks, tab changes and form mouse moves.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Janus.Windows.UI.CommandBars
Imports System.Threading.Thread
Imports System.Globalization.CultureInfo
Imports StatoAttivita.fendalia.common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "EVENTI RIBBON"

    ''' <summary>
    ''' The first programmaInUtilizzo call is wrapped in a Try that ignores errors, so a failure
    ''' there never blocks the command. The closing call at the end of the method has no such
    ''' wrapper.
    ''' </summary>
    Private Sub Ribbon1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles Ribbon1.CommandClick
        'AGGIORNO Stat USER
        Try
            programmaInUtilizzo()
        Catch ex As Exception
        End Try
        ' These keys work the same from every tab and are handled whether or not the ribbon
        ' reports a focused command.
        Select Case e.Command.Key
            'GESTIONE
            Case "btnLogin"
                cambiaUtente(Nothing, Nothing, False)
            Case "btnDesVar"
                cambiaDesvar()
            Case "btnImpostazioni"
                frmImpostazioni.ShowDialog()
        End Select
        'COMANDI CONDIZIONATI
        If Ribbon1.FocusedCommand IsNot Nothing Then
            ' Each group below belongs to one view type. DirectCast throws InvalidCastException if
            ' myView is any other type, so these keys depend on the tab that loaded that view. The
            ' warehouse keys are the exception because they load their view themselves.
            Select Case e.Command.Key
                'LAVORO
                Case "btnNuovoLavoro", "btnNuovoConsegna"
                    ' The arguments separate the three edit modes: new is (True, False), modify is
                    ' (False, False), and duplicate is (True, True). Duplicate differs from new
                    ' only in the second argument.
                    DirectCast(objCurrentView.myView, viewLavori).EditaLavoro(True, False)
                Case "btnModificaLavoro", "btnModificaConsegna", "btnModificaArchivio"
                    DirectCast( _
                        objCurrentView.myView, viewLavori).EditaLavoro(False, False)
                Case "btnDuplicaLavoro", "btnDuplicaConsegna", "btnDuplicaArchivio"
                    DirectCast( _
                        objCurrentView.myView, viewLavori).EditaLavoro(True, True)
                Case "btnCancellaLavoro", "btnCancellaConsegna", "btnCancellaArchivio"
                    DirectCast(objCurrentView.myView, viewLavori).CancellaLavoro()
                Case "btnStampaLavoro", "btnStampaConsegna", "btnStampaArchivio"
                    DirectCast(objCurrentView.myView, viewLavori).StampaLavoro()
                Case "btnFiltraLavori", "btnFiltraConsegna", "btnFiltroArchivio"
                    ' The same method applies the filter when passed False and removes it when
                    ' passed True.
                    DirectCast( _
                        objCurrentView.myView, viewLavori).filtraLavori(False)
                Case "btnRimuoviFiltroLavoro", "btnRimuoviFiltroConsegna", _
                    "btnRimuoviFiltroArchivio"
                    DirectCast( _
                        objCurrentView.myView, viewLavori).filtraLavori(True)
                Case "btnAggiornaLavori", "btnAggiornaConsegna", "btnAggiornaArchivio"
                    ' The reload reads vistaLavori, which the tab change set. One handler
                    ' therefore reloads in-production, delivery or finished jobs depending on the
                    ' tab that loaded viewLavori.
                    DirectCast( _
                        objCurrentView.myView, viewLavori).CaricaLavori(vistaLavori, Nothing, Nothing, Nothing, Nothing)
                    'GANTT
                Case "btnOreLavorate", "btnOreLavorate1"
                    ' A form shown with ShowDialog is only hidden when it closes, not disposed, so
                    ' each dialog here is disposed explicitly once it returns.
                    Dim frmOreRegistrate As New frmOreOperatore()
                    frmOreRegistrate.ShowDialog(Me)
                    frmOreRegistrate.Dispose()
                    'MAGAZZINO
                Case "btnCambiamenti", "btnCambiamenti1"
                    Dim frmCambiamenti As New frmCambioStato()
                    frmCambiamenti.ShowDialog(Me)
                    frmCambiamenti.Dispose()
                Case "btnEtichettaOp1", "btnEtichettaOp2"
                    stampaEtichettaOperatore()
                    'ATTIVITA
                Case "btnModificaAttivita"
                    DirectCast(objCurrentView.myView, _
                     viewAttivita).edita(False)
                Case "btnNuovaAttivita"
                    DirectCast(objCurrentView.myView, _
                                viewAttivita).edita(True)
                Case "btnSalvaAttivita"
                    DirectCast(objCurrentView.myView, _
                       viewAttivita).salva()
                Case "btnCancellaAttivita"
                    DirectCast( _
                    objCurrentView.myView, viewAttivita).cancella()
                    'REPARTI
                Case "btnModificaReparto"
                    DirectCast(objCurrentView.myView, _
                     viewReparti).edita(False)
                Case "btnNuovoReparto"
                    DirectCast(objCurrentView.myView, _
                                viewReparti).edita(True)
                Case "btnSalvaReparto"
                    DirectCast(objCurrentView.myView, _
                       viewReparti).salva()
                Case "btnCancellaReparto"
                    DirectCast(objCurrentView.myView, _
                       viewReparti).cancella()
                    'UTENTI
                Case "btnNuovoUtente"
                    EditaUtente(True)
                Case "btnModificaUtente"
                    EditaUtente(False)
                Case "btnEtichetteOp"
                    DirectCast( _
                    objCurrentView.myView, _
                    viewUtenti).stampaEtichettaOperatore()
                Case "btnInserisciMuda" 'MUDA BTN LIST
                    DirectCast(objCurrentView.myView, viewMUDA).modifica(True)
                Case "btnCommentiMuda"
                    DirectCast(objCurrentView.myView, viewMUDA).finestraAnnotazioni()
                Case "btnModificaMuda"
                    DirectCast(objCurrentView.myView, viewMUDA).modifica(False)
                Case "btnCancellaMuda"
                    DirectCast(objCurrentView.myView, viewMUDA).cancella()
                Case "btnEsportaMuda"
                    DirectCast(objCurrentView.myView, viewMUDA).esporta()
                    'MAGAZZINO
                Case "btnScaricoMagazzino"
                    ' If another view is showing, viewMagazzino is loaded first, so these keys
                    ' work from any tab. The check compares the control's Name, and the CType that
                    ' follows relies on LoadObjectView having replaced myView.
                    If objCurrentView.myView.Name <> "viewMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewMagazzino")
                    End If
                    CType(objCurrentView.myView, viewMagazzino).visualizzaTab("Scarica")
                Case "btnControlloMagazzino"
                    If objCurrentView.myView.Name <> "viewMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewMagazzino")
                    End If
                    CType(objCurrentView.myView, viewMagazzino).visualizzaTab("Controlla")
                Case "btnEsportaMagazzino"
                    If objCurrentView.myView.Name <> "viewMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewMagazzino")
                    End If
                    CType(objCurrentView.myView, viewMagazzino).visualizzaTab("Esporta")
                Case "btnInventarioMagazzino"
                    If objCurrentView.myView.Name <> "viewMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewMagazzino")
                    End If
                    CType(objCurrentView.myView, viewMagazzino).visualizzaTab("Inventario")
                    'RICHIESTE MATERIALE A MAGAZZINO!
                Case "btnRichiediMagazzino"
                    ' Uses the same load-if-needed pattern as the warehouse keys, but for
                    ' viewRichiesteMagazzino.
                    If objCurrentView.myView.Name <> "viewRichiesteMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewRichiesteMagazzino")
                    End If
                    CType(objCurrentView.myView, viewRichiesteMagazzino).visualizzaTab("Richiedi")
                Case "btnControllaRichiesteMagazzino"
                    If objCurrentView.myView.Name <> "viewRichiesteMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewRichiesteMagazzino")
                    End If
                    CType(objCurrentView.myView, viewRichiesteMagazzino).visualizzaTab("Controlla")
                Case "btnEsportaRichiesteMagazzino"
                    If objCurrentView.myView.Name <> "viewRichiesteMagazzino" Then
                        objCurrentView.LoadObjectView("StatoAttivita.viewRichiesteMagazzino")
                    End If
                    CType(objCurrentView.myView, viewRichiesteMagazzino).visualizzaTab("Esporta")
                    'STATISTICHE
                Case "btnStatisticaLavori", "btnStatisticaReparti", "btnStatisticaOperatori"
                    ' The tab name comes from the key with its prefix removed. For example,
                    ' "btnStatisticaReparti" becomes "Reparti".
                    DirectCast( _
                      objCurrentView.myView, viewStatistica).visualizzaTab(e.Command.Key.Replace("btnStatistica", ""))
                Case "btnEsportaStatistica"
                    DirectCast( _
                    objCurrentView.myView, viewStatistica).esportaDati(False)
                Case "btnDatiArticoloCF"
                    DirectCast( _
                    objCurrentView.myView, viewArticoliCliente).impostaDatiArticoloCF()
                Case "btnArticoliCFdaXLS"
                    DirectCast( _
                    objCurrentView.myView, viewArticoliCliente).importaDatiArticoliCFdaXLS()
                Case "btnAnnullaModificheArticoliCF"
                    ' Discarding changes reloads the labels with True instead of saving them.
                    DirectCast( _
                    objCurrentView.myView, viewArticoliCliente).caricaEtichette(True)
                Case "btnSalvaArticoliCF"
                    DirectCast( _
                    objCurrentView.myView, viewArticoliCliente).salvaEtichette()
                Case "btnStampaEtichetteOrdiniClienti"
                    stampaEtichetteOrdiniCliente()
            End Select
        End If
        'RILASCIA UTENTE
        programmaInUtilizzo()
    End Sub

    ''' <summary>
    ''' Each switch unloads the previous view before loading the next, so only one view lives in
    ''' uiViewPanelContainer at a time. CurrentView is created lazily on the first switch. A tab key
    ''' not matched below leaves the panel empty after the unload.
    ''' </summary>
    Private Sub Ribbon1_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.TabEventArgs) Handles Ribbon1.SelectedTabChanged
        'AGGIORNO STATUS USER
        Try
            programmaInUtilizzo()
        Catch ex As Exception
        End Try

        Try
            Cursor.Current = Cursors.WaitCursor
            If Me.objCurrentView Is Nothing Then
                Me.objCurrentView = New CurrentView(Me.uiViewPanelContainer, _
                                                        "StatoAttivita.exe", Me.VisualStyleManager1)
            Else
                Me.objCurrentView.UnloadObjectView()
            End If

            ' This reset means non-job tabs never keep the job mode of the last job tab.
            vistaLavori = tipoVistaLavoro.ALTRO

            ' The first three cases load the same viewLavori and differ only in the vistaLavori
            ' value that CaricaLavori later reads.
            Select Case CType(e.Tab.Key, String)
                Case "RTLavori"
                    vistaLavori = tipoVistaLavoro.IN_PRODUZIONE
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewLavori")
                Case "RTConsegna"
                    vistaLavori = tipoVistaLavoro.IN_CONSEGNA
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewLavori")
                Case "RTArchivio"
                    vistaLavori = tipoVistaLavoro.TERMINATI
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewLavori")
                Case "RTMuda"
                    'Muda
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewMUDA")
                Case "RTMagazzino"
                    'Magazzino
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewMagazzino")
                Case "RTAttivita"
                    'Attivita
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewAttivita")
                Case "RTReparti"
                    'Reparti
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewReparti")
                Case "RTUtenti"
                    'GESTIONE UTENTI
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewUtenti")
                Case "RTStatistica"
                    'Statistica
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewStatistica")
                Case "RTArticoliCF"
                    'IMPOSTAZIONI Codifica Articoli CF
                    Me.objCurrentView.LoadObjectView("StatoAttivita.viewArticoliCliente")
            End Select

            ' DoEvents lets the new view paint while the wait cursor is still shown. Errors in the
            ' switch are shown, and Finally always puts the cursor back.
            System.Windows.Forms.Application.DoEvents()

            'AGGIORNO STATUS USER
            programmaInUtilizzo()
        Catch ex As Exception
            frmMsgBox.MostraMessaggio(ex.Message, _
                                    frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' With Nuovo True, an empty frmUtente opens with the operatore type. Otherwise the dialog is
    ''' prefilled from the selected row of viewUtenti's grid. Either way the grid reloads only when
    ''' the dialog ends with OK. The method casts myView to viewUtenti, so it relies on that view
    ''' being loaded.
    ''' </summary>
    Public Sub EditaUtente(Optional ByVal Nuovo As Boolean = True)
        If Nuovo Then
            Dim frmUtente As New frmUtente(Nothing, Nothing, Nothing, CurrentUser.TipoUtente.operatore, Nothing, Nothing, False)
            frmUtente.Text = "INSERIMENTO NUOVO UTENTE"
            frmUtente.ShowDialog(Me)

            If frmUtente.DialogResult = DialogResult.OK Then _
                DirectCast(objCurrentView.myView, viewUtenti).CaricaUtenti()
            frmUtente.Dispose()

        Else
            ' A Nothing row means no selection. The method exits here before any GetValue call
            ' reads the grid.
            If DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetRow Is Nothing Then
                frmMsgBox.MostraMessaggio("Nessun Utente selezionato.", _
                                        frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Exit Sub
            End If

            'RECUPERO DATI MODIFICATI
            Dim nomeOperatore As String = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Nome"), String)
            Dim desc As String = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Descrizione"), String)
            Dim pwu As String = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Password"), String)
            ' The Tipo cell is lowercased before Enum.Parse, whose default overload matches names
            ' case-sensitively. For example, "Operatore" becomes "operatore" and parses to
            ' TipoUtente.operatore. A value matching no member name makes Enum.Parse throw
            ' ArgumentException.
            Dim tipoU As CurrentUser.TipoUtente = CType([Enum].Parse(GetType(CurrentUser.TipoUtente), DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Tipo").ToString.ToLower), CurrentUser.TipoUtente)
            Dim attivita As String = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Attivita"), String)
            Dim codiceUtente As String = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Codice"), String)
            Dim disabil As Boolean = CType(DirectCast(objCurrentView.myView, viewUtenti).gridUtenti.GetValue("Disabilitato"), Boolean)

            Dim frmUtente As New frmUtente(nomeOperatore, desc, pwu, tipoU, attivita, codiceUtente, disabil)
            frmUtente.Text = "MODIFICA UTENTE"
            frmUtente.ShowDialog(Me)

            If frmUtente.DialogResult = DialogResult.OK Then _
                DirectCast(objCurrentView.myView, viewUtenti).CaricaUtenti()
            frmUtente.Dispose()
        End If
    End Sub

#End Region

#Region "INIZIALIZZAZIONE"

    ''' <summary>
    ''' The whole startup runs inside one Try that shows any exception's message. A failure leaves the
    ''' form open with whatever had been loaded so far.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'AUTOAGGIORNAMENTO DA REMOTO
        Try

            ' When AutoUpdate returns True the form closes, and no settings, login or data loading
            ' runs.
            Dim UpdateClass As New AutoUpdate.AutoUpdate

            If UpdateClass.AutoUpdate("", My.Settings.RemotePath _
                , My.Settings.RemoteIPPing, "", "", Nothing) = True Then
                Me.Close()
            Else

                Dim cred As Boolean = True

                ' Settings load before login because both DefaultUser and secCambioUtente, used
                ' below, come from CFGManager.
                CFGManager.caricaImpostazioni()
                'GESTIONE LOGIN E CARICO LE LISTE
                If CFGManager.DefaultUser = True Then
                    ' With DefaultUser set, no login dialog appears and the instance from
                    ' CurrentUser.GetInstance is used directly.
                    UtenteCorrente = CurrentUser.GetInstance(True)
                Else
                    ' DoEvents processes pending window messages before the login dialog opens.
                    Application.DoEvents()
                    frmLogin.Avvia(UtenteCorrente, mantieniUtenteLoggato)
                    ' Login fails when no user comes back or the user is not authorized. The Else
                    ' branch below then closes the form and ends the application.
                    If UtenteCorrente Is Nothing OrElse UtenteCorrente.Autorizzato = False Then cred = False
                End If

                If cred = True Then
                    visualizzaTasti()

                    ' The connection string is assigned before any of the loads below run.
                    SQLDatabase.ConnectionString() = My.Settings.cnnDbSQL

                    caricaListe()

                    Dim attManager As New Manager.AttivitaManager
                    lstAttivita = attManager.elenca()
                    attManager = Nothing

                    Dim clieManager As New Manager.ClientiManager
                    lstClienti = clieManager.elenca()
                    clieManager = Nothing

                    'IMPOSTO IL TIMER PER IL LOCK
                    TimerInAttivita.Interval = CFGManager.secCambioUtente * 1000
                    ' The interval is in milliseconds, so a secCambioUtente of 300 gives 300000
                    ' ms. A Windows Forms Timer rejects an interval below 1, and the outer Catch
                    ' would show that exception's message.
                    TimerInAttivita.Enabled = True

                    frmReports.precaricamento()
                Else
                    ' Close and Application.Exit are both called when login fails.
                    Me.Close()
                    Application.Exit()
                End If
            End If

        Catch ex As Exception
            frmMsgBox.MostraMessaggio(ex.Message, _
                                    frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared lookup lists by reading each category code from DesvarManager. lstOre is
    ''' built locally instead: 24 DesVar entries of category "ORE" for hours 0 through 23, with the
    ''' same number as both values.
    ''' </summary>
    Private Sub caricaListe()
        Dim desvarM As New fendalia.common.DesvarManager
        lstPriorita = desvarM.leggi("TIPO_LAV")
        lstStato = desvarM.leggi("STATO_LAV")
        lstConsegna = desvarM.leggi("TIPO_CONSEGNA")
        lstDocumenti = desvarM.leggi("TIPO_DOC")

        lstOre = New List(Of fendalia.common.DesvarManager.DesVar)
        For i As Integer = 0 To 23
            lstOre.Add(New fendalia.common.DesvarManager.DesVar("ORE", i, i))
        Next

        desvarM = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' The form's MouseMove fires only while the pointer is over the form's own surface, not over
    ''' child controls, so the usage refresh depends on where the mouse moves.
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        programmaInUtilizzo()
    End Sub

End Class
