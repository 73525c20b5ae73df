' Stand-in for the in-house AutoUpdate library, written from the program's calls (frmMain.RibbonEAvvio.vb, frmImpostazioni.vb):
' AutoUpdate(...) looks for a newer build of the calling program in a folder (the remote path), copies that folder
' into the program's folder and answers True; else False. The ping address is tried first when given.
Imports System.Reflection

Namespace AutoUpdate
    Public Class AutoUpdate
        Public Function AutoUpdate(ByVal applicazione As String, ByVal percorsoRemoto As String, ByVal indirizzoPing As String,
                                   ByVal utente As String, ByVal password As String, ByVal finestra As Object) As Boolean
            Dim programma As Assembly = Assembly.GetCallingAssembly()
            Dim nome As String = If(String.IsNullOrEmpty(applicazione), Path.GetFileName(programma.Location), applicazione)
            If String.IsNullOrEmpty(percorsoRemoto) OrElse Not File.Exists(Path.Combine(percorsoRemoto, nome)) Then Return False
            If Not String.IsNullOrEmpty(indirizzoPing) Then
                Using p As New Net.NetworkInformation.Ping
                    If p.Send(indirizzoPing, 2000).Status <> Net.NetworkInformation.IPStatus.Success Then Return False
                End Using
            End If
            Dim cartella As String = Path.GetDirectoryName(programma.Location)
            If AssemblyName.GetAssemblyName(Path.Combine(percorsoRemoto, nome)).Version <= AssemblyName.GetAssemblyName(Path.Combine(cartella, nome)).Version Then Return False
            For Each f As String In Directory.GetFiles(percorsoRemoto)
                File.Copy(f, Path.Combine(cartella, Path.GetFileName(f)), True)
            Next
            Return True
        End Function
    End Class
End Namespace
