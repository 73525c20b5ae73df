' Dialog for viewing, creating, editing and deleting one planning resource, with its type, hours,
' minutes and disabled flag. Shared state is the current resource (Nothing means a new, unsaved
' entry) and a new-entry flag. When the form is shown, the type list loads and the fields are
' filled. Choosing a type reloads the resource combo, and picking a resource from that combo makes
' it the current one and redisplays it. Saving and deleting go through PlanningManager and then
' reload the combo for the selected type.
Partial Public Class dlgRisorsa

    ''' <summary>
    ''' Current resource; when Nothing, salva builds and saves a new one instead of updating.
    ''' </summary>
    Private mRisorsa As PlanningManager.Risorsa
    ''' <summary>
    ''' While True, selections in cmbRisorse are discarded so a typed new name does not load an
    ''' existing resource; cleared after a save or delete.
    ''' </summary>
    Private mNuova As Boolean

    ''' <summary>
    ''' Only fetches the resource here; the controls are filled later, in the Shown handler.
    ''' </summary>
    Public Sub New(ByVal idRisorsa As Long, Optional ByVal nuova As Boolean = False)
        InitializeComponent()
        mRisorsa = PlanningManager.getRisorsa(idRisorsa)
        mNuova = nuova
    End Sub
    Public Sub New(ByVal risorsa As PlanningManager.Risorsa, Optional ByVal nuova As Boolean = False)
        InitializeComponent()
        mRisorsa = risorsa
        mNuova = nuova

    End Sub

    ''' <summary>
    ''' With no current resource the fields are reset, and the given type, if any, is preselected so
    ''' a new entry keeps the user's type; a failure to select it is ignored.
    ''' </summary>
    Private Sub visualizzadati(Optional ByVal tipo As String = Nothing)
        If mRisorsa Is Nothing Then
            Me.cmbRisorse.SelectedIndex = -1
            Me.updOre.Value = 0
            Me.updMinuti.Value = 0
            Me.chkDisabilita.Checked = False
            If Not tipo Is Nothing Then
                Try
                    Me.cmbTipo.SelectedItem = tipo
                Catch ex As Exception

                End Try
            Else
                Me.cmbTipo.SelectedIndex = -1
            End If
        Else
            Me.cmbTipo.SelectedItem = mRisorsa.Tipo
            Me.cmbRisorse.SelectedValue = mRisorsa.ID
            Me.updOre.Value = mRisorsa.Ore
            Me.updMinuti.Value = mRisorsa.Minuti
            Me.chkDisabilita.Checked = mRisorsa.Disabilitata
        End If

    End Sub

    ''' <summary>
    ''' Type choices come from the DesvarManager list read under "PLAN_RISORSEBASI", bound with that
    ''' same name as data member.
    ''' </summary>
    Private Sub caricaTipiRisorse()
        Dim DesM As New fendalia.common.DesvarManager
        Dim r As New List(Of fendalia.common.DesvarManager.DesVar)
        r = DesM.leggi("PLAN_RISORSEBASI")
        Me.cmbTipo.SetDataBinding(r, "PLAN_RISORSEBASI")
        r = Nothing
        DesM = Nothing
    End Sub
    ''' <summary>
    ''' Binds the resources of the given type, showing Nome and keyed by ID; only a positive id is
    ''' reselected, so the default -1 leaves nothing selected, and a failed selection is ignored.
    ''' </summary>
    Private Sub caricaRisorse(Optional ByVal tipo As String = Nothing, Optional ByVal id As Long = -1)
        Dim r As New List(Of PlanningManager.Risorsa)
        r = PlanningManager.getRisorse(tipo, False)
        cmbRisorse.DataSource = r
        cmbRisorse.ValueMember = "ID"
        cmbRisorse.DisplayMember = "Nome"
        r = Nothing
        If id > 0 Then
            Try
                cmbRisorse.SelectedValue = id
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub dlgRisorsa_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        caricaTipiRisorse()
        visualizzadati()
    End Sub

    ''' <summary>
    ''' Checks the type first, then a non-blank name, focusing the control that is missing.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If Me.cmbTipo.SelectedItem Is Nothing Then
            frmMsgBox.MostraMessaggio("Selezionare una tipologia.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbTipo.Focus()
            Exit Sub
        End If
        If Me.cmbRisorse.Text.Trim = "" Then
            frmMsgBox.MostraMessaggio("Inserire/scegliere il nome di una risorsa.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            Me.cmbRisorse.Focus()
            Exit Sub
        End If
        If salva() Then
            frmMsgBox.MostraMessaggio("Dati salvati.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            mNuova = False
            ' Reselects the saved resource in the reloaded list; if its ID is still -1,
            ' caricaRisorse selects nothing.
            caricaRisorse(Me.cmbTipo.Value, mRisorsa.ID)
        End If
    End Sub
    ''' <summary>
    ''' Returns True once PlanningManager.salvaRisorsa is called, and False if the user declines a
    ''' rename or an exception occurs, whose message is shown.
    ''' </summary>
    Private Function salva() As Boolean
        Try
            If mRisorsa Is Nothing Then
                mRisorsa = New PlanningManager.Risorsa(Me.cmbRisorse.Text, Me.cmbTipo.Value, Me.updOre.Value, Me.updMinuti.Value, Me.chkDisabilita.Checked, -1)
                PlanningManager.salvaRisorsa(mRisorsa)
                salva = True
            Else
                ' A changed name on an existing resource needs confirmation, with No as the
                ' default.
                If mRisorsa.Nome <> Me.cmbRisorse.Text Then
                    If Not frmMsgBox.MostraMessaggio("Sei sicuro di cambiare il nome della risorsa da '" & mRisorsa.Nome & "' a '" & Me.cmbRisorse.Text & "' ?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                        Return False
                    End If
                End If
                mRisorsa.Nome = Me.cmbRisorse.Text
                mRisorsa.Tipo = Me.cmbTipo.Value
                mRisorsa.Ore = Me.updOre.Value
                mRisorsa.Minuti = Me.updMinuti.Value
                mRisorsa.Disabilitata = Me.chkDisabilita.Checked
                PlanningManager.salvaRisorsa(mRisorsa)
                salva = True
            End If
        Catch ex As Exception
            salva = False
            frmMsgBox.MostraMessaggio(ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Function

    ''' <summary>
    ''' A type change reloads the resource list without a selection.
    ''' </summary>
    Private Sub cmbTipo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.ValueChanged
        caricaRisorse(Me.cmbTipo.Value)
    End Sub

    Private Sub cmbRisorse_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRisorse.SelectedItemChanged
        ' In new-entry mode the selection is cleared so the combo keeps only the typed text.
        If mNuova Then
            Me.cmbRisorse.SelectedItem = Nothing
            Me.cmbRisorse.SelectedValue = Nothing
            Exit Sub
        End If
        If Not Me.cmbRisorse.SelectedItem Is Nothing Then
            ' The item's DataRow is the Risorsa bound in caricaRisorse, so it becomes the current
            ' resource directly.
            mRisorsa = CType(Me.cmbRisorse.SelectedItem.DataRow, PlanningManager.Risorsa)
            visualizzadati()
        End If

    End Sub

    ''' <summary>
    ''' Keeps the chosen type, drops the current resource and enters new-entry mode with cleared
    ''' fields.
    ''' </summary>
    Private Sub btnNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovo.Click
        Dim tipo As String = Me.cmbTipo.Value
        mNuova = True
        mRisorsa = Nothing
        visualizzadati(tipo)
    End Sub

    ''' <summary>
    ''' funzione per cancellare
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cancella()
        ' Asks for confirmation, and a second time if the resource is scheduled, because its
        ' schedulings are deleted as well.
        If mRisorsa Is Nothing Then Exit Sub
        If Not frmMsgBox.MostraMessaggio("Sei proprio sicuro di voler cancellare la risorsa '" & mRisorsa.Nome & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then Exit Sub
        If PlanningManager.getRisorsaProgrammata(mRisorsa.ID) Then
            If Not frmMsgBox.MostraMessaggio("La risorsa è programmata sei sicuro di volerla cancellare?" & vbCrLf & "(ATTENZIONE: verranno cancellate anche tutte le programmazioni associate!)", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) Then
                Exit Sub
            End If
        End If

        Try
            PlanningManager.cancellaRisorsa(mRisorsa.ID)
            frmMsgBox.MostraMessaggio("Cancellazione riuscita.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            ' After deleting, reloads the same type and returns to an empty form with that type
            ' preselected.
            Dim Tipo As String = Me.cmbTipo.Value
            caricaRisorse(Tipo)
            mNuova = False
            mRisorsa = Nothing
            visualizzadati(Tipo)
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Cancellazione non riuscita:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        cancella()
    End Sub
End Class
