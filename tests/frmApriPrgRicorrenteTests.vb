Imports System.Windows.Forms

''' <summary>Opening a recurring booking: choosing the series answers OK with ApplyToTheSeries.</summary>
Public Class frmApriPrgRicorrenteTests
    <Fact>
    Public Sub SceltaDellaSerie()
        Dim frm As New StatoAttivita.frmApriPrgRicorrente
        Dim esito As DialogResult
        ' The dialog runs inside ConRisposte, whose handler ticks the whole-series option and
        ' presses OK; the returned DialogResult is captured in esito.
        ConRisposte(Sub() esito = frm.ShowRecurrenceOptionDialog("Manutenzione", False),
                    Sub(f)
                        ' First throws if no radio button has exactly this text.
                        Trova(Of RadioButton)(f).First(Function(r) r.Text = "Apri tutta la serie").Checked = True
                        Premi(f, "OK")
                    End Sub)
        Assert.Equal(DialogResult.OK, esito)
        Assert.True(frm.ApplyToTheSeries)
        frm.Dispose()
    End Sub
End Class
