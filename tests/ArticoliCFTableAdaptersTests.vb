Imports StatoAttivita.ArticoliCFTableAdapters

''' <summary>
''' The customer-article adapters on a customer of the test's own: article 1 with two barcodes,
''' article 2 with none. Rows are read by column name (typed rows would need
''' System.Data.DataSetExtensions, which the tests do not reference).
''' </summary>
Public Class ArticoliCFTableAdaptersTests
    <Fact>
    Public Sub ArticoliConESenzaBarcode()
        ' The customer code is "CF" plus ten hex characters, twelve characters in all, unique to
        ' this run.
        Dim cliente = "CF" & Guid.NewGuid().ToString("N").Substring(0, 10)
        ' The result is a multiple of 10 between 10,000,000,000 and 19,999,999,990, held as a
        ' Long. So id + 1 ends in 1 and never equals the id of another run.
        Dim id As Long = New Random().Next(1000000000, 2000000000) * 10L
        Using cnn = Connessione()
            Try
                Esegui(cnn, "INSERT INTO ArticoliCliFor (IDArticolo, IDCliente, Codice, Descrizione) VALUES (@p0, @p2, 'A1', 'Primo'), (@p1, @p2, 'A2', 'Secondo')", id, id + 1, cliente)
                Esegui(cnn, "INSERT INTO BarcodeArticoliCliFor (IDArticolo, Barcode) VALUES (@p0, '8001'), (@p0, '8002')", id)

                Dim ds As New StatoAttivita.ArticoliCF
                ' FillBy returns the number of rows read for that customer; with Nothing as the
                ' customer it reads none.
                Assert.Equal(2, New ArticoliTableAdapter().FillBy(ds.Articoli, cliente))
                Assert.Equal({"A1", "A2"}, ds.Tables("Articoli").Rows.Cast(Of Data.DataRow).Select(Function(r) r("Codice")))
                Assert.Equal(0, New ArticoliTableAdapter().FillBy(ds.Articoli, Nothing))

                Call New ArticoliconBarcodeTableAdapter().Fill(ds.ArticoliconBarcode)
                ' Fill reads all customers, so the rows are filtered with DataTable.Select; the
                ' customer code is quoted inside the filter expression.
                Dim righe = ds.Tables("ArticoliconBarcode").Select("IDCliente = '" & cliente & "'")
                ' There is one row per barcode, and article 2 with no barcode still appears once:
                ' its null Barcode turns into "", giving "A2 ". The third row is expected to be
                ' article 2.
                Assert.Equal({"A1 8001", "A1 8002", "A2 "}, righe.Select(Function(r) r("Codice") & " " & r("Barcode").ToString()))
                Assert.Equal("Secondo", righe(2)("Descrizione"))

                Assert.Equal(2, New BarcodeTableAdapter().FillBy(ds.Barcode, id))
                ' The two spaces mean Stato comes out as empty text for both barcodes.
                Assert.Equal({"8001  " & id, "8002  " & id}, ds.Tables("Barcode").Rows.Cast(Of Data.DataRow).Select(Function(r) r("Barcode") & " " & r("Stato") & " " & r("IDArticolo")))
                Assert.Equal(0, New BarcodeTableAdapter().FillBy(ds.Barcode, id + 1))
            Finally
                ' Barcodes are deleted before their articles, by the same id and customer the
                ' inserts used.
                Esegui(cnn, "DELETE FROM BarcodeArticoliCliFor WHERE IDArticolo = @p0", id)
                Esegui(cnn, "DELETE FROM ArticoliCliFor WHERE IDCliente = @p0", cliente)
            End Try
        End Using
    End Sub
End Class
