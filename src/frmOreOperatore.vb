''' <summary>
''' The hours each operator worked in a period: the activity states they closed (TerminataDa) with
''' TerminataIl in the period, hours and minutes summed per operator.
''' </summary>
Public Class frmOreOperatore

    Private Sub caricaOre()
        ' The end date is included: the period runs up to midnight of the day after it.
        Dim cmd As New SqlClient.SqlCommand("SELECT TerminataDa AS Operatore, SUM(ISNULL(OreLavoro,0)) AS OreLavoro, SUM(ISNULL(MinutiLavoro,0)) AS MinutiLavoro " & _
                                            "FROM StatoAttivita WHERE TerminataDa <> '' AND TerminataIl >= @DataIni AND TerminataIl < @DataFine " & _
                                            "GROUP BY TerminataDa ORDER BY TerminataDa")
        cmd.Parameters.Add("@DataIni", SqlDbType.DateTime).Value = ccDataIni.Value.Date
        cmd.Parameters.Add("@DataFine", SqlDbType.DateTime).Value = ccDataFine.Value.Date.AddDays(1)
        Dim dt As New DataTable
        Try
            Using cnn As SqlClient.SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = cnn
                Dim da As New SqlClient.SqlDataAdapter(cmd)
                da.Fill(dt)
                gridOre.DataSource = dt
            End Using
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmOreOperatore", "Errore in caricaOre", ex)
            frmMsgBox.MostraMessaggio("Errore nella lettura delle ore lavorate:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    Private Sub gridOre_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gridOre.LoadingRow
        ' The minutes beyond 59 are carried into the hours.
        e.Row.Cells("OreFormattate").Text = frmMain.getOreFormattate(CInt(e.Row.Cells("OreLavoro").Value), CInt(e.Row.Cells("MinutiLavoro").Value))
    End Sub

    Private Sub btnVisualizza_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVisualizza.Click
        caricaOre()
    End Sub

    Private Sub frmOreOperatore_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' The current month up to today.
        ccDataIni.Value = New Date(Today.Year, Today.Month, 1)
        ccDataFine.Value = Today
        caricaOre()
    End Sub
End Class
