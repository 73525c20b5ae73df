' Edits lookup values in the Desvar table, grouped by key. The key grid lists a fixed set of keys,
' and choosing one filters the bound Desvar rows through caricaDesvar. All rows are loaded once in
' Load, and Salva writes every change back. The save button, the closing prompt in
' ControllaModifiche and the FormClosing handler all rely on Salva. Grid events check Codice and
' Descrizione on new rows and stamp the user and time on new and edited rows.
Imports StatoAttivita.fendalia.common

Public Class frmDesVar

    Private DesvarMng As DesvarManager
    Private lstDesvar As List(Of DesvarManager.DesVar)

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Salva()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Sub New()

        ' Richiesto per la finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().

        DesvarMng = New DesvarManager()

    End Sub

    Private Sub DesVar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ControllaModifiche()
        ' Closing is cancelled whenever changes are still pending after the prompt. Answering Yes
        ' when the save fails keeps the form open. Answering No rejects the changes, so the form
        ' closes.
        If Me.DataSet.GetChanges IsNot Nothing Then e.Cancel = True

    End Sub

    Private Sub DesVar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frmMain.VisualStyleManager1.AddControl(Me, True)

        Dim ElencoChiaviDesvar As New List(Of DesvarManager.DesVar)

        ' The keys are fixed in code, and LoadingRow overwrites the shown description of each
        ' known key anyway.
        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("TIPO_LAV", "TIPO_LAV", "Priorità del Lavoro"))
        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("TIPO_DOC", "TIPO_DOC", "Tipo Documento"))
        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("TIPO_CONSEGNA", "TIPO_CONSEGNA", "Mezzo di consegna"))

        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("MUDA_TIPO", "MUDA_TIPO", "MUDA - Tipo di inefficienza"))
        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("MUDA_CAUSA", "MUDA_CAUSA", "MUDA - Causa dell'inefficienza"))
        ElencoChiaviDesvar.Add(New DesvarManager.DesVar("MUDA_GRAVITA", "MUDA_GRAVITA", "MUDA - Gravità dell'inefficienza"))

        gridChiaviDesvar.DataSource = ElencoChiaviDesvar

        ' Rows for every key are loaded here, and only the binding source filter limits what is
        ' shown.
        Me.DesvarTableAdapter.Fill(Me.DataSet.Desvar)

        ' Sequenza orders the rows within whichever key is being shown.
        DesvarBindingSource.Sort = "Sequenza"

        gridDesVar.Tables("DesVar").Columns("ID").DefaultValue = Nothing
        gridDesVar.Tables("DesVar").Columns("UserIns").DefaultValue = CurrentUser.GetInstance.Nome
        ' Now() is read once here as a fallback; AddingRecord sets DataIns to the time the row is
        ' added.
        gridDesVar.Tables("DesVar").Columns("DataIns").DefaultValue = Now()
        gridDesVar.Tables("DesVar").Columns("Note").DefaultValue = ""

        ' This shows the rows of the key that is current once the list is bound. GetValue gives
        ' Nothing when the grid has no current row.
        If gridChiaviDesvar.GetValue("Chiave") IsNot Nothing Then
            caricaDesvar(gridChiaviDesvar.GetValue("Chiave").ToString)
        End If

    End Sub

    Private Sub caricaDesvar(ByVal Chiave As String)

        If Chiave IsNot Nothing Then
            ' Setting the column default gives rows added while a key is shown that same key, so
            ' they stay visible under the filter. For example, MUDA_TIPO gives the filter
            ' Chiave='MUDA_TIPO'.
            DesvarBindingSource.Filter = "Chiave='" & Chiave & "'"
            Me.DataSet.Desvar.ChiaveColumn.DefaultValue = Chiave
        Else
            DesvarBindingSource.Filter = "Chiave=''"
        End If

    End Sub

    ''' <summary>
    ''' Returns the distinct keys in the table, sorted. If the query fails, the error is logged and
    ''' the function returns Nothing instead of a table. The Using block closes the connection on
    ''' both paths.
    ''' </summary>
    Private Function CaricaChiaviDesvar() As DataTable

        Dim SqlCmd As SqlClient.SqlCommand
        Dim SqlAdapter As SqlClient.SqlDataAdapter
        Dim dt As New DataTable

        SqlCmd = New SqlClient.SqlCommand("SELECT DISTINCT Chiave FROM Desvar ORDER BY Chiave")
        SqlAdapter = New SqlClient.SqlDataAdapter(SqlCmd)

        Try

            Using SqlConn As SqlClient.SqlConnection = SQLDatabase.getNewOpenConnection
                SqlCmd.Connection = SqlConn

                SqlAdapter.Fill(dt)

            End Using

        Catch ex1 As Exception

            dt = Nothing

            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmDesvar", "Errore in CaricaChiaviDesvar", ex1)

        End Try

        Return dt

    End Function

    Public Sub ControllaModifiche()

        Try

            ' GetChanges gives Nothing when no row in any table has been added, edited or deleted.
            If Me.DataSet.GetChanges IsNot Nothing Then

                ' DefaultButton2 makes No the default answer, so pressing Enter discards the
                ' changes.
                If MsgBox("Dati Modificati. Vuoi salvare i valori inseriti?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    Salva()
                Else
                    ' CancelEdit drops the row being edited before RejectChanges reverts every
                    ' pending change in the dataset, including rows under other keys.
                    DesvarBindingSource.CancelEdit()
                    Me.DataSet.RejectChanges()
                End If

            End If

        Catch ex1 As System.Exception
            Throw ex1
        End Try

    End Sub


    Public Function Salva() As Boolean

        Try

            Cursor.Current = Cursors.WaitCursor

            gridDesVar.EditMode = Janus.Windows.GridEX.EditMode.EditOff

            ' Update sends inserts, edits and deletes for all Desvar rows, not only those of the
            ' selected key.
            Me.DesvarTableAdapter.Update(Me.DataSet.Desvar)

            ' AcceptChanges is reached only after a successful update. It clears the change flags
            ' so that GetChanges returns Nothing and the form can close.
            Me.DataSet.AcceptChanges()

            Cursor.Current = Cursors.Default

            Return True

        Catch ex2 As System.Exception

            ' After a failure the changes stay pending, so the closing check will ask again.
            Cursor.Current = Cursors.Default

            frmMsgBox.MostraMessaggio("Errore : " & ex2.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns the largest Sequenza for the key plus one, or -99 on error. For example, a maximum
    ''' of 4 gives 5. With no rows, MAX gives NULL, TryParse fails and sets Appo to 0, so the result
    ''' is 1.
    ''' </summary>
    Private Function SequenzaDesvar(ByVal Chiave As String) As Integer

        Try

            Dim query As New SqlClient.SqlCommand("SELECT MAX(Sequenza) as NewSequenza FROM Desvar WHERE ( Chiave = @Chiave )")
            query.Parameters.Add(New SqlClient.SqlParameter("@Chiave", SqlDbType.NVarChar, 50))
            query.Parameters("@Chiave").Value = Chiave


            Using SqlConn = SQLDatabase.getNewOpenConnection

                query.Connection = SqlConn

                Dim Appo As Integer = -100

                Integer.TryParse(query.ExecuteScalar.ToString, Appo)

                Return Appo + 1

            End Using

        Catch ex1 As Exception

            Return -99

        End Try


    End Function

    Private Sub gridChiaviDesvar_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridChiaviDesvar.LoadingRow

        ' The descriptions are set here for display. STATO_LAV and MUDA_SOLUZ also get text even
        ' though they are not in the list built in Load. Any other key is shown with a blank
        ' description.
        Select Case e.Row.Cells("Chiave").Value.ToString()
            Case "STATO_LAV"
                e.Row.Cells("Descrizione").Text = "Stato del Lavoro"
            Case "TIPO_LAV"
                e.Row.Cells("Descrizione").Text = "Priorità del Lavoro"
            Case "TIPO_DOC"
                e.Row.Cells("Descrizione").Text = "Tipo Documento"
            Case "TIPO_CONSEGNA"
                e.Row.Cells("Descrizione").Text = "Mezzo di consegna"
            Case "MUDA_TIPO"
                e.Row.Cells("Descrizione").Text = "MUDA - Tipo di inefficienza"
            Case "MUDA_CAUSA"
                e.Row.Cells("Descrizione").Text = "MUDA - Causa dell'inefficienza"
            Case "MUDA_GRAVITA"
                e.Row.Cells("Descrizione").Text = "MUDA - Gravità dell'inefficienza"
            Case "MUDA_SOLUZ"
                e.Row.Cells("Descrizione").Text = "MUDA - Soluzioni da adottare"
            Case Else
                e.Row.Cells("Descrizione").Text = ""
        End Select

    End Sub

    Private Sub gridChiaviDesvar_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridChiaviDesvar.SelectionChanged

        Try

            ' With no current row, GetValue gives Nothing and ToString throws. The empty Catch
            ' then leaves the previous filter in place.
            caricaDesvar(gridChiaviDesvar.GetValue("Chiave").ToString)

        Catch ex1 As Exception

        End Try

    End Sub

    Private Sub gridDesVar_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridDesVar.AddingRecord

        Try

            ' Codice is checked before Descrizione, so only the first missing field is reported.
            ' The cursor moves to that field's column and the add is cancelled.
            If gridDesVar.GetValue("Codice") Is Nothing OrElse gridDesVar.GetValue("Codice").ToString.Trim = "" Then

                MsgBox("Codice non inserito.")
                e.Cancel = True
                gridDesVar.Col = 2

            ElseIf gridDesVar.GetValue("Descrizione") Is Nothing OrElse gridDesVar.GetValue("Descrizione").ToString.Trim = "" Then

                MsgBox("Descrizione non inserita.")
                e.Cancel = True
                gridDesVar.Col = 3

            Else

                ' This replaces the DataIns default, which was read once in Load, with the actual
                ' time of insertion.
                gridDesVar.SetValue("DataIns", Now())

                Dim SeqVal As Integer = -99

                ' An empty Sequenza is left as it is, and a number is kept. Text that does not
                ' parse is replaced with RowCount - 1; for example, 5 rows give 4. SeqVal is used
                ' only as the TryParse target.
                If gridDesVar.GetValue("Sequenza") IsNot Nothing Then

                    If Not Integer.TryParse(gridDesVar.GetValue("Sequenza").ToString, SeqVal) Then

                        gridDesVar.SetValue("Sequenza", gridDesVar.RowCount - 1)

                    End If

                End If

            End If

        Catch ex1 As Exception

            ' An error here is shown to the user but does not cancel the add.
            MsgBox("Errore in inserimento dati in Desvar: " & ex1.Message)

        End Try

    End Sub

    Private Sub gridDesVar_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDesVar.SelectionChanged

    End Sub

    Private Sub gridDesVar_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridDesVar.UpdatingRecord

        ' Edited rows get the user and time of change; inserted rows get the user from the column
        ' default and the time in AddingRecord.
        gridDesVar.CurrentRow.Cells("UserMod").Value = CurrentUser.GetInstance.Nome
        gridDesVar.CurrentRow.Cells("DataMod").Value = Now()

    End Sub

End Class
