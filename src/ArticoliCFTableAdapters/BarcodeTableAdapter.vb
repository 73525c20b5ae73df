Namespace ArticoliCFTableAdapters

    ''' <summary>
    ''' The barcodes of one article (table BarcodeArticoliCliFor). Stato is frmArticoloCF's own
    ''' flag for rows added or removed on screen, so saved rows come with it empty.
    ''' </summary>
    Public Class BarcodeTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by Adapter; FillBy points its SelectCommand at the query each time.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _commandCollection() As SqlClient.SqlCommand

        Public Sub New()
            MyBase.New
            ' Default True: FillBy clears the table first, so loading another article's barcodes
            ' replaces the previous ones rather than adding to them.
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
            Dim connection As New SqlClient.SqlConnection(Global.StatoAttivita.My.MySettings.Default.cnnDbSQL)
            Me._commandCollection = New SqlClient.SqlCommand(0) {}
            ' Rows come sorted by barcode; an article with no barcode gives an empty table.
            Me._commandCollection(0) = New SqlClient.SqlCommand(
                "SELECT Barcode, N'' AS Stato, IDArticolo FROM BarcodeArticoliCliFor WHERE (IDArticolo = @IDArticolo) ORDER BY Barcode", connection)
            ' bigint matches the Long that FillBy passes, so the id goes through without
            ' conversion.
            Me._commandCollection(0).Parameters.Add("@IDArticolo", SqlDbType.BigInt)
        End Sub

        Public Overloads Overridable Function FillBy(ByVal dataTable As ArticoliCF.BarcodeDataTable, ByVal IDArticolo As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Set before the fill on each call, since the command object is shared and keeps the
            ' last value.
            Me.Adapter.SelectCommand.Parameters(0).Value = IDArticolo
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Returns the rows loaded, zero when the article has no barcode or the id does not
            ' exist.
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
