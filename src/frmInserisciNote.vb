''' <summary>
''' Shows a MUDA's comments and adds new ones. aggiornaCommenti tells the caller, once the window is
''' closed, that comments were added and its list is to be reloaded.
''' </summary>
Public Class frmInserisciNote

    Private mIDMuda As Long
    Private mAggiornaCommenti As Boolean = False

    Public ReadOnly Property aggiornaCommenti() As Boolean
        Get
            Return mAggiornaCommenti
        End Get
    End Property

    ''' <summary>
    ''' commenti are the comments the caller already holds; titolo is the window's title; nota is
    ''' the text the new comment starts with.
    ''' </summary>
    Public Sub New(ByVal IDMuda As Long, ByVal commenti As List(Of MudaManager.MudaCommento), ByVal titolo As String, ByVal nota As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        mIDMuda = IDMuda
        Me.Text = titolo
        edNote.Text = nota
        gridCommenti.DataSource = commenti
    End Sub

    Private Sub frmInserisciNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        edUtente.Text = fendalia.common.CurrentUser.GetInstance.Nome
        edNote.Focus()
    End Sub

    Private Sub btnInserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisci.Click
        If edNote.Text.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserisci il testo del commento!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edNote.Focus()
            Exit Sub
        End If

        Dim operatore As String = frmMain.controllaOperatore(edUtente.Text, edPassword.Text)
        If operatore Is Nothing OrElse operatore = "" Then
            frmMsgBox.MostraMessaggio("Inserire un utente valido.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            edPassword.Clear()
            edUtente.SelectAll()
            edUtente.Focus()
            Exit Sub
        End If
        edUtente.Text = operatore
        edPassword.Clear()

        Try
            MudaManager.inserisciCommento(mIDMuda, edNote.Text, 0, operatore)
            mAggiornaCommenti = True
            edNote.Clear()
            gridCommenti.DataSource = MudaManager.leggiCommenti(mIDMuda)
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore in inserimento commento:" + vbNewLine + ex.Message, _
                                      frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub
End Class
