' Manages the signed-in user of the main window and adapts the interface to that user's role.
' cambiaUtente replaces the shared UtenteCorrente, either through the login form or by name. It
' then calls visualizzaTasti and aggiornaVista to show, hide or enable controls by role, and
' reloads the current view when the name really changed. An inactivity timer compares
' dataControlloUtente with the configured number of seconds and switches a plain operator back to
' the default user; programmaInUtilizzo restarts that countdown. Helpers turn decimal hours into
' "hh:mm" text, make grids sort that text by its numeric columns, and confirm the operator
' identity before an action.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Threading
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Imports StatoAttivita.fendalia.common


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, the inactivity timer never switches user, and controllaOperatore never switches
    ''' user after a check. It is passed to frmLogin.Avvia together with the current user.
    ''' </summary>
    Private mantieniUtenteLoggato As Boolean = False
    ''' <summary>
    ''' Runs once the form is visible: puts the version in the title and the user in the status bar,
    ''' starts the clock timer, and sets vistaLavori before the work view is loaded.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Text = "GESTIONE LAVORI (ver. " & My.Application.Info.Version.ToString & ")"
        If Not UtenteCorrente Is Nothing Then
            lcUtente.Text = "Utente: " & UtenteCorrente.Nome & " - ruolo: " & UtenteCorrente.Tipo.ToString
        Else
            lcUtente.Text = "Utente:  - ruolo: "

        End If
        ' The first tick uses the designer interval; Timer1_Tick then sets the interval to 30
        ' seconds.
        Timer1.Enabled = True
        vistaLavori = tipoVistaLavoro.IN_PRODUZIONE
        objCurrentView.LoadObjectView("StatoAttivita.viewLavori")

    End Sub


    ''' <summary>
    ''' Passing Nothing opens the login form, "default" (any case) loads the default user, and any
    ''' other name looks up that user with the given password. A name equal to the current one after
    ''' trimming does nothing, e.g. " OP1 " while OP1 is signed in.
    ''' </summary>
    Private Sub cambiaUtente(ByVal utente As String, Optional ByVal password As String = Nothing, Optional ByVal forzaTipoOperatore As Boolean = False)
        Dim operatoreCorrente As String
        Try
            ' Kept so the name after the switch can be compared and the view reloaded only on a
            ' real change.
            operatoreCorrente = UtenteCorrente.Nome
            If utente Is Nothing Then
                Dim frm As New frmLogin
                frm.Avvia(UtenteCorrente, mantieniUtenteLoggato)
            Else
                If utente.Trim <> UtenteCorrente.Nome.Trim Then
                    If utente.ToLower = "default" Then
                        UtenteCorrente = fendalia.common.CurrentUser.GetInstance(True)
                    Else
                        UtenteCorrente = fendalia.common.CurrentUser.GetInstance(utente, password, forzaTipoOperatore)
                    End If
                End If
            End If


            ' If the lookup or the login yields no user, the default user is used, so the code
            ' below always has a user to read.
            If UtenteCorrente Is Nothing Then UtenteCorrente = fendalia.common.CurrentUser.GetInstance(True)

            lcUtente.Text = "Utente: " & UtenteCorrente.Nome & " - ruolo: " & UtenteCorrente.Tipo.ToString

            ' Buttons are set first and the current view second, both from the new role.
            visualizzaTasti()

            aggiornaVista()
            Threading.Thread.Sleep(50)
            ' A plain, case-sensitive comparison of names, untrimmed here unlike the check above.
            If operatoreCorrente <> UtenteCorrente.Nome Then 'ha effettivamente cambiato
                ' Both the work view and the archive view are handled through the viewLavori type.
                ' The list is filtered, then reloaded with the current vistaLavori.
                If objCurrentView.myView.Name = "viewLavori" OrElse objCurrentView.myView.Name = "viewArchivio" Then
                    CType(objCurrentView.myView, viewLavori).filtraLavori(True)
                    CType(objCurrentView.myView, viewLavori).CaricaLavori(vistaLavori, Nothing, Nothing, Nothing, Nothing)
                ElseIf objCurrentView.myView.Name = "viewMUDA" Then
                    CType(objCurrentView.myView, viewMUDA).mostraDatiMuda()
                End If
            End If
            ' Any user change counts as activity, so the inactivity countdown starts again.
            programmaInUtilizzo()
        Catch ex As Exception
            ' Errors are only logged, not raised again, so the label and buttons can stay half
            ' updated.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "frmMain", "Errore in CambiaUtente", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Four cases, checked in order. Operators and any unauthorized user lose all management tabs
    ''' and buttons. Responsabile sees most tabs but cannot create, save or delete. Gestore sees
    ''' everything except deleting and exporting Muda. Every other type, amministratore included,
    ''' sees everything. Because authorization is checked first, an unauthorized gestore gets the
    ''' operator layout.
    ''' </summary>
    Private Sub visualizzaTasti()
        ' This branch only hides controls. The Enabled state of buttons inside hidden tabs is left
        ' as the previous user had it.
        If UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore OrElse Not UtenteCorrente.Autorizzato Then
            RTAttivita.Visible = False
            RTReparti.Visible = False
            RTUtenti.Visible = False
            RTStatistica.Visible = False
            RTArticoliCF.Visible = False

            btnDuplicaLavoro.Visible = False
            btnModificaLavoro.Visible = False
            btnNuovoLavoro.Visible = False
            btnCancellaLavoro.Visible = False
            btnStampaLavoro.Visible = False

            btnDuplicaConsegna.Visible = False
            btnModificaConsegna.Visible = False
            btnNuovoConsegna.Visible = False
            btnCancellaConsegna.Visible = False
            btnStampaConsegna.Visible = False

            btnDuplicaArchivio.Visible = False
            btnModificaArchivio.Visible = False
            btnCancellaArchivio.Visible = False
            btnStampaArchivio.Visible = False
            btnCancellaMuda.Visible = False
            btnModificaMuda.Visible = False
            btnEsportaMuda.Visible = False
            btnControllaMagazzino.Visible = False
            btnEsportaMagazzino.Visible = False
            btnInventarioMagazzino.Visible = False
            btnControllaRichiesteMagazzino.Visible = False
            btnEsportaRichiesteMagazzino.Visible = False

            btnDesVar.Visible = False

            btnImpostazioni.Visible = False
        ElseIf UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.responsabile Then   '3. Responsabile: non può pannello lavoro - pannello attività creare con attività con eliminarle
            RTAttivita.Visible = True
            btnNuovaAttivita.Enabled = False
            btnSalvaAttivita.Enabled = False
            btnCancellaAttivita.Enabled = False
            RTReparti.Visible = True
            btnNuovoReparto.Enabled = False
            btnCancellaReparto.Enabled = False
            btnCancellaReparto.Enabled = False
            RTUtenti.Visible = False
            RTStatistica.Visible = True
            RTArticoliCF.Visible = False


            btnDuplicaLavoro.Visible = True
            btnModificaLavoro.Visible = True
            btnNuovoLavoro.Visible = True
            btnCancellaLavoro.Visible = False
            btnStampaLavoro.Visible = True

            btnDuplicaConsegna.Visible = True
            btnModificaConsegna.Visible = True
            btnNuovoConsegna.Visible = True
            btnCancellaConsegna.Visible = False
            btnStampaConsegna.Visible = True

            btnDuplicaArchivio.Visible = True
            btnModificaArchivio.Visible = True
            btnCancellaArchivio.Visible = False
            btnStampaArchivio.Visible = True
            btnCancellaMuda.Visible = False
            btnModificaMuda.Visible = True
            btnEsportaMuda.Visible = False


            btnControllaMagazzino.Visible = True
            btnEsportaMagazzino.Visible = True
            btnInventarioMagazzino.Visible = True
            btnControllaRichiesteMagazzino.Visible = True
            btnEsportaRichiesteMagazzino.Visible = True

            btnDesVar.Visible = False
            btnImpostazioni.Visible = False

        ElseIf UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.gestore Then   '2. Gestore: vede tutto quanto non permesso all'amministratore
            RTAttivita.Visible = True
            btnNuovaAttivita.Enabled = True
            btnSalvaAttivita.Enabled = True
            btnCancellaAttivita.Enabled = True
            RTReparti.Visible = True
            btnNuovoReparto.Enabled = True
            btnCancellaReparto.Enabled = True
            btnCancellaReparto.Enabled = True
            RTUtenti.Visible = True
            btnNuovoUtente.Enabled = True
            btnModificaUtente.Enabled = True
            RTStatistica.Visible = True
            RTArticoliCF.Visible = True

            btnDuplicaLavoro.Visible = True
            btnModificaLavoro.Visible = True
            btnNuovoLavoro.Visible = True
            btnCancellaLavoro.Visible = True
            btnStampaLavoro.Visible = True

            btnDuplicaConsegna.Visible = True
            btnModificaConsegna.Visible = True
            btnNuovoConsegna.Visible = True
            btnCancellaConsegna.Visible = True
            btnStampaConsegna.Visible = True

            btnDuplicaArchivio.Visible = True
            btnModificaArchivio.Visible = True
            btnCancellaArchivio.Visible = True
            btnStampaArchivio.Visible = True
            btnCancellaMuda.Visible = False
            btnModificaMuda.Visible = True
            btnEsportaMuda.Visible = False

            btnControllaMagazzino.Visible = True
            btnEsportaMagazzino.Visible = True
            btnInventarioMagazzino.Visible = True
            btnControllaRichiesteMagazzino.Visible = True
            btnEsportaRichiesteMagazzino.Visible = True

            btnDesVar.Visible = True

            btnImpostazioni.Visible = True

        Else
            RTAttivita.Visible = True
            btnNuovaAttivita.Enabled = True
            btnSalvaAttivita.Enabled = True
            btnCancellaAttivita.Enabled = True
            RTReparti.Visible = True
            btnNuovoReparto.Enabled = True
            btnCancellaReparto.Enabled = True
            btnCancellaReparto.Enabled = True
            RTUtenti.Visible = True
            btnNuovoUtente.Enabled = True
            btnModificaUtente.Enabled = True
            RTStatistica.Visible = True
            RTArticoliCF.Visible = True

            btnDuplicaLavoro.Visible = True
            btnModificaLavoro.Visible = True
            btnNuovoLavoro.Visible = True
            btnCancellaLavoro.Visible = True
            btnStampaLavoro.Visible = True

            btnDuplicaConsegna.Visible = True
            btnModificaConsegna.Visible = True
            btnNuovoConsegna.Visible = True
            btnCancellaConsegna.Visible = True
            btnStampaConsegna.Visible = True

            btnDuplicaArchivio.Visible = True
            btnModificaArchivio.Visible = True
            btnCancellaArchivio.Visible = True
            btnStampaArchivio.Visible = True
            btnCancellaMuda.Visible = True
            btnModificaMuda.Visible = True
            btnEsportaMuda.Visible = True

            btnControllaMagazzino.Visible = True
            btnEsportaMagazzino.Visible = True
            btnInventarioMagazzino.Visible = True
            btnControllaRichiesteMagazzino.Visible = True
            btnEsportaRichiesteMagazzino.Visible = True

            btnDesVar.Visible = True

            btnImpostazioni.Visible = True
        End If
        Threading.Thread.Sleep(50)
    End Sub
    ''' <summary>
    ''' Adjusts only the view shown at this moment, using the same role order as visualizzaTasti.
    ''' The warehouse confirm button is disabled for operators, unauthorized users and responsabile,
    ''' and enabled for the rest. Operators are also moved to the "Scarica" or "Richiedi" tab.
    ''' </summary>
    Private Sub aggiornaVista()
        If UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore OrElse Not UtenteCorrente.Autorizzato Then
            If objCurrentView.myView.Name = "viewMagazzino" Then
                CType(objCurrentView.myView, viewMagazzino).cmdConferma.Enabled = False
                CType(objCurrentView.myView, viewMagazzino).visualizzaTab("Scarica")
            End If
            If objCurrentView.myView.Name = "viewRichiesteMagazzino" Then
                CType(objCurrentView.myView, viewRichiesteMagazzino).visualizzaTab("Richiedi")
            End If
        ElseIf UtenteCorrente.Tipo = fendalia.common.CurrentUser.TipoUtente.responsabile Then   '3. Responsabile: non può pannello lavoro - pannello attività creare con attività con eliminarle
            If objCurrentView.myView.Name = "viewMagazzino" Then
                CType(objCurrentView.myView, viewMagazzino).cmdConferma.Enabled = False
            End If

        Else
            If objCurrentView.myView.Name = "viewMagazzino" Then
                CType(objCurrentView.myView, viewMagazzino).cmdConferma.Enabled = True
            End If
        End If
        Threading.Thread.Sleep(50)
    End Sub

    ''' <summary>
    ''' Edits DesVar in a modal dialog and then reloads the lists, so edited descriptions appear in
    ''' the form.
    ''' </summary>
    Private Sub cambiaDesvar()
        Dim frm As New frmDesVar
        frm.ShowDialog(Me)
        frm.Dispose()
        Me.caricaListe()
    End Sub

    ''' <summary>
    ''' Linear search that stops at the first matching code. When nothing matches, or the list is
    ''' empty, the code itself is returned, e.g. "X1" gives "X1". A Nothing list makes For Each
    ''' throw.
    ''' </summary>
    Public Function DescrizioneDaCodice(ByVal lst As List(Of fendalia.common.DesvarManager.DesVar), ByVal Codice As String) As String
        Dim ris As String = Codice
        For Each f As fendalia.common.DesvarManager.DesVar In lst
            If f.Codice = Codice Then
                ris = f.Descrizione
                Exit For
            End If
        Next
        Return ris
    End Function
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Writes the long date and short time to the status bar. Because of the 30-second interval,
    ''' the minutes can lag up to half a minute.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lcData.Text = FormatDateTime(Now, DateFormat.LongDate) & " " & FormatDateTime(Now, DateFormat.ShortTime)
        Timer1.Interval = 30000
    End Sub


    ''' <summary>
    ''' Time of the last activity seen. It is reset by programmaInUtilizzo and whenever a timeout is
    ''' handled.
    ''' </summary>
    Private dataControlloUtente As Date = Now
    ''' <summary>
    ''' Reloads UtenteCorrente on every tick. The timeout applies only when the user is not kept
    ''' signed in, is not amministratore, gestore or responsabile, and secCambioUtente is not 0.
    ''' Example: with secCambioUtente = 120 and 121 seconds since the last activity, an operator is
    ''' switched to "Default". Any other type only restarts the countdown.
    ''' </summary>
    Private Sub TimerInAttivita_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerInAttivita.Tick
        Try
            UtenteCorrente = fendalia.common.CurrentUser.GetInstance
            If Not mantieniUtenteLoggato AndAlso UtenteCorrente.Tipo <> fendalia.common.CurrentUser.TipoUtente.amministratore AndAlso UtenteCorrente.Tipo <> fendalia.common.CurrentUser.TipoUtente.gestore AndAlso UtenteCorrente.Tipo <> fendalia.common.CurrentUser.TipoUtente.responsabile AndAlso CFGManager.secCambioUtente <> 0 Then
                If DateDiff(DateInterval.Second, dataControlloUtente, Now) > CFGManager.secCambioUtente Then
                    dataControlloUtente = Now
                    If fendalia.common.CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore Then
                        cambiaUtente("Default")
                    Else
                        programmaInUtilizzo()
                    End If

                End If
            Else
                ' Privileged or kept users, or a timeout of 0, keep moving the activity time
                ' forward, so no countdown builds up.
                dataControlloUtente = Now
                programmaInUtilizzo()
            End If
        Catch ex As Exception
            ' Both the outer and the inner exception are logged with message and stack trace; the
            ' timer keeps running.
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "frmMain_TimerInAttivita", ex.Message & ":" & ex.StackTrace, ex)
            If Not ex.InnerException Is Nothing Then fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): " & "frmMain_TimerInAttivita INNER EX", ex.InnerException.Message & ":" & ex.InnerException.StackTrace, ex.InnerException)
        End Try


    End Sub

    ''' <summary>
    ''' Moving the mouse over the view area counts as activity.
    ''' </summary>
    Private Sub uiViewPanelContainer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uiViewPanelContainer.MouseMove
        programmaInUtilizzo()
    End Sub


    ''' <summary>
    ''' Stopping and starting the timer makes the next tick a full interval away, then stamps the
    ''' activity time.
    ''' </summary>
    Public Sub programmaInUtilizzo()
        TimerInAttivita.Stop()
        dataControlloUtente = Now
        TimerInAttivita.Start()
    End Sub
    ''' <summary>
    ''' Questo metodo serve a formattare le ore decimali e i minuti in sessantesimi per la visualizzazione nelle colonne delle tabelle
    ''' </summary>
    ''' <param name="oreDecimali"></param>
    ''' <returns>ritorna la stringa formattato delle ore</returns>
    ''' <remarks>Nella prima colonna ci sono le ore e nella seconda i sessantesimi</remarks>
    Public Function getOreFormattate(ByVal oreDecimali As Decimal) As String
        ' Hours are the floor of the value. Minutes are the fraction times 60, rounded to 2
        ' decimals and then rounded up. Example: 1.5 gives 1 and 30, so "01:30". 1.999 gives 1 and
        ' 59.94, which rounds up to 60, and the overload turns that into "02:00". Rounding first
        ' keeps 30.004 at 30 instead of 31.
        Dim ore As Integer = Math.Floor(oreDecimali)
        Dim minuti As Integer = Math.Ceiling(Math.Round((oreDecimali - ore) * 60, 2, MidpointRounding.AwayFromZero))
        Return getOreFormattate(ore, minuti)

    End Function
    ''' <summary>
    ''' Questo metodo restituisce le ore formattate da ore e minuti interi
    ''' </summary>
    ''' <param name="ore"></param>
    ''' <param name="minuti"></param>
    Public Function getOreFormattate(ByVal ore As Integer, ByVal minuti As Integer) As String
        ' Folds any minutes of 60 or more into the hours. Hours have at least two digits but are
        ' not capped, e.g. 125 and 0 gives "125:00".
        Dim minutiTot As Long = ore * 60 + minuti
        ' "/" yields a Double; Fix drops the fraction toward zero.
        ore = Fix(minutiTot / 60)
        minuti = minutiTot Mod 60
        Return Format(ore, "00") & ":" & Format(minuti, "00")

    End Function
    ''' <summary>
    ''' sortByOre consente di ordinare più colonne di una tabella rispetto all'ore e minuti al posto che con ordine alfanumerico
    ''' </summary>
    ''' <param name="gridTable"></param>
    Public Sub sortByOre(gridTable As Janus.Windows.GridEX.GridEXTable)
        ' Acts only when the grid has the text column and both numeric columns, and the text
        ' column is a sort key. Text order puts "100:00" before "99:00", so the numeric hour and
        ' minute columns are made to lead the sort.
        If gridTable.Columns.Contains("OreFormattate") AndAlso gridTable.Columns.Contains("OreLavoro") AndAlso gridTable.Columns.Contains("MinutiLavoro") Then

            ' Position of the text column's key among the grid's sort keys.
            Dim Index As Integer 'indice osp
            Dim newSortOrder As SortOrder

            If gridTable.Columns("OreFormattate").SortKey IsNot Nothing Then
                Index = gridTable.Columns("OreFormattate").SortKey.Index
                newSortOrder = gridTable.Columns("OreFormattate").SortKey.SortOrder

                ' On the first sort the numeric keys are missing. The text key is removed and all
                ' three are added at the end of the key list, which lowers their priority relative
                ' to any other sort keys.
                If gridTable.Columns("OreLavoro").SortKey Is Nothing OrElse gridTable.Columns("MinutiLavoro").SortKey Is Nothing Then
                    'colonna vuota

                    gridTable.SortKeys.RemoveAt(Index)

                    'inserisco ore,min, ed ultima la colonna visibile
                    gridTable.SortKeys.Add(gridTable.Columns("OreLavoro"), newSortOrder)
                    gridTable.SortKeys.Add(gridTable.Columns("MinutiLavoro"), newSortOrder)
                    gridTable.SortKeys.Add(gridTable.Columns("OreFormattate"), newSortOrder)
                Else
                    'colonna in ordinamento
                    gridTable.Columns("OreLavoro").SortKey.SortOrder = newSortOrder
                    ' On later sorts only the direction of the numeric keys is synced with the
                    ' text column.
                    gridTable.Columns("MinutiLavoro").SortKey.SortOrder = newSortOrder

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the confirmed operator name, or Nothing if the user cancels or the check fails. The
    ''' current user's own name (any case, not "default" or blank) is accepted at once without a
    ''' password.
    ''' </summary>
    Public Function controllaOperatore(ByVal operatore As String, Optional ByVal password As String = "") As String
        If operatore.ToLower <> "default" AndAlso operatore.Trim <> "" AndAlso operatore.ToLower = CurrentUser.GetInstance.Nome.ToLower Then
            Return operatore
        End If
        ' For another real name with no password, the name and password go to getUtenteDaCodice,
        ' and the password is then replaced by its decoded form.
        If (password Is Nothing OrElse password = "") AndAlso Not (operatore.ToLower = "default" OrElse operatore.Trim = "" OrElse operatore.ToLower = CurrentUser.GetInstance.Nome.ToLower) Then
            CurrentUser.getUtenteDaCodice(operatore, password)
            password = CurrentUser.Decode(password)
        End If

        ' "default", an empty name, or another name still without a password makes the operator
        ' type a name and password in a dialog. Cancel or a blank name returns Nothing.
        If operatore.ToLower = "default" OrElse operatore = "" OrElse Not (operatore.ToLower = CurrentUser.GetInstance.Nome.ToLower OrElse (password IsNot Nothing AndAlso password <> "")) Then
            Using frm As New frmInserisciOperatore(operatore)
            frm.ShowDialog(Me)
            If frm.DialogResult = System.Windows.Forms.DialogResult.Cancel OrElse frm.operatore Is Nothing OrElse frm.operatore.Trim = "" Then
                Return Nothing
            Else
                operatore = frm.operatore
                password = frm.password
            End If
            End Using
        End If

        ' Once the pair is verified, a plain operator who is not kept signed in is switched to
        ' that user, with the operator type forced.
        If CurrentUser.GetInstance.Esiste(operatore, password) Then
            If Not operatore.ToLower = CurrentUser.GetInstance.Nome.ToLower AndAlso CurrentUser.GetInstance.Tipo = fendalia.common.CurrentUser.TipoUtente.operatore AndAlso Not mantieniUtenteLoggato Then cambiaUtente(operatore, password, True)
            Return operatore
        Else
            Return Nothing
        End If
    End Function

    'provo ad instanziare una sola volta il printdocument
    Dim PrintDocument1 As New PrintDocument

    Public RemotePath As String = "http://updates.example/UpdatesFolder/Attivita"
    Public RemoteIPPing As String = "http://ping.example"

    ''' <summary>
    ''' Indica se il programma è in uso o meno 
    ''' </summary>
    ''' <remarks>La proprietà è true se il programma viene usato, false se non viene usato. Questo aiuta me a determinare l'ambiente in cui dovrebbe girare il programma ogni qual volta vado a cambiarlo</remarks>
    Public InUtilizzo As Boolean = False


    Public ricercaNomeCliente As String = ""
    Public ricercaNomeArticolo As String = ""

    ''' <summary>
    ''' Passed to CaricaLavori when a user change reloads the work list.
    ''' </summary>
    Public vistaLavori As tipoVistaLavoro = tipoVistaLavoro.IN_PRODUZIONE


    ''' <summary>
    ''' Shows a wait cursor while frmReports prepares the job report. Any error appears in a message
    ''' box, and Finally restores the cursor in every case.
    ''' </summary>
    Public Sub stampaLavoro(ByVal IDLavoro As Long)
        Try
            Me.Cursor = Cursors.WaitCursor
            frmReports.caricaReportLavoro(IDLavoro)
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore nella preparazione della stampa:" + vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
