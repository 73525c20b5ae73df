''' <summary>
''' A modal dialog that collects one resource to insert (type, quantity, duration, processing,
''' planned resource and start date) and, on OK, builds a Risorsa that the caller reads through
''' nuovaRisorsa. On load it binds the type and processing combos from lookup tables and clears the
''' inputs. Picking a type reloads the planned-resource list, and picking a planned resource copies
''' its hours and minutes into the duration editors. Any change to start date, hours or minutes
''' recomputes the end date as start plus duration. nuovaRisorsa is assigned only when OK builds the
''' object without error.
''' </summary>
Public Class frmInserisciRisorsa

    Private mRisorsa As Risorsa = Nothing

    Public ReadOnly Property nuovaRisorsa As Risorsa
        Get
            Return mRisorsa
        End Get
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cmbTipoRisorsa.SelectedItem Is Nothing Then
            frmMsgBox.MostraMessaggio("Seleziona la risorsa da inserire!", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            cmbTipoRisorsa.Select()
            cmbTipoRisorsa.Focus()
        Else
            ' A zero duration is accepted only if the user confirms. Answering no keeps the dialog
            ' open with focus on the hours editor.
            If (CInt(edOre.Value) = 0) AndAlso (CInt(edMinuti.Value) = 0) Then
                If frmMsgBox.MostraMessaggio("Non hai inserito il tempo di utilizzo." & vbNewLine & "Vuoi uscire comunque?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.No) = False Then
                    edOre.Select()
                    edOre.Focus()
                    Exit Sub
                End If
            End If

            Try

                ' The start date is passed as text, or as Nothing when the date is empty, and
                ' Risorsa converts it back. The end date is recomputed inside the constructor
                ' rather than taken from ccFinePrg. A failed conversion lands in the Catch, shows
                ' the message and leaves the dialog open.
                mRisorsa = New Risorsa(CStr(cmbTipoRisorsa.Value), CInt(edQta.Value), CInt(edOre.Value), CInt(edMinuti.Value), CStr(cmbLavorazione.Value), CStr(cmbRisorsaPrg.Value), CStr(IIf(ccInizioPrg.IsNullDate, Nothing, ccInizioPrg.Value)))
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                frmMsgBox.MostraMessaggio(ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub caricaComboDesvar()
        Dim _desvarMgr As New fendalia.common.DesvarManager
        ' The second argument names the data member to bind within what leggi returns for each
        ' lookup key.
        cmbTipoRisorsa.SetDataBinding(_desvarMgr.leggi("PLAN_RISORSEBASI"), "TIPORISORSE")
        cmbLavorazione.SetDataBinding(_desvarMgr.leggi("LAVORAZIONI"), "LAVORAZIONI")
        _desvarMgr = Nothing
    End Sub

    ''' <summary>
    ''' When id is greater than 0, that resource is preselected after rebinding. If it cannot be
    ''' selected, the error is ignored and the combo stays empty.
    ''' </summary>
    Private Sub caricaRisorse(Optional ByVal tipo As String = Nothing, Optional ByVal id As Long = -1)
        ' The value is cleared before the data source is replaced, so no resource from the
        ' previous type stays selected.
        cmbRisorsaPrg.Value = Nothing
        Dim _risorse As New List(Of PlanningManager.Risorsa)
        _risorse = PlanningManager.getRisorse(tipo, False)
        cmbRisorsaPrg.DataSource = _risorse
        cmbRisorsaPrg.ValueMember = "ID"
        cmbRisorsaPrg.DisplayMember = "Nome"
        _risorse = Nothing

        If id > 0 Then
            Try
                cmbRisorsaPrg.Value = id
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The reset runs first, so changing the type discards the quantity, duration, processing and
    ''' dates already entered. The planned-resource list is then reloaded for the new type, with
    ''' nothing preselected.
    ''' </summary>
    Private Sub cmbTipoRisorsa_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoRisorsa.ValueChanged
        resettaDatiRisorsa()
        caricaRisorse(CStr(cmbTipoRisorsa.Value), -1)
    End Sub

    Private Sub frmInserisciRisorsa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        caricaComboDesvar()

        resettaDatiRisorsa()
    End Sub

    Private Sub cmbRisorsa_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRisorsaPrg.ValueChanged
        ' The hour and minute writes fire the editors' own handlers, which recompute the end date.
        ' If the item's values cannot be read or assigned, both fields fall back to 0.
        If cmbRisorsaPrg.SelectedItem IsNot Nothing Then

            Try
                edOre.Value = CType(cmbRisorsaPrg.SelectedItem, PlanningManager.Risorsa).Ore
                edMinuti.Value = CType(cmbRisorsaPrg.SelectedItem, PlanningManager.Risorsa).Minuti
            Catch ex As Exception
                edOre.Value = 0
                edMinuti.Value = 0
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Restores the defaults: quantity 1, zero duration, no processing or planned resource, and
    ''' empty dates. Any exception is swallowed, so a failure partway through can leave later fields
    ''' unreset.
    ''' </summary>
    Private Sub resettaDatiRisorsa()
        Try
            cmbRisorsaPrg.SelectedItem = Nothing
            edQta.Value = 1
            edOre.Value = 0
            edMinuti.Value = 0
            cmbLavorazione.SelectedItem = Nothing
            ccInizioPrg.IsNullDate = True
            ccFinePrg.IsNullDate = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' End equals start plus hours times 60 plus minutes. For example, 09:00 with 1 h and 30 min
    ''' gives 10:30. An empty start empties the end too.
    ''' </summary>
    Private Sub ccInizioPrg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccInizioPrg.ValueChanged
        If Not ccInizioPrg.IsNullDate Then
            ccFinePrg.Value = ccInizioPrg.Value.AddMinutes(CInt(edOre.Value) * 60 + CInt(edMinuti.Value))
        Else
            ccFinePrg.IsNullDate = True
        End If

    End Sub

    Private Sub edMinuti_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edMinuti.ValueChanged
        Dim minuti As Integer = CInt(edMinuti.Value)
        Dim ore As Integer = 0
        ' Splits an over-60 entry into hours and minutes, e.g. 135 adds 2 h and leaves 15 min. Writing
        ' edMinuti re-enters this handler with 15, so the split runs only once.
        If minuti > 60 Then
            minuti = minuti Mod 60
            ore = (CInt(edMinuti.Value) - minuti) \ 60
            edMinuti.Value = minuti
            edOre.Value = CInt(edOre.Value) + ore
        End If

        If Not ccInizioPrg.IsNullDate Then
            ' Uses the local minuti, which after a split equals the value just written back.
            ' Exactly 60 is not split, so it adds a full hour here.
            ccFinePrg.Value = ccInizioPrg.Value.AddMinutes(CInt(edOre.Value) * 60 + minuti)
        Else
            ccFinePrg.IsNullDate = True
        End If

    End Sub

    Private Sub edOre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edOre.ValueChanged
        If Not ccInizioPrg.IsNullDate Then
            ccFinePrg.Value = ccInizioPrg.Value.AddMinutes(CInt(edOre.Value) * 60 + CInt(edMinuti.Value))
        Else
            ccFinePrg.IsNullDate = True
        End If
    End Sub

    ''' <summary>
    ''' Only Ore and Minuti can be changed after construction. Changing them later does not update
    ''' DataFine, which is fixed when the object is built.
    ''' </summary>
    Public Class Risorsa
        Private mTipo As String = Nothing
        Private mQta As Integer = 1
        Private mOre As Integer = 0
        Private mMinuti As Integer = 0
        Private mLavorazione As String = Nothing
        Private mIDRisorsaPrg As Long? = Nothing
        Private mDataIniPrg As DateTime? = Nothing
        Private mDataFinePrg As DateTime? = Nothing

        ReadOnly Property Tipo As String
            Get
                Return mTipo
            End Get
        End Property
        ReadOnly Property Lavorazione As String
            Get
                Return mLavorazione
            End Get

        End Property

        Property Ore As Integer
            Get
                Return mOre
            End Get
            Set(ByVal value As Integer)
                mOre = value
            End Set
        End Property
        Property Minuti As Integer
            Get
                Return mMinuti
            End Get
            Set(ByVal value As Integer)
                mMinuti = value
            End Set
        End Property
        ReadOnly Property Quantita As Integer
            Get
                Return mQta
            End Get

        End Property
        ReadOnly Property IDRisorsa As Long?
            Get
                Return mIDRisorsaPrg
            End Get
        End Property
        ReadOnly Property DataInizio As DateTime?
            Get
                Return mDataIniPrg
            End Get
        End Property
        ReadOnly Property DataFine As DateTime?
            Get
                Return mDataFinePrg
            End Get
        End Property
        ''' <summary>
        ''' IDRisorsa and datainizio arrive as text and are converted with CType, which throws on
        ''' text that does not convert. DataFine is derived only when a start is given. For example,
        ''' a start of 08:00 with 2 h and 15 min gives 10:15.
        ''' </summary>
        Public Sub New(ByVal tipo As String, Optional ByVal qta As Integer = 1, Optional ByVal ore As Integer = 0, Optional ByVal minuti As Integer = 0, Optional ByVal lavorazione As String = Nothing, Optional ByVal IDRisorsa As String = Nothing, Optional ByVal datainizio As String = Nothing)

            mTipo = tipo
            mLavorazione = lavorazione
            mQta = qta
            mOre = ore
            mMinuti = minuti
            If IDRisorsa IsNot Nothing Then
                mIDRisorsaPrg = CType(IDRisorsa, Long)
            End If
            If datainizio IsNot Nothing Then
                mDataIniPrg = CType(datainizio, DateTime)
                mDataFinePrg = mDataIniPrg.Value.AddMinutes(ore * 60 + minuti)
            Else
                mDataIniPrg = Nothing
                mDataFinePrg = Nothing
            End If

        End Sub
    End Class


End Class
