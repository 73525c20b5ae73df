Imports System.Windows.Forms

''' <summary>
''' A comment added to a MUDA of the test's own through the comments window, by the signed-in
''' administrator: the row is in MudaCommento, the window shows it and tells its caller to reload.
''' </summary>
Public Class frmInserisciNoteTests
    <Fact>
    Public Sub CommentoAggiunto()
        Dim testo = "Commento di prova " & Guid.NewGuid().ToString("N")
        ' A high random ID makes a clash with existing MUDA rows unlikely; the same ID keys the
        ' cleanup.
        Dim id As Integer = New Random().Next(1000000000, 2000000000)
        Using cnn = Connessione()
            SQLDatabase.ConnectionString = StatoAttivita.My.MySettings.Default.cnnDbSQL
            ' Called only for its effect: the comment's UserIns is later expected to be "admin".
            CurrentUser.GetInstance("admin", "admin")
            Try
                Esegui(cnn, "INSERT INTO Muda (ID, Data, Descrizione) VALUES (@p0, GETDATE(), 'MUDA di prova')", id)

                ' The window starts with an empty list of existing comments, so after one insert
                ' its grid must hold exactly one record.
                Dim frm As New StatoAttivita.frmInserisciNote(id, New List(Of StatoAttivita.MudaManager.MudaCommento), "Annotazioni.", testo)
                Dim altre As New List(Of String)
                ConRisposte(Sub() frm.ShowDialog(),
                            Sub(f)
                                ' The comments window is driven with Inserisci and then Chiudi;
                                ' any other window, such as an error message, has its title
                                ' recorded and is closed, so Assert.Empty reports it by name.
                                If f Is frm Then
                                    Premi(f, "Inserisci")
                                    Premi(f, "Chiudi")
                                Else
                                    altre.Add(f.Text)
                                    f.Close()
                                End If
                            End Sub)

                Assert.Empty(altre)
                Assert.True(frm.aggiornaCommenti)
                Assert.Equal(1, Trova(Of Janus.Windows.GridEX.GridEX)(frm).First().RecordCount)
                Using cmd As New Data.SqlClient.SqlCommand("SELECT UserIns FROM MudaCommento WHERE IDMuda = @p0 AND Commento = @p1", cnn)
                    cmd.Parameters.AddWithValue("@p0", id)
                    cmd.Parameters.AddWithValue("@p1", testo)
                    Assert.Equal("admin", cmd.ExecuteScalar())
                End Using
                frm.Dispose()
            Finally
                ' Comments are deleted before their MUDA row.
                Esegui(cnn, "DELETE FROM MudaCommento WHERE IDMuda = @p0", id)
                Esegui(cnn, "DELETE FROM Muda WHERE ID = @p0", id)
            End Try
        End Using
    End Sub
End Class
