' Filters customers by company name and articles by code against a search pattern, and prints
' operator badges and customer order labels on the label printer. Both filters read a shared
' search field and apply the same rules: a leading "%" means "ends with", a trailing "%" means
' "starts with", both or neither means "contains", all ignoring case. Each print routine starts
' from the configured label printer, which the user can change in the dialog. It then reads a
' template from ConfigurationFiles, replaces its placeholders, writes the result to a file in the
' program folder and sends that file raw to the printer.
Imports StatoAttivita.Manager
Imports StatoAttivita.Manager.ClientiManager
Imports StatoAttivita.fendalia.common
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "FUNZIONI COMUNI TRA TAB"
    Public Function clienteConNome(ByVal clienteSel As Cliente) As Boolean
        'In caso non ci fosse nessun nome impostato da filtrare ritorna sempre true
        If ricercaNomeCliente.Trim = "" Then
            Return True
        End If

        ' The pattern itself is not trimmed, so its spaces count in the match. A lone "%" becomes
        ' empty after stripping and then matches every customer, because EndsWith("") is true.
        Dim nomecliente As String = ricercaNomeCliente
        If nomecliente.StartsWith("%") Then
            ' Drops the leading "%". For example, "%rossi" becomes "rossi" and matches names
            ' ending in "rossi" once trailing spaces are trimmed.
            nomecliente = nomecliente.Substring(1, nomecliente.Length - 1)
            If nomecliente.EndsWith("%") Then
                nomecliente = nomecliente.Substring(0, nomecliente.Length - 1)
                Return clienteSel.RagioneSociale.ToLower.Contains(nomecliente.ToLower)
            End If
            Return clienteSel.RagioneSociale.TrimEnd.ToLower.EndsWith(nomecliente.ToLower)
        End If
        If nomecliente.EndsWith("%") Then
            nomecliente = nomecliente.Substring(0, nomecliente.Length - 1)
            ' For example, "ros%" becomes "ros" and matches names that start with "ros" once
            ' leading spaces are trimmed.
            Return clienteSel.RagioneSociale.TrimStart.ToLower.StartsWith(nomecliente.ToLower)
        End If
        Return clienteSel.RagioneSociale.ToLower.Contains(nomecliente.ToLower)
    End Function

    ''' <summary>
    ''' Applies the same "%" rules as clienteConNome, but to the article code instead of a company
    ''' name.
    ''' </summary>
    Public Function articoloConNome(ByVal articoloSel As ArticoliCFManager.ArticoloCF) As Boolean
        'In caso non ci fosse nessun nome impostato da filtrare ritorna sempre true
        If ricercaNomeArticolo.Trim = "" Then
            Return True
        End If

        Dim nomearticolo As String = ricercaNomeArticolo
        If nomearticolo.StartsWith("%") Then
            nomearticolo = nomearticolo.Substring(1, nomearticolo.Length - 1)
            If nomearticolo.EndsWith("%") Then
                nomearticolo = nomearticolo.Substring(0, nomearticolo.Length - 1)
                Return articoloSel.Codice.ToLower.Contains(nomearticolo.ToLower)
            End If
            Return articoloSel.Codice.TrimEnd.ToLower.EndsWith(nomearticolo.ToLower)
        End If
        If nomearticolo.EndsWith("%") Then
            nomearticolo = nomearticolo.Substring(0, nomearticolo.Length - 1)
            Return articoloSel.Codice.TrimStart.ToLower.StartsWith(nomearticolo.ToLower)
        End If
        Return articoloSel.Codice.ToLower.Contains(nomearticolo.ToLower)
    End Function

    Public Sub stampaEtichettaOperatore()

        ' A current user named "Default" is treated as nobody logged in, so no badge is printed.
        If Not UtenteCorrente.Nome = "Default" Then
            stampaEtichettaOperatore(UtenteCorrente.Nome, UtenteCorrente.Descrizione, UtenteCorrente.Codice)
        Else
            frmMsgBox.MostraMessaggio("Effettua il login.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End If

    End Sub

    ''' <summary>
    ''' Prints the badge of the operator given (also used by viewUtenti for the selected user).
    ''' </summary>
    Public Sub stampaEtichettaOperatore(ByVal UserName As String, ByVal UserDescrizione As String, ByVal barcode As String)
            Try
                ' Preselects the printer from the configuration. If the user picks another
                ' printer, that choice is used for the send below.
                PrintDialog1.PrinterSettings.PrinterName = CFGManager.StampanteEtichetteColli
                If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The description is preferred as the printed name. The login name is used
                    ' only when the description is Nothing or blank.
                    Dim nomeOperatore As String = If(UserDescrizione Is Nothing OrElse UserDescrizione.Trim = "", UserName, UserDescrizione)

                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\EtichettaOP.txt") Then
                        My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\EtichettaOP.txt")
                    End If

                    ' Replace substitutes every occurrence of OPERATORE and BARCODE in the
                    ' template. Because the file is sent raw, the template must already be in the
                    ' printer's own command language.
                    Dim cContent As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\ConfigurationFiles\EtichettaOperatoreGodex.txt")
                    cContent = cContent.Replace("OPERATORE", nomeOperatore.Trim)
                    cContent = cContent.Replace("BARCODE", barcode)

                    My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\EtichettaOP.txt", cContent, False)
                    PrinterManager.RawPrinterHelper.SendFileToPrinter(PrintDialog1.PrinterSettings.PrinterName, My.Application.Info.DirectoryPath & "\EtichettaOP.txt")
                    ' Waits half a second after the send before confirming the print.
                    Threading.Thread.Sleep(500)
                    frmMsgBox.MostraMessaggio("Etichetta stampata!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End If

            Catch ex As Exception
                ' Any failure (missing template, file access, printer) is shown to the user and
                ' not rethrown.
                frmMsgBox.MostraMessaggio("Errore in stampa etichette operatore: " & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try

    End Sub

    Public Sub stampaEtichetteOrdiniCliente()
        ' Stays empty when the dialog is cancelled, which makes the check below skip all printing.
        Dim nomeFileDaAprire As String = ""

        Dim loadDialog As New OpenFileDialog
        loadDialog.DefaultExt = "*.csv"
        loadDialog.AddExtension = True
        loadDialog.Title = "Seleziona il file contenente gli ordini da stampare"
        loadDialog.Filter = "File di testo tabulato(*.csv)|*.csv|Tutti i file (*.*)|*.*"

        If loadDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            nomeFileDaAprire = loadDialog.FileName
        End If
        loadDialog.Dispose()
        ' Repaints the form after the file dialog closes, before the print dialog opens.
        Me.Refresh()

        If nomeFileDaAprire <> "" AndAlso File.Exists(nomeFileDaAprire) Then
            PrintDialog1.PrinterSettings.PrinterName = CFGManager.StampanteEtichetteColli
            If PrintDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Try
                    Cursor.Current = Cursors.Default
                    ' Reads the file with code page 1250, so accented characters must be saved in
                    ' that encoding to print correctly.
                    Using objReader As New StreamReader(nomeFileDaAprire, System.Text.Encoding.GetEncoding(1250))
                    Dim rigaLetta As String
                    Do While objReader.Peek() <> -1
                        rigaLetta = objReader.ReadLine
                        ' Fields are split on ";". Each label uses field 0 as the order id, 10 as
                        ' the client name, 11 as the address and 12 as the contact. A row with
                        ' fewer than 13 fields throws, which ends the whole run in the Catch
                        ' below.
                        Dim campi() As String = Split(rigaLetta, ";")
                        ' Skips rows whose first field is empty and header rows whose first field
                        ' starts with "order" in any case.
                        If campi(0) <> "" AndAlso Not campi(0).ToLower.StartsWith("order") Then
                            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\EtichetteOrdiniCliente.txt") Then
                                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\EtichetteOrdiniCliente.txt")
                            End If

                            Dim cContent As String = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\ConfigurationFiles\EtichettaClienti.txt")
                            cContent = cContent.Replace("ORDER_ID", "Order " & campi(0))
                            cContent = cContent.Replace("CLIENT_NAME", campi(10))
                            If campi(11).Length > 40 Then
                                cContent = cContent.Replace("CLIENT_ADDRESS_1", campi(11).Substring(0, 40))
                                cContent = cContent.Replace("CLIENT_ADDRESS_2", campi(11).Substring(40))
                            Else
                                cContent = cContent.Replace("CLIENT_ADDRESS_1", campi(11))
                                cContent = cContent.Replace("CLIENT_ADDRESS_2", "")
                            End If
                            cContent = cContent.Replace("STORE_CONTACT", "Att. to: " & campi(12))

                            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\EtichetteOrdiniCliente.txt", cContent, False)
                            ' Each data row is written and sent as its own label, one print job
                            ' per order, overwriting the same temporary file each time.
                            PrinterManager.RawPrinterHelper.SendFileToPrinter(PrintDialog1.PrinterSettings.PrinterName, My.Application.Info.DirectoryPath & "\EtichetteOrdiniCliente.txt")
                            ' Paces the labels by pausing half a second after each send.
                            Threading.Thread.Sleep(500)
                        End If
                    Loop
                    End Using
                    ' Shown only when every row was processed. An exception skips this message and
                    ' any rows not yet printed.
                    frmMsgBox.MostraMessaggio("Etichette stampate!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Catch ex As Exception
                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewArticoliCF", "Errore nell'importazione da XLS", ex)
                    frmMsgBox.MostraMessaggio("Errore nell'importazione da CSV:" & vbNewLine & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Finally
                    ' Restores the cursor whether the run succeeded or failed.
                    Cursor.Current = Cursors.Default
                End Try
            End If
        End If

    End Sub
#End Region

    ' The colours of the job and activity states and of the priorities, as the job list shows them.
    Public colore_DAAVVIARE As Color = Color.Yellow
    Public colore_INLAVORO As Color = Color.GreenYellow
    Public colore_TERMINATO As Color = Color.Gainsboro
    Public colore_SOSPESO As Color = Color.LightPink
    Public colore_URGENTE As Color = Color.Red
    Public colore_TASSATIVO As Color = Color.Fuchsia

    ''' <summary>
    ''' Kinds of job list view. The explicit values keep integer conversions of this enum stable if
    ''' members are reordered.
    ''' </summary>
    Public Enum tipoVistaLavoro
        IN_PRODUZIONE = 0
        IN_CONSEGNA = 1
        TERMINATI = 2
        ALTRO = 3
    End Enum

End Class
