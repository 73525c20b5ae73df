Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' The job sheet of a job of the test's own with 50 activities: the sheet opens with the job's
''' document and customer in its name, and its pages hold the job's data and every activity (two pages).
''' Under Mono the preview needs an installed printer (CUPS).
''' </summary>
Public Class frmReportsTests
    <Fact>
    Public Sub SchedaLavoroSuDuePagine()
        Dim codice = "T" & Guid.NewGuid().ToString("N").Substring(0, 10)
        Dim id As Integer = New Random().Next(1000000000, 2000000000)
        Using cnn = Connessione()
            SQLDatabase.ConnectionString = StatoAttivita.My.MySettings.Default.cnnDbSQL
            Try
                Esegui(cnn, "INSERT INTO defReparto (Codice, Descrizione, Note) VALUES (@p0, 'Reparto di prova', '')", codice)
                Esegui(cnn, "INSERT INTO defAttivita (Codice, Reparto, Descrizione) VALUES (@p0, @p0, 'Attività di prova')", codice)
                Esegui(cnn, "INSERT INTO Lavoro (ID, IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento, DataDocumento, DataConsegna, Lavorazione, Priorita, Stato, OrdineEsecuzione, Lavorabile) " &
                            "VALUES (@p0, 'C1', 'Cliente di prova', 'ORD', @p1, GETDATE(), GETDATE(), 'Taglio;Stampa', 'URGENTE', 'NUOVO', 0, 1)", id, codice)
                For i As Integer = 1 To 50
                    Esegui(cnn, "INSERT INTO Attivita (ID, IDLavoro, Codice, Sequenza) VALUES (@p0, @p1, @p2, @p3)", id - i, id, codice, i)
                    Esegui(cnn, "INSERT INTO StatoAttivita (IDAttivita, Stato, OreLavoro, MinutiLavoro, AvviataDa) VALUES (@p0, 'INLAVORO', 1, 30, 'admin')", id - i)
                Next

                Dim frm As New StatoAttivita.frmReports
                ConRisposte(Sub() frm.caricaReportLavoro(id), Sub(f) f.Close())

                Dim documento As PrintDocument = Trova(Of PrintPreviewControl)(frm).First().Document
                Assert.Equal("Scheda lavoro " & codice & " - Cliente di prova", documento.DocumentName)
                Dim anteprima As New PreviewPrintController
                documento.PrintController = anteprima
                documento.Print()
                Assert.Equal(2, anteprima.GetPreviewPageInfo().Length)
                frm.Dispose()
            Finally
                Esegui(cnn, "DELETE FROM StatoAttivita WHERE IDAttivita IN (SELECT ID FROM Attivita WHERE IDLavoro = @p0)", id)
                Esegui(cnn, "DELETE FROM Attivita WHERE IDLavoro = @p0", id)
                Esegui(cnn, "DELETE FROM Lavoro WHERE ID = @p0", id)
                Esegui(cnn, "DELETE FROM defAttivita WHERE Codice = @p0", codice)
                Esegui(cnn, "DELETE FROM defReparto WHERE Codice = @p0", codice)
            End Try
        End Using
    End Sub
End Class
