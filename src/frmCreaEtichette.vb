''' <summary>
''' Creates a chosen number of package labels for one job and prints them on a raw label printer.
''' The constructor stores the job ID, customer, order and delivery text, and Load shows them and
''' fills in the operator as the current user. The Create button, or Enter in the password box, runs
''' creaEtichette. It checks quantity, description and operator, saves one label record per copy
''' through LavoroManager and builds a barcode string for each, then passes the list to
''' stampaEtichette. That method fills a text template for each label, writes it to a shared file
''' beside the executable and sends the file raw to the printer.
''' </summary>
Public Class frmCreaEtichette
    Private mIDLavoro As Long
    Private mCliente As String
    Private mCommessa As String
    ''' <summary>
    ''' Delivery text appears only on the printed label, after "consegna entro "; the form does not
    ''' display it.
    ''' </summary>
    Private mConsegna As String

    Private Sub frmCreaEtichette_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.VisualStyleManager1.AddControl(Me, True)
        lblCliente.Text = mCliente
        lblCommessa.Text = mCommessa
        ' The operator starts as the logged-in user's name, but a password must still be typed
        ' before labels are created.
        edUtente.Text = fendalia.common.CurrentUser.GetInstance.Nome
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub creaEtichette()
        Dim QTA As Integer = CInt(edQuantita.Value)
        Dim Etichetta As Manager.LavoroManager.Etichetta
        Dim IDEtichette As New List(Of String)
        ' The job ID is padded to at least five digits, so 123 becomes "00123", while longer IDs
        ' such as 123456 are kept whole.
        Dim IDLav As String = Format(mIDLavoro, "#00000")
        If QTA > 0 Then
            If edDescrizione.Text.Trim <> "" Then
                ' The operator check returns the verified user name; Nothing or an empty string
                ' means the user or password was rejected.
                Dim Utente As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
                If Not Utente Is Nothing AndAlso Utente <> "" Then
                    For i As Integer = 1 To QTA
                        ' Every copy saves its record before printing starts, so a cancelled print
                        ' dialog or a print error leaves the records saved. Records without a
                        ' positive ID are skipped, so the list can hold fewer entries than QTA.
                        Etichetta = Manager.LavoroManager.salvaEtichetta(mIDLavoro, Utente, edDescrizione.Text)
                        If Not Etichetta Is Nothing AndAlso Etichetta.ID > 0 Then
                            ' Job 123 with label 7 gives "00123", then the configured separator,
                            ' then "00007".
                            IDEtichette.Add(IDLav & fendalia.common.CFGManager.SeparatoreEtichetteColli & Format(Etichetta.ID, "#00000"))
                        End If
                    Next
                    Try
                        stampaEtichette(IDEtichette, mCliente, mCommessa, mConsegna, edDescrizione.Text)
                    Catch ex As Exception
                        ' Print errors are rethrown by stampaEtichette and only reported here.
                        frmMsgBox.MostraMessaggio("Errore in stampa etichette!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End Try
                Else
                    frmMsgBox.MostraMessaggio("Inserire un codice utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    edUtente.Focus()
                    edUtente.SelectAll()
                End If
            Else
                frmMsgBox.MostraMessaggio("Inserire la descrizione del contenuto.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                edDescrizione.Focus()
                edDescrizione.SelectAll()
            End If
        Else
            frmMsgBox.MostraMessaggio("Inserisci il numero delle etichette da creare!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edQuantita.SelectAll()
            edQuantita.Focus()
        End If
    End Sub

    Private Function stampaEtichette(ByVal IDEtichette As List(Of String), ByVal cliente As String, ByVal commessa As String, ByVal consegna As String, ByVal descrizione As String) As Boolean
        stampaEtichette = False
        Try
            If IDEtichette.Count > 0 Then
                ' The configured label printer is preselected, but whichever printer the user
                ' picks in the dialog receives the labels.
                PrintDialog1.PrinterSettings.PrinterName = fendalia.common.CFGManager.StampanteEtichetteColli
                If PrintDialog1.ShowDialog(frmMain) = Windows.Forms.DialogResult.OK Then
                    ' The description is split on carriage returns and only the first two lines
                    ' are used. The second line loses its first character, which is the line feed
                    ' that follows the CR.
                    Dim Linee() As String = descrizione.Split(New Char() {ControlChars.Cr})
                    Dim Linea1 As String = Nothing
                    Dim Linea2 As String = Nothing
                    If Linee.GetUpperBound(0) = 0 Then
                        Linea1 = Linee(0)
                        Linea2 = ""
                    Else
                        Linea1 = Linee(0)
                        Linea2 = Linee(1).Substring(1)
                    End If

                    ' A 50-character first line with second line "ABC" becomes the first 40
                    ' characters, then the last 10 followed by "; ABC".
                    If Linea1.Length > 40 Then
                        Linea2 = Linea1.Substring(40) & If(Linea2 <> "", "; " & Linea2, "")
                        Linea1 = Linea1.Substring(0, 40)
                    End If

                    For Each val As String In IDEtichette
                        ' One file is reused for every label and is deleted and rewritten on each
                        ' pass.
                        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Etichetta.txt") Then
                            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Etichetta.txt")
                        End If

                        ' The template is reread for each label so that every copy starts with its
                        ' placeholders intact.
                        Dim strContent As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\ConfigurationFiles\EtichettaColliGodex.txt")
                        strContent = strContent.Replace("CLIENTE", cliente)
                        strContent = strContent.Replace("LAVORO", commessa)
                        strContent = strContent.Replace("BARCODE", val)
                        strContent = strContent.Replace("CONSEGNA", "consegna entro " & consegna)
                        strContent = strContent.Replace("CONTENUTO", Linea1)
                        ' Templates without the CONTENUT1 placeholder print only the first content
                        ' line.
                        If strContent.Contains("CONTENUT1") Then
                            strContent = strContent.Replace("CONTENUT1", Linea2)
                        End If
                        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\Etichetta.txt", strContent, False)
                        PrinterManager.RawPrinterHelper.SendFileToPrinter(PrintDialog1.PrinterSettings.PrinterName, My.Application.Info.DirectoryPath & "\Etichetta.txt")

                        ' The loop pauses half a second after each raw send before overwriting the
                        ' shared file.
                        System.Threading.Thread.Sleep(500)
                    Next
                    frmMsgBox.MostraMessaggio("Etichette stampate!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End If
            End If

            ' True is also returned when the list is empty or the dialog is cancelled.
            stampaEtichette = True
        Catch ex As Exception
            stampaEtichette = False
            Throw ex
        End Try
    End Function

    Public Sub New(ByVal IDLavoro As Long, ByVal Cliente As String, ByVal Commessa As String, ByVal DataConsegna As String)
        MyBase.New()
        Me.InitializeComponent()
        mIDLavoro = IDLavoro
        mCliente = Cliente
        mCommessa = Commessa
        mConsegna = DataConsegna
    End Sub

    Private Sub btnCrea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrea.Click
        creaEtichette()
    End Sub

    Private Sub edUtente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edUtente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If edUtente.Text <> "" Then
                edPassword.Clear()
                edPassword.Select()
                edPassword.Focus()
            End If
        End If
        frmMain.programmaInUtilizzo()
    End Sub

    Private Sub edUtente_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles edUtente.MouseClick
        edPassword.Clear()
        edUtente.SelectAll()
    End Sub

    Private Sub edUtente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edUtente.TextChanged
        ' Any change to the user clears the password, so the password is never checked against a
        ' different user.
        edPassword.Clear()
    End Sub

    Private Sub edPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            creaEtichette()
        End If
        frmMain.programmaInUtilizzo()
    End Sub
End Class
