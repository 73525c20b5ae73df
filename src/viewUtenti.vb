Imports System.Data.SqlClient

''' <summary>
''' The users, disabled ones included. New and edit go through frmMain.EditaUtente, which reads the
''' selected row; the badge of the selected user is printed as frmMain prints the signed-in one's.
''' </summary>
Public Class viewUtenti

    Private Sub VistaCaricata(ByVal NomeVista As String)
        ' Unsubscribes on the first LoadedObjectView event it receives, whichever view that event
        ' names, so each subscription made in viewUtenti_Load triggers at most one load.
        RemoveHandler frmMain.objCurrentView.LoadedObjectView, New CurrentView.LoadedObjectViewEventHandler(AddressOf VistaCaricata)
        ' Matches by substring, so any view name that contains this control's Name counts as this
        ' view.
        If NomeVista.Contains(Me.Name) Then
            CaricaUtenti()
        End If
    End Sub

    ''' <summary>
    ''' Reads every user, disabled ones too, sorted by Nome into a fresh DataTable and binds it to
    ''' the grid; on any failure the error is logged with the machine name and program version, and
    ''' the grid keeps its previous source.
    ''' </summary>
    Public Sub CaricaUtenti()
        ' Null texts come back empty: frmMain.EditaUtente converts each cell to String.
        Dim cmd As New SqlCommand("SELECT Nome, ISNULL(Descrizione,'') AS Descrizione, ISNULL([Password],'') AS [Password], ISNULL([Tipo],'') AS [Tipo], " & _
                                  "ISNULL([Attivita],'') AS [Attivita], ISNULL([Codice],'') AS [Codice], Disabilitato FROM Utente ORDER BY Nome")
        Dim dt As New Data.DataTable
        Try
            Using cn As SqlConnection = fendalia.common.SQLDatabase.getNewOpenConnection
                cmd.Connection = cn
                Dim da As New SqlDataAdapter(cmd)
                da.Fill(dt)
                gridUtenti.DataSource = dt
            End Using
        Catch ex As Exception
            fendalia.common.MyLog.SystemError(My.Computer.Name + " (" + My.Application.Info.Version.ToString + "): viewUtenti", "Errore in CaricaUtenti", ex)
        End Try
    End Sub

    Public Sub stampaEtichettaOperatore()
        If gridUtenti.GetRow Is Nothing Then
            frmMsgBox.MostraMessaggio("Nessun Utente selezionato.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Exit Sub
        End If
        ' The ISNULL wrappers in CaricaUtenti keep Descrizione and Codice from being DBNull, on
        ' which CStr would throw.
        frmMain.stampaEtichettaOperatore(CStr(gridUtenti.GetValue("Nome")), CStr(gridUtenti.GetValue("Descrizione")), CStr(gridUtenti.GetValue("Codice")))
    End Sub

    Private Sub gridUtenti_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gridUtenti.RowDoubleClick
        frmMain.EditaUtente(False)
    End Sub

    Private Sub viewUtenti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        ' Added again on every Load and removed by VistaCaricata as soon as that handler runs.
        AddHandler frmMain.objCurrentView.LoadedObjectView, New CurrentView.LoadedObjectViewEventHandler(AddressOf VistaCaricata)
    End Sub

End Class
