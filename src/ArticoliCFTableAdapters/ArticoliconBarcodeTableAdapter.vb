Namespace ArticoliCFTableAdapters

    ''' <summary>
    ''' Every customer article with each of its barcodes, one row per barcode; an article with none
    ''' gives one row with a NULL Barcode (as ArticoliCFManager.getArticolo reads them).
    ''' </summary>
    Public Class ArticoliconBarcodeTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Made on first use by Adapter and shared by every call to Fill.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' With the default True, Fill empties the table first, so a refill does not pile the
            ' new rows onto the previous ones.
            Me.ClearBeforeFill = True
        End Sub

        Public Property ClearBeforeFill() As Boolean

        Protected Friend ReadOnly Property Adapter() As SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New SqlClient.SqlDataAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Protected ReadOnly Property CommandCollection() As SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        Private Sub InitCommandCollection()
            ' Fill opens this connection only for the query, closing it afterwards when it was
            ' closed before.
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' No WHERE and no parameters, so every customer's articles are read. The LEFT OUTER
            ' JOIN keeps articles without a barcode, and the ORDER BY keeps each article's rows
            ' together, customer by customer: an article with three barcodes gives three adjacent
            ' rows, sorted by barcode.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT ArticoliCliFor.IDArticolo, ArticoliCliFor.IDCliente, ArticoliCliFor.Codice, ArticoliCliFor.Descrizione, BarcodeArticoliCliFor.Barcode " &
                "FROM ArticoliCliFor LEFT OUTER JOIN BarcodeArticoliCliFor ON ArticoliCliFor.IDArticolo = BarcodeArticoliCliFor.IDArticolo " &
                "ORDER BY ArticoliCliFor.IDCliente, ArticoliCliFor.Codice, BarcodeArticoliCliFor.Barcode", connection)
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As ArticoliCF.ArticoliconBarcodeDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns how many rows were loaded: one per barcode, plus one per article without
            ' any.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
