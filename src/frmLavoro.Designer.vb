Partial Class frmLavoro
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLavoro))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipCommand = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipCommandContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnStampa = New Janus.Windows.EditControls.UIButton()
        Me.btnSalva = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.tabsGrLavoro = New Janus.Windows.UI.Tab.UITab()
        Me.tabDatiLavoro = New Janus.Windows.UI.Tab.UITabPage()
        Me.edRuolo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblRuolo = New System.Windows.Forms.Label()
        Me.edSettore = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblSettore = New System.Windows.Forms.Label()
        Me.comboOreConsegna = New Janus.Windows.EditControls.UIComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.edRecapito = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkLavorabile = New Janus.Windows.EditControls.UICheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comboCliente = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.edRecapitoRef = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edNoteAmministrative = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblMansione = New System.Windows.Forms.Label()
        Me.comboReferente = New Janus.Windows.EditControls.UIComboBox()
        Me.calendarCreato = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.edStatoLavoro = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.comboPriorita = New Janus.Windows.EditControls.UIComboBox()
        Me.comboMezzoConsegna = New Janus.Windows.EditControls.UIComboBox()
        Me.calendarConsegna = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.comboDocumento = New Janus.Windows.EditControls.UIComboBox()
        Me.calendarDocumento = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.lblCodDoc = New System.Windows.Forms.Label()
        Me.edDocumento = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTipoConsegna = New System.Windows.Forms.Label()
        Me.lblDataConsegna = New System.Windows.Forms.Label()
        Me.lblMezzoConsegna = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.edLavorazione = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tabMateriale = New Janus.Windows.UI.Tab.UITabPage()
        Me.lblRicevuto = New System.Windows.Forms.Label()
        Me.edMateriale = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.tabAllegati = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnVisualizzaAllegato = New Janus.Windows.EditControls.UIButton()
        Me.gridAllegati = New Janus.Windows.GridEX.GridEX()
        Me.AllegatiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnAggiungiAllegato = New Janus.Windows.EditControls.UIButton()
        Me.btnRimuoviAllegato = New Janus.Windows.EditControls.UIButton()
        Me.tabAttivita = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnCancellaAttivita = New Janus.Windows.EditControls.UIButton()
        Me.btnInserisciAttivita = New Janus.Windows.EditControls.UIButton()
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX()
        Me.AttivitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tabColli = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnCreaEtichette = New Janus.Windows.EditControls.UIButton()
        Me.gridColli = New Janus.Windows.GridEX.GridEX()
        Me.btnScaricaColli = New Janus.Windows.EditControls.UIButton()
        Me.btnCaricaColli = New Janus.Windows.EditControls.UIButton()
        Me.edNoteReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.edCodiceReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbcIDCliente = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.lblReparto = New System.Windows.Forms.Label()
        Me.uiTabDatiAttivita = New Janus.Windows.UI.Tab.UITabPage()
        Me.edCommessa = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblCommessa = New System.Windows.Forms.Label()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCommand.SuspendLayout()
        Me.uipCommandContainer.SuspendLayout()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.tabsGrLavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabsGrLavoro.SuspendLayout()
        Me.tabDatiLavoro.SuspendLayout()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMateriale.SuspendLayout()
        Me.tabAllegati.SuspendLayout()
        CType(Me.gridAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllegatiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttivita.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabColli.SuspendLayout()
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTabDatiAttivita.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipCommand
        '
        Me.uipCommand.Id = New System.Guid("dfc0e253-5cad-4a16-beff-e1fbdbeccde3")
        Me.UiPanelManager1.Panels.Add(Me.uipCommand)
        '
        'uiPanel0
        '
        Me.uiPanel0.Id = New System.Guid("eebd285b-17b3-47ac-9041-ddb0652409eb")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("eebd285b-17b3-47ac-9041-ddb0652409eb"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(886, 451), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("dfc0e253-5cad-4a16-beff-e1fbdbeccde3"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(886, 59), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("eebd285b-17b3-47ac-9041-ddb0652409eb"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("dfc0e253-5cad-4a16-beff-e1fbdbeccde3"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'uipCommand
        '
        Me.uipCommand.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipCommand.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseControlStyle
        Me.uipCommand.InnerContainer = Me.uipCommandContainer
        Me.uipCommand.Location = New System.Drawing.Point(3, 454)
        Me.uipCommand.Name = "uipCommand"
        Me.uipCommand.Size = New System.Drawing.Size(886, 59)
        Me.uipCommand.TabIndex = 4
        Me.uipCommand.Text = "Panel 1"
        '
        'uipCommandContainer
        '
        Me.uipCommandContainer.Controls.Add(Me.btnStampa)
        Me.uipCommandContainer.Controls.Add(Me.btnSalva)
        Me.uipCommandContainer.Controls.Add(Me.btnAnnulla)
        Me.uipCommandContainer.Location = New System.Drawing.Point(1, 5)
        Me.uipCommandContainer.Name = "uipCommandContainer"
        Me.uipCommandContainer.Size = New System.Drawing.Size(884, 53)
        Me.uipCommandContainer.TabIndex = 0
        '
        'btnStampa
        '
        Me.btnStampa.Image = Global.StatoAttivita.My.Resources.Resources.print32
        Me.btnStampa.Location = New System.Drawing.Point(22, 13)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(84, 32)
        Me.btnStampa.TabIndex = 3
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = CType(resources.GetObject("btnSalva.Image"), System.Drawing.Image)
        Me.btnSalva.Location = New System.Drawing.Point(687, 13)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 32)
        Me.btnSalva.TabIndex = 0
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnSalva.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(777, 13)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 32)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseControlStyle
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(886, 451)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.tabsGrLavoro)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(884, 449)
        Me.uiPanel0Container.TabIndex = 0
        '
        'tabsGrLavoro
        '
        Me.tabsGrLavoro.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabsGrLavoro.Location = New System.Drawing.Point(0, 0)
        Me.tabsGrLavoro.Name = "tabsGrLavoro"
        Me.tabsGrLavoro.Size = New System.Drawing.Size(884, 451)
        Me.tabsGrLavoro.TabIndex = 0
        Me.tabsGrLavoro.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tabDatiLavoro, Me.tabMateriale, Me.tabAllegati, Me.tabAttivita, Me.tabColli})
        Me.tabsGrLavoro.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        Me.tabsGrLavoro.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabDatiLavoro
        '
        Me.tabDatiLavoro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDatiLavoro.Controls.Add(Me.edCommessa)
        Me.tabDatiLavoro.Controls.Add(Me.lblCommessa)
        Me.tabDatiLavoro.Controls.Add(Me.edRuolo)
        Me.tabDatiLavoro.Controls.Add(Me.lblRuolo)
        Me.tabDatiLavoro.Controls.Add(Me.edSettore)
        Me.tabDatiLavoro.Controls.Add(Me.lblSettore)
        Me.tabDatiLavoro.Controls.Add(Me.comboOreConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.Label16)
        Me.tabDatiLavoro.Controls.Add(Me.Label10)
        Me.tabDatiLavoro.Controls.Add(Me.edRecapito)
        Me.tabDatiLavoro.Controls.Add(Me.Label3)
        Me.tabDatiLavoro.Controls.Add(Me.chkLavorabile)
        Me.tabDatiLavoro.Controls.Add(Me.Label8)
        Me.tabDatiLavoro.Controls.Add(Me.comboCliente)
        Me.tabDatiLavoro.Controls.Add(Me.edRecapitoRef)
        Me.tabDatiLavoro.Controls.Add(Me.edNoteAmministrative)
        Me.tabDatiLavoro.Controls.Add(Me.lblMansione)
        Me.tabDatiLavoro.Controls.Add(Me.comboReferente)
        Me.tabDatiLavoro.Controls.Add(Me.calendarCreato)
        Me.tabDatiLavoro.Controls.Add(Me.Label20)
        Me.tabDatiLavoro.Controls.Add(Me.edStatoLavoro)
        Me.tabDatiLavoro.Controls.Add(Me.comboPriorita)
        Me.tabDatiLavoro.Controls.Add(Me.comboMezzoConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.calendarConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.comboDocumento)
        Me.tabDatiLavoro.Controls.Add(Me.calendarDocumento)
        Me.tabDatiLavoro.Controls.Add(Me.lblCodDoc)
        Me.tabDatiLavoro.Controls.Add(Me.edDocumento)
        Me.tabDatiLavoro.Controls.Add(Me.Label1)
        Me.tabDatiLavoro.Controls.Add(Me.lblTipoConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.lblDataConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.lblMezzoConsegna)
        Me.tabDatiLavoro.Controls.Add(Me.Label2)
        Me.tabDatiLavoro.Controls.Add(Me.lblDocumento)
        Me.tabDatiLavoro.Controls.Add(Me.lblCliente)
        Me.tabDatiLavoro.Controls.Add(Me.Label15)
        Me.tabDatiLavoro.Controls.Add(Me.Label14)
        Me.tabDatiLavoro.Controls.Add(Me.Label13)
        Me.tabDatiLavoro.Controls.Add(Me.Label12)
        Me.tabDatiLavoro.Controls.Add(Me.Label11)
        Me.tabDatiLavoro.Controls.Add(Me.edLavorazione)
        Me.tabDatiLavoro.Controls.Add(Me.Label5)
        Me.tabDatiLavoro.Controls.Add(Me.Label9)
        Me.tabDatiLavoro.Location = New System.Drawing.Point(1, 21)
        Me.tabDatiLavoro.Name = "tabDatiLavoro"
        Me.tabDatiLavoro.Size = New System.Drawing.Size(882, 429)
        Me.tabDatiLavoro.TabStop = True
        Me.tabDatiLavoro.Text = "Lavoro"
        '
        'edRuolo
        '
        Me.edRuolo.BackColor = System.Drawing.Color.White
        Me.edRuolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRuolo.Location = New System.Drawing.Point(635, 13)
        Me.edRuolo.MaxLength = 20
        Me.edRuolo.Name = "edRuolo"
        Me.edRuolo.Size = New System.Drawing.Size(200, 20)
        Me.edRuolo.TabIndex = 50
        Me.edRuolo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edRuolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblRuolo
        '
        Me.lblRuolo.AutoSize = True
        Me.lblRuolo.BackColor = System.Drawing.Color.Transparent
        Me.lblRuolo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuolo.Location = New System.Drawing.Point(591, 17)
        Me.lblRuolo.Name = "lblRuolo"
        Me.lblRuolo.Size = New System.Drawing.Size(38, 13)
        Me.lblRuolo.TabIndex = 51
        Me.lblRuolo.Text = "Ruolo:"
        Me.lblRuolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edSettore
        '
        Me.edSettore.BackColor = System.Drawing.Color.White
        Me.edSettore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSettore.Location = New System.Drawing.Point(344, 13)
        Me.edSettore.MaxLength = 20
        Me.edSettore.Name = "edSettore"
        Me.edSettore.Size = New System.Drawing.Size(201, 20)
        Me.edSettore.TabIndex = 48
        Me.edSettore.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edSettore.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblSettore
        '
        Me.lblSettore.AutoSize = True
        Me.lblSettore.BackColor = System.Drawing.Color.Transparent
        Me.lblSettore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettore.Location = New System.Drawing.Point(263, 17)
        Me.lblSettore.Name = "lblSettore"
        Me.lblSettore.Size = New System.Drawing.Size(47, 13)
        Me.lblSettore.TabIndex = 49
        Me.lblSettore.Text = "Settore:"
        Me.lblSettore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboOreConsegna
        '
        Me.comboOreConsegna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboOreConsegna.Location = New System.Drawing.Point(260, 237)
        Me.comboOreConsegna.Name = "comboOreConsegna"
        Me.comboOreConsegna.Size = New System.Drawing.Size(61, 20)
        Me.comboOreConsegna.TabIndex = 46
        Me.comboOreConsegna.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.comboOreConsegna.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(224, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "alle:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(51, 350)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(790, 1)
        Me.Label10.TabIndex = 45
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edRecapito
        '
        Me.edRecapito.BackColor = System.Drawing.Color.White
        Me.edRecapito.Location = New System.Drawing.Point(173, 150)
        Me.edRecapito.MaxLength = 20
        Me.edRecapito.Name = "edRecapito"
        Me.edRecapito.Size = New System.Drawing.Size(663, 20)
        Me.edRecapito.TabIndex = 44
        Me.edRecapito.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(108, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Recapiti :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLavorabile
        '
        Me.chkLavorabile.BackColor = System.Drawing.Color.Transparent
        Me.chkLavorabile.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLavorabile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLavorabile.Location = New System.Drawing.Point(706, 104)
        Me.chkLavorabile.Name = "chkLavorabile"
        Me.chkLavorabile.Size = New System.Drawing.Size(104, 23)
        Me.chkLavorabile.TabIndex = 6
        Me.chkLavorabile.Text = "Lavorabile"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(469, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Recap. :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboCliente
        '
        Me.comboCliente.AutoComplete = False
        GridEXLayout1.LayoutString = resources.GetString("comboCliente_DesignTimeLayout.LayoutString")
        Me.comboCliente.DesignTimeLayout = GridEXLayout1
        Me.comboCliente.DisplayMember = "RagioneSociale"
        Me.comboCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.Location = New System.Drawing.Point(99, 44)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.SelectedIndex = -1
        Me.comboCliente.SelectedItem = Nothing
        Me.comboCliente.Size = New System.Drawing.Size(736, 20)
        Me.comboCliente.TabIndex = 0
        Me.comboCliente.ValueMember = "IDCliente"
        Me.comboCliente.VisualStyleManager = Me.VisualStyleManager1
        '
        'edRecapitoRef
        '
        Me.edRecapitoRef.BackColor = System.Drawing.Color.White
        Me.edRecapitoRef.Location = New System.Drawing.Point(523, 180)
        Me.edRecapitoRef.MaxLength = 20
        Me.edRecapitoRef.Name = "edRecapitoRef"
        Me.edRecapitoRef.Size = New System.Drawing.Size(313, 20)
        Me.edRecapitoRef.TabIndex = 8
        Me.edRecapitoRef.VisualStyleManager = Me.VisualStyleManager1
        '
        'edNoteAmministrative
        '
        Me.edNoteAmministrative.BackColor = System.Drawing.Color.White
        Me.edNoteAmministrative.Location = New System.Drawing.Point(128, 362)
        Me.edNoteAmministrative.MaxLength = 250
        Me.edNoteAmministrative.Multiline = True
        Me.edNoteAmministrative.Name = "edNoteAmministrative"
        Me.edNoteAmministrative.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edNoteAmministrative.Size = New System.Drawing.Size(708, 55)
        Me.edNoteAmministrative.TabIndex = 9
        Me.edNoteAmministrative.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblMansione
        '
        Me.lblMansione.BackColor = System.Drawing.Color.Transparent
        Me.lblMansione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMansione.Location = New System.Drawing.Point(16, 360)
        Me.lblMansione.Name = "lblMansione"
        Me.lblMansione.Size = New System.Drawing.Size(113, 37)
        Me.lblMansione.TabIndex = 39
        Me.lblMansione.Text = "Note amministrative:"
        Me.lblMansione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboReferente
        '
        Me.comboReferente.Location = New System.Drawing.Point(173, 180)
        Me.comboReferente.Name = "comboReferente"
        Me.comboReferente.Size = New System.Drawing.Size(286, 20)
        Me.comboReferente.TabIndex = 7
        Me.comboReferente.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.comboReferente.VisualStyleManager = Me.VisualStyleManager1
        '
        'calendarCreato
        '
        Me.calendarCreato.DropDownCalendar.Name = ""
        Me.calendarCreato.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarCreato.Location = New System.Drawing.Point(99, 106)
        Me.calendarCreato.Name = "calendarCreato"
        Me.calendarCreato.Nullable = True
        Me.calendarCreato.NullButtonText = "Annulla"
        Me.calendarCreato.ShowNullButton = True
        Me.calendarCreato.Size = New System.Drawing.Size(90, 20)
        Me.calendarCreato.TabIndex = 4
        Me.calendarCreato.TodayButtonText = "Oggi"
        Me.calendarCreato.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarCreato.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(25, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Creato il:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edStatoLavoro
        '
        Me.edStatoLavoro.BackColor = System.Drawing.Color.White
        Me.edStatoLavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edStatoLavoro.Location = New System.Drawing.Point(344, 107)
        Me.edStatoLavoro.MaxLength = 20
        Me.edStatoLavoro.Name = "edStatoLavoro"
        Me.edStatoLavoro.Size = New System.Drawing.Size(186, 20)
        Me.edStatoLavoro.TabIndex = 5
        Me.edStatoLavoro.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edStatoLavoro.VisualStyleManager = Me.VisualStyleManager1
        '
        'comboPriorita
        '
        Me.comboPriorita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPriorita.Location = New System.Drawing.Point(385, 237)
        Me.comboPriorita.Name = "comboPriorita"
        Me.comboPriorita.Size = New System.Drawing.Size(160, 20)
        Me.comboPriorita.TabIndex = 11
        Me.comboPriorita.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.comboPriorita.VisualStyleManager = Me.VisualStyleManager1
        '
        'comboMezzoConsegna
        '
        Me.comboMezzoConsegna.Location = New System.Drawing.Point(648, 237)
        Me.comboMezzoConsegna.Name = "comboMezzoConsegna"
        Me.comboMezzoConsegna.Size = New System.Drawing.Size(188, 20)
        Me.comboMezzoConsegna.TabIndex = 12
        Me.comboMezzoConsegna.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.comboMezzoConsegna.VisualStyleManager = Me.VisualStyleManager1
        '
        'calendarConsegna
        '
        Me.calendarConsegna.DropDownCalendar.Name = ""
        Me.calendarConsegna.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarConsegna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendarConsegna.IsNullDate = True
        Me.calendarConsegna.Location = New System.Drawing.Point(128, 237)
        Me.calendarConsegna.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.calendarConsegna.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.calendarConsegna.Name = "calendarConsegna"
        Me.calendarConsegna.Nullable = True
        Me.calendarConsegna.NullButtonText = "Annulla"
        Me.calendarConsegna.ShowNullButton = True
        Me.calendarConsegna.Size = New System.Drawing.Size(94, 20)
        Me.calendarConsegna.TabIndex = 10
        Me.calendarConsegna.TodayButtonText = "Oggi"
        Me.calendarConsegna.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarConsegna.VisualStyleManager = Me.VisualStyleManager1
        '
        'comboDocumento
        '
        Me.comboDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboDocumento.Location = New System.Drawing.Point(99, 75)
        Me.comboDocumento.Name = "comboDocumento"
        Me.comboDocumento.Size = New System.Drawing.Size(157, 20)
        Me.comboDocumento.TabIndex = 1
        Me.comboDocumento.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.comboDocumento.VisualStyleManager = Me.VisualStyleManager1
        '
        'calendarDocumento
        '
        Me.calendarDocumento.DropDownCalendar.Name = ""
        Me.calendarDocumento.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendarDocumento.Location = New System.Drawing.Point(737, 75)
        Me.calendarDocumento.Name = "calendarDocumento"
        Me.calendarDocumento.Size = New System.Drawing.Size(97, 20)
        Me.calendarDocumento.TabIndex = 3
        Me.calendarDocumento.TodayButtonText = "Oggi"
        Me.calendarDocumento.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.calendarDocumento.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblCodDoc
        '
        Me.lblCodDoc.AutoSize = True
        Me.lblCodDoc.BackColor = System.Drawing.Color.Transparent
        Me.lblCodDoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodDoc.Location = New System.Drawing.Point(263, 79)
        Me.lblCodDoc.Name = "lblCodDoc"
        Me.lblCodDoc.Size = New System.Drawing.Size(75, 13)
        Me.lblCodDoc.TabIndex = 34
        Me.lblCodDoc.Text = "Documento:"
        Me.lblCodDoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDocumento
        '
        Me.edDocumento.BackColor = System.Drawing.Color.White
        Me.edDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDocumento.Location = New System.Drawing.Point(344, 75)
        Me.edDocumento.MaxLength = 30
        Me.edDocumento.Name = "edDocumento"
        Me.edDocumento.Size = New System.Drawing.Size(337, 20)
        Me.edDocumento.TabIndex = 2
        Me.edDocumento.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(263, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Stato:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTipoConsegna
        '
        Me.lblTipoConsegna.AutoSize = True
        Me.lblTipoConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoConsegna.Location = New System.Drawing.Point(327, 241)
        Me.lblTipoConsegna.Name = "lblTipoConsegna"
        Me.lblTipoConsegna.Size = New System.Drawing.Size(52, 13)
        Me.lblTipoConsegna.TabIndex = 29
        Me.lblTipoConsegna.Text = "Priorità:"
        Me.lblTipoConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataConsegna
        '
        Me.lblDataConsegna.AutoSize = True
        Me.lblDataConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblDataConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataConsegna.Location = New System.Drawing.Point(56, 241)
        Me.lblDataConsegna.Name = "lblDataConsegna"
        Me.lblDataConsegna.Size = New System.Drawing.Size(49, 13)
        Me.lblDataConsegna.TabIndex = 27
        Me.lblDataConsegna.Text = "Entro il:"
        Me.lblDataConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMezzoConsegna
        '
        Me.lblMezzoConsegna.AutoSize = True
        Me.lblMezzoConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblMezzoConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMezzoConsegna.Location = New System.Drawing.Point(572, 241)
        Me.lblMezzoConsegna.Name = "lblMezzoConsegna"
        Me.lblMezzoConsegna.Size = New System.Drawing.Size(50, 13)
        Me.lblMezzoConsegna.TabIndex = 26
        Me.lblMezzoConsegna.Text = "a mezzo:"
        Me.lblMezzoConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(703, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Del:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.Location = New System.Drawing.Point(25, 79)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(61, 13)
        Me.lblDocumento.TabIndex = 22
        Me.lblDocumento.Text = "Tipo Doc.:"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCliente.AutoSize = True
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(25, 43)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(49, 13)
        Me.lblCliente.TabIndex = 20
        Me.lblCliente.Text = "Cliente:"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(46, 137)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(790, 1)
        Me.Label15.TabIndex = 18
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(51, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(790, 1)
        Me.Label14.TabIndex = 17
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(46, 209)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(790, 1)
        Me.Label13.TabIndex = 16
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Consegna"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Riferimenti"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edLavorazione
        '
        Me.edLavorazione.AcceptsReturn = True
        Me.edLavorazione.BackColor = System.Drawing.Color.White
        Me.edLavorazione.Location = New System.Drawing.Point(128, 285)
        Me.edLavorazione.MaxLength = 255
        Me.edLavorazione.Multiline = True
        Me.edLavorazione.Name = "edLavorazione"
        Me.edLavorazione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edLavorazione.Size = New System.Drawing.Size(708, 55)
        Me.edLavorazione.TabIndex = 13
        Me.edLavorazione.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 285)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Lavorazione:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(108, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Referente :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabMateriale
        '
        Me.tabMateriale.Controls.Add(Me.lblRicevuto)
        Me.tabMateriale.Controls.Add(Me.edMateriale)
        Me.tabMateriale.Location = New System.Drawing.Point(1, 21)
        Me.tabMateriale.Name = "tabMateriale"
        Me.tabMateriale.Size = New System.Drawing.Size(882, 429)
        Me.tabMateriale.TabStop = True
        Me.tabMateriale.Text = "Materiale"
        '
        'lblRicevuto
        '
        Me.lblRicevuto.AutoSize = True
        Me.lblRicevuto.BackColor = System.Drawing.Color.Transparent
        Me.lblRicevuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRicevuto.Location = New System.Drawing.Point(19, 10)
        Me.lblRicevuto.Name = "lblRicevuto"
        Me.lblRicevuto.Size = New System.Drawing.Size(138, 16)
        Me.lblRicevuto.TabIndex = 18
        Me.lblRicevuto.Text = "Materiale Ricevuto"
        Me.lblRicevuto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edMateriale
        '
        Me.edMateriale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edMateriale.BackColor = System.Drawing.Color.White
        Me.edMateriale.Location = New System.Drawing.Point(22, 43)
        Me.edMateriale.MaxLength = 150
        Me.edMateriale.Multiline = True
        Me.edMateriale.Name = "edMateriale"
        Me.edMateriale.Size = New System.Drawing.Size(830, 363)
        Me.edMateriale.TabIndex = 0
        Me.edMateriale.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabAllegati
        '
        Me.tabAllegati.Controls.Add(Me.btnVisualizzaAllegato)
        Me.tabAllegati.Controls.Add(Me.gridAllegati)
        Me.tabAllegati.Controls.Add(Me.btnAggiungiAllegato)
        Me.tabAllegati.Controls.Add(Me.btnRimuoviAllegato)
        Me.tabAllegati.Location = New System.Drawing.Point(1, 21)
        Me.tabAllegati.Name = "tabAllegati"
        Me.tabAllegati.Size = New System.Drawing.Size(882, 429)
        Me.tabAllegati.TabStop = True
        Me.tabAllegati.Text = "Allegati"
        '
        'btnVisualizzaAllegato
        '
        Me.btnVisualizzaAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaAllegato.Location = New System.Drawing.Point(776, 386)
        Me.btnVisualizzaAllegato.Name = "btnVisualizzaAllegato"
        Me.btnVisualizzaAllegato.Size = New System.Drawing.Size(86, 37)
        Me.btnVisualizzaAllegato.TabIndex = 13
        Me.btnVisualizzaAllegato.Text = "Visualizza Allegato"
        Me.btnVisualizzaAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnVisualizzaAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridAllegati
        '
        Me.gridAllegati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridAllegati.BuiltInTextsData = resources.GetString("gridAllegati.BuiltInTextsData")
        Me.gridAllegati.DataSource = Me.AllegatiBindingSource
        GridEXLayout2.LayoutString = resources.GetString("gridAllegati_DesignTimeLayout.LayoutString")
        Me.gridAllegati.DesignTimeLayout = GridEXLayout2
        Me.gridAllegati.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridAllegati.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridAllegati.GroupByBoxVisible = False
        Me.gridAllegati.HeaderFormatStyle.FontSize = 8.0!
        Me.gridAllegati.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridAllegati.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAllegati.Location = New System.Drawing.Point(0, 0)
        Me.gridAllegati.Name = "gridAllegati"
        Me.gridAllegati.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gridAllegati.Size = New System.Drawing.Size(882, 380)
        Me.gridAllegati.TabIndex = 10
        Me.gridAllegati.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridAllegati.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridAllegati.UpdateMode = Janus.Windows.GridEX.UpdateMode.Default
        Me.gridAllegati.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.gridAllegati.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAggiungiAllegato
        '
        Me.btnAggiungiAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiAllegato.Location = New System.Drawing.Point(25, 386)
        Me.btnAggiungiAllegato.Name = "btnAggiungiAllegato"
        Me.btnAggiungiAllegato.Size = New System.Drawing.Size(92, 37)
        Me.btnAggiungiAllegato.TabIndex = 11
        Me.btnAggiungiAllegato.Text = "Aggiungi Allegato"
        Me.btnAggiungiAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnAggiungiAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnRimuoviAllegato
        '
        Me.btnRimuoviAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRimuoviAllegato.Location = New System.Drawing.Point(138, 386)
        Me.btnRimuoviAllegato.Name = "btnRimuoviAllegato"
        Me.btnRimuoviAllegato.Size = New System.Drawing.Size(86, 37)
        Me.btnRimuoviAllegato.TabIndex = 12
        Me.btnRimuoviAllegato.Text = "Rimuovi Allegato"
        Me.btnRimuoviAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnRimuoviAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabAttivita
        '
        Me.tabAttivita.Controls.Add(Me.btnCancellaAttivita)
        Me.tabAttivita.Controls.Add(Me.btnInserisciAttivita)
        Me.tabAttivita.Controls.Add(Me.gridAttivita)
        Me.tabAttivita.Location = New System.Drawing.Point(1, 21)
        Me.tabAttivita.Name = "tabAttivita"
        Me.tabAttivita.Size = New System.Drawing.Size(882, 429)
        Me.tabAttivita.TabStop = True
        Me.tabAttivita.Text = "Attivita"
        '
        'btnCancellaAttivita
        '
        Me.btnCancellaAttivita.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancellaAttivita.Icon = CType(resources.GetObject("btnCancellaAttivita.Icon"), System.Drawing.Icon)
        Me.btnCancellaAttivita.Location = New System.Drawing.Point(138, 386)
        Me.btnCancellaAttivita.Name = "btnCancellaAttivita"
        Me.btnCancellaAttivita.Size = New System.Drawing.Size(92, 37)
        Me.btnCancellaAttivita.TabIndex = 3
        Me.btnCancellaAttivita.Text = "Cancella Attività"
        Me.btnCancellaAttivita.Visible = False
        Me.btnCancellaAttivita.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnCancellaAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnInserisciAttivita
        '
        Me.btnInserisciAttivita.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInserisciAttivita.Image = Global.StatoAttivita.My.Resources.Resources.AddTableHS
        Me.btnInserisciAttivita.Location = New System.Drawing.Point(25, 386)
        Me.btnInserisciAttivita.Name = "btnInserisciAttivita"
        Me.btnInserisciAttivita.Size = New System.Drawing.Size(92, 37)
        Me.btnInserisciAttivita.TabIndex = 4
        Me.btnInserisciAttivita.Text = "Inserisci Attività"
        Me.btnInserisciAttivita.Visible = False
        Me.btnInserisciAttivita.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnInserisciAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridAttivita
        '
        Me.gridAttivita.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridAttivita.BuiltInTextsData = resources.GetString("gridAttivita.BuiltInTextsData")
        Me.gridAttivita.DataSource = Me.AttivitaBindingSource
        GridEXLayout3.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = GridEXLayout3
        Me.gridAttivita.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridAttivita.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gridAttivita.Size = New System.Drawing.Size(882, 380)
        Me.gridAttivita.TabIndex = 0
        Me.gridAttivita.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridAttivita.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridAttivita.UpdateMode = Janus.Windows.GridEX.UpdateMode.Default
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabColli
        '
        Me.tabColli.Controls.Add(Me.btnCreaEtichette)
        Me.tabColli.Controls.Add(Me.gridColli)
        Me.tabColli.Controls.Add(Me.btnScaricaColli)
        Me.tabColli.Controls.Add(Me.btnCaricaColli)
        Me.tabColli.Location = New System.Drawing.Point(1, 21)
        Me.tabColli.Name = "tabColli"
        Me.tabColli.Size = New System.Drawing.Size(882, 429)
        Me.tabColli.TabStop = True
        Me.tabColli.Text = "Colli"
        '
        'btnCreaEtichette
        '
        Me.btnCreaEtichette.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCreaEtichette.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaEtichette.Location = New System.Drawing.Point(756, 386)
        Me.btnCreaEtichette.Name = "btnCreaEtichette"
        Me.btnCreaEtichette.Size = New System.Drawing.Size(92, 37)
        Me.btnCreaEtichette.TabIndex = 12
        Me.btnCreaEtichette.Text = "Crea Etichette"
        Me.btnCreaEtichette.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'gridColli
        '
        Me.gridColli.BuiltInTextsData = resources.GetString("gridColli.BuiltInTextsData")
        Me.gridColli.ColumnAutoResize = True
        GridEXLayout4.LayoutString = resources.GetString("gridColli_DesignTimeLayout.LayoutString")
        Me.gridColli.DesignTimeLayout = GridEXLayout4
        Me.gridColli.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridColli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridColli.GroupByBoxFormatStyle.FontSize = 8.0!
        Me.gridColli.GroupByBoxInfoFormatStyle.FontSize = 8.0!
        Me.gridColli.GroupRowFormatStyle.FontSize = 8.0!
        Me.gridColli.HeaderFormatStyle.FontSize = 8.0!
        Me.gridColli.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridColli.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridColli.Location = New System.Drawing.Point(0, 0)
        Me.gridColli.Name = "gridColli"
        Me.gridColli.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gridColli.Size = New System.Drawing.Size(882, 380)
        Me.gridColli.TabIndex = 0
        Me.gridColli.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridColli.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridColli.UpdateMode = Janus.Windows.GridEX.UpdateMode.Default
        Me.gridColli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.gridColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnScaricaColli
        '
        Me.btnScaricaColli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScaricaColli.Location = New System.Drawing.Point(138, 386)
        Me.btnScaricaColli.Name = "btnScaricaColli"
        Me.btnScaricaColli.Size = New System.Drawing.Size(92, 37)
        Me.btnScaricaColli.TabIndex = 6
        Me.btnScaricaColli.Text = "Scarica Colli"
        Me.btnScaricaColli.Visible = False
        Me.btnScaricaColli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnScaricaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnCaricaColli
        '
        Me.btnCaricaColli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCaricaColli.Location = New System.Drawing.Point(25, 386)
        Me.btnCaricaColli.Name = "btnCaricaColli"
        Me.btnCaricaColli.Size = New System.Drawing.Size(92, 37)
        Me.btnCaricaColli.TabIndex = 5
        Me.btnCaricaColli.Text = "Carica Colli"
        Me.btnCaricaColli.Visible = False
        Me.btnCaricaColli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnCaricaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'edNoteReparto
        '
        Me.edNoteReparto.BackColor = System.Drawing.Color.White
        Me.edNoteReparto.Location = New System.Drawing.Point(77, 66)
        Me.edNoteReparto.MaxLength = 255
        Me.edNoteReparto.Multiline = True
        Me.edNoteReparto.Name = "edNoteReparto"
        Me.edNoteReparto.ReadOnly = True
        Me.edNoteReparto.Size = New System.Drawing.Size(690, 32)
        Me.edNoteReparto.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Descrizione:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edCodiceReparto
        '
        Me.edCodiceReparto.BackColor = System.Drawing.Color.White
        Me.edCodiceReparto.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Location = New System.Drawing.Point(77, 12)
        Me.edCodiceReparto.MaxLength = 20
        Me.edCodiceReparto.Name = "edCodiceReparto"
        Me.edCodiceReparto.ReadOnly = True
        Me.edCodiceReparto.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceReparto.TabIndex = 11
        Me.edCodiceReparto.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Note:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Codice:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(26, 15)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(47, 13)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "Codice:"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Location = New System.Drawing.Point(8, 66)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Location = New System.Drawing.Point(8, 38)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(65, 13)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Descrizione:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReparto
        '
        Me.lblReparto.AutoSize = True
        Me.lblReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReparto.Location = New System.Drawing.Point(338, 15)
        Me.lblReparto.Name = "lblReparto"
        Me.lblReparto.Size = New System.Drawing.Size(50, 13)
        Me.lblReparto.TabIndex = 11
        Me.lblReparto.Text = "Reparto:"
        Me.lblReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uiTabDatiAttivita
        '
        Me.uiTabDatiAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiTabDatiAttivita.Controls.Add(Me.lblReparto)
        Me.uiTabDatiAttivita.Controls.Add(Me.lblDescrizione)
        Me.uiTabDatiAttivita.Controls.Add(Me.lblNote)
        Me.uiTabDatiAttivita.Controls.Add(Me.lbcIDCliente)
        Me.uiTabDatiAttivita.Location = New System.Drawing.Point(1, 21)
        Me.uiTabDatiAttivita.Name = "uiTabDatiAttivita"
        Me.uiTabDatiAttivita.Size = New System.Drawing.Size(580, 153)
        Me.uiTabDatiAttivita.TabStop = True
        Me.uiTabDatiAttivita.Text = "Attivita"
        '
        'edCommessa
        '
        Me.edCommessa.BackColor = System.Drawing.Color.White
        Me.edCommessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCommessa.Location = New System.Drawing.Point(99, 13)
        Me.edCommessa.MaxLength = 20
        Me.edCommessa.Name = "edCommessa"
        Me.edCommessa.ReadOnly = True
        Me.edCommessa.Size = New System.Drawing.Size(152, 20)
        Me.edCommessa.TabIndex = 52
        Me.edCommessa.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edCommessa.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblCommessa
        '
        Me.lblCommessa.AutoSize = True
        Me.lblCommessa.BackColor = System.Drawing.Color.Transparent
        Me.lblCommessa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommessa.Location = New System.Drawing.Point(25, 17)
        Me.lblCommessa.Name = "lblCommessa"
        Me.lblCommessa.Size = New System.Drawing.Size(72, 13)
        Me.lblCommessa.TabIndex = 53
        Me.lblCommessa.Text = "Commessa:"
        Me.lblCommessa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmLavoro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 516)
        Me.Controls.Add(Me.uiPanel0)
        Me.Controls.Add(Me.uipCommand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLavoro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DATI LAVORO"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCommand.ResumeLayout(False)
        Me.uipCommandContainer.ResumeLayout(False)
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.tabsGrLavoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabsGrLavoro.ResumeLayout(False)
        Me.tabDatiLavoro.ResumeLayout(False)
        Me.tabDatiLavoro.PerformLayout()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMateriale.ResumeLayout(False)
        Me.tabMateriale.PerformLayout()
        Me.tabAllegati.ResumeLayout(False)
        CType(Me.gridAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllegatiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAttivita.ResumeLayout(False)
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabColli.ResumeLayout(False)
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTabDatiAttivita.ResumeLayout(False)
        Me.uiTabDatiAttivita.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
