' Dialog for creating, editing or deleting one department record through RepartoManager. The
' constructor either loads an existing record by its code or leaves RepartoSel as Nothing and
' proposes a sequence number. Salva and cancella call the manager and, on success, set
' DialogResult to OK and close the form so the caller can tell something changed. On failure they
' show a message and leave the form open.
Imports StatoAttivita.Manager
Imports StatoAttivita.fendalia.common

Public Class frmReparto

#Region " Declaration Section "
    ''' <summary>
    ''' Stays Nothing in "new" mode. Salva checks it to decide whether a replace prompt is possible.
    ''' </summary>
    Private RepartoSel As Manager.RepartoManager.Reparto = Nothing
    Private RepartoMng As Manager.RepartoManager
#End Region


#Region " Multilanguage "
#End Region

    ''' <summary>
    ''' Init form
    ''' </summary>
    ''' <param name="CodiceReparto">Define state "New" if empty, else modify state specified</param>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal CodiceReparto As String = "")
        MyBase.New()

        InitializeComponent()

        RepartoMng = New Manager.RepartoManager

        'Load data if state is existing
        If CodiceReparto <> "" Then
            ' The loaded record feeds the edit fields and keeps its original code for a later
            ' rename in Salva.
            RepartoSel = RepartoMng.leggi(CodiceReparto)
            edCodiceReparto.Text = CodiceReparto
            edDescrReparto.Text = RepartoSel.Descrizione
            edNoteReparto.Text = RepartoSel.Note
            SequenzaUpDown.Value = RepartoSel.Sequenza
            chkProponiSempre.Checked = RepartoSel.ProponiSempre
        Else
            ' A new record is proposed ten past the highest existing sequence, e.g. a last
            ' sequence of 40 gives 50.
            SequenzaUpDown.Value = RepartoMng.UltimaSequenza + 10
        End If

    End Sub

#Region " Form functions "

    ''' <summary>
    ''' Abort operation and close form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Annulla()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub 'Annulla
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Annulla()
    End Sub 'btnAnnulla_Click

    Private Sub Salva()
        Try
            ' AndAlso short-circuits, so the replace prompt appears only when editing and the code
            ' text differs from the loaded code. Answering No falls through to the Else branch.
            If Not RepartoSel Is Nothing AndAlso _
            edCodiceReparto.Text <> RepartoSel.Codice AndAlso _
            frmMsgBox.MostraMessaggio("Sostiuire il reparto " & RepartoSel.Codice & "?" & vbCr & _
             "(se rispondi 'NO' verrà inserita un nuovo reparto)", _
                                    frmMsgBox.tipoFinestra.SiNo, _
                                    frmMsgBox.defaultposition.No _
                                    ) Then

                ' The last argument passes the loaded code, so the manager knows which existing
                ' record the new code replaces.
                RepartoMng.salva(edCodiceReparto.Text, edDescrReparto.Text, CInt(SequenzaUpDown.Value), chkProponiSempre.Checked, _
                              edNoteReparto.Text, RepartoSel.Codice)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' Reached in new mode, when the code is unchanged, or when the user declined
                ' replacement. The empty last argument means no record is named for replacement.
                RepartoMng.salva(edCodiceReparto.Text, edDescrReparto.Text, CInt(SequenzaUpDown.Value), chkProponiSempre.Checked, _
                                 edNoteReparto.Text, "")
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            ' DialogResult is not set here, so the form stays open and the user can correct the
            ' fields and retry.
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmReparto", "Errore in salvataggio Reparto", ex)
            frmMsgBox.MostraMessaggio("Errore nel salvataggio del Reparto: " & ex.Message, _
                frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Salva()
    End Sub 'btnSalva_Click

    Private Sub cancella()
        Try
            ' A blank code skips deletion silently. The code currently in the text box is deleted,
            ' not necessarily the one originally loaded.
            If edCodiceReparto.Text.Trim <> "" Then
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler cancellare il reparto '" & edCodiceReparto.Text & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                    RepartoMng.cancella(edCodiceReparto.Text)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If

        Catch ex As Manager.RepartoManager.RepartoUtilizzato_Exception
            frmMsgBox.MostraMessaggio("Impossibile cancellare il Reparto richiesto:" & vbCrLf & ex.Message, _
                frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): frmAttivita", "Errore in cancellazione Reparto", ex)
            frmMsgBox.MostraMessaggio("Errore nel cancellazione del Reparto: " & ex.Message, _
                frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        cancella()
    End Sub 'btnCancella_Click

    Private Sub InUtilizzo() Handles edNoteReparto.TextChanged, edDescrReparto.TextChanged, _
        edCodiceReparto.TextChanged, chkProponiSempre.CheckedChanged, _
        SequenzaUpDown.ValueChanged
    End Sub

#End Region

End Class
