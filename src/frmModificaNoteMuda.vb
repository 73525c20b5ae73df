''' <summary>
''' A dialog edits the comment of a record: the constructor stores both ids and the starting text,
''' Load fills the editor and the current user's name, and OK rejects blank text, checks user and
''' password through frmMain.controllaOperatore, then saves through MudaManager.inserisciCommento.
''' The nota property gives the caller the resulting text once the dialog closes.
''' </summary>
Public Class frmModificaNoteMuda


    Private mIDNota, mIDMuda As Long
    Private mNota As String = Nothing

    Public ReadOnly Property nota() As String
        Get
            Return mNota
        End Get
    End Property

    Public Sub New(ByVal IDMuda As Long, ByVal nota As String, ByVal IDNota As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        mIDMuda = IDMuda
        mIDNota = IDNota
        mNota = nota
    End Sub

    Private Sub frmModificaNoteMuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        edNote.Text = mNota

        edUtente.Text = fendalia.common.CurrentUser.GetInstance.Nome

        edNote.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If edNote.Text.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserisci il nuovo testo del commento!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edNote.SelectAll()
            edNote.Focus()
            Exit Sub
        End If

        Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
        ' A Nothing or empty result means the credentials were rejected, so the else branch clears
        ' the password and returns focus to the user field.
        If Not operatore Is Nothing AndAlso operatore <> "" Then
            edUtente.Text = operatore
            edPassword.Clear()

            Try
                ' Unchanged text is not saved, but the dialog still closes with OK.
                If mNota <> edNote.Text Then
                    MudaManager.inserisciCommento(mIDMuda, edNote.Text, mIDNota, operatore)
                    mNota = edNote.Text
                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' On a failed save the dialog stays open with the edited text, so the user can
                ' retry.
                frmMsgBox.MostraMessaggio("Errore in aggiornamento commento:" + vbNewLine + ex.Message, _
                                          frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try
        Else
            frmMsgBox.MostraMessaggio("Inserire un utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edPassword.Clear()
            edUtente.SelectAll()
            edUtente.Focus()
        End If

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Clearing mNota makes nota return Nothing after a cancel.
        mNota = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Close()
    End Sub
End Class
