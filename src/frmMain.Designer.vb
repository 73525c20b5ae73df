Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.Ribbon1 = New Janus.Windows.Ribbon.Ribbon
        Me.btnLogin = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnDesVar = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnImpostazioni = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTLavori = New Janus.Windows.Ribbon.RibbonTab
        Me.RGLavori = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnModificaLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnNuovoLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnDuplicaLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnFiltraLavori = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnRimuoviFiltroLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnStampaLavoro = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnAggiornaLavori = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCambiamenti = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup4 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnOreLavorate = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEtichettaOp1 = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup5 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnStampaEtichetteOrdiniClienti1 = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTConsegna = New Janus.Windows.Ribbon.RibbonTab
        Me.RGConsegna = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnModificaConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnNuovoConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnDuplicaConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnFiltraConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnRimuoviFiltroConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnStampaConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnAggiornaConsegna = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCambiamenti1 = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup6 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnOreLavorate1 = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEtichettaOp2 = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup7 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnStampaEtichetteOrdiniClienti2 = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTArchivio = New Janus.Windows.Ribbon.RibbonTab
        Me.RGArchivio = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnModificaArchivio = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnDuplicaArchivio = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaArchivio = New Janus.Windows.Ribbon.ButtonCommand
        Me.ButtonCommand1 = New Janus.Windows.Ribbon.ButtonCommand
        Me.ButtonCommand2 = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnStampaArchivio = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnAggiornaArchivio = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTMagazzino = New Janus.Windows.Ribbon.RibbonTab
        Me.RGMagazzino = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnScaricoMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnControllaMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEsportaMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnInventarioMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.RGRichiesteMagazzino = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnRichiediMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnControllaRichiesteMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEsportaRichiesteMagazzino = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTMuda = New Janus.Windows.Ribbon.RibbonTab
        Me.RGMuda = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnInserisciMuda = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCommentiMuda = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnModificaMuda = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaMuda = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEsportaMuda = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTAttivita = New Janus.Windows.Ribbon.RibbonTab
        Me.RGAttivita = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnNuovaAttivita = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnSalvaAttivita = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaAttivita = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnModificaAttivita = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTReparti = New Janus.Windows.Ribbon.RibbonTab
        Me.RGReparti = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnNuovoReparto = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnSalvaReparto = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnCancellaReparto = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnModificaReparto = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTUtenti = New Janus.Windows.Ribbon.RibbonTab
        Me.RGUtenti = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnModificaUtente = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnNuovoUtente = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnEtichetteOp = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTArticoliCF = New Janus.Windows.Ribbon.RibbonTab
        Me.RibbonGroup2 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnSalvaArticoliCF = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnDatiArticoloCF = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnArticoliCFdaXLS = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnAnnullaModificheArticoliCF = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonGroup3 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnStampaEtichetteOrdiniClienti = New Janus.Windows.Ribbon.ButtonCommand
        Me.RTStatistica = New Janus.Windows.Ribbon.RibbonTab
        Me.RibbonGroup1 = New Janus.Windows.Ribbon.RibbonGroup
        Me.btnStatisticaLavori = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnStatisticaReparti = New Janus.Windows.Ribbon.ButtonCommand
        Me.btnStatisticaOperatori = New Janus.Windows.Ribbon.ButtonCommand
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiViewPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.uiViewPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.frmMainStatusBar = New Janus.Windows.Ribbon.RibbonStatusBar
        Me.lcUtente = New Janus.Windows.Ribbon.LabelCommand
        Me.lcData = New Janus.Windows.Ribbon.LabelCommand
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerInAttivita = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ButtonCommand3 = New Janus.Windows.Ribbon.ButtonCommand
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiViewPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiViewPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ribbon1
        '
        Me.Ribbon1.AllowMerge = False
        Me.Ribbon1.ControlBoxDoubleClickAction = Janus.Windows.Ribbon.ControlBoxDoubleClickAction.Maximize
        Me.Ribbon1.ControlBoxMenu.LeftCommands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnLogin, Me.btnDesVar, Me.btnImpostazioni})
        Me.Ribbon1.ControlBoxMenu.SuperTipSettings.ImageListProvider = Me.Ribbon1.ControlBoxMenu
        Me.Ribbon1.EnableGlassEffect = False
        Me.Ribbon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.ItemRows = 1
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Margin = New System.Windows.Forms.Padding(4)
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.ShowCustomizeButton = False
        Me.Ribbon1.ShowToolTips = False
        Me.Ribbon1.Size = New System.Drawing.Size(1016, 109)
        Me.Ribbon1.SuperTipComponent.AutoPopDelay = 2000
        Me.Ribbon1.SuperTipComponent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.SuperTipComponent.ImageList = Nothing
        Me.Ribbon1.TabIndex = 0
        Me.Ribbon1.TabMinWidth = 75
        Me.Ribbon1.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.RTLavori, Me.RTConsegna, Me.RTArchivio, Me.RTMagazzino, Me.RTMuda, Me.RTAttivita, Me.RTReparti, Me.RTUtenti, Me.RTArticoliCF, Me.RTStatistica})
        Me.Ribbon1.TabStripHeight = 30
        Me.Ribbon1.TitleBarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        '
        'btnLogin
        '
        Me.btnLogin.Description = "accesso al sistema tramite inserimento password"
        Me.btnLogin.DescriptionForegroundStyle.FontItalic = False
        Me.btnLogin.ForegroundStyle.FontBold = True
        Me.btnLogin.ForegroundStyle.FontItalic = False
        Me.btnLogin.ForegroundStyle.FontUnderline = False
        Me.btnLogin.Image = CType(resources.GetObject("btnLogin.Image"), System.Drawing.Image)
        Me.btnLogin.Key = "btnLogin"
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnLogin.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnLogin.SuperTipSettings.ImageListProvider = Me.btnLogin
        Me.btnLogin.Text = "Accesso Utente"
        '
        'btnDesVar
        '
        Me.btnDesVar.Description = "Permette di impostare le diciture dei menù a tendina"
        Me.btnDesVar.ForegroundStyle.FontBold = True
        Me.btnDesVar.Image = CType(resources.GetObject("btnDesVar.Image"), System.Drawing.Image)
        Me.btnDesVar.Key = "btnDesVar"
        Me.btnDesVar.Name = "btnDesVar"
        Me.btnDesVar.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnDesVar.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnDesVar.SuperTipSettings.ImageListProvider = Me.btnDesVar
        Me.btnDesVar.Text = "Definizioni"
        '
        'btnImpostazioni
        '
        Me.btnImpostazioni.ForegroundStyle.FontBold = True
        Me.btnImpostazioni.Image = CType(resources.GetObject("btnImpostazioni.Image"), System.Drawing.Image)
        Me.btnImpostazioni.Key = "btnImpostazioni"
        Me.btnImpostazioni.Name = "btnImpostazioni"
        Me.btnImpostazioni.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnImpostazioni.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnImpostazioni.SuperTipSettings.ImageListProvider = Me.btnImpostazioni
        Me.btnImpostazioni.Text = "Impostazioni"
        '
        'RTLavori
        '
        Me.RTLavori.ForegroundStyle.FontBold = False
        Me.RTLavori.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGLavori, Me.RibbonGroup4, Me.RibbonGroup5})
        Me.RTLavori.Image = CType(resources.GetObject("RTLavori.Image"), System.Drawing.Image)
        Me.RTLavori.Key = "RTLavori"
        Me.RTLavori.MergeOrder = 0
        Me.RTLavori.Name = "RTLavori"
        Me.RTLavori.Text = "In PRODUZ."
        '
        'RGLavori
        '
        Me.RGLavori.AllowAddToQuickAccessBar = False
        Me.RGLavori.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnModificaLavoro, Me.btnNuovoLavoro, Me.btnDuplicaLavoro, Me.btnCancellaLavoro, Me.btnFiltraLavori, Me.btnRimuoviFiltroLavoro, Me.btnStampaLavoro, Me.btnAggiornaLavori, Me.btnCambiamenti})
        Me.RGLavori.DialogButtonSuperTipSettings.ImageListProvider = Me.RGLavori
        Me.RGLavori.ForegroundStyle.FontBold = True
        Me.RGLavori.ForegroundStyle.FontItalic = False
        Me.RGLavori.ImageKey = ""
        Me.RGLavori.Key = "RGLavori"
        Me.RGLavori.MergeOrder = 0
        Me.RGLavori.Name = "RGLavori"
        Me.RGLavori.SuperTipSettings.ImageListProvider = Me.RGLavori
        Me.RGLavori.Text = "in Produzione"
        '
        'btnModificaLavoro
        '
        Me.btnModificaLavoro.Image = CType(resources.GetObject("btnModificaLavoro.Image"), System.Drawing.Image)
        Me.btnModificaLavoro.Key = "btnModificaLavoro"
        Me.btnModificaLavoro.Name = "btnModificaLavoro"
        Me.btnModificaLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaLavoro.SuperTipSettings.ImageListProvider = Me.btnModificaLavoro
        Me.btnModificaLavoro.Text = "Modifica"
        '
        'btnNuovoLavoro
        '
        Me.btnNuovoLavoro.Description = "Creazione Nuova Lavorazione"
        Me.btnNuovoLavoro.Image = CType(resources.GetObject("btnNuovoLavoro.Image"), System.Drawing.Image)
        Me.btnNuovoLavoro.Key = "btnNuovoLavoro"
        Me.btnNuovoLavoro.Name = "btnNuovoLavoro"
        Me.btnNuovoLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnNuovoLavoro.SuperTipSettings.ImageListProvider = Me.btnNuovoLavoro
        Me.btnNuovoLavoro.Text = "Nuovo"
        '
        'btnDuplicaLavoro
        '
        Me.btnDuplicaLavoro.Image = CType(resources.GetObject("btnDuplicaLavoro.Image"), System.Drawing.Image)
        Me.btnDuplicaLavoro.Key = "btnDuplicaLavoro"
        Me.btnDuplicaLavoro.Name = "btnDuplicaLavoro"
        Me.btnDuplicaLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnDuplicaLavoro.SuperTipSettings.ImageListProvider = Me.btnDuplicaLavoro
        Me.btnDuplicaLavoro.Text = "Duplica"
        '
        'btnCancellaLavoro
        '
        Me.btnCancellaLavoro.Image = CType(resources.GetObject("btnCancellaLavoro.Image"), System.Drawing.Image)
        Me.btnCancellaLavoro.Key = "btnCancellaLavoro"
        Me.btnCancellaLavoro.Name = "btnCancellaLavoro"
        Me.btnCancellaLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaLavoro.SuperTipSettings.ImageListProvider = Me.btnCancellaLavoro
        Me.btnCancellaLavoro.Text = "Cancella"
        '
        'btnFiltraLavori
        '
        Me.btnFiltraLavori.Image = CType(resources.GetObject("btnFiltraLavori.Image"), System.Drawing.Image)
        Me.btnFiltraLavori.Key = "btnFiltraLavori"
        Me.btnFiltraLavori.Name = "btnFiltraLavori"
        Me.btnFiltraLavori.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnFiltraLavori.SuperTipSettings.ImageListProvider = Me.btnFiltraLavori
        Me.btnFiltraLavori.Text = "Filtra"
        '
        'btnRimuoviFiltroLavoro
        '
        Me.btnRimuoviFiltroLavoro.Image = CType(resources.GetObject("btnRimuoviFiltroLavoro.Image"), System.Drawing.Image)
        Me.btnRimuoviFiltroLavoro.Key = "btnRimuoviFiltroLavoro"
        Me.btnRimuoviFiltroLavoro.Name = "btnRimuoviFiltroLavoro"
        Me.btnRimuoviFiltroLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnRimuoviFiltroLavoro.SuperTipSettings.ImageListProvider = Me.btnRimuoviFiltroLavoro
        Me.btnRimuoviFiltroLavoro.Text = "Rimuovi Filtro"
        '
        'btnStampaLavoro
        '
        Me.btnStampaLavoro.Image = CType(resources.GetObject("btnStampaLavoro.Image"), System.Drawing.Image)
        Me.btnStampaLavoro.Key = "btnStampaLavoro"
        Me.btnStampaLavoro.Name = "btnStampaLavoro"
        Me.btnStampaLavoro.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaLavoro.SuperTipSettings.ImageListProvider = Me.btnStampaLavoro
        Me.btnStampaLavoro.Text = "Stampa"
        '
        'btnAggiornaLavori
        '
        Me.btnAggiornaLavori.Image = CType(resources.GetObject("btnAggiornaLavori.Image"), System.Drawing.Image)
        Me.btnAggiornaLavori.Key = "btnAggiornaLavori"
        Me.btnAggiornaLavori.Name = "btnAggiornaLavori"
        Me.btnAggiornaLavori.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnAggiornaLavori.SuperTipSettings.ImageListProvider = Me.btnAggiornaLavori
        Me.btnAggiornaLavori.Text = "Aggiorna"
        '
        'btnCambiamenti
        '
        Me.btnCambiamenti.Image = CType(resources.GetObject("btnCambiamenti.Image"), System.Drawing.Image)
        Me.btnCambiamenti.Key = "btnCambiamenti"
        Me.btnCambiamenti.Name = "btnCambiamenti"
        Me.btnCambiamenti.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCambiamenti.SuperTipSettings.ImageListProvider = Me.btnCambiamenti
        Me.btnCambiamenti.Text = "Cambi"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.AllowAddToQuickAccessBar = False
        Me.RibbonGroup4.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnOreLavorate, Me.btnEtichettaOp1})
        Me.RibbonGroup4.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup4
        Me.RibbonGroup4.ForegroundStyle.FontBold = True
        Me.RibbonGroup4.Key = "RibbonGroup4"
        Me.RibbonGroup4.MergeOrder = 0
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.SuperTipSettings.ImageListProvider = Me.RibbonGroup4
        Me.RibbonGroup4.Text = "Operatore"
        '
        'btnOreLavorate
        '
        Me.btnOreLavorate.Icon = CType(resources.GetObject("btnOreLavorate.Icon"), System.Drawing.Icon)
        Me.btnOreLavorate.Key = "btnOreLavorate"
        Me.btnOreLavorate.Name = "btnOreLavorate"
        Me.btnOreLavorate.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnOreLavorate.SuperTipSettings.ImageListProvider = Me.btnOreLavorate
        Me.btnOreLavorate.Text = "Ore"
        '
        'btnEtichettaOp1
        '
        Me.btnEtichettaOp1.Image = CType(resources.GetObject("btnEtichettaOp1.Image"), System.Drawing.Image)
        Me.btnEtichettaOp1.Key = "btnEtichettaOp1"
        Me.btnEtichettaOp1.Name = "btnEtichettaOp1"
        Me.btnEtichettaOp1.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEtichettaOp1.SuperTipSettings.ImageListProvider = Me.btnEtichettaOp1
        Me.btnEtichettaOp1.Text = "Etichetta"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.AllowAddToQuickAccessBar = False
        Me.RibbonGroup5.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnStampaEtichetteOrdiniClienti1})
        Me.RibbonGroup5.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup5
        Me.RibbonGroup5.ForegroundStyle.FontBold = True
        Me.RibbonGroup5.Key = "RibbonGroup5"
        Me.RibbonGroup5.MergeOrder = 0
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.SuperTipSettings.ImageListProvider = Me.RibbonGroup5
        Me.RibbonGroup5.Text = "Etichette Cliente"
        '
        'btnStampaEtichetteOrdiniClienti1
        '
        Me.btnStampaEtichetteOrdiniClienti1.Image = CType(resources.GetObject("btnStampaEtichetteOrdiniClienti1.Image"), System.Drawing.Image)
        Me.btnStampaEtichetteOrdiniClienti1.Key = "btnStampaEtichetteOrdiniClienti"
        Me.btnStampaEtichetteOrdiniClienti1.Name = "btnStampaEtichetteOrdiniClienti1"
        Me.btnStampaEtichetteOrdiniClienti1.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaEtichetteOrdiniClienti1.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnStampaEtichetteOrdiniClienti1.SuperTipSettings.ImageListProvider = Me.btnStampaEtichetteOrdiniClienti1
        Me.btnStampaEtichetteOrdiniClienti1.Text = "da file CSV"
        '
        'RTConsegna
        '
        Me.RTConsegna.ForegroundStyle.FontBold = False
        Me.RTConsegna.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGConsegna, Me.RibbonGroup6, Me.RibbonGroup7})
        Me.RTConsegna.Image = CType(resources.GetObject("RTConsegna.Image"), System.Drawing.Image)
        Me.RTConsegna.Key = "RTConsegna"
        Me.RTConsegna.Name = "RTConsegna"
        Me.RTConsegna.Text = "in CONSEGNA"
        '
        'RGConsegna
        '
        Me.RGConsegna.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnModificaConsegna, Me.btnNuovoConsegna, Me.btnDuplicaConsegna, Me.btnCancellaConsegna, Me.btnFiltraConsegna, Me.btnRimuoviFiltroConsegna, Me.btnStampaConsegna, Me.btnAggiornaConsegna, Me.btnCambiamenti1})
        Me.RGConsegna.DialogButtonSuperTipSettings.ImageListProvider = Me.RGConsegna
        Me.RGConsegna.ForegroundStyle.FontBold = True
        Me.RGConsegna.ImageKey = ""
        Me.RGConsegna.Key = "RGConsegna"
        Me.RGConsegna.Name = "RGConsegna"
        Me.RGConsegna.SuperTipSettings.ImageListProvider = Me.RGConsegna
        Me.RGConsegna.Text = "in Consegna"
        '
        'btnModificaConsegna
        '
        Me.btnModificaConsegna.Image = CType(resources.GetObject("btnModificaConsegna.Image"), System.Drawing.Image)
        Me.btnModificaConsegna.Key = "btnModificaConsegna"
        Me.btnModificaConsegna.Name = "btnModificaConsegna"
        Me.btnModificaConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaConsegna.SuperTipSettings.ImageListProvider = Me.btnModificaConsegna
        Me.btnModificaConsegna.Text = "Modifica"
        '
        'btnNuovoConsegna
        '
        Me.btnNuovoConsegna.Image = CType(resources.GetObject("btnNuovoConsegna.Image"), System.Drawing.Image)
        Me.btnNuovoConsegna.Key = "btnNuovoConsegna"
        Me.btnNuovoConsegna.Name = "btnNuovoConsegna"
        Me.btnNuovoConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnNuovoConsegna.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnNuovoConsegna.SuperTipSettings.ImageListProvider = Me.btnNuovoConsegna
        Me.btnNuovoConsegna.Text = "Nuovo"
        '
        'btnDuplicaConsegna
        '
        Me.btnDuplicaConsegna.Image = CType(resources.GetObject("btnDuplicaConsegna.Image"), System.Drawing.Image)
        Me.btnDuplicaConsegna.Key = "btnDuplicaConsegna"
        Me.btnDuplicaConsegna.Name = "btnDuplicaConsegna"
        Me.btnDuplicaConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnDuplicaConsegna.SuperTipSettings.ImageListProvider = Me.btnDuplicaConsegna
        Me.btnDuplicaConsegna.Text = "Duplica"
        '
        'btnCancellaConsegna
        '
        Me.btnCancellaConsegna.Image = CType(resources.GetObject("btnCancellaConsegna.Image"), System.Drawing.Image)
        Me.btnCancellaConsegna.Key = "btnCancellaConsegna"
        Me.btnCancellaConsegna.Name = "btnCancellaConsegna"
        Me.btnCancellaConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaConsegna.SuperTipSettings.ImageListProvider = Me.btnCancellaConsegna
        Me.btnCancellaConsegna.Text = "Cancella"
        '
        'btnFiltraConsegna
        '
        Me.btnFiltraConsegna.Image = CType(resources.GetObject("btnFiltraConsegna.Image"), System.Drawing.Image)
        Me.btnFiltraConsegna.Key = "btnFiltraConsegna"
        Me.btnFiltraConsegna.Name = "btnFiltraConsegna"
        Me.btnFiltraConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnFiltraConsegna.SuperTipSettings.ImageListProvider = Me.btnFiltraConsegna
        Me.btnFiltraConsegna.Text = "Filtra"
        '
        'btnRimuoviFiltroConsegna
        '
        Me.btnRimuoviFiltroConsegna.Image = CType(resources.GetObject("btnRimuoviFiltroConsegna.Image"), System.Drawing.Image)
        Me.btnRimuoviFiltroConsegna.Key = "btnRimuoviFiltroConsegna"
        Me.btnRimuoviFiltroConsegna.Name = "btnRimuoviFiltroConsegna"
        Me.btnRimuoviFiltroConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnRimuoviFiltroConsegna.SuperTipSettings.ImageListProvider = Me.btnRimuoviFiltroConsegna
        Me.btnRimuoviFiltroConsegna.Text = "Rimuovi Filtro"
        '
        'btnStampaConsegna
        '
        Me.btnStampaConsegna.Image = CType(resources.GetObject("btnStampaConsegna.Image"), System.Drawing.Image)
        Me.btnStampaConsegna.Key = "btnStampaConsegna"
        Me.btnStampaConsegna.Name = "btnStampaConsegna"
        Me.btnStampaConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaConsegna.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnStampaConsegna.SuperTipSettings.ImageListProvider = Me.btnStampaConsegna
        Me.btnStampaConsegna.Text = "Stampa"
        '
        'btnAggiornaConsegna
        '
        Me.btnAggiornaConsegna.Image = CType(resources.GetObject("btnAggiornaConsegna.Image"), System.Drawing.Image)
        Me.btnAggiornaConsegna.Key = "btnAggiornaConsegna"
        Me.btnAggiornaConsegna.Name = "btnAggiornaConsegna"
        Me.btnAggiornaConsegna.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnAggiornaConsegna.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnAggiornaConsegna.SuperTipSettings.ImageListProvider = Me.btnAggiornaConsegna
        Me.btnAggiornaConsegna.Text = "Aggiorna"
        '
        'btnCambiamenti1
        '
        Me.btnCambiamenti1.Image = CType(resources.GetObject("btnCambiamenti1.Image"), System.Drawing.Image)
        Me.btnCambiamenti1.Key = "btnCambiamenti1"
        Me.btnCambiamenti1.Name = "btnCambiamenti1"
        Me.btnCambiamenti1.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCambiamenti1.SuperTipSettings.ImageListProvider = Me.btnCambiamenti1
        Me.btnCambiamenti1.Text = "Cambi"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.AllowAddToQuickAccessBar = False
        Me.RibbonGroup6.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnOreLavorate1, Me.btnEtichettaOp2})
        Me.RibbonGroup6.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup6
        Me.RibbonGroup6.ForegroundStyle.FontBold = True
        Me.RibbonGroup6.Key = "RibbonGroup6"
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.SuperTipSettings.ImageListProvider = Me.RibbonGroup6
        Me.RibbonGroup6.Text = "Operatore"
        '
        'btnOreLavorate1
        '
        Me.btnOreLavorate1.Icon = CType(resources.GetObject("btnOreLavorate1.Icon"), System.Drawing.Icon)
        Me.btnOreLavorate1.Key = "btnOreLavorate1"
        Me.btnOreLavorate1.Name = "btnOreLavorate1"
        Me.btnOreLavorate1.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnOreLavorate1.SuperTipSettings.ImageListProvider = Me.btnOreLavorate1
        Me.btnOreLavorate1.Text = "Ore"
        '
        'btnEtichettaOp2
        '
        Me.btnEtichettaOp2.Image = CType(resources.GetObject("btnEtichettaOp2.Image"), System.Drawing.Image)
        Me.btnEtichettaOp2.Key = "btnEtichettaOp2"
        Me.btnEtichettaOp2.Name = "btnEtichettaOp2"
        Me.btnEtichettaOp2.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEtichettaOp2.SuperTipSettings.ImageListProvider = Me.btnEtichettaOp2
        Me.btnEtichettaOp2.Text = "Etichetta"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.AllowAddToQuickAccessBar = False
        Me.RibbonGroup7.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnStampaEtichetteOrdiniClienti2})
        Me.RibbonGroup7.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup7
        Me.RibbonGroup7.ForegroundStyle.FontBold = True
        Me.RibbonGroup7.Key = "RibbonGroup7"
        Me.RibbonGroup7.Name = "RibbonGroup7"
        Me.RibbonGroup7.SuperTipSettings.ImageListProvider = Me.RibbonGroup7
        Me.RibbonGroup7.Text = "Etichette Cliente"
        '
        'btnStampaEtichetteOrdiniClienti2
        '
        Me.btnStampaEtichetteOrdiniClienti2.Image = CType(resources.GetObject("btnStampaEtichetteOrdiniClienti2.Image"), System.Drawing.Image)
        Me.btnStampaEtichetteOrdiniClienti2.Key = "btnStampaEtichetteOrdiniClienti"
        Me.btnStampaEtichetteOrdiniClienti2.Name = "btnStampaEtichetteOrdiniClienti2"
        Me.btnStampaEtichetteOrdiniClienti2.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaEtichetteOrdiniClienti2.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnStampaEtichetteOrdiniClienti2.SuperTipSettings.ImageListProvider = Me.btnStampaEtichetteOrdiniClienti2
        Me.btnStampaEtichetteOrdiniClienti2.Text = "da file CSV"
        '
        'RTArchivio
        '
        Me.RTArchivio.ForegroundStyle.FontBold = False
        Me.RTArchivio.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGArchivio})
        Me.RTArchivio.Image = CType(resources.GetObject("RTArchivio.Image"), System.Drawing.Image)
        Me.RTArchivio.Key = "RTArchivio"
        Me.RTArchivio.Name = "RTArchivio"
        Me.RTArchivio.Text = "TERMINATI"
        '
        'RGArchivio
        '
        Me.RGArchivio.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnModificaArchivio, Me.btnDuplicaArchivio, Me.btnCancellaArchivio, Me.ButtonCommand1, Me.ButtonCommand2, Me.btnStampaArchivio, Me.btnAggiornaArchivio})
        Me.RGArchivio.DialogButtonSuperTipSettings.ImageListProvider = Me.RGArchivio
        Me.RGArchivio.ForegroundStyle.FontBold = True
        Me.RGArchivio.ImageKey = ""
        Me.RGArchivio.Key = "RGArchivio"
        Me.RGArchivio.Name = "RGArchivio"
        Me.RGArchivio.SuperTipSettings.ImageListProvider = Me.RGArchivio
        Me.RGArchivio.Text = "Terminati"
        '
        'btnModificaArchivio
        '
        Me.btnModificaArchivio.Image = CType(resources.GetObject("btnModificaArchivio.Image"), System.Drawing.Image)
        Me.btnModificaArchivio.Key = "btnModificaArchivio"
        Me.btnModificaArchivio.Name = "btnModificaArchivio"
        Me.btnModificaArchivio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaArchivio.SuperTipSettings.ImageListProvider = Me.btnModificaArchivio
        Me.btnModificaArchivio.Text = "Modifica"
        '
        'btnDuplicaArchivio
        '
        Me.btnDuplicaArchivio.Image = CType(resources.GetObject("btnDuplicaArchivio.Image"), System.Drawing.Image)
        Me.btnDuplicaArchivio.Key = "btnDuplicaArchivio"
        Me.btnDuplicaArchivio.Name = "btnDuplicaArchivio"
        Me.btnDuplicaArchivio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnDuplicaArchivio.SuperTipSettings.ImageListProvider = Me.btnDuplicaArchivio
        Me.btnDuplicaArchivio.Text = "Duplica"
        '
        'btnCancellaArchivio
        '
        Me.btnCancellaArchivio.Image = CType(resources.GetObject("btnCancellaArchivio.Image"), System.Drawing.Image)
        Me.btnCancellaArchivio.Key = "btnCancellaArchivio"
        Me.btnCancellaArchivio.Name = "btnCancellaArchivio"
        Me.btnCancellaArchivio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaArchivio.SuperTipSettings.ImageListProvider = Me.btnCancellaArchivio
        Me.btnCancellaArchivio.Text = "Cancella"
        '
        'ButtonCommand1
        '
        Me.ButtonCommand1.Image = CType(resources.GetObject("ButtonCommand1.Image"), System.Drawing.Image)
        Me.ButtonCommand1.Key = "btnFiltroArchivio"
        Me.ButtonCommand1.Name = "ButtonCommand1"
        Me.ButtonCommand1.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.ButtonCommand1.SuperTipSettings.ImageListProvider = Me.ButtonCommand1
        Me.ButtonCommand1.Text = "Filtra"
        '
        'ButtonCommand2
        '
        Me.ButtonCommand2.Image = CType(resources.GetObject("ButtonCommand2.Image"), System.Drawing.Image)
        Me.ButtonCommand2.Key = "btnRimuoviFiltroArchivio"
        Me.ButtonCommand2.Name = "ButtonCommand2"
        Me.ButtonCommand2.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.ButtonCommand2.SuperTipSettings.ImageListProvider = Me.ButtonCommand2
        Me.ButtonCommand2.Text = "Rimuovi Filtro"
        '
        'btnStampaArchivio
        '
        Me.btnStampaArchivio.Image = CType(resources.GetObject("btnStampaArchivio.Image"), System.Drawing.Image)
        Me.btnStampaArchivio.Key = "btnStampaArchivio"
        Me.btnStampaArchivio.Name = "btnStampaArchivio"
        Me.btnStampaArchivio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaArchivio.SuperTipSettings.ImageListProvider = Me.btnStampaArchivio
        Me.btnStampaArchivio.Text = "Stampa"
        '
        'btnAggiornaArchivio
        '
        Me.btnAggiornaArchivio.Image = CType(resources.GetObject("btnAggiornaArchivio.Image"), System.Drawing.Image)
        Me.btnAggiornaArchivio.Key = "btnAggiornaArchivio"
        Me.btnAggiornaArchivio.Name = "btnAggiornaArchivio"
        Me.btnAggiornaArchivio.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnAggiornaArchivio.SuperTipSettings.ImageListProvider = Me.btnAggiornaArchivio
        Me.btnAggiornaArchivio.Text = "Aggiorna Vista"
        '
        'RTMagazzino
        '
        Me.RTMagazzino.ForegroundStyle.FontBold = False
        Me.RTMagazzino.ForegroundStyle.FontItalic = False
        Me.RTMagazzino.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGMagazzino, Me.RGRichiesteMagazzino})
        Me.RTMagazzino.Image = CType(resources.GetObject("RTMagazzino.Image"), System.Drawing.Image)
        Me.RTMagazzino.Key = "RTMagazzino"
        Me.RTMagazzino.Name = "RTMagazzino"
        Me.RTMagazzino.Text = "Magazzino"
        '
        'RGMagazzino
        '
        Me.RGMagazzino.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnScaricoMagazzino, Me.btnControllaMagazzino, Me.btnEsportaMagazzino, Me.btnInventarioMagazzino})
        Me.RGMagazzino.DialogButtonSuperTipSettings.ImageListProvider = Me.RGMagazzino
        Me.RGMagazzino.ForegroundStyle.FontBold = True
        Me.RGMagazzino.ImageKey = ""
        Me.RGMagazzino.Key = "RGMagazzino"
        Me.RGMagazzino.Name = "RGMagazzino"
        Me.RGMagazzino.SuperTipSettings.ImageListProvider = Me.RGMagazzino
        Me.RGMagazzino.Text = "Magazzino"
        '
        'btnScaricoMagazzino
        '
        Me.btnScaricoMagazzino.Key = "btnScaricoMagazzino"
        Me.btnScaricoMagazzino.Name = "btnScaricoMagazzino"
        Me.btnScaricoMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnScaricoMagazzino.SuperTipSettings.ImageListProvider = Me.btnScaricoMagazzino
        Me.btnScaricoMagazzino.Text = "Scarica"
        '
        'btnControllaMagazzino
        '
        Me.btnControllaMagazzino.Key = "btnControlloMagazzino"
        Me.btnControllaMagazzino.Name = "btnControllaMagazzino"
        Me.btnControllaMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnControllaMagazzino.SuperTipSettings.ImageListProvider = Me.btnControllaMagazzino
        Me.btnControllaMagazzino.Text = "Controlla"
        '
        'btnEsportaMagazzino
        '
        Me.btnEsportaMagazzino.Key = "btnEsportaMagazzino"
        Me.btnEsportaMagazzino.Name = "btnEsportaMagazzino"
        Me.btnEsportaMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEsportaMagazzino.SuperTipSettings.ImageListProvider = Me.btnEsportaMagazzino
        Me.btnEsportaMagazzino.Text = "Esporta"
        '
        'btnInventarioMagazzino
        '
        Me.btnInventarioMagazzino.Key = "btnInventarioMagazzino"
        Me.btnInventarioMagazzino.Name = "btnInventarioMagazzino"
        Me.btnInventarioMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnInventarioMagazzino.SuperTipSettings.ImageListProvider = Me.btnInventarioMagazzino
        Me.btnInventarioMagazzino.Text = "Inventario"
        '
        'RGRichiesteMagazzino
        '
        Me.RGRichiesteMagazzino.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnRichiediMagazzino, Me.btnControllaRichiesteMagazzino, Me.btnEsportaRichiesteMagazzino})
        Me.RGRichiesteMagazzino.DialogButtonSuperTipSettings.ImageListProvider = Me.RGRichiesteMagazzino
        Me.RGRichiesteMagazzino.ForegroundStyle.FontBold = True
        Me.RGRichiesteMagazzino.Key = "RGRichiesteMagazzino"
        Me.RGRichiesteMagazzino.Name = "RGRichiesteMagazzino"
        Me.RGRichiesteMagazzino.SuperTipSettings.ImageListProvider = Me.RGRichiesteMagazzino
        Me.RGRichiesteMagazzino.Text = "Richiesta Materiale"
        '
        'btnRichiediMagazzino
        '
        Me.btnRichiediMagazzino.Key = "btnRichiediMagazzino"
        Me.btnRichiediMagazzino.Name = "btnRichiediMagazzino"
        Me.btnRichiediMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnRichiediMagazzino.SuperTipSettings.ImageListProvider = Me.btnRichiediMagazzino
        Me.btnRichiediMagazzino.Text = "Richiedi"
        '
        'btnControllaRichiesteMagazzino
        '
        Me.btnControllaRichiesteMagazzino.Key = "btnControllaRichiesteMagazzino"
        Me.btnControllaRichiesteMagazzino.Name = "btnControllaRichiesteMagazzino"
        Me.btnControllaRichiesteMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnControllaRichiesteMagazzino.SuperTipSettings.ImageListProvider = Me.btnControllaRichiesteMagazzino
        Me.btnControllaRichiesteMagazzino.Text = "Controlla"
        '
        'btnEsportaRichiesteMagazzino
        '
        Me.btnEsportaRichiesteMagazzino.Key = "btnEsportaRichiesteMagazzino"
        Me.btnEsportaRichiesteMagazzino.Name = "btnEsportaRichiesteMagazzino"
        Me.btnEsportaRichiesteMagazzino.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEsportaRichiesteMagazzino.SuperTipSettings.ImageListProvider = Me.btnEsportaRichiesteMagazzino
        Me.btnEsportaRichiesteMagazzino.Text = "Esporta"
        '
        'RTMuda
        '
        Me.RTMuda.ForegroundStyle.FontBold = False
        Me.RTMuda.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGMuda})
        Me.RTMuda.Image = CType(resources.GetObject("RTMuda.Image"), System.Drawing.Image)
        Me.RTMuda.Key = "RTMuda"
        Me.RTMuda.Name = "RTMuda"
        Me.RTMuda.Text = "MUDA"
        '
        'RGMuda
        '
        Me.RGMuda.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnInserisciMuda, Me.btnCommentiMuda, Me.btnModificaMuda, Me.btnCancellaMuda, Me.btnEsportaMuda})
        Me.RGMuda.DialogButtonSuperTipSettings.ImageListProvider = Me.RGMuda
        Me.RGMuda.ForegroundStyle.FontBold = True
        Me.RGMuda.ImageKey = ""
        Me.RGMuda.Key = "RGMuda"
        Me.RGMuda.Name = "RGMuda"
        Me.RGMuda.SuperTipSettings.ImageListProvider = Me.RGMuda
        Me.RGMuda.Text = "MUDA"
        '
        'btnInserisciMuda
        '
        Me.btnInserisciMuda.Image = CType(resources.GetObject("btnInserisciMuda.Image"), System.Drawing.Image)
        Me.btnInserisciMuda.Key = "btnInserisciMuda"
        Me.btnInserisciMuda.Name = "btnInserisciMuda"
        Me.btnInserisciMuda.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnInserisciMuda.Style = Janus.Windows.Ribbon.CommandStyle.TextImage
        Me.btnInserisciMuda.SuperTipSettings.ImageListProvider = Me.btnInserisciMuda
        Me.btnInserisciMuda.Text = "Inserisci"
        '
        'btnCommentiMuda
        '
        Me.btnCommentiMuda.Image = CType(resources.GetObject("btnCommentiMuda.Image"), System.Drawing.Image)
        Me.btnCommentiMuda.Key = "btnCommentiMuda"
        Me.btnCommentiMuda.Name = "btnCommentiMuda"
        Me.btnCommentiMuda.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCommentiMuda.SuperTipSettings.ImageListProvider = Me.btnCommentiMuda
        Me.btnCommentiMuda.Text = "Inserisci commento"
        '
        'btnModificaMuda
        '
        Me.btnModificaMuda.Image = CType(resources.GetObject("btnModificaMuda.Image"), System.Drawing.Image)
        Me.btnModificaMuda.Key = "btnModificaMuda"
        Me.btnModificaMuda.Name = "btnModificaMuda"
        Me.btnModificaMuda.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaMuda.SuperTipSettings.ImageListProvider = Me.btnModificaMuda
        Me.btnModificaMuda.Text = "Modifica"
        '
        'btnCancellaMuda
        '
        Me.btnCancellaMuda.Image = CType(resources.GetObject("btnCancellaMuda.Image"), System.Drawing.Image)
        Me.btnCancellaMuda.Key = "btnCancellaMuda"
        Me.btnCancellaMuda.Name = "btnCancellaMuda"
        Me.btnCancellaMuda.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaMuda.SuperTipSettings.ImageListProvider = Me.btnCancellaMuda
        Me.btnCancellaMuda.Text = "Cancella"
        '
        'btnEsportaMuda
        '
        Me.btnEsportaMuda.Image = CType(resources.GetObject("btnEsportaMuda.Image"), System.Drawing.Image)
        Me.btnEsportaMuda.Key = "btnEsportaMuda"
        Me.btnEsportaMuda.Name = "btnEsportaMuda"
        Me.btnEsportaMuda.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEsportaMuda.SuperTipSettings.ImageListProvider = Me.btnEsportaMuda
        Me.btnEsportaMuda.Text = "Esporta"
        '
        'RTAttivita
        '
        Me.RTAttivita.ForegroundStyle.FontBold = False
        Me.RTAttivita.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGAttivita})
        Me.RTAttivita.Image = CType(resources.GetObject("RTAttivita.Image"), System.Drawing.Image)
        Me.RTAttivita.Key = "RTAttivita"
        Me.RTAttivita.Name = "RTAttivita"
        Me.RTAttivita.Text = "Attività"
        '
        'RGAttivita
        '
        Me.RGAttivita.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnNuovaAttivita, Me.btnSalvaAttivita, Me.btnCancellaAttivita, Me.btnModificaAttivita})
        Me.RGAttivita.DialogButtonSuperTipSettings.ImageListProvider = Me.RGAttivita
        Me.RGAttivita.ForegroundStyle.FontBold = True
        Me.RGAttivita.ImageKey = ""
        Me.RGAttivita.Key = "RGAttivita"
        Me.RGAttivita.Name = "RGAttivita"
        Me.RGAttivita.SuperTipSettings.ImageListProvider = Me.RGAttivita
        Me.RGAttivita.Text = "Attivita"
        '
        'btnNuovaAttivita
        '
        Me.btnNuovaAttivita.Image = CType(resources.GetObject("btnNuovaAttivita.Image"), System.Drawing.Image)
        Me.btnNuovaAttivita.Key = "btnNuovaAttivita"
        Me.btnNuovaAttivita.Name = "btnNuovaAttivita"
        Me.btnNuovaAttivita.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnNuovaAttivita.SuperTipSettings.ImageListProvider = Me.btnNuovaAttivita
        Me.btnNuovaAttivita.Text = "Nuova"
        '
        'btnSalvaAttivita
        '
        Me.btnSalvaAttivita.Image = CType(resources.GetObject("btnSalvaAttivita.Image"), System.Drawing.Image)
        Me.btnSalvaAttivita.Key = "btnSalvaAttivita"
        Me.btnSalvaAttivita.Name = "btnSalvaAttivita"
        Me.btnSalvaAttivita.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnSalvaAttivita.SuperTipSettings.ImageListProvider = Me.btnSalvaAttivita
        Me.btnSalvaAttivita.Text = "Salva"
        '
        'btnCancellaAttivita
        '
        Me.btnCancellaAttivita.Image = CType(resources.GetObject("btnCancellaAttivita.Image"), System.Drawing.Image)
        Me.btnCancellaAttivita.Key = "btnCancellaAttivita"
        Me.btnCancellaAttivita.Name = "btnCancellaAttivita"
        Me.btnCancellaAttivita.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaAttivita.SuperTipSettings.ImageListProvider = Me.btnCancellaAttivita
        Me.btnCancellaAttivita.Text = "Cancella"
        '
        'btnModificaAttivita
        '
        Me.btnModificaAttivita.Image = CType(resources.GetObject("btnModificaAttivita.Image"), System.Drawing.Image)
        Me.btnModificaAttivita.Key = "btnModificaAttivita"
        Me.btnModificaAttivita.Name = "btnModificaAttivita"
        Me.btnModificaAttivita.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaAttivita.SuperTipSettings.ImageListProvider = Me.btnModificaAttivita
        Me.btnModificaAttivita.Text = "Modifica"
        '
        'RTReparti
        '
        Me.RTReparti.ForegroundStyle.FontBold = False
        Me.RTReparti.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGReparti})
        Me.RTReparti.Image = CType(resources.GetObject("RTReparti.Image"), System.Drawing.Image)
        Me.RTReparti.Key = "RTReparti"
        Me.RTReparti.Name = "RTReparti"
        Me.RTReparti.Text = "Reparti"
        '
        'RGReparti
        '
        Me.RGReparti.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnNuovoReparto, Me.btnSalvaReparto, Me.btnCancellaReparto, Me.btnModificaReparto})
        Me.RGReparti.DialogButtonSuperTipSettings.ImageListProvider = Me.RGReparti
        Me.RGReparti.ForegroundStyle.FontBold = True
        Me.RGReparti.ImageKey = ""
        Me.RGReparti.Key = "RGReparti"
        Me.RGReparti.Name = "RGReparti"
        Me.RGReparti.SuperTipSettings.ImageListProvider = Me.RGReparti
        Me.RGReparti.Text = "Reparti"
        '
        'btnNuovoReparto
        '
        Me.btnNuovoReparto.Image = CType(resources.GetObject("btnNuovoReparto.Image"), System.Drawing.Image)
        Me.btnNuovoReparto.Key = "btnNuovoReparto"
        Me.btnNuovoReparto.Name = "btnNuovoReparto"
        Me.btnNuovoReparto.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnNuovoReparto.SuperTipSettings.ImageListProvider = Me.btnNuovoReparto
        Me.btnNuovoReparto.Text = "Nuovo"
        '
        'btnSalvaReparto
        '
        Me.btnSalvaReparto.Image = CType(resources.GetObject("btnSalvaReparto.Image"), System.Drawing.Image)
        Me.btnSalvaReparto.Key = "btnSalvaReparto"
        Me.btnSalvaReparto.Name = "btnSalvaReparto"
        Me.btnSalvaReparto.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnSalvaReparto.SuperTipSettings.ImageListProvider = Me.btnSalvaReparto
        Me.btnSalvaReparto.Text = "Salva"
        '
        'btnCancellaReparto
        '
        Me.btnCancellaReparto.Image = CType(resources.GetObject("btnCancellaReparto.Image"), System.Drawing.Image)
        Me.btnCancellaReparto.Key = "btnCancellaReparto"
        Me.btnCancellaReparto.Name = "btnCancellaReparto"
        Me.btnCancellaReparto.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnCancellaReparto.SuperTipSettings.ImageListProvider = Me.btnCancellaReparto
        Me.btnCancellaReparto.Text = "Cancella"
        '
        'btnModificaReparto
        '
        Me.btnModificaReparto.Image = CType(resources.GetObject("btnModificaReparto.Image"), System.Drawing.Image)
        Me.btnModificaReparto.Key = "btnModificaReparto"
        Me.btnModificaReparto.Name = "btnModificaReparto"
        Me.btnModificaReparto.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaReparto.SuperTipSettings.ImageListProvider = Me.btnModificaReparto
        Me.btnModificaReparto.Text = "Modifica"
        '
        'RTUtenti
        '
        Me.RTUtenti.ForegroundStyle.FontBold = False
        Me.RTUtenti.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RGUtenti})
        Me.RTUtenti.Image = CType(resources.GetObject("RTUtenti.Image"), System.Drawing.Image)
        Me.RTUtenti.Key = "RTUtenti"
        Me.RTUtenti.Name = "RTUtenti"
        Me.RTUtenti.Text = "Utenti"
        '
        'RGUtenti
        '
        Me.RGUtenti.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnModificaUtente, Me.btnNuovoUtente, Me.btnEtichetteOp})
        Me.RGUtenti.DialogButtonSuperTipSettings.ImageListProvider = Me.RGUtenti
        Me.RGUtenti.ForegroundStyle.FontBold = True
        Me.RGUtenti.ImageKey = ""
        Me.RGUtenti.Key = "RGUtenti"
        Me.RGUtenti.Name = "RGUtenti"
        Me.RGUtenti.SuperTipSettings.ImageListProvider = Me.RGUtenti
        Me.RGUtenti.Text = "Utente"
        '
        'btnModificaUtente
        '
        Me.btnModificaUtente.Image = CType(resources.GetObject("btnModificaUtente.Image"), System.Drawing.Image)
        Me.btnModificaUtente.Key = "btnModificaUtente"
        Me.btnModificaUtente.Name = "btnModificaUtente"
        Me.btnModificaUtente.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnModificaUtente.SuperTipSettings.ImageListProvider = Me.btnModificaUtente
        Me.btnModificaUtente.Text = "Modifica"
        '
        'btnNuovoUtente
        '
        Me.btnNuovoUtente.Image = CType(resources.GetObject("btnNuovoUtente.Image"), System.Drawing.Image)
        Me.btnNuovoUtente.Key = "btnNuovoUtente"
        Me.btnNuovoUtente.Name = "btnNuovoUtente"
        Me.btnNuovoUtente.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnNuovoUtente.SuperTipSettings.ImageListProvider = Me.btnNuovoUtente
        Me.btnNuovoUtente.Text = "Nuovo"
        '
        'btnEtichetteOp
        '
        Me.btnEtichetteOp.Image = CType(resources.GetObject("btnEtichetteOp.Image"), System.Drawing.Image)
        Me.btnEtichetteOp.Key = "btnEtichetteOp"
        Me.btnEtichetteOp.Name = "btnEtichetteOp"
        Me.btnEtichetteOp.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnEtichetteOp.SuperTipSettings.ImageListProvider = Me.btnEtichetteOp
        Me.btnEtichetteOp.Text = "Etichetta"
        '
        'RTArticoliCF
        '
        Me.RTArticoliCF.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RibbonGroup2, Me.RibbonGroup3})
        Me.RTArticoliCF.Image = CType(resources.GetObject("RTArticoliCF.Image"), System.Drawing.Image)
        Me.RTArticoliCF.Key = "RTArticoliCF"
        Me.RTArticoliCF.Name = "RTArticoliCF"
        Me.RTArticoliCF.Text = "Etichette Cl."
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnSalvaArticoliCF, Me.btnDatiArticoloCF, Me.btnArticoliCFdaXLS, Me.btnAnnullaModificheArticoliCF})
        Me.RibbonGroup2.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.ImageKey = ""
        Me.RibbonGroup2.Key = "RGArticoliCF"
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.SuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Text = "Etichette Clienti"
        '
        'btnSalvaArticoliCF
        '
        Me.btnSalvaArticoliCF.Image = CType(resources.GetObject("btnSalvaArticoliCF.Image"), System.Drawing.Image)
        Me.btnSalvaArticoliCF.Key = "btnSalvaArticoliCF"
        Me.btnSalvaArticoliCF.Name = "btnSalvaArticoliCF"
        Me.btnSalvaArticoliCF.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnSalvaArticoliCF.SuperTipSettings.ImageListProvider = Me.btnSalvaArticoliCF
        Me.btnSalvaArticoliCF.Text = "Salva"
        '
        'btnDatiArticoloCF
        '
        Me.btnDatiArticoloCF.Image = CType(resources.GetObject("btnDatiArticoloCF.Image"), System.Drawing.Image)
        Me.btnDatiArticoloCF.Key = "btnDatiArticoloCF"
        Me.btnDatiArticoloCF.Name = "btnDatiArticoloCF"
        Me.btnDatiArticoloCF.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnDatiArticoloCF.SuperTipSettings.ImageListProvider = Me.btnDatiArticoloCF
        Me.btnDatiArticoloCF.Text = " Articoli"
        '
        'btnArticoliCFdaXLS
        '
        Me.btnArticoliCFdaXLS.Image = CType(resources.GetObject("btnArticoliCFdaXLS.Image"), System.Drawing.Image)
        Me.btnArticoliCFdaXLS.Key = "btnArticoliCFdaXLS"
        Me.btnArticoliCFdaXLS.Name = "btnArticoliCFdaXLS"
        Me.btnArticoliCFdaXLS.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnArticoliCFdaXLS.SuperTipSettings.ImageListProvider = Me.btnArticoliCFdaXLS
        Me.btnArticoliCFdaXLS.Text = "Importa da CSV"
        '
        'btnAnnullaModificheArticoliCF
        '
        Me.btnAnnullaModificheArticoliCF.Image = CType(resources.GetObject("btnAnnullaModificheArticoliCF.Image"), System.Drawing.Image)
        Me.btnAnnullaModificheArticoliCF.Key = "btnAnnullaModificheArticoliCF"
        Me.btnAnnullaModificheArticoliCF.Name = "btnAnnullaModificheArticoliCF"
        Me.btnAnnullaModificheArticoliCF.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnAnnullaModificheArticoliCF.SuperTipSettings.ImageListProvider = Me.btnAnnullaModificheArticoliCF
        Me.btnAnnullaModificheArticoliCF.Text = "Annulla Modifiche"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnStampaEtichetteOrdiniClienti})
        Me.RibbonGroup3.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup3
        Me.RibbonGroup3.Key = "RibbonGroup3"
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.SuperTipSettings.ImageListProvider = Me.RibbonGroup3
        Me.RibbonGroup3.Text = "Etichette Ordini Cliente"
        '
        'btnStampaEtichetteOrdiniClienti
        '
        Me.btnStampaEtichetteOrdiniClienti.Image = CType(resources.GetObject("btnStampaEtichetteOrdiniClienti.Image"), System.Drawing.Image)
        Me.btnStampaEtichetteOrdiniClienti.Key = "btnStampaEtichetteOrdiniClienti"
        Me.btnStampaEtichetteOrdiniClienti.Name = "btnStampaEtichetteOrdiniClienti"
        Me.btnStampaEtichetteOrdiniClienti.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStampaEtichetteOrdiniClienti.SuperTipSettings.ImageListProvider = Me.btnStampaEtichetteOrdiniClienti
        Me.btnStampaEtichetteOrdiniClienti.Text = "Stampa da CSV"
        '
        'RTStatistica
        '
        Me.RTStatistica.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RibbonGroup1})
        Me.RTStatistica.Image = CType(resources.GetObject("RTStatistica.Image"), System.Drawing.Image)
        Me.RTStatistica.Key = "RTStatistica"
        Me.RTStatistica.Name = "RTStatistica"
        Me.RTStatistica.Text = "Statistiche"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnStatisticaLavori, Me.btnStatisticaReparti, Me.btnStatisticaOperatori})
        Me.RibbonGroup1.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.ImageKey = ""
        Me.RibbonGroup1.Key = "RBStatistica"
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.SuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Text = "Statistiche"
        '
        'btnStatisticaLavori
        '
        Me.btnStatisticaLavori.Image = CType(resources.GetObject("btnStatisticaLavori.Image"), System.Drawing.Image)
        Me.btnStatisticaLavori.Key = "btnStatisticaLavori"
        Me.btnStatisticaLavori.Name = "btnStatisticaLavori"
        Me.btnStatisticaLavori.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStatisticaLavori.SuperTipSettings.ImageListProvider = Me.btnStatisticaLavori
        Me.btnStatisticaLavori.Text = "Lavori"
        '
        'btnStatisticaReparti
        '
        Me.btnStatisticaReparti.Image = CType(resources.GetObject("btnStatisticaReparti.Image"), System.Drawing.Image)
        Me.btnStatisticaReparti.Key = "btnStatisticaReparti"
        Me.btnStatisticaReparti.Name = "btnStatisticaReparti"
        Me.btnStatisticaReparti.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStatisticaReparti.SuperTipSettings.ImageListProvider = Me.btnStatisticaReparti
        Me.btnStatisticaReparti.Text = "Reparti"
        '
        'btnStatisticaOperatori
        '
        Me.btnStatisticaOperatori.Image = CType(resources.GetObject("btnStatisticaOperatori.Image"), System.Drawing.Image)
        Me.btnStatisticaOperatori.Key = "btnStatisticaOperatori"
        Me.btnStatisticaOperatori.Name = "btnStatisticaOperatori"
        Me.btnStatisticaOperatori.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.btnStatisticaOperatori.SuperTipSettings.ImageListProvider = Me.btnStatisticaOperatori
        Me.btnStatisticaOperatori.Text = "Operatori"
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.TabbedMdi = True
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiViewPanel.Id = New System.Guid("f25c3b03-d4f4-4f28-a46d-a82770ae3c82")
        Me.UiPanelManager1.Panels.Add(Me.uiViewPanel)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f25c3b03-d4f4-4f28-a46d-a82770ae3c82"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(1010, 685), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f25c3b03-d4f4-4f28-a46d-a82770ae3c82"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'uiViewPanel
        '
        Me.uiViewPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiViewPanel.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.uiViewPanel.InnerContainer = Me.uiViewPanelContainer
        Me.uiViewPanel.Location = New System.Drawing.Point(3, 112)
        Me.uiViewPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.uiViewPanel.Name = "uiViewPanel"
        Me.uiViewPanel.Size = New System.Drawing.Size(1010, 685)
        Me.uiViewPanel.TabIndex = 4
        Me.uiViewPanel.Text = "Panel 0"
        '
        'uiViewPanelContainer
        '
        Me.uiViewPanelContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiViewPanelContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.uiViewPanelContainer.Name = "uiViewPanelContainer"
        Me.uiViewPanelContainer.Size = New System.Drawing.Size(1008, 683)
        Me.uiViewPanelContainer.TabIndex = 0
        '
        'frmMainStatusBar
        '
        Me.frmMainStatusBar.ImageSize = New System.Drawing.Size(16, 16)
        Me.frmMainStatusBar.LeftPanelCommands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.lcUtente})
        Me.frmMainStatusBar.Location = New System.Drawing.Point(0, 800)
        Me.frmMainStatusBar.Margin = New System.Windows.Forms.Padding(4)
        Me.frmMainStatusBar.Name = "frmMainStatusBar"
        Me.frmMainStatusBar.Office2007CustomColor = System.Drawing.Color.Empty
        Me.frmMainStatusBar.RightPanelCommands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.lcData})
        Me.frmMainStatusBar.ShowToolTips = False
        Me.frmMainStatusBar.Size = New System.Drawing.Size(1016, 28)
        Me.frmMainStatusBar.SuperTipComponent.AutoPopDelay = 2000
        Me.frmMainStatusBar.SuperTipComponent.ImageList = Nothing
        Me.frmMainStatusBar.TabIndex = 1
        Me.frmMainStatusBar.UseCompatibleTextRendering = False
        '
        'lcUtente
        '
        Me.lcUtente.Image = CType(resources.GetObject("lcUtente.Image"), System.Drawing.Image)
        Me.lcUtente.Key = "lcUtente"
        Me.lcUtente.Name = "lcUtente"
        Me.lcUtente.SuperTipSettings.ImageListProvider = Me.lcUtente
        Me.lcUtente.Text = "Utente"
        '
        'lcData
        '
        Me.lcData.Image = CType(resources.GetObject("lcData.Image"), System.Drawing.Image)
        Me.lcData.Key = "lcData"
        Me.lcData.Name = "lcData"
        Me.lcData.SuperTipSettings.ImageListProvider = Me.lcData
        Me.lcData.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TimerInAttivita
        '
        Me.TimerInAttivita.Interval = 60000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ButtonCommand3
        '
        Me.ButtonCommand3.Image = CType(resources.GetObject("ButtonCommand3.Image"), System.Drawing.Image)
        Me.ButtonCommand3.Key = "btnStampaEtichetteOrdiniClienti"
        Me.ButtonCommand3.Name = "btnStampaEtichetteOrdiniClienti"
        Me.ButtonCommand3.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Large
        Me.ButtonCommand3.SuperTipSettings.ImageListProvider = Me.ButtonCommand3
        Me.ButtonCommand3.Text = "Stampa da CSV"
        '
        'frmMain
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 828)
        Me.Controls.Add(Me.uiViewPanel)
        Me.Controls.Add(Me.Ribbon1)
        Me.Controls.Add(Me.frmMainStatusBar)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Attività Lavoro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiViewPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiViewPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
