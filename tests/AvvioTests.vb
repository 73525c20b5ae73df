Imports System.Windows.Forms

''' <summary>
''' The program's start through its main window: login of the first administrator, then each ribbon tab
''' loads its view.
''' </summary>
Public Class AvvioTests
    ''' <summary>
    ''' Admin logs in and starts on viewLavori. Then each tab, found by its Key, is clicked and must
    ''' set objCurrentView.myView to the mapped type.
    ''' </summary>
    <Fact>
    Public Sub LoginEOgniSchedaCaricaLaSuaVista()
        Dim f = Sessione.Avvia("admin", "admin")
        Try
            Assert.Equal("admin", f.UtenteCorrente.Nome)
            Assert.IsType(Of viewLavori)(f.objCurrentView.myView)
            Dim viste As New Dictionary(Of String, Type) From {
                {"RTConsegna", GetType(viewLavori)}, {"RTArchivio", GetType(viewLavori)}, {"RTMagazzino", GetType(viewMagazzino)},
                {"RTMuda", GetType(viewMUDA)}, {"RTAttivita", GetType(viewAttivita)}, {"RTReparti", GetType(viewReparti)},
                {"RTUtenti", GetType(viewUtenti)}, {"RTStatistica", GetType(viewStatistica)}, {"RTArticoliCF", GetType(viewArticoliCliente)},
                {"RTLavori", GetType(viewLavori)}}
            For Each v In viste
                ' Clicca matches displayed text, so the tab is found by Key and clicked by its
                ' Text. RTConsegna, RTArchivio and RTLavori all expect viewLavori.
                Finestre.Clicca(f.Ribbon1, f.Ribbon1.Tabs.First(Function(t) t.Key = v.Key).Text)
                Assert.IsType(v.Value, f.objCurrentView.myView)
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
