''' <summary>
''' Lets the user search the article master table by code and description and pick one article,
''' exposing its code through Codice. Typing in the code box and pressing Enter moves to the
''' description box, where Enter or the search button runs CaricaArticoli with the expired-article
''' option taken from the checkbox. Enter or a double-click on a grid row then stores the code, sets
''' DialogResult to OK and closes the form. Exiting clears the code and returns Cancel.
''' </summary>
Public Class frmRicercaArticolo
    ''' <summary>
    ''' Stays empty until a row is picked, and is set back to empty when the user exits.
    ''' </summary>
    Private mCodice As String = ""
    ReadOnly Property Codice As String
        Get
            Return mCodice
        End Get
    End Property
    ''' <summary>
    ''' Builds the SQL text and its parameters step by step from the configuration flags, then fills
    ''' the grid. When filtraPerValidita is False, expired articles are included.
    ''' </summary>
    Private Sub CaricaArticoli(Optional ByVal filtraPerValidita As Boolean = True)
        Dim cmd As New SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Try
            Dim sSQL As String
            sSQL = "SELECT MagAnagraficaArticoli.CodArt, MagAnagraficaArticoli.Descrizione, MagUnitaMisura.Descrizione as UM "
            sSQL &= " FROM MAGAnagraficaArticoli " &
                    "LEFT JOIN MAGUnitaMisura ON MagAnagraficaArticoli.CodUnMisBase=MagUnitaMisura.CodUnMis "
            ' The same flag guards the matching WHERE condition further down, which refers to this
            ' joined table, so the two must stay in step.
            If fendalia.common.CFGManager.FiltroDeposito Then
                sSQL &= " INNER JOIN MagArticoliProduzione ON MagAnagraficaArticoli.CodArt=MagArticoliProduzione.CodArt "
            End If
            sSQL &= " WHERE MagAnagraficaArticoli.CodArt like @CodArt AND MagAnagraficaArticoli.Descrizione LIKE @Descrizione "
            ' Asterisks become SQL wildcards and a trailing % is added, so "AB*1" becomes "AB%1%"
            ' and matches codes that start with AB and have a 1 somewhere after it.
            cmd.Parameters.AddWithValue("@CodArt", Replace(edCodice.Text, "*", "%") & "%")
            ' Spaces also become wildcards, so "vite m8" becomes "vite%m8%" and finds descriptions
            ' that start with "vite" and contain "m8" later on.
            cmd.Parameters.AddWithValue("@Descrizione", Replace(Replace(edDescrizione.Text, "*", "%"), " ", "%") & "%")
            If fendalia.common.CFGManager.FiltroDeposito Then
                sSQL &= " AND MagArticoliProduzione.CodDepProvenienza=@CodDepProvenienza"
                ' Prefixing "" turns a Nothing setting into an empty string, so the parameter
                ' always has a string value.
                cmd.Parameters.AddWithValue("@CodDepProvenienza", "" & fendalia.common.CFGManager.CodiceFiltroDeposito)
            End If
            If filtraPerValidita Then
                ' A row with no FineValidita is treated as valid, because ISNULL replaces it with
                ' the current date.
                sSQL &= " AND ( ISNULL([FineValidita],GETDATE())>= GETDATE())"
            End If
            If fendalia.common.CFGManager.FiltroTipoArticolo Then
                sSQL &= " AND (MAGAnagraficaArticoli.TipoArticolo <> 2)"
            End If
            sSQL &= " ORDER BY MagAnagraficaArticoli.Descrizione"
            Using cnn As New SqlClient.SqlConnection(My.Settings.cnnDbImagingpro)
                cnn.Open()
                cmd.CommandText = sSQL
                cmd.Connection = cnn
                da.Fill(dt)
                grdArticoli.DataSource = dt
                grdArticoli.Select()
                cnn.Close()
            End Using
            ' The count is read from the grid after binding, not from the DataTable.
            lblInfo.Text = "Articoli trovati: " & grdArticoli.GetDataRows.Length
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmRicercaArticolo", "Errore nella lettura dei dati Articolo.", ex)
            frmMsgBox.MostraMessaggio("Errore nella ricerca dei dati Articolo:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Finally
            dt = Nothing
            da = Nothing

        End Try
    End Sub

    Private Sub edCodice_GotFocus(sender As Object, e As EventArgs) Handles edCodice.GotFocus
        edCodice.SelectAll()
    End Sub

    Private Sub edCodice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles edCodice.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                edDescrizione.Focus()
        End Select
    End Sub

    Private Sub edDescrizione_GotFocus(sender As Object, e As EventArgs) Handles edDescrizione.GotFocus
        edDescrizione.SelectAll()
    End Sub

    Private Sub edDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles edDescrizione.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                ' The checkbox works the other way round: when it is checked, the validity filter
                ' is off.
                CaricaArticoli(Not chkCercaArtScaduti.Checked)
        End Select
    End Sub

    Private Sub selezionaArticolo()
        ' If no row is current, nothing happens and the form stays open.
        If Not grdArticoli.GetRow Is Nothing Then
            mCodice = grdArticoli.GetValue("Codice").ToString
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        mCodice = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub grdArticoli_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grdArticoli.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                selezionaArticolo()
        End Select
    End Sub

    Private Sub grdArticoli_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdArticoli.RowDoubleClick
        selezionaArticolo()
    End Sub

    Private Sub frmRicercaArticolo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
    End Sub

    Private Sub btnCercaArticolo_Click(sender As Object, e As EventArgs) Handles btnCercaArticolo.Click
        CaricaArticoli(Not chkCercaArtScaduti.Checked)
    End Sub
End Class
