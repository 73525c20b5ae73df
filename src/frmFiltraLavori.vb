' Lets the user choose which activities, statuses and operator to filter work by, and exposes
' those choices through read-only properties that the caller reads after the dialog returns OK. On
' load, the department and activity lookups are read from SQL Server into the grid's dropdowns.
' Rows are then pre-checked from the constructor's list, from the operator's saved activities in
' the Utente table, or from the ProponiSempre flag. The operator box drives reloading of the
' checks, and the save button writes the checked codes back to that operator. lstAttivita is
' shared state: the constructor fills it, selezionaRighe reads it and OK rebuilds it.
Imports System.Data.SqlClient
Imports StatoAttivita.fendalia.common

Public Class frmFiltraLavori
    ''' <summary>
    ''' Holds the activity codes given to the constructor as the current filter and, after OK, the
    ''' codes of the checked rows. The constructor replaces this instance with its argument, which
    ''' may be Nothing.
    ''' </summary>
    Private lstAttivita As New List(Of String)

    ''' <summary>
    ''' Restituisce l'elenco delle attivita selezionate come null se nessuna è stata selezionata
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property attivitaSelezionate() As List(Of String)
        Get
            ' Returns the live list, so the caller sees what OK last wrote. It is Nothing only if
            ' the constructor got Nothing and OK was never pressed, and it is an empty list when
            ' OK was pressed with no row checked.
            Return lstAttivita
        End Get
    End Property

    ''' <summary>
    ''' Gives the trimmed operator name when the "started by operator" box is ticked, otherwise
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property iniziateDaOperatore As String
        Get
            If chkIniziateDaOperatore.Checked Then
                Return edOperatore.Text.Trim()
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives a value only when exactly one of the two boxes is ticked: the operator name, or the
    ''' fixed marker text for unassigned work. Both ticked or neither ticked gives Nothing.
    ''' </summary>
    Public ReadOnly Property perOperatore() As String
        Get
            If chkPerOperatore.Checked AndAlso Not chkNonAssegnate.Checked Then
                Return edOperatore.Text.Trim()
            ElseIf Not chkPerOperatore.Checked AndAlso chkNonAssegnate.Checked Then
                Return "'', IS NULL"
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds a comma-separated list of status codes. All four boxes ticked and none ticked both
    ''' mean no status filter, and both give Nothing.
    ''' </summary>
    Public ReadOnly Property perStato() As String
        Get
            Dim out As String

            If chkNuove.Checked AndAlso chkLavorabili.Checked AndAlso chkInLavoro.Checked AndAlso chkTerminati.Checked Then
                Return Nothing
            End If

            If Not chkNuove.Checked AndAlso Not chkLavorabili.Checked AndAlso Not chkInLavoro.Checked AndAlso Not chkTerminati.Checked Then
                Return Nothing
            End If

            ' Each ticked box adds a leading comma, so at least one comma is present here and the
            ' first is dropped. For example, Nuove and InLavoro give ",NUOVO,INLAVORO" and then
            ' "NUOVO,INLAVORO".
            out = ""
            out += If(chkNuove.Checked, ",NUOVO", "")
            out += If(chkLavorabili.Checked, ",DAAVVIARE", "")
            out += If(chkInLavoro.Checked, ",INLAVORO", "")
            out += If(chkTerminati.Checked, ",TERMINATO", "")

            If out.StartsWith(",") Then
                out = out.Substring(1)
            End If
            Return out

        End Get
    End Property

    ''' <summary>
    ''' Carica le attività nel relativo dropdown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub caricaAttivita()

        Dim dt As New DataTable
        ' ROW_NUMBER numbers the activities 1, 2, 3 and so on in Sequenza order to make
        ' IDAttivita. The LEFT OUTER JOIN keeps activities whose Reparto matches no department,
        ' leaving the department columns null.
        Dim cmd As New SqlCommand( _
            "SELECT ROW_NUMBER() OVER(ORDER BY defAttivita.Sequenza) AS IDAttivita, " & _
            "defAttivita.Codice, " & _
            "defAttivita.Descrizione, " & _
            "defAttivita.Sequenza, " & _
            "defAttivita.ProponiSempre, " & _
            "defAttivita.Note, " & _
            "defAttivita.Reparto, " & _
            "defReparto.Descrizione AS DescrizioneReparto, " & _
            "defReparto.Sequenza AS SequenzaReparto, " & _
            "defReparto.Note AS NoteReparto " & _
            "FROM defAttivita " & _
            "LEFT OUTER JOIN defReparto ON defAttivita.Reparto = defReparto.Codice " & _
            "ORDER BY defAttivita.Sequenza")
        Dim da As New SqlDataAdapter(cmd)

        Try

            ' The connection is open only for the Fill, and the filled table stays bound after the
            ' Using block disposes the connection.
            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn

                da.Fill(dt)
                AttivitaBindingSource.DataSource = dt
                ' Binds the grid's "Attivita" dropdown to the loaded table. Any error is logged
                ' and not rethrown, so the form still opens with that dropdown unbound.
                CType(Me.gridAttivita.DropDowns("Attivita"), Janus.Windows.GridEX.GridEX).SetDataBinding(AttivitaBindingSource, "Attivita")

            End Using

        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewReparto", "Errore in CaricaReparto", ex)
        Finally
            da = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Carica i differenti reparti nei relativi dropdown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub caricaReparti()

        ' Follows the same load-and-bind pattern as caricaAttivita, reading every department in
        ' Sequenza order for the grid's "Reparto" dropdown.
        Dim dt As New DataTable
        Dim cmd As New SqlCommand( _
            "SELECT Codice, Descrizione, Sequenza, ProponiSempre, Note FROM defReparto ORDER BY Sequenza")
        Dim da As New SqlDataAdapter(cmd)

        Try

            Using cnn As SqlConnection = SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn

                da.Fill(dt)
                RepartoBindingSource.DataSource = dt
                CType(Me.gridAttivita.DropDowns("Reparto"), Janus.Windows.GridEX.GridEX).SetDataBinding(RepartoBindingSource, "Reparto")

            End Using

        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): inserisciAttivita", "Errore in CaricaReparto", ex)
        Finally
            da = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Starts with all rows unchecked, then checks rows from one of three sources: the operator's
    ''' saved activities when an operator is given, otherwise lstAttivita when it has items,
    ''' otherwise each row's ProponiSempre flag.
    ''' </summary>
    Private Sub selezionaRighe(Optional ByVal operatore As String = Nothing)
        ' Deseleziona tutte le righe
        Me.gridAttivita.UnCheckAllRecords()

        ' Se non ho specificato un operatore
        If operatore Is Nothing OrElse operatore = "" Then
            ' Se ho fornito una lista di attività da rendere selezionate valuto quella 
            If Me.lstAttivita IsNot Nothing AndAlso Me.lstAttivita.Count > 0 Then
                ' The list is joined and split again on ";" so rows match by exact code. For
                ' example, {"A01","B02"} becomes "A01;B02", so a row with Codice "B02" is checked
                ' but one with "B0" is not.
                Dim strAttivita As String = Join(Me.lstAttivita.ToArray, ";")

                ' Inserisco tutte quelle passate
                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gridAttivita.GetDataRows
                    ' Se è nell'elenco spunto la riga
                    If strAttivita.Split(";"c).Contains(CStr(r.Cells("Codice").Value)) Then
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                    Else
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked
                    End If
                Next
            Else ' Se non ho nessuna lista di attività
                ' Inserisco tutte quelle che, nella griglia, siano "ProponiSempre"
                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gridAttivita.GetDataRows
                    ' Se è "ProponiSempre" spunto la riga
                    If CType(r.Cells("ProponiSempre").Value, Boolean) Then
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                    Else
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked
                    End If
                Next
            End If
        Else
            ' Se ho fornito un operatore seleziono quelle che ha indicato

            ' Se l'operatore ha attività, cerco solo quelle
            Dim strAttivita As String = getAttivita(operatore)


            ' Inserisco tutte quelle dell'operatore
            If strAttivita IsNot Nothing Then
                ' When the operator is unknown, has no saved list, or the read fails, getAttivita
                ' gives Nothing and every row stays unchecked from the reset above.
                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gridAttivita.GetDataRows
                    ' Se è nell'elenco spunto la riga
                    If strAttivita.Split(";"c).Contains(CStr(r.Cells("Codice").Value)) Then
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Checked
                    Else
                        r.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked
                    End If
                Next
            End If

        End If

        Me.gridAttivita.Refresh()

    End Sub

    Private Sub frmFiltraLavori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both lookups are loaded before any row is checked.
        Me.caricaReparti()
        Me.caricaAttivita()

        ' With no preset filter, a current user other than "default" (compared in lower case) gets
        ' the grid pre-checked from their own saved activities. Otherwise the preset list or
        ' ProponiSempre decides.
        If (lstAttivita Is Nothing OrElse lstAttivita.Count = 0) AndAlso frmMain.UtenteCorrente.Nome.ToLower <> "default" Then
            Me.edOperatore.Text = frmMain.UtenteCorrente.Nome
            Me.selezionaRighe(Me.edOperatore.Text)
        Else
            Me.selezionaRighe()
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The list is rebuilt in place, so a list the caller passed to the constructor receives
        ' the new codes. A Nothing list is replaced by a new one.
        If Me.lstAttivita Is Nothing Then
            Me.lstAttivita = New List(Of String)
        Else
            Me.lstAttivita.Clear()
        End If

        For Each r As Janus.Windows.GridEX.GridEXRow In Me.gridAttivita.GetCheckedRows
            Me.lstAttivita.Add(r.Cells("Codice").Value)
        Next

        ' The OK result is what tells the caller to read the properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnCaricaFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaricaFiltro.Click
        ' Se non è vuoto provo a caricare le attività di quell'utente
        If Me.edOperatore.Text.Trim <> "" Then
            ' The name is trimmed only for the blank check, and the untrimmed text is passed on.
            Me.selezionaRighe(Me.edOperatore.Text)
        Else
            frmMsgBox.MostraMessaggio("Nessun operatore specificato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End If
    End Sub

    ''' <summary>
    ''' Carica dal database, dalla tabella Utente, le attività collegate all'operatore (Nome)
    ''' </summary>
    ''' <param name="Nome"></param>
    ''' <returns>Una striga formattata come codiceattività;codiceattività;codiceattività</returns>
    ''' <remarks></remarks>
    Private Function getAttivita(ByVal Nome As String) As String
        ' Reads the first row found for the name and returns its Attivita text. No row gives
        ' Nothing. Any exception, including a NULL Attivita that cannot become a String, is caught
        ' and also gives Nothing.
        Dim out As String = Nothing

        Dim sql As New SqlClient.SqlCommand("SELECT Nome, Descrizione, [Tipo], [Attivita] FROM Utente WHERE (Nome = @Nome)")
        sql.Parameters.Add(New SqlClient.SqlParameter("@Nome", SqlDbType.NVarChar, 50))

        Dim cn As SqlConnection
        Dim rdr As SqlDataReader

        Try
            cn = New SqlClient.SqlConnection(My.Settings.cnnDbSQL)
            Try
                cn.Open()

                sql.Connection = cn

                sql.Parameters("@Nome").Value = Nome
                rdr = sql.ExecuteReader

                If rdr.HasRows Then
                    rdr.Read()
                    out = rdr("Attivita")

                    rdr.Close()
                End If
            Finally
                ' The inner Finally disposes the connection even when the read fails, before the
                ' outer Catch turns the error into Nothing.
                If Not cn Is Nothing Then cn.Dispose()
            End Try

            Return out
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves the codes for the operator as one semicolon-joined value, such as {"A01","B02"} as
    ''' "A01;B02", or as an empty string for an empty list. Returns the number of rows updated, 0
    ''' when no user has that name, or -1 on any error.
    ''' </summary>
    Private Function salvaAttivita(ByVal Nome As String, ByVal nuoveAttivita As List(Of String)) As Integer
        Dim Attivita As String = String.Empty

        If nuoveAttivita.Count > 0 Then
            Attivita = Join(nuoveAttivita.ToArray, ";")
        End If

        Dim sql As New SqlCommand("UPDATE Utente SET [Attivita] = @Attivita WHERE (Nome = @Nome)")
        sql.Parameters.Add(New SqlParameter("@Attivita", SqlDbType.NVarChar, 255))
        sql.Parameters.Add(New SqlParameter("@Nome", SqlDbType.NVarChar, 50))

        Try
            Using cn As New SqlConnection(My.Settings.cnnDbSQL)
                cn.Open()
                sql.Connection = cn

                sql.Parameters("@Attivita").Value = Attivita
                sql.Parameters("@Nome").Value = Nome

                Return sql.ExecuteNonQuery
            End Using
        Catch ex As Exception
            Return -1
        End Try

    End Function


    Private Sub btnSalvaFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaFiltro.Click
        If Me.edOperatore.Text.Trim <> "" Then
            ' Genero la lista degli elementi da contraddistinguere con ";"
            Dim lst As New List(Of String)
            ' Only the checked rows are collected, so unchecked activities drop out of the saved
            ' list.
            For Each r As Janus.Windows.GridEX.GridEXRow In Me.gridAttivita.GetCheckedRows
                lst.Add(r.Cells("Codice").Value)
            Next

            ' Salvo:
            Me.salvaAttivita(Me.edOperatore.Text, lst)
        Else
            frmMsgBox.MostraMessaggio("Nessun operatore specificato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End If
    End Sub

    Private Sub gridAttivita_RowCheckStateChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gridAttivita.RowCheckStateChanged
        Me.gridAttivita.Refresh()
    End Sub

    ''' <summary>
    ''' Only the exact text "Default" counts as no operator. Any other value, including an empty
    ''' one, is put in the box and the load handler runs. lstAttivita is assigned last and is what
    ''' Load and selezionaRighe read later.
    ''' </summary>
    Public Sub New(Optional ByVal operatore As String = "", Optional ByVal filtroAttivitaCorrente As List(Of String) = Nothing)

        ' Questa chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        If operatore <> "Default" Then
            edOperatore.Text = operatore
            btnCaricaFiltro_Click(Me, New EventArgs())
        Else
            edOperatore.Text = ""
        End If

        lstAttivita = filtroAttivitaCorrente
    End Sub

    ''' <summary>
    ''' Runs alongside the specific handlers of these events and tells the main form the program is
    ''' in use.
    ''' </summary>
    Private Sub InUtilizzo() Handles gridAttivita.RowCheckStateChanged, btnCaricaFiltro.Click, btnSalvaFiltro.Click
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub edOperatore_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOperatore.GotFocus
        edOperatore.SelectAll()
    End Sub

    Private Sub edOperatore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edOperatore.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps only the text before the first configured separator. For example, with "|" as
            ' the separator, a scanned "OP01|123" leaves "OP01".
            Dim words() As String = edOperatore.Text.Split(CChar(CFGManager.SeparatoreEtichetteColli))
            edOperatore.Text = words(0)
            edOperatore.SelectAll()
            btnCaricaFiltro_Click(Me, New EventArgs())
            If edOperatore.Text <> "" Then
                Dim OperatoreFiltroAttività As String = Nothing
                ' If OperatoreFiltroAttività is still Nothing after the lookup, the code is
                ' treated as unknown: the box is cleared, the checks are reloaded and focus
                ' returns for a new entry.
                CurrentUser.getUtenteDaCodice(edOperatore.Text, OperatoreFiltroAttività)
                If OperatoreFiltroAttività IsNot Nothing Then
                    btnCaricaFiltro_Click(Me, New EventArgs())
                Else
                    edOperatore.Text = ""
                    btnCaricaFiltro_Click(Me, New EventArgs())
                    edOperatore.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub edOperatore_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles edOperatore.MouseClick
        edOperatore.SelectAll()
    End Sub

    Private Sub edOperatore_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOperatore.TextChanged
        ' Every text change, including each keystroke, reloads the checks for the current text, or
        ' shows the no-operator message when the box is blank.
        btnCaricaFiltro_Click(Me, New EventArgs())
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub frmFiltraLavori_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Selecting all the text means the first typed or scanned characters replace the current
        ' operator.
        edOperatore.SelectAll()
        edOperatore.Focus()
    End Sub

End Class
