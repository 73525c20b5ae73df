' Lets the user view and edit the application's settings: connection strings and logging switches
' held in two XML files, plus values exposed by fendalia.common.CFGManager. When the form is
' shown, caricaImpostazioni reads the application's .exe.config and
' ConfigurationFiles\SystemLog4Net.config with XPath and fills the controls. UiConferma_Click
' walks the same nodes in the same order, writes the control values back, and saves the file after
' each change. Logging is switched on or off by adding or removing appender-ref elements under the
' log4net root, built by creaNodoAppender. A separate button runs an update check and ends the
' program when it reports success.
Imports Janus.Windows.UI.Dock
Imports System.Xml
Imports Janus.Windows.UI.StatusBar
Imports System.IO
Imports AutoUpdate


''' <summary>
''' All state lives in the controls and the two files; the form keeps no fields of its own.
''' </summary>
Public Class frmImpostazioni
#Region "Form Methods"
    Private Sub frmImpostazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Registers this form with the VisualStyleManager on frmMain so it is styled like the main
        ' window.
        frmMain.VisualStyleManager1.AddControl(Me, True)
    End Sub
    Private Sub frmImpostazioni_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Loading on Shown rather than Load means the form is already on screen when any read
        ' error is reported.
        caricaImpostazioni()
    End Sub
    ''' <summary>
    ''' Public so it can be rerun; UiConferma_Click calls it after a failed save to resync the
    ''' controls with what is on disk. Any exception stops filling at that point, so later controls
    ''' keep their previous values, and one message reports the error.
    ''' </summary>
    Public Sub caricaImpostazioni()
        Try
            Dim doc As XmlDocument
            Dim value As XmlNode
            doc = New XmlDocument
            ' Reads the config file from the executable's folder; a missing file or malformed XML
            ' throws and goes to the Catch.
            doc.Load(My.Application.Info.DirectoryPath & "\StatoAttivita.exe.config")
            ' XPath matches the name attribute exactly; a renamed setting yields Nothing rather
            ' than an error, hence the explicit check.
            value = doc.SelectSingleNode("configuration/connectionStrings/add[@name='StatoAttivita.My.MySettings.cnnDbSQL']")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            ' If the element exists but has no connectionString attribute, Attributes returns
            ' Nothing and reading Value throws, which the Catch also handles.
            txtCnnPrincipale.Text = value.Attributes("connectionString").Value
            value = doc.SelectSingleNode("configuration/connectionStrings/add[@name='StatoAttivita.My.MySettings.cnnDbImagingpro']")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            txtCnnImagingPro.Text = value.Attributes("connectionString").Value

            'Lettura file di configurazione SystemLog4Net.config
            doc.Load(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
            ' The same XmlDocument is reused; Load discards the previous content, so from here
            ' every query runs against the log4net file.
            value = doc.SelectSingleNode("configuration/log4net/appender[@name='MSSQLAppender']/connectionString")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            txtCnnLog.Text = value.Attributes("value").Value
            'Log su SQL attivo?
            value = doc.SelectSingleNode("configuration/log4net/root/appender-ref[@ref='MSSQLAppender']")
            ' A logger counts as active only if the root element references its appender; the
            ' appender definition itself is not inspected.
            If value Is Nothing Then
                chkLogSQL.Checked = False
            Else
                chkLogSQL.Checked = True
            End If

            'Log su File attivo?
            value = doc.SelectSingleNode("configuration/log4net/root/appender-ref[@ref='RollingFile']")
            If value Is Nothing Then
                chkLogFile.Checked = False
            Else
                chkLogFile.Checked = True
            End If

            ' From here the values come from CFGManager properties, not from the XML files read
            ' above.
            chkDefaultUser.Checked = fendalia.common.CFGManager.DefaultUser
            txtFilesSRCPath.Text = fendalia.common.CFGManager.FilesSrcPath
            txtFilesARCHPath.Text = fendalia.common.CFGManager.FilesArchPath

            txtMUDAPath.Text = fendalia.common.CFGManager.OutputMuda

            txtStampanteEtichetteColli.Text = fendalia.common.CFGManager.StampanteEtichetteColli
            txtSeparatoreEtichetteColli.Text = fendalia.common.CFGManager.SeparatoreEtichetteColli

            txtSecRefreshLavori.Text = fendalia.common.CFGManager.secRefreshLavori
            txtSecCambioUtente.Text = fendalia.common.CFGManager.secCambioUtente


            'Dati Magazzino
            txtOutputMagazzino.Text = fendalia.common.CFGManager.OutputMagazzino
            txtStampaEtichette.Text = fendalia.common.CFGManager.StampanteEtichette
            txtStampaA4.Text = fendalia.common.CFGManager.StampanteStandard
            chkFiltroDeposito.Checked = fendalia.common.CFGManager.FiltroDeposito
            chkFiltroTipoArticolo.Checked = fendalia.common.CFGManager.FiltroTipoArticolo
            chkFiltroValidita.Checked = fendalia.common.CFGManager.FiltroValidita
            chkScaricoAutomatico.Checked = fendalia.common.CFGManager.ScaricoAutomatico

            txtCodiceFiltroDeposito.Text = fendalia.common.CFGManager.CodiceFiltroDeposito

            txtMesiLavori.Text = fendalia.common.CFGManager.MesiArchivioLavori
            txtMesiMuda.Text = fendalia.common.CFGManager.MesiArchivioMuda
            txtMesiStatistica.Text = fendalia.common.CFGManager.MesiStatistica
            txtExportStatisticaPath.Text = fendalia.common.CFGManager.PathExportStatistica
            chkEsportaDettaglioStatistica.Checked = fendalia.common.CFGManager.ExportDettaglioStatistica

        Catch ex As Exception
            ' The exception text is included so the user can tell which step failed, such as the
            ' missing connection string message thrown above.
            frmMsgBox.MostraMessaggio("Errore nella lettura dei parametri: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
    ''' <summary>
    ''' Each file change is saved immediately, so if a later step throws, changes already saved stay
    ''' on disk; the Catch then reloads so the form shows that state.
    ''' </summary>
    Private Sub UiConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiConferma.Click
        Try
            Dim doc As XmlDocument
            Dim value As XmlNode
            'Dati di connessione
            doc = New XmlDocument
            ' The file is read again here rather than reusing what caricaImpostazioni loaded, so
            ' nodes this method does not touch keep whatever the file holds now.
            doc.Load(My.Application.Info.DirectoryPath & "\StatoAttivita.exe.config")
            value = doc.SelectSingleNode("configuration/connectionStrings/add[@name='StatoAttivita.My.MySettings.cnnDbSQL']")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            value.Attributes("connectionString").Value = txtCnnPrincipale.Text
            ' Saving after each connection string means the first one is written even if the
            ' second node turns out to be missing.
            doc.Save(My.Application.Info.DirectoryPath & "\StatoAttivita.exe.config")

            value = doc.SelectSingleNode("configuration/connectionStrings/add[@name='StatoAttivita.My.MySettings.cnnDbImagingpro']")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            value.Attributes("connectionString").Value = txtCnnImagingPro.Text
            doc.Save(My.Application.Info.DirectoryPath & "\StatoAttivita.exe.config")

            'Configurazione Log
            doc.Load(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
            value = doc.SelectSingleNode("configuration/log4net/appender[@name='MSSQLAppender']/connectionString")
            If value Is Nothing Then Throw New Exception("Stringa di connessione mancante")
            value.Attributes("value").Value = txtCnnLog.Text
            doc.Save(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")

            'Log su SQL attivo?
            value = doc.SelectSingleNode("configuration/log4net/root/appender-ref[@ref='MSSQLAppender']")
            ' The file changes only when checkbox and current state differ: checked with no
            ' reference adds one, unchecked with one removes it; in the other two cases nothing is
            ' written, so no duplicate reference is added.
            If chkLogSQL.Checked Then
                If value Is Nothing Then
                    ' If the root element is absent, value is Nothing, AppendChild throws, and the
                    ' Catch reports it.
                    value = doc.SelectSingleNode("configuration/log4net/root")
                    value.AppendChild(creaNodoAppender(doc, "MSSQLAppender"))
                    doc.Save(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
                End If
            Else
                If Not value Is Nothing Then
                    ' Removes just the first matching reference, since SelectSingleNode returns a
                    ' single node.
                    value.ParentNode.RemoveChild(value)
                    doc.Save(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
                End If
            End If

            'Log su File attivo?
            value = doc.SelectSingleNode("configuration/log4net/root/appender-ref[@ref='RollingFile']")
            If chkLogFile.Checked Then
                If value Is Nothing Then
                    value = doc.SelectSingleNode("configuration/log4net/root")
                    value.AppendChild(creaNodoAppender(doc, "RollingFile"))
                    doc.Save(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
                End If
            Else
                If Not value Is Nothing Then
                    value.ParentNode.RemoveChild(value)
                    doc.Save(My.Application.Info.DirectoryPath & "\ConfigurationFiles\SystemLog4Net.config")
                End If
            End If


            ' CFGManager values are set after both XML files, so a failure in the XML steps leaves
            ' them unchanged.
            fendalia.common.CFGManager.DefaultUser = chkDefaultUser.Checked
            fendalia.common.CFGManager.FilesSrcPath = txtFilesSRCPath.Text
            fendalia.common.CFGManager.FilesArchPath = txtFilesARCHPath.Text

            fendalia.common.CFGManager.StampanteEtichetteColli = txtStampanteEtichetteColli.Text
            fendalia.common.CFGManager.SeparatoreEtichetteColli = txtSeparatoreEtichetteColli.Text

            fendalia.common.CFGManager.OutputMuda = txtMUDAPath.Text

            ' Text is assigned directly; any conversion to the property's type happens here, and a
            ' value that cannot be converted throws into the Catch.
            fendalia.common.CFGManager.secRefreshLavori = txtSecRefreshLavori.Text
            fendalia.common.CFGManager.secCambioUtente = txtSecCambioUtente.Text


            'Dati Magazzino
            fendalia.common.CFGManager.OutputMagazzino = txtOutputMagazzino.Text
            fendalia.common.CFGManager.StampanteEtichette = txtStampaEtichette.Text
            fendalia.common.CFGManager.StampanteStandard = txtStampaA4.Text
            fendalia.common.CFGManager.FiltroDeposito = chkFiltroDeposito.Checked
            fendalia.common.CFGManager.FiltroTipoArticolo = chkFiltroTipoArticolo.Checked
            fendalia.common.CFGManager.FiltroValidita = chkFiltroValidita.Checked
            fendalia.common.CFGManager.ScaricoAutomatico = chkScaricoAutomatico.Checked
            fendalia.common.CFGManager.CodiceFiltroDeposito = txtCodiceFiltroDeposito.Text

            fendalia.common.CFGManager.MesiArchivioLavori = txtMesiLavori.Text
            fendalia.common.CFGManager.MesiArchivioMuda = txtMesiMuda.Text
            fendalia.common.CFGManager.MesiStatistica = txtMesiStatistica.Text
            fendalia.common.CFGManager.PathExportStatistica = txtExportStatisticaPath.Text
            fendalia.common.CFGManager.ExportDettaglioStatistica = chkEsportaDettaglioStatistica.Checked

            frmMsgBox.MostraMessaggio("Impostazioni salvate con successo!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            ' Closes only on success; on failure the form stays open so the values can be
            ' corrected.
            Me.Close()
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore nella scrittura dei parametri: " & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            ' Reloading shows what the files and CFGManager now hold, which may include values
            ' saved before the failure.
            caricaImpostazioni()
        End Try
    End Sub
    Private Sub UiButtonAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAnnulla.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds an appender-ref element with its ref attribute in doc's context but does not attach
    ''' it; the caller appends it under root. For "RollingFile" the result is an appender-ref
    ''' element with ref="RollingFile", in no namespace, matching the unqualified XPath used
    ''' elsewhere.
    ''' </summary>
    Private Function creaNodoAppender(ByRef doc As XmlDocument, ByVal ref As String) As XmlNode
        Dim node As XmlNode
        Dim attr As XmlAttribute

        node = doc.CreateNode(XmlNodeType.Element, "appender-ref", "")
        attr = doc.CreateAttribute("ref")
        attr.Value = ref
        node.Attributes.Append(attr)
        Return node
    End Function
    ''' <summary>
    ''' Only builds the controls; their values are filled later, on Shown.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

#End Region

   
    ''' <summary>
    ''' Uses the URL and ping values typed on this form, which UiConferma_Click does not save. When
    ''' AutoUpdate returns True, the main form is closed and End terminates the process at once, so
    ''' no code after it runs.
    ''' </summary>
    Private Sub btnCercaAggiornamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCercaAggiornamento.Click

        Try
            Dim l As New AutoUpdate.AutoUpdate

            If l.AutoUpdate("", txtURLUpdate.Text, txtPingUpdate.Text, "", "", Nothing) Then
                frmMain.Close()
                End
            End If

        Catch ex As Exception
            ' Update errors appear in a plain MsgBox rather than the frmMsgBox used by the other
            ' handlers.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
