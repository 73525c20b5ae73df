Imports StatoAttivita.PlanningTableAdapters

Public Class PlanningTableAdaptersTests
    ''' <summary>The resource types are the PLAN_RISORSEBASI rows of Desvar, in their Sequenza order.</summary>
    <Fact>
    Public Sub TipiRisorsaDaDesvar()
        ' Eight hex characters from a new GUID, added to the codes so the rows can be found and
        ' deleted by LIKE.
        Dim n = Guid.NewGuid().ToString("N").Substring(0, 8)
        Using cnn = Connessione()
            Try
                ' Macchine is inserted first but has the higher Sequenza (900001 against 900000),
                ' and the LAVORAZIONI row has another key. The expected result therefore tests
                ' both the filter on Chiave and the ordering.
                Esegui(cnn, "INSERT INTO Desvar (Chiave, Codice, Descrizione, Sequenza, UserIns, DataIns) VALUES " &
                       "('PLAN_RISORSEBASI', @p0, 'Macchine', 900001, 'test', @p3), ('PLAN_RISORSEBASI', @p1, 'Operatori', 900000, 'test', @p3), ('LAVORAZIONI', @p2, 'Altro', 900002, 'test', @p3)",
                       "MAC" & n, "OP" & n, "X" & n, Now)
                Dim ds As New StatoAttivita.Planning
                Call New TipoRisorsaTableAdapter().Fill(ds.TipoRisorsa)
                Dim tipi = ds.Tables("TipoRisorsa").Rows.Cast(Of Data.DataRow).Where(Function(r) r("Codice").ToString().EndsWith(n))
                ' Operatori comes before Macchine because 900000 < 900001, and the 'X' code is
                ' absent.
                Assert.Equal({"OP" & n & " Operatori", "MAC" & n & " Macchine"}, tipi.Select(Function(r) r("Codice") & " " & r("Descrizione")))
            Finally
                ' The pattern '%' & n matches all three codes.
                Esegui(cnn, "DELETE FROM Desvar WHERE Codice LIKE @p0", "%" & n)
            End Try
        End Using
    End Sub
End Class
