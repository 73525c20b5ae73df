''' <summary>
''' Checks that values set on CFGManager come back unchanged from caricaImpostazioni, and that
''' ConfigurationFiles\Generale.xml names secRefreshLavori. A string, a number and a Boolean are
''' set, reloaded and compared. The file's earlier text is written back afterwards, or the file is
''' deleted if it did not exist.
''' </summary>
Public Class CFGManagerTests
    <Fact>
    Public Sub ImpostazioniScritteTornanoDaCaricaImpostazioni()
        Dim file = Path.Combine(Path.GetDirectoryName(GetType(CFGManager).Assembly.Location), "ConfigurationFiles", "Generale.xml")
        Dim vecchio As String = If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
        Try
            CFGManager.FilesArchPath = "archivio"
            CFGManager.secRefreshLavori = 45
            CFGManager.ScaricoAutomatico = True
            CFGManager.caricaImpostazioni()
            Assert.Equal("archivio", CFGManager.FilesArchPath)
            Assert.Equal(45, CFGManager.secRefreshLavori)
            Assert.True(CFGManager.ScaricoAutomatico)
            Assert.Contains("secRefreshLavori", IO.File.ReadAllText(file))
        Finally
            If vecchio Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, vecchio)
        End Try
    End Sub
End Class
