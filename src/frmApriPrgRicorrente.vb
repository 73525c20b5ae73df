''' <summary>
''' Asks whether a recurring booking is to be handled as the clicked occurrence only or as the whole
''' series. The caller reads DialogResult and ApplyToTheSeries.
''' </summary>
Public Class frmApriPrgRicorrente

    Public ReadOnly Property ApplyToTheSeries As Boolean
        Get
            Return optSerie.Checked
        End Get
    End Property

    ''' <summary>
    ''' testo names the booking. eliminazione words the choice for a delete; False words it for
    ''' opening (the double-click on a booking).
    ''' </summary>
    Public Function ShowRecurrenceOptionDialog(ByVal testo As String, ByVal eliminazione As Boolean) As DialogResult
        Dim azione As String = If(eliminazione, "eliminare", "aprire")
        lblTesto.Text = """" & testo & """ è una programmazione ricorrente." & vbNewLine & "Cosa vuoi " & azione & "?"
        optOccorrenza.Text = If(eliminazione, "Elimina", "Apri") & " solo questa occorrenza"
        optSerie.Text = If(eliminazione, "Elimina", "Apri") & " tutta la serie"
        Return Me.ShowDialog()
    End Function
End Class
