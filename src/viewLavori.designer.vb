Partial Class viewLavori
    Inherits viewBase

#Region " Component Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewLavori))
        Dim gridLavori_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim UiColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim gridAllegati_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim gridColli_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.gridLavori = New Janus.Windows.GridEX.GridEX
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.lblSocieta = New System.Windows.Forms.Label
        Me.edSocieta = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.edNoteAmministrative = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblCodiceDocumento = New System.Windows.Forms.Label
        Me.edCodiceDocumento = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edStatoLavoro = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.edTipoLavoro = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblTipoConsegna = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.edDataDocumento = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edDataConsegna = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblDataConsegna = New System.Windows.Forms.Label
        Me.edLavorazione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblDocumento = New System.Windows.Forms.Label
        Me.edTipoDocumento = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edMezzoConsegna = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edRecapito = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edCliente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edReferente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblMezzoConsegna = New System.Windows.Forms.Label
        Me.lblCliente = New System.Windows.Forms.Label
        Me.lblTelefono = New System.Windows.Forms.Label
        Me.lblReferente = New System.Windows.Forms.Label
        Me.edMateriale = New Janus.Windows.GridEX.EditControls.EditBox
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipTabs = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipLavoro = New Janus.Windows.UI.Dock.UIPanel
        Me.uipLavoroContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.edCommessa = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LblCommessa = New System.Windows.Forms.Label
        Me.lblRuolo = New System.Windows.Forms.Label
        Me.lblSettore = New System.Windows.Forms.Label
        Me.edRuolo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edSettore = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.edOraConsegna = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.edRecapitoRef = New Janus.Windows.GridEX.EditControls.EditBox
        Me.uipMateriale = New Janus.Windows.UI.Dock.UIPanel
        Me.uipMaterialeContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblLavoroMateriale = New System.Windows.Forms.Label
        Me.lblClienteMateriale = New System.Windows.Forms.Label
        Me.uipAllegati = New Janus.Windows.UI.Dock.UIPanel
        Me.uipAllegatiContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnVisualizzaAllegato = New Janus.Windows.EditControls.UIButton
        Me.btnScaricaAllegato = New Janus.Windows.EditControls.UIButton
        Me.btnAggiungiAllegato = New Janus.Windows.EditControls.UIButton
        Me.btnRimuoviAllegato = New Janus.Windows.EditControls.UIButton
        Me.gridAllegati = New Janus.Windows.GridEX.GridEX
        Me.AllegatiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblLavoroAllegati = New System.Windows.Forms.Label
        Me.lblClienteAllegati = New System.Windows.Forms.Label
        Me.uipAttivita = New Janus.Windows.UI.Dock.UIPanel
        Me.uipAttivitaContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnFermo = New Janus.Windows.EditControls.UIButton
        Me.lblLavoroAttivita = New System.Windows.Forms.Label
        Me.lblClienteAttivita = New System.Windows.Forms.Label
        Me.btnTerminato = New Janus.Windows.EditControls.UIButton
        Me.btnInLavoro = New Janus.Windows.EditControls.UIButton
        Me.btnDaAvviare = New Janus.Windows.EditControls.UIButton
        Me.uipColli = New Janus.Windows.UI.Dock.UIPanel
        Me.uipColliContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnCreaEtichette = New Janus.Windows.EditControls.UIButton
        Me.btnCaricaColli = New Janus.Windows.EditControls.UIButton
        Me.lblLavoroColli = New System.Windows.Forms.Label
        Me.lblClienteColli = New System.Windows.Forms.Label
        Me.gridColli = New Janus.Windows.GridEX.GridEX
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridLavori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        CType(Me.uipTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTabs.SuspendLayout()
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipLavoro.SuspendLayout()
        Me.uipLavoroContainer.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.uipMateriale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMateriale.SuspendLayout()
        Me.uipMaterialeContainer.SuspendLayout()
        CType(Me.uipAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAllegati.SuspendLayout()
        Me.uipAllegatiContainer.SuspendLayout()
        CType(Me.gridAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllegatiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttivita.SuspendLayout()
        Me.uipAttivitaContainer.SuspendLayout()
        CType(Me.uipColli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipColli.SuspendLayout()
        Me.uipColliContainer.SuspendLayout()
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Selected
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.AlternateDock
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Integrated
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipMain
        '
        Me.uipMain.Id = New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2")
        Me.uipMain.StaticGroup = True
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.uipMain.Panels.Add(Me.uiPanelProva)
        Me.uipTabs.Id = New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032")
        Me.uipTabs.StaticGroup = True
        Me.uipLavoro.Id = New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70")
        Me.uipTabs.Panels.Add(Me.uipLavoro)
        Me.uipMateriale.Id = New System.Guid("4ec4dab2-2dac-4567-aa50-3876accdffca")
        Me.uipTabs.Panels.Add(Me.uipMateriale)
        Me.uipAllegati.Id = New System.Guid("6954f058-60f2-4ed3-a1d6-110c47fee815")
        Me.uipTabs.Panels.Add(Me.uipAllegati)
        Me.uipAttivita.Id = New System.Guid("29e74e9f-7331-47d0-a78e-49c00598cb90")
        Me.uipTabs.Panels.Add(Me.uipAttivita)
        Me.uipColli.Id = New System.Guid("92481f30-3b1a-4304-8ce5-c773d6d045df")
        Me.uipTabs.Panels.Add(Me.uipColli)
        Me.uipMain.Panels.Add(Me.uipTabs)
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Top, True, New System.Drawing.Size(1002, 627), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), 313, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, True, 310, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("4ec4dab2-2dac-4567-aa50-3876accdffca"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("6954f058-60f2-4ed3-a1d6-110c47fee815"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("29e74e9f-7331-47d0-a78e-49c00598cb90"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("92481f30-3b1a-4304-8ce5-c773d6d045df"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("4ec4dab2-2dac-4567-aa50-3876accdffca"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6954f058-60f2-4ed3-a1d6-110c47fee815"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("29e74e9f-7331-47d0-a78e-49c00598cb90"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("92481f30-3b1a-4304-8ce5-c773d6d045df"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uiPanelProva.Location = New System.Drawing.Point(0, 0)
        Me.uiPanelProva.Size = New System.Drawing.Size(1002, 313)
        Me.uiPanelProva.Text = "Stato Lavori"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.gridLavori)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(1000, 289)
        '
        'gridLavori
        '
        Me.gridLavori.BuiltInTextsData = resources.GetString("gridLavori.BuiltInTextsData")
        gridLavori_DesignTimeLayout.LayoutString = resources.GetString("gridLavori_DesignTimeLayout.LayoutString")
        Me.gridLavori.DesignTimeLayout = gridLavori_DesignTimeLayout
        Me.gridLavori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLavori.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.NextCell
        Me.gridLavori.FilterMode = Janus.Windows.GridEX.FilterMode.Excel
        Me.gridLavori.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridLavori.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseFormatStyle
        Me.gridLavori.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridLavori.FocusCellFormatStyle.FontSize = 10.0!
        Me.gridLavori.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridLavori.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavori.FocusStyle = Janus.Windows.GridEX.FocusStyle.Solid
        Me.gridLavori.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavori.FrozenColumns = 9
        Me.gridLavori.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gridLavori.HeaderFormatStyle.FontSize = 8.0!
        Me.gridLavori.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridLavori.Location = New System.Drawing.Point(0, 0)
        Me.gridLavori.Name = "gridLavori"
        Me.gridLavori.RecordNavigator = True
        Me.gridLavori.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gridLavori.SelectedFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Custom
        Me.gridLavori.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridLavori.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridLavori.SelectedFormatStyle.FontSize = 9.0!
        Me.gridLavori.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridLavori.SelectedFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavori.SelectedFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.gridLavori.SettingsKey = "gridLavori"
        Me.gridLavori.Size = New System.Drawing.Size(1000, 289)
        Me.gridLavori.TabIndex = 6
        Me.gridLavori.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridLavori.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        UiColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        UiColorScheme1.Name = "Scheme0"
        UiColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        UiColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(UiColorScheme1)
        '
        'lblSocieta
        '
        Me.lblSocieta.AutoSize = True
        Me.lblSocieta.BackColor = System.Drawing.Color.Transparent
        Me.lblSocieta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSocieta.Location = New System.Drawing.Point(254, 38)
        Me.lblSocieta.Name = "lblSocieta"
        Me.lblSocieta.Size = New System.Drawing.Size(46, 13)
        Me.lblSocieta.TabIndex = 26
        Me.lblSocieta.Text = "Società:"
        Me.lblSocieta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edSocieta
        '
        Me.edSocieta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSocieta.BackColor = System.Drawing.Color.White
        Me.edSocieta.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSocieta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSocieta.Location = New System.Drawing.Point(306, 33)
        Me.edSocieta.MaxLength = 20
        Me.edSocieta.Name = "edSocieta"
        Me.edSocieta.ReadOnly = True
        Me.edSocieta.Size = New System.Drawing.Size(677, 22)
        Me.edSocieta.TabIndex = 1
        Me.edSocieta.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edSocieta.VisualStyleManager = Me.VisualStyleManager1
        Me.edSocieta.WordWrap = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(11, 241)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(975, 1)
        Me.Label14.TabIndex = 24
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Note Amm.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteAmministrative
        '
        Me.edNoteAmministrative.BackColor = System.Drawing.Color.White
        Me.edNoteAmministrative.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edNoteAmministrative.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNoteAmministrative.Location = New System.Drawing.Point(78, 45)
        Me.edNoteAmministrative.MaxLength = 150
        Me.edNoteAmministrative.Multiline = True
        Me.edNoteAmministrative.Name = "edNoteAmministrative"
        Me.edNoteAmministrative.ReadOnly = True
        Me.edNoteAmministrative.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edNoteAmministrative.Size = New System.Drawing.Size(891, 50)
        Me.edNoteAmministrative.TabIndex = 7
        Me.edNoteAmministrative.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblCodiceDocumento
        '
        Me.lblCodiceDocumento.AutoSize = True
        Me.lblCodiceDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblCodiceDocumento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodiceDocumento.Location = New System.Drawing.Point(254, 71)
        Me.lblCodiceDocumento.Name = "lblCodiceDocumento"
        Me.lblCodiceDocumento.Size = New System.Drawing.Size(34, 13)
        Me.lblCodiceDocumento.TabIndex = 21
        Me.lblCodiceDocumento.Text = "Doc.:"
        Me.lblCodiceDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edCodiceDocumento
        '
        Me.edCodiceDocumento.BackColor = System.Drawing.Color.White
        Me.edCodiceDocumento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceDocumento.Location = New System.Drawing.Point(306, 66)
        Me.edCodiceDocumento.MaxLength = 150
        Me.edCodiceDocumento.Name = "edCodiceDocumento"
        Me.edCodiceDocumento.ReadOnly = True
        Me.edCodiceDocumento.Size = New System.Drawing.Size(478, 22)
        Me.edCodiceDocumento.TabIndex = 3
        Me.edCodiceDocumento.VisualStyleManager = Me.VisualStyleManager1
        Me.edCodiceDocumento.WordWrap = False
        '
        'edStatoLavoro
        '
        Me.edStatoLavoro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edStatoLavoro.BackColor = System.Drawing.Color.White
        Me.edStatoLavoro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edStatoLavoro.Location = New System.Drawing.Point(768, 254)
        Me.edStatoLavoro.MaxLength = 20
        Me.edStatoLavoro.Name = "edStatoLavoro"
        Me.edStatoLavoro.ReadOnly = True
        Me.edStatoLavoro.Size = New System.Drawing.Size(212, 22)
        Me.edStatoLavoro.TabIndex = 12
        Me.edStatoLavoro.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.edStatoLavoro.VisualStyleManager = Me.VisualStyleManager1
        Me.edStatoLavoro.WordWrap = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(721, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Stato:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edTipoLavoro
        '
        Me.edTipoLavoro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edTipoLavoro.BackColor = System.Drawing.Color.White
        Me.edTipoLavoro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edTipoLavoro.Location = New System.Drawing.Point(490, 254)
        Me.edTipoLavoro.MaxLength = 20
        Me.edTipoLavoro.Name = "edTipoLavoro"
        Me.edTipoLavoro.ReadOnly = True
        Me.edTipoLavoro.Size = New System.Drawing.Size(213, 22)
        Me.edTipoLavoro.TabIndex = 11
        Me.edTipoLavoro.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.edTipoLavoro.VisualStyleManager = Me.VisualStyleManager1
        Me.edTipoLavoro.WordWrap = False
        '
        'lblTipoConsegna
        '
        Me.lblTipoConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTipoConsegna.AutoSize = True
        Me.lblTipoConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoConsegna.Location = New System.Drawing.Point(438, 259)
        Me.lblTipoConsegna.Name = "lblTipoConsegna"
        Me.lblTipoConsegna.Size = New System.Drawing.Size(52, 13)
        Me.lblTipoConsegna.TabIndex = 16
        Me.lblTipoConsegna.Text = "Priorità:"
        Me.lblTipoConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(792, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Del:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDataDocumento
        '
        Me.edDataDocumento.BackColor = System.Drawing.Color.White
        Me.edDataDocumento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDataDocumento.Location = New System.Drawing.Point(824, 66)
        Me.edDataDocumento.MaxLength = 150
        Me.edDataDocumento.Name = "edDataDocumento"
        Me.edDataDocumento.ReadOnly = True
        Me.edDataDocumento.Size = New System.Drawing.Size(159, 22)
        Me.edDataDocumento.TabIndex = 4
        Me.edDataDocumento.VisualStyleManager = Me.VisualStyleManager1
        Me.edDataDocumento.WordWrap = False
        '
        'edDataConsegna
        '
        Me.edDataConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edDataConsegna.BackColor = System.Drawing.Color.White
        Me.edDataConsegna.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDataConsegna.Location = New System.Drawing.Point(89, 252)
        Me.edDataConsegna.MaxLength = 20
        Me.edDataConsegna.Name = "edDataConsegna"
        Me.edDataConsegna.ReadOnly = True
        Me.edDataConsegna.Size = New System.Drawing.Size(86, 22)
        Me.edDataConsegna.TabIndex = 9
        Me.edDataConsegna.VisualStyleManager = Me.VisualStyleManager1
        Me.edDataConsegna.WordWrap = False
        '
        'lblDataConsegna
        '
        Me.lblDataConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDataConsegna.AutoSize = True
        Me.lblDataConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblDataConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataConsegna.Location = New System.Drawing.Point(18, 258)
        Me.lblDataConsegna.Name = "lblDataConsegna"
        Me.lblDataConsegna.Size = New System.Drawing.Size(65, 13)
        Me.lblDataConsegna.TabIndex = 11
        Me.lblDataConsegna.Text = "Consegna:"
        Me.lblDataConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edLavorazione
        '
        Me.edLavorazione.BackColor = System.Drawing.Color.White
        Me.edLavorazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.edLavorazione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edLavorazione.Location = New System.Drawing.Point(78, 3)
        Me.edLavorazione.MaxLength = 255
        Me.edLavorazione.Multiline = True
        Me.edLavorazione.Name = "edLavorazione"
        Me.edLavorazione.ReadOnly = True
        Me.edLavorazione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edLavorazione.Size = New System.Drawing.Size(891, 36)
        Me.edLavorazione.TabIndex = 8
        Me.edLavorazione.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.Location = New System.Drawing.Point(14, 71)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(61, 13)
        Me.lblDocumento.TabIndex = 1
        Me.lblDocumento.Text = "Tipo Doc.:"
        Me.lblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edTipoDocumento
        '
        Me.edTipoDocumento.BackColor = System.Drawing.Color.White
        Me.edTipoDocumento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edTipoDocumento.Location = New System.Drawing.Point(89, 66)
        Me.edTipoDocumento.MaxLength = 150
        Me.edTipoDocumento.Name = "edTipoDocumento"
        Me.edTipoDocumento.ReadOnly = True
        Me.edTipoDocumento.Size = New System.Drawing.Size(159, 22)
        Me.edTipoDocumento.TabIndex = 2
        Me.edTipoDocumento.VisualStyleManager = Me.VisualStyleManager1
        Me.edTipoDocumento.WordWrap = False
        '
        'edMezzoConsegna
        '
        Me.edMezzoConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edMezzoConsegna.BackColor = System.Drawing.Color.White
        Me.edMezzoConsegna.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edMezzoConsegna.Location = New System.Drawing.Point(331, 254)
        Me.edMezzoConsegna.MaxLength = 20
        Me.edMezzoConsegna.Name = "edMezzoConsegna"
        Me.edMezzoConsegna.ReadOnly = True
        Me.edMezzoConsegna.Size = New System.Drawing.Size(97, 22)
        Me.edMezzoConsegna.TabIndex = 10
        Me.edMezzoConsegna.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.edMezzoConsegna.VisualStyleManager = Me.VisualStyleManager1
        Me.edMezzoConsegna.WordWrap = False
        '
        'edRecapito
        '
        Me.edRecapito.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edRecapito.BackColor = System.Drawing.Color.White
        Me.edRecapito.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRecapito.Location = New System.Drawing.Point(89, 210)
        Me.edRecapito.MaxLength = 20
        Me.edRecapito.Name = "edRecapito"
        Me.edRecapito.ReadOnly = True
        Me.edRecapito.Size = New System.Drawing.Size(215, 22)
        Me.edRecapito.TabIndex = 6
        Me.edRecapito.VisualStyleManager = Me.VisualStyleManager1
        Me.edRecapito.WordWrap = False
        '
        'edCliente
        '
        Me.edCliente.BackColor = System.Drawing.Color.White
        Me.edCliente.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCliente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCliente.Location = New System.Drawing.Point(89, 33)
        Me.edCliente.MaxLength = 20
        Me.edCliente.Name = "edCliente"
        Me.edCliente.ReadOnly = True
        Me.edCliente.Size = New System.Drawing.Size(159, 22)
        Me.edCliente.TabIndex = 0
        Me.edCliente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edCliente.VisualStyleManager = Me.VisualStyleManager1
        Me.edCliente.WordWrap = False
        '
        'edReferente
        '
        Me.edReferente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edReferente.BackColor = System.Drawing.Color.White
        Me.edReferente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edReferente.Location = New System.Drawing.Point(377, 210)
        Me.edReferente.MaxLength = 150
        Me.edReferente.Multiline = True
        Me.edReferente.Name = "edReferente"
        Me.edReferente.ReadOnly = True
        Me.edReferente.Size = New System.Drawing.Size(301, 22)
        Me.edReferente.TabIndex = 5
        Me.edReferente.VisualStyleManager = Me.VisualStyleManager1
        Me.edReferente.WordWrap = False
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(3, 0)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(69, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Lavorazione:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMezzoConsegna
        '
        Me.lblMezzoConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMezzoConsegna.AutoSize = True
        Me.lblMezzoConsegna.BackColor = System.Drawing.Color.Transparent
        Me.lblMezzoConsegna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMezzoConsegna.Location = New System.Drawing.Point(275, 259)
        Me.lblMezzoConsegna.Name = "lblMezzoConsegna"
        Me.lblMezzoConsegna.Size = New System.Drawing.Size(50, 13)
        Me.lblMezzoConsegna.TabIndex = 8
        Me.lblMezzoConsegna.Text = "a mezzo:"
        Me.lblMezzoConsegna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCliente.AutoSize = True
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(14, 38)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(49, 13)
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Text = "Cliente:"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefono
        '
        Me.lblTelefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefono.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefono.Location = New System.Drawing.Point(34, 214)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono.TabIndex = 7
        Me.lblTelefono.Text = "Recapiti:"
        Me.lblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReferente
        '
        Me.lblReferente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblReferente.AutoSize = True
        Me.lblReferente.BackColor = System.Drawing.Color.Transparent
        Me.lblReferente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferente.Location = New System.Drawing.Point(306, 214)
        Me.lblReferente.Name = "lblReferente"
        Me.lblReferente.Size = New System.Drawing.Size(60, 13)
        Me.lblReferente.TabIndex = 2
        Me.lblReferente.Text = "Referente:"
        Me.lblReferente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edMateriale
        '
        Me.edMateriale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.edMateriale.BackColor = System.Drawing.Color.White
        Me.edMateriale.BorderStyle = Janus.Windows.GridEX.BorderStyle.VistaSunken
        Me.edMateriale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edMateriale.Location = New System.Drawing.Point(6, 36)
        Me.edMateriale.MaxLength = 255
        Me.edMateriale.Multiline = True
        Me.edMateriale.Name = "edMateriale"
        Me.edMateriale.ReadOnly = True
        Me.edMateriale.Size = New System.Drawing.Size(988, 245)
        Me.edMateriale.TabIndex = 12
        Me.edMateriale.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridAttivita
        '
        Me.gridAttivita.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridAttivita.BuiltInTextsData = resources.GetString("gridAttivita.BuiltInTextsData")
        gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
        Me.gridAttivita.FilterMode = Janus.Windows.GridEX.FilterMode.Excel
        Me.gridAttivita.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridAttivita.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAttivita.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gridAttivita.FrozenColumns = 8
        Me.gridAttivita.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gridAttivita.GroupByBoxFormatStyle.FontSize = 8.0!
        Me.gridAttivita.GroupByBoxInfoFormatStyle.FontSize = 8.0!
        Me.gridAttivita.GroupByBoxVisible = False
        Me.gridAttivita.GroupRowFormatStyle.FontSize = 8.0!
        Me.gridAttivita.HeaderFormatStyle.FontSize = 8.0!
        Me.gridAttivita.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAttivita.Location = New System.Drawing.Point(0, 36)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BeforeCurrentRow
        Me.gridAttivita.RowHeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridAttivita.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridAttivita.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAttivita.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridAttivita.SettingsKey = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(1000, 218)
        Me.gridAttivita.TabIndex = 1
        Me.gridAttivita.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridAttivita.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridAttivita.UpdateMode = Janus.Windows.GridEX.UpdateMode.FieldLeaveCellEditing
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(1002, 627)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        Me.uipMain.Controls.SetChildIndex(Me.uipTabs, 0)
        Me.uipMain.Controls.SetChildIndex(Me.uiPanelProva, 0)
        '
        'uipTabs
        '
        Me.uipTabs.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uipTabs.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed
        Me.uipTabs.Location = New System.Drawing.Point(0, 317)
        Me.uipTabs.Name = "uipTabs"
        Me.uipTabs.SelectedPanel = Me.uipLavoro
        Me.uipTabs.Size = New System.Drawing.Size(1002, 310)
        Me.uipTabs.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Top
        Me.uipTabs.TabIndex = 4
        Me.uipTabs.Text = "Panel 0"
        '
        'uipLavoro
        '
        Me.uipLavoro.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipLavoro.InnerContainer = Me.uipLavoroContainer
        Me.uipLavoro.Location = New System.Drawing.Point(0, 20)
        Me.uipLavoro.Name = "uipLavoro"
        Me.uipLavoro.Size = New System.Drawing.Size(1002, 290)
        Me.uipLavoro.TabIndex = 4
        Me.uipLavoro.Text = "Lavoro"
        '
        'uipLavoroContainer
        '
        Me.uipLavoroContainer.Controls.Add(Me.edCommessa)
        Me.uipLavoroContainer.Controls.Add(Me.LblCommessa)
        Me.uipLavoroContainer.Controls.Add(Me.lblRuolo)
        Me.uipLavoroContainer.Controls.Add(Me.lblSettore)
        Me.uipLavoroContainer.Controls.Add(Me.edRuolo)
        Me.uipLavoroContainer.Controls.Add(Me.edSettore)
        Me.uipLavoroContainer.Controls.Add(Me.Label5)
        Me.uipLavoroContainer.Controls.Add(Me.edOraConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.TableLayoutPanel1)
        Me.uipLavoroContainer.Controls.Add(Me.Label4)
        Me.uipLavoroContainer.Controls.Add(Me.edRecapitoRef)
        Me.uipLavoroContainer.Controls.Add(Me.edCliente)
        Me.uipLavoroContainer.Controls.Add(Me.lblReferente)
        Me.uipLavoroContainer.Controls.Add(Me.lblSocieta)
        Me.uipLavoroContainer.Controls.Add(Me.lblTelefono)
        Me.uipLavoroContainer.Controls.Add(Me.edSocieta)
        Me.uipLavoroContainer.Controls.Add(Me.lblCliente)
        Me.uipLavoroContainer.Controls.Add(Me.Label14)
        Me.uipLavoroContainer.Controls.Add(Me.lblMezzoConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.edReferente)
        Me.uipLavoroContainer.Controls.Add(Me.lblCodiceDocumento)
        Me.uipLavoroContainer.Controls.Add(Me.edRecapito)
        Me.uipLavoroContainer.Controls.Add(Me.edCodiceDocumento)
        Me.uipLavoroContainer.Controls.Add(Me.edMezzoConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.edStatoLavoro)
        Me.uipLavoroContainer.Controls.Add(Me.edTipoDocumento)
        Me.uipLavoroContainer.Controls.Add(Me.Label2)
        Me.uipLavoroContainer.Controls.Add(Me.lblDocumento)
        Me.uipLavoroContainer.Controls.Add(Me.edTipoLavoro)
        Me.uipLavoroContainer.Controls.Add(Me.lblTipoConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.lblDataConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.Label1)
        Me.uipLavoroContainer.Controls.Add(Me.edDataConsegna)
        Me.uipLavoroContainer.Controls.Add(Me.edDataDocumento)
        Me.uipLavoroContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipLavoroContainer.Name = "uipLavoroContainer"
        Me.uipLavoroContainer.Size = New System.Drawing.Size(1000, 288)
        Me.uipLavoroContainer.TabIndex = 0
        '
        'edCommessa
        '
        Me.edCommessa.BackColor = System.Drawing.Color.White
        Me.edCommessa.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCommessa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCommessa.Location = New System.Drawing.Point(89, 5)
        Me.edCommessa.MaxLength = 20
        Me.edCommessa.Name = "edCommessa"
        Me.edCommessa.ReadOnly = True
        Me.edCommessa.Size = New System.Drawing.Size(159, 22)
        Me.edCommessa.TabIndex = 37
        Me.edCommessa.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edCommessa.VisualStyleManager = Me.VisualStyleManager1
        Me.edCommessa.WordWrap = False
        '
        'LblCommessa
        '
        Me.LblCommessa.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LblCommessa.AutoSize = True
        Me.LblCommessa.BackColor = System.Drawing.Color.Transparent
        Me.LblCommessa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCommessa.Location = New System.Drawing.Point(14, 10)
        Me.LblCommessa.Name = "LblCommessa"
        Me.LblCommessa.Size = New System.Drawing.Size(72, 13)
        Me.LblCommessa.TabIndex = 36
        Me.LblCommessa.Text = "Commessa:"
        Me.LblCommessa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRuolo
        '
        Me.lblRuolo.AutoSize = True
        Me.lblRuolo.BackColor = System.Drawing.Color.Transparent
        Me.lblRuolo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuolo.Location = New System.Drawing.Point(640, 10)
        Me.lblRuolo.Name = "lblRuolo"
        Me.lblRuolo.Size = New System.Drawing.Size(38, 13)
        Me.lblRuolo.TabIndex = 32
        Me.lblRuolo.Text = "Ruolo:"
        Me.lblRuolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSettore
        '
        Me.lblSettore.AutoSize = True
        Me.lblSettore.BackColor = System.Drawing.Color.Transparent
        Me.lblSettore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettore.Location = New System.Drawing.Point(254, 10)
        Me.lblSettore.Name = "lblSettore"
        Me.lblSettore.Size = New System.Drawing.Size(47, 13)
        Me.lblSettore.TabIndex = 35
        Me.lblSettore.Text = "Settore:"
        Me.lblSettore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edRuolo
        '
        Me.edRuolo.BackColor = System.Drawing.Color.White
        Me.edRuolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRuolo.Location = New System.Drawing.Point(688, 5)
        Me.edRuolo.MaxLength = 150
        Me.edRuolo.Multiline = True
        Me.edRuolo.Name = "edRuolo"
        Me.edRuolo.ReadOnly = True
        Me.edRuolo.Size = New System.Drawing.Size(295, 22)
        Me.edRuolo.TabIndex = 33
        Me.edRuolo.VisualStyleManager = Me.VisualStyleManager1
        Me.edRuolo.WordWrap = False
        '
        'edSettore
        '
        Me.edSettore.BackColor = System.Drawing.Color.White
        Me.edSettore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSettore.Location = New System.Drawing.Point(306, 5)
        Me.edSettore.MaxLength = 20
        Me.edSettore.Name = "edSettore"
        Me.edSettore.ReadOnly = True
        Me.edSettore.Size = New System.Drawing.Size(295, 22)
        Me.edSettore.TabIndex = 34
        Me.edSettore.VisualStyleManager = Me.VisualStyleManager1
        Me.edSettore.WordWrap = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(179, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "entro le:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edOraConsegna
        '
        Me.edOraConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edOraConsegna.BackColor = System.Drawing.Color.White
        Me.edOraConsegna.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edOraConsegna.Location = New System.Drawing.Point(235, 252)
        Me.edOraConsegna.MaxLength = 20
        Me.edOraConsegna.Name = "edOraConsegna"
        Me.edOraConsegna.ReadOnly = True
        Me.edOraConsegna.Size = New System.Drawing.Size(24, 22)
        Me.edOraConsegna.TabIndex = 30
        Me.edOraConsegna.VisualStyleManager = Me.VisualStyleManager1
        Me.edOraConsegna.WordWrap = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lblNote, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.edLavorazione, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.edNoteAmministrative, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 104)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.87755!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.12245!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(972, 98)
        Me.TableLayoutPanel1.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(684, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Rec. Ref.:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edRecapitoRef
        '
        Me.edRecapitoRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edRecapitoRef.BackColor = System.Drawing.Color.White
        Me.edRecapitoRef.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRecapitoRef.Location = New System.Drawing.Point(747, 211)
        Me.edRecapitoRef.MaxLength = 20
        Me.edRecapitoRef.Multiline = True
        Me.edRecapitoRef.Name = "edRecapitoRef"
        Me.edRecapitoRef.ReadOnly = True
        Me.edRecapitoRef.Size = New System.Drawing.Size(236, 22)
        Me.edRecapitoRef.TabIndex = 27
        Me.edRecapitoRef.VisualStyleManager = Me.VisualStyleManager1
        Me.edRecapitoRef.WordWrap = False
        '
        'uipMateriale
        '
        Me.uipMateriale.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMateriale.InnerContainer = Me.uipMaterialeContainer
        Me.uipMateriale.Location = New System.Drawing.Point(0, 20)
        Me.uipMateriale.Name = "uipMateriale"
        Me.uipMateriale.Size = New System.Drawing.Size(1002, 290)
        Me.uipMateriale.TabIndex = 4
        Me.uipMateriale.Text = "Materiale"
        '
        'uipMaterialeContainer
        '
        Me.uipMaterialeContainer.Controls.Add(Me.lblLavoroMateriale)
        Me.uipMaterialeContainer.Controls.Add(Me.lblClienteMateriale)
        Me.uipMaterialeContainer.Controls.Add(Me.edMateriale)
        Me.uipMaterialeContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMaterialeContainer.Name = "uipMaterialeContainer"
        Me.uipMaterialeContainer.Size = New System.Drawing.Size(1000, 288)
        Me.uipMaterialeContainer.TabIndex = 0
        '
        'lblLavoroMateriale
        '
        Me.lblLavoroMateriale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLavoroMateriale.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoroMateriale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoroMateriale.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLavoroMateriale.Location = New System.Drawing.Point(7, 0)
        Me.lblLavoroMateriale.Name = "lblLavoroMateriale"
        Me.lblLavoroMateriale.Size = New System.Drawing.Size(986, 14)
        Me.lblLavoroMateriale.TabIndex = 14
        Me.lblLavoroMateriale.Text = "Lavoro:"
        Me.lblLavoroMateriale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClienteMateriale
        '
        Me.lblClienteMateriale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClienteMateriale.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteMateriale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteMateriale.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblClienteMateriale.Location = New System.Drawing.Point(7, 17)
        Me.lblClienteMateriale.Name = "lblClienteMateriale"
        Me.lblClienteMateriale.Size = New System.Drawing.Size(986, 14)
        Me.lblClienteMateriale.TabIndex = 13
        Me.lblClienteMateriale.Text = "Cliente:"
        Me.lblClienteMateriale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uipAllegati
        '
        Me.uipAllegati.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipAllegati.InnerContainer = Me.uipAllegatiContainer
        Me.uipAllegati.Location = New System.Drawing.Point(0, 20)
        Me.uipAllegati.Name = "uipAllegati"
        Me.uipAllegati.Size = New System.Drawing.Size(1002, 290)
        Me.uipAllegati.TabIndex = 4
        Me.uipAllegati.Text = "Allegati"
        '
        'uipAllegatiContainer
        '
        Me.uipAllegatiContainer.Controls.Add(Me.btnVisualizzaAllegato)
        Me.uipAllegatiContainer.Controls.Add(Me.btnScaricaAllegato)
        Me.uipAllegatiContainer.Controls.Add(Me.btnAggiungiAllegato)
        Me.uipAllegatiContainer.Controls.Add(Me.btnRimuoviAllegato)
        Me.uipAllegatiContainer.Controls.Add(Me.gridAllegati)
        Me.uipAllegatiContainer.Controls.Add(Me.lblLavoroAllegati)
        Me.uipAllegatiContainer.Controls.Add(Me.lblClienteAllegati)
        Me.uipAllegatiContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipAllegatiContainer.Name = "uipAllegatiContainer"
        Me.uipAllegatiContainer.Size = New System.Drawing.Size(1000, 288)
        Me.uipAllegatiContainer.TabIndex = 0
        '
        'btnVisualizzaAllegato
        '
        Me.btnVisualizzaAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisualizzaAllegato.Location = New System.Drawing.Point(768, 261)
        Me.btnVisualizzaAllegato.Name = "btnVisualizzaAllegato"
        Me.btnVisualizzaAllegato.Size = New System.Drawing.Size(94, 20)
        Me.btnVisualizzaAllegato.TabIndex = 16
        Me.btnVisualizzaAllegato.Text = "Visualizza Allegato"
        Me.btnVisualizzaAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnVisualizzaAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnScaricaAllegato
        '
        Me.btnScaricaAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScaricaAllegato.Location = New System.Drawing.Point(877, 261)
        Me.btnScaricaAllegato.Name = "btnScaricaAllegato"
        Me.btnScaricaAllegato.Size = New System.Drawing.Size(94, 20)
        Me.btnScaricaAllegato.TabIndex = 15
        Me.btnScaricaAllegato.Text = "Scarica Allegato"
        Me.btnScaricaAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnScaricaAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAggiungiAllegato
        '
        Me.btnAggiungiAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiAllegato.Location = New System.Drawing.Point(27, 261)
        Me.btnAggiungiAllegato.Name = "btnAggiungiAllegato"
        Me.btnAggiungiAllegato.Size = New System.Drawing.Size(94, 20)
        Me.btnAggiungiAllegato.TabIndex = 13
        Me.btnAggiungiAllegato.Text = "Aggiungi Allegato"
        Me.btnAggiungiAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnAggiungiAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnRimuoviAllegato
        '
        Me.btnRimuoviAllegato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRimuoviAllegato.Location = New System.Drawing.Point(126, 261)
        Me.btnRimuoviAllegato.Name = "btnRimuoviAllegato"
        Me.btnRimuoviAllegato.Size = New System.Drawing.Size(94, 20)
        Me.btnRimuoviAllegato.TabIndex = 14
        Me.btnRimuoviAllegato.Text = "Rimuovi Allegato"
        Me.btnRimuoviAllegato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnRimuoviAllegato.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridAllegati
        '
        Me.gridAllegati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridAllegati.BuiltInTextsData = resources.GetString("gridAllegati.BuiltInTextsData")
        Me.gridAllegati.ColumnAutoResize = True
        Me.gridAllegati.DataSource = Me.AllegatiBindingSource
        gridAllegati_DesignTimeLayout.LayoutString = resources.GetString("gridAllegati_DesignTimeLayout.LayoutString")
        Me.gridAllegati.DesignTimeLayout = gridAllegati_DesignTimeLayout
        Me.gridAllegati.DynamicFiltering = True
        Me.gridAllegati.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridAllegati.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAllegati.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridAllegati.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridAllegati.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gridAllegati.GroupByBoxVisible = False
        Me.gridAllegati.HeaderFormatStyle.FontSize = 8.0!
        Me.gridAllegati.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridAllegati.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAllegati.Location = New System.Drawing.Point(0, 36)
        Me.gridAllegati.Name = "gridAllegati"
        Me.gridAllegati.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BeforeCurrentRow
        Me.gridAllegati.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridAllegati.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAllegati.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridAllegati.SettingsKey = "gridAllegati"
        Me.gridAllegati.Size = New System.Drawing.Size(1000, 218)
        Me.gridAllegati.TabIndex = 9
        Me.gridAllegati.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridAllegati.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridAllegati.UpdateMode = Janus.Windows.GridEX.UpdateMode.FieldLeaveCellEditing
        Me.gridAllegati.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAllegati.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblLavoroAllegati
        '
        Me.lblLavoroAllegati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLavoroAllegati.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoroAllegati.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoroAllegati.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLavoroAllegati.Location = New System.Drawing.Point(7, 0)
        Me.lblLavoroAllegati.Name = "lblLavoroAllegati"
        Me.lblLavoroAllegati.Size = New System.Drawing.Size(986, 14)
        Me.lblLavoroAllegati.TabIndex = 8
        Me.lblLavoroAllegati.Text = "Lavoro:"
        Me.lblLavoroAllegati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClienteAllegati
        '
        Me.lblClienteAllegati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClienteAllegati.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteAllegati.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteAllegati.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblClienteAllegati.Location = New System.Drawing.Point(7, 17)
        Me.lblClienteAllegati.Name = "lblClienteAllegati"
        Me.lblClienteAllegati.Size = New System.Drawing.Size(986, 14)
        Me.lblClienteAllegati.TabIndex = 7
        Me.lblClienteAllegati.Text = "Cliente:"
        Me.lblClienteAllegati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uipAttivita
        '
        Me.uipAttivita.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipAttivita.InnerContainer = Me.uipAttivitaContainer
        Me.uipAttivita.Location = New System.Drawing.Point(0, 20)
        Me.uipAttivita.Name = "uipAttivita"
        Me.uipAttivita.Size = New System.Drawing.Size(1002, 290)
        Me.uipAttivita.TabIndex = 4
        Me.uipAttivita.Text = "Attività"
        '
        'uipAttivitaContainer
        '
        Me.uipAttivitaContainer.Controls.Add(Me.btnFermo)
        Me.uipAttivitaContainer.Controls.Add(Me.lblLavoroAttivita)
        Me.uipAttivitaContainer.Controls.Add(Me.lblClienteAttivita)
        Me.uipAttivitaContainer.Controls.Add(Me.btnTerminato)
        Me.uipAttivitaContainer.Controls.Add(Me.btnInLavoro)
        Me.uipAttivitaContainer.Controls.Add(Me.btnDaAvviare)
        Me.uipAttivitaContainer.Controls.Add(Me.gridAttivita)
        Me.uipAttivitaContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipAttivitaContainer.Name = "uipAttivitaContainer"
        Me.uipAttivitaContainer.Size = New System.Drawing.Size(1000, 288)
        Me.uipAttivitaContainer.TabIndex = 0
        '
        'btnFermo
        '
        Me.btnFermo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFermo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFermo.Location = New System.Drawing.Point(540, 261)
        Me.btnFermo.Name = "btnFermo"
        Me.btnFermo.Size = New System.Drawing.Size(123, 23)
        Me.btnFermo.StateStyles.FormatStyle.BackColor = System.Drawing.Color.LightPink
        Me.btnFermo.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.LightPink
        Me.btnFermo.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.btnFermo.TabIndex = 4
        Me.btnFermo.Text = "FERMO"
        Me.btnFermo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'lblLavoroAttivita
        '
        Me.lblLavoroAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLavoroAttivita.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoroAttivita.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoroAttivita.ForeColor = System.Drawing.Color.Navy
        Me.lblLavoroAttivita.Location = New System.Drawing.Point(7, 0)
        Me.lblLavoroAttivita.Name = "lblLavoroAttivita"
        Me.lblLavoroAttivita.Size = New System.Drawing.Size(986, 14)
        Me.lblLavoroAttivita.TabIndex = 6
        Me.lblLavoroAttivita.Text = "Lavoro:"
        Me.lblLavoroAttivita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClienteAttivita
        '
        Me.lblClienteAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClienteAttivita.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteAttivita.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteAttivita.ForeColor = System.Drawing.Color.Navy
        Me.lblClienteAttivita.Location = New System.Drawing.Point(7, 17)
        Me.lblClienteAttivita.Name = "lblClienteAttivita"
        Me.lblClienteAttivita.Size = New System.Drawing.Size(986, 14)
        Me.lblClienteAttivita.TabIndex = 5
        Me.lblClienteAttivita.Text = "Cliente:"
        Me.lblClienteAttivita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTerminato
        '
        Me.btnTerminato.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnTerminato.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTerminato.Location = New System.Drawing.Point(742, 261)
        Me.btnTerminato.Name = "btnTerminato"
        Me.btnTerminato.Size = New System.Drawing.Size(123, 23)
        Me.btnTerminato.StateStyles.FormatStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.btnTerminato.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.btnTerminato.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.btnTerminato.TabIndex = 5
        Me.btnTerminato.Text = "TERMINATO"
        Me.btnTerminato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnInLavoro
        '
        Me.btnInLavoro.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnInLavoro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInLavoro.Location = New System.Drawing.Point(338, 261)
        Me.btnInLavoro.Name = "btnInLavoro"
        Me.btnInLavoro.Size = New System.Drawing.Size(123, 23)
        Me.btnInLavoro.StateStyles.FormatStyle.BackColor = System.Drawing.Color.GreenYellow
        Me.btnInLavoro.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.GreenYellow
        Me.btnInLavoro.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.btnInLavoro.TabIndex = 3
        Me.btnInLavoro.Text = "IN LAVORAZIONE"
        Me.btnInLavoro.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnDaAvviare
        '
        Me.btnDaAvviare.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDaAvviare.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDaAvviare.Location = New System.Drawing.Point(136, 261)
        Me.btnDaAvviare.Name = "btnDaAvviare"
        Me.btnDaAvviare.Size = New System.Drawing.Size(123, 23)
        Me.btnDaAvviare.StateStyles.FormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.btnDaAvviare.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.Yellow
        Me.btnDaAvviare.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.btnDaAvviare.TabIndex = 2
        Me.btnDaAvviare.Text = "LAVORABILE"
        Me.btnDaAvviare.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'uipColli
        '
        Me.uipColli.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipColli.InnerContainer = Me.uipColliContainer
        Me.uipColli.Location = New System.Drawing.Point(0, 20)
        Me.uipColli.Name = "uipColli"
        Me.uipColli.Size = New System.Drawing.Size(1002, 290)
        Me.uipColli.TabIndex = 4
        Me.uipColli.Text = "Colli"
        '
        'uipColliContainer
        '
        Me.uipColliContainer.Controls.Add(Me.btnCreaEtichette)
        Me.uipColliContainer.Controls.Add(Me.btnCaricaColli)
        Me.uipColliContainer.Controls.Add(Me.lblLavoroColli)
        Me.uipColliContainer.Controls.Add(Me.lblClienteColli)
        Me.uipColliContainer.Controls.Add(Me.gridColli)
        Me.uipColliContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipColliContainer.Name = "uipColliContainer"
        Me.uipColliContainer.Size = New System.Drawing.Size(1000, 288)
        Me.uipColliContainer.TabIndex = 0
        '
        'btnCreaEtichette
        '
        Me.btnCreaEtichette.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCreaEtichette.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaEtichette.Location = New System.Drawing.Point(27, 259)
        Me.btnCreaEtichette.Name = "btnCreaEtichette"
        Me.btnCreaEtichette.Size = New System.Drawing.Size(94, 23)
        Me.btnCreaEtichette.TabIndex = 11
        Me.btnCreaEtichette.Text = "Crea Etichette"
        Me.btnCreaEtichette.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnCaricaColli
        '
        Me.btnCaricaColli.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCaricaColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaricaColli.Location = New System.Drawing.Point(459, 260)
        Me.btnCaricaColli.Name = "btnCaricaColli"
        Me.btnCaricaColli.Size = New System.Drawing.Size(83, 23)
        Me.btnCaricaColli.TabIndex = 10
        Me.btnCaricaColli.Text = "Carica"
        Me.btnCaricaColli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblLavoroColli
        '
        Me.lblLavoroColli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLavoroColli.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoroColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoroColli.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLavoroColli.Location = New System.Drawing.Point(7, 0)
        Me.lblLavoroColli.Name = "lblLavoroColli"
        Me.lblLavoroColli.Size = New System.Drawing.Size(986, 14)
        Me.lblLavoroColli.TabIndex = 9
        Me.lblLavoroColli.Text = "Lavoro:"
        Me.lblLavoroColli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClienteColli
        '
        Me.lblClienteColli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClienteColli.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteColli.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblClienteColli.Location = New System.Drawing.Point(7, 17)
        Me.lblClienteColli.Name = "lblClienteColli"
        Me.lblClienteColli.Size = New System.Drawing.Size(986, 14)
        Me.lblClienteColli.TabIndex = 8
        Me.lblClienteColli.Text = "Cliente:"
        Me.lblClienteColli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gridColli
        '
        Me.gridColli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridColli.BuiltInTextsData = resources.GetString("gridColli.BuiltInTextsData")
        Me.gridColli.ColumnAutoResize = True
        gridColli_DesignTimeLayout.LayoutString = resources.GetString("gridColli_DesignTimeLayout.LayoutString")
        Me.gridColli.DesignTimeLayout = gridColli_DesignTimeLayout
        Me.gridColli.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridColli.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridColli.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridColli.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gridColli.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gridColli.GroupByBoxVisible = False
        Me.gridColli.HeaderFormatStyle.FontSize = 8.0!
        Me.gridColli.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridColli.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridColli.Location = New System.Drawing.Point(0, 36)
        Me.gridColli.Name = "gridColli"
        Me.gridColli.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BeforeCurrentRow
        Me.gridColli.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridColli.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridColli.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridColli.SettingsKey = "gridColli"
        Me.gridColli.Size = New System.Drawing.Size(1000, 218)
        Me.gridColli.TabIndex = 7
        Me.gridColli.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridColli.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridColli.UpdateMode = Janus.Windows.GridEX.UpdateMode.FieldLeaveCellEditing
        Me.gridColli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'viewLavori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipMain)
        Me.Name = "viewLavori"
        Me.Size = New System.Drawing.Size(1008, 633)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.gridLavori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        CType(Me.uipTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTabs.ResumeLayout(False)
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipLavoro.ResumeLayout(False)
        Me.uipLavoroContainer.ResumeLayout(False)
        Me.uipLavoroContainer.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.uipMateriale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMateriale.ResumeLayout(False)
        Me.uipMaterialeContainer.ResumeLayout(False)
        Me.uipMaterialeContainer.PerformLayout()
        CType(Me.uipAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAllegati.ResumeLayout(False)
        Me.uipAllegatiContainer.ResumeLayout(False)
        CType(Me.gridAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllegatiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttivita.ResumeLayout(False)
        Me.uipAttivitaContainer.ResumeLayout(False)
        CType(Me.uipColli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipColli.ResumeLayout(False)
        Me.uipColliContainer.ResumeLayout(False)
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
