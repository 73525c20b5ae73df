Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' The job sheet of a job of the test's own with 50 activities: the sheet opens with the job's
''' document and customer in its name, and its pages hold the job's data and every activity (two pages);
''' printed (Stampa, OK in the print window) on the PDF printer, the pages hold the same.
''' Under Mono the preview and the printing need an installed printer (CUPS); cups-pdf writes to ~/PDF.
''' </summary>
Public Class frmReportsTests
    <Fact>
    Public Sub SchedaLavoroSuDuePagine()
        ConLavoro(Sub(id, codice)
                      Dim frm As New StatoAttivita.frmReports
                      ConRisposte(Sub() frm.caricaReportLavoro(id), Sub(f) f.Close())

                      Dim documento As PrintDocument = Trova(Of PrintPreviewControl)(frm).First().Document
                      Assert.Equal("Scheda lavoro " & codice & " - Cliente di prova", documento.DocumentName)
                      Dim anteprima As New PreviewPrintController
                      documento.PrintController = anteprima
                      documento.Print()
                      Assert.Equal(2, anteprima.GetPreviewPageInfo().Length)
                      frm.Dispose()
                  End Sub)
    End Sub

    <Fact>
    Public Sub SchedaLavoroStampata()
        ConLavoro(Sub(id, codice)
                      Dim cartella = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                      Dim prima = If(Directory.Exists(cartella), Directory.GetFiles(cartella), {})
                      Dim frm As New StatoAttivita.frmReports
                      ConRisposte(Sub() frm.caricaReportLavoro(id), Sub(f)
                                                                         If f Is frm Then
                                                                             Premi(f, "Stampa")
                                                                             f.Close()
                                                                         Else
                                                                             Premi(f, "OK")
                                                                         End If
                                                                     End Sub)
                      frm.Dispose()

                      ' CUPS writes the PDF after the job: the test's own is the new complete one naming its job.
                      Dim testo As String = Nothing
                      Dim orologio = Diagnostics.Stopwatch.StartNew()
                      Do While testo Is Nothing AndAlso orologio.Elapsed.TotalSeconds < 60
                          Threading.Thread.Sleep(500)
                          testo = If(Directory.Exists(cartella), Directory.GetFiles(cartella, "*.pdf"), {}).Except(prima) _
                                  .Where(Function(p) File.ReadAllText(p).TrimEnd().EndsWith("%%EOF")).Select(AddressOf TestoPdf).FirstOrDefault(Function(t) t.Contains(codice))
                      Loop
                      Assert.NotNull(testo)
                      Assert.Equal(50, testo.Split({"Attività di prova"}, StringSplitOptions.None).Length - 1)
                      Assert.Contains("Pagina 1", testo)
                      Assert.Contains("Pagina 2", testo)
                  End Sub)
    End Sub

    Private Function TestoPdf(ByVal pdf As String) As String
        Dim p As New Process With {.StartInfo = New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}}
        p.Start()
        Dim uscita = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return uscita
    End Function

    ''' <summary>A job of the test's own (its code in digits: the PDF's text makes one letter of "ff") with 50 activities.</summary>
    Private Sub ConLavoro(ByVal azione As Action(Of Integer, String))
        Dim id As Integer = New Random().Next(1000000000, 2000000000)
        Dim codice = "T" & id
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
                azione(id, codice)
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
