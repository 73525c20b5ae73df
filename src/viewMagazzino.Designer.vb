<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewMagazzino
    Inherits StatoAttivita.viewBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewMagazzino))
        Dim grdMovimenti_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim grdEsporta_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.uiTab = New Janus.Windows.UI.Tab.UITab
        Me.uiTabScarico = New Janus.Windows.UI.Tab.UITabPage
        Me.lblArticolo = New System.Windows.Forms.Label
        Me.edCodice = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnCercaArticolo = New Janus.Windows.EditControls.UIButton
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblGiacenza = New System.Windows.Forms.Label
        Me.edGiacenza = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.lblQuantita = New System.Windows.Forms.Label
        Me.edQta = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.edNote = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnScarica = New Janus.Windows.EditControls.UIButton
        Me.uiTabControllo = New Janus.Windows.UI.Tab.UITabPage
        Me.grdMovimenti = New Janus.Windows.GridEX.GridEX
        Me.cmdConferma = New Janus.Windows.EditControls.UIButton
        Me.uiTabEsporta = New Janus.Windows.UI.Tab.UITabPage
        Me.grdEsporta = New Janus.Windows.GridEX.GridEX
        Me.btnEsporta = New Janus.Windows.EditControls.UIButton
        Me.uiTabInventario = New Janus.Windows.UI.Tab.UITabPage
        Me.grdInventario = New Janus.Windows.GridEX.GridEX
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.uiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTab.SuspendLayout()
        Me.uiTabScarico.SuspendLayout()
        Me.uiTabControllo.SuspendLayout()
        CType(Me.grdMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTabEsporta.SuspendLayout()
        CType(Me.grdEsporta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTabInventario.SuspendLayout()
        CType(Me.grdInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Text = "Magazzino"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.uiTab)
        '
        'uiTab
        '
        Me.uiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiTab.Location = New System.Drawing.Point(0, 0)
        Me.uiTab.Name = "uiTab"
        Me.uiTab.Size = New System.Drawing.Size(780, 400)
        Me.uiTab.TabIndex = 0
        Me.uiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabScarico, Me.uiTabControllo, Me.uiTabEsporta, Me.uiTabInventario})
        '
        'uiTabScarico
        '
        Me.uiTabScarico.Controls.Add(Me.lblArticolo)
        Me.uiTabScarico.Controls.Add(Me.edCodice)
        Me.uiTabScarico.Controls.Add(Me.btnCercaArticolo)
        Me.uiTabScarico.Controls.Add(Me.lblDescrizione)
        Me.uiTabScarico.Controls.Add(Me.edDescrizione)
        Me.uiTabScarico.Controls.Add(Me.lblGiacenza)
        Me.uiTabScarico.Controls.Add(Me.edGiacenza)
        Me.uiTabScarico.Controls.Add(Me.lblQuantita)
        Me.uiTabScarico.Controls.Add(Me.edQta)
        Me.uiTabScarico.Controls.Add(Me.lblNote)
        Me.uiTabScarico.Controls.Add(Me.edNote)
        Me.uiTabScarico.Controls.Add(Me.btnScarica)
        Me.uiTabScarico.Key = "Scarica"
        Me.uiTabScarico.Name = "uiTabScarico"
        Me.uiTabScarico.Size = New System.Drawing.Size(780, 400)
        Me.uiTabScarico.Text = "Scarico"
        '
        'lblArticolo
        '
        Me.lblArticolo.AutoSize = True
        Me.lblArticolo.Location = New System.Drawing.Point(30, 34)
        Me.lblArticolo.Name = "lblArticolo"
        Me.lblArticolo.Text = "Articolo"
        '
        'edCodice
        '
        Me.edCodice.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.edCodice.Location = New System.Drawing.Point(130, 30)
        Me.edCodice.Name = "edCodice"
        Me.edCodice.Size = New System.Drawing.Size(300, 27)
        Me.edCodice.TabIndex = 0
        '
        'btnCercaArticolo
        '
        Me.btnCercaArticolo.Location = New System.Drawing.Point(440, 30)
        Me.btnCercaArticolo.Name = "btnCercaArticolo"
        Me.btnCercaArticolo.Size = New System.Drawing.Size(70, 27)
        Me.btnCercaArticolo.TabIndex = 1
        Me.btnCercaArticolo.TabStop = False
        Me.btnCercaArticolo.Text = "Cerca"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.Location = New System.Drawing.Point(30, 74)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Text = "Descrizione"
        '
        'edDescrizione
        '
        Me.edDescrizione.Location = New System.Drawing.Point(130, 70)
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.ReadOnly = True
        Me.edDescrizione.Size = New System.Drawing.Size(500, 23)
        Me.edDescrizione.TabStop = False
        '
        'lblGiacenza
        '
        Me.lblGiacenza.AutoSize = True
        Me.lblGiacenza.Location = New System.Drawing.Point(30, 108)
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.Text = "Giacenza"
        '
        'edGiacenza
        '
        Me.edGiacenza.DecimalDigits = 1
        Me.edGiacenza.Location = New System.Drawing.Point(130, 104)
        Me.edGiacenza.Name = "edGiacenza"
        Me.edGiacenza.ReadOnly = True
        Me.edGiacenza.Size = New System.Drawing.Size(150, 23)
        Me.edGiacenza.TabStop = False
        '
        'lblQuantita
        '
        Me.lblQuantita.AutoSize = True
        Me.lblQuantita.Location = New System.Drawing.Point(30, 144)
        Me.lblQuantita.Name = "lblQuantita"
        Me.lblQuantita.Text = "Quantità"
        '
        'edQta
        '
        Me.edQta.DecimalDigits = 1
        Me.edQta.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.edQta.Location = New System.Drawing.Point(130, 140)
        Me.edQta.Name = "edQta"
        Me.edQta.Size = New System.Drawing.Size(150, 27)
        Me.edQta.TabIndex = 2
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(30, 182)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note"
        '
        'edNote
        '
        Me.edNote.Location = New System.Drawing.Point(130, 180)
        Me.edNote.MaxLength = 255
        Me.edNote.Multiline = True
        Me.edNote.Name = "edNote"
        Me.edNote.Size = New System.Drawing.Size(500, 80)
        Me.edNote.TabIndex = 3
        '
        'btnScarica
        '
        Me.btnScarica.Location = New System.Drawing.Point(530, 275)
        Me.btnScarica.Name = "btnScarica"
        Me.btnScarica.Size = New System.Drawing.Size(100, 40)
        Me.btnScarica.TabIndex = 4
        Me.btnScarica.Text = "Scarica"
        '
        'uiTabControllo
        '
        Me.uiTabControllo.Controls.Add(Me.grdMovimenti)
        Me.uiTabControllo.Controls.Add(Me.cmdConferma)
        Me.uiTabControllo.Key = "Controlla"
        Me.uiTabControllo.Name = "uiTabControllo"
        Me.uiTabControllo.Size = New System.Drawing.Size(780, 400)
        Me.uiTabControllo.Text = "Controlla"
        '
        'grdMovimenti
        '
        Me.grdMovimenti.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdMovimenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdMovimenti.ColumnAutoResize = True
        grdMovimenti_DesignTimeLayout.LayoutString = resources.GetString("grdMovimenti_DesignTimeLayout.LayoutString")
        Me.grdMovimenti.DesignTimeLayout = grdMovimenti_DesignTimeLayout
        Me.grdMovimenti.GroupByBoxVisible = False
        Me.grdMovimenti.Location = New System.Drawing.Point(10, 10)
        Me.grdMovimenti.Name = "grdMovimenti"
        Me.grdMovimenti.Size = New System.Drawing.Size(760, 330)
        Me.grdMovimenti.TabIndex = 0
        '
        'cmdConferma
        '
        Me.cmdConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdConferma.Location = New System.Drawing.Point(670, 350)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(100, 40)
        Me.cmdConferma.TabIndex = 1
        Me.cmdConferma.Text = "Conferma"
        '
        'uiTabEsporta
        '
        Me.uiTabEsporta.Controls.Add(Me.grdEsporta)
        Me.uiTabEsporta.Controls.Add(Me.btnEsporta)
        Me.uiTabEsporta.Key = "Esporta"
        Me.uiTabEsporta.Name = "uiTabEsporta"
        Me.uiTabEsporta.Size = New System.Drawing.Size(780, 400)
        Me.uiTabEsporta.Text = "Esporta"
        '
        'grdEsporta
        '
        Me.grdEsporta.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdEsporta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEsporta.ColumnAutoResize = True
        grdEsporta_DesignTimeLayout.LayoutString = resources.GetString("grdEsporta_DesignTimeLayout.LayoutString")
        Me.grdEsporta.DesignTimeLayout = grdEsporta_DesignTimeLayout
        Me.grdEsporta.GroupByBoxVisible = False
        Me.grdEsporta.Location = New System.Drawing.Point(10, 10)
        Me.grdEsporta.Name = "grdEsporta"
        Me.grdEsporta.Size = New System.Drawing.Size(760, 330)
        Me.grdEsporta.TabIndex = 0
        '
        'btnEsporta
        '
        Me.btnEsporta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsporta.Location = New System.Drawing.Point(670, 350)
        Me.btnEsporta.Name = "btnEsporta"
        Me.btnEsporta.Size = New System.Drawing.Size(100, 40)
        Me.btnEsporta.TabIndex = 1
        Me.btnEsporta.Text = "Esporta"
        '
        'uiTabInventario
        '
        Me.uiTabInventario.Controls.Add(Me.grdInventario)
        Me.uiTabInventario.Key = "Inventario"
        Me.uiTabInventario.Name = "uiTabInventario"
        Me.uiTabInventario.Size = New System.Drawing.Size(780, 400)
        Me.uiTabInventario.Text = "Inventario"
        '
        'grdInventario
        '
        Me.grdInventario.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdInventario.ColumnAutoResize = True
        Me.grdInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdInventario.GroupByBoxVisible = False
        Me.grdInventario.Name = "grdInventario"
        Me.grdInventario.TabIndex = 0
        '
        'viewMagazzino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "viewMagazzino"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.uiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTab.ResumeLayout(False)
        Me.uiTabScarico.ResumeLayout(False)
        Me.uiTabScarico.PerformLayout()
        Me.uiTabControllo.ResumeLayout(False)
        CType(Me.grdMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTabEsporta.ResumeLayout(False)
        CType(Me.grdEsporta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTabInventario.ResumeLayout(False)
        CType(Me.grdInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabScarico As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents lblArticolo As System.Windows.Forms.Label
    Friend WithEvents edCodice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnCercaArticolo As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblGiacenza As System.Windows.Forms.Label
    Friend WithEvents edGiacenza As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblQuantita As System.Windows.Forms.Label
    Friend WithEvents edQta As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents edNote As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnScarica As Janus.Windows.EditControls.UIButton
    Friend WithEvents uiTabControllo As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents grdMovimenti As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmdConferma As Janus.Windows.EditControls.UIButton
    Friend WithEvents uiTabEsporta As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents grdEsporta As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnEsporta As Janus.Windows.EditControls.UIButton
    Friend WithEvents uiTabInventario As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents grdInventario As Janus.Windows.GridEX.GridEX
End Class
