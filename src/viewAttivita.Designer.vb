<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewAttivita
    Inherits StatoAttivita.viewBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Si può modificare usando Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewAttivita))
        Dim Scheme4 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX()
        Me.AttivitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.chkRichiestaColli = New Janus.Windows.EditControls.UICheckBox()
        Me.edRepartoAttivita = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblReparto = New System.Windows.Forms.Label()
        Me.edNoteAttivita = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.edDescrAttivita = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edCodiceAttivita = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lbcIDCliente = New System.Windows.Forms.Label()
        Me.edNoteReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.edDescrReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edCodiceReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uiPanel1 = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uipReparto = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipRepartoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.chkProponiSempreReparto = New Janus.Windows.EditControls.UICheckBox()
        Me.updownSequenzaReparto = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.uipAttivita = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipAttivitaContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.chkDisabilitata = New Janus.Windows.EditControls.UICheckBox()
        Me.chkInProduzione = New Janus.Windows.EditControls.UICheckBox()
        Me.chkVerificaColli = New Janus.Windows.EditControls.UICheckBox()
        Me.SequenzaUpDown = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkProponiSempre = New Janus.Windows.EditControls.UICheckBox()
        Me.uiPanel2 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel2Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.uiPanel3 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel3Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel1.SuspendLayout()
        CType(Me.uipReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipReparto.SuspendLayout()
        Me.uipRepartoContainer.SuspendLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttivita.SuspendLayout()
        Me.uipAttivitaContainer.SuspendLayout()
        CType(Me.uiPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel2.SuspendLayout()
        CType(Me.uiPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Never
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.None
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.VisualStudio2005
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipMain.Id = New System.Guid("0d003b98-5759-4195-8c26-66ba36e2e48b")
        Me.uipMain.StaticGroup = True
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.uipMain.Panels.Add(Me.uiPanelProva)
        Me.uiPanel1.Id = New System.Guid("db1113e5-cb4e-4386-bfcd-2ee51f8dc84f")
        Me.uiPanel1.StaticGroup = True
        Me.uipReparto.Id = New System.Guid("ce536d6d-c8ba-4fb0-97c9-4a1c54de957c")
        Me.uiPanel1.Panels.Add(Me.uipReparto)
        Me.uipAttivita.Id = New System.Guid("52fb6ed2-7c3e-45ce-ab29-7595f0c07df6")
        Me.uiPanel1.Panels.Add(Me.uipAttivita)
        Me.uipMain.Panels.Add(Me.uiPanel1)
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("0d003b98-5759-4195-8c26-66ba36e2e48b"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(778, 413), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Guid("0d003b98-5759-4195-8c26-66ba36e2e48b"), 617, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("db1113e5-cb4e-4386-bfcd-2ee51f8dc84f"), New System.Guid("0d003b98-5759-4195-8c26-66ba36e2e48b"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, 617, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("ce536d6d-c8ba-4fb0-97c9-4a1c54de957c"), New System.Guid("db1113e5-cb4e-4386-bfcd-2ee51f8dc84f"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("52fb6ed2-7c3e-45ce-ab29-7595f0c07df6"), New System.Guid("db1113e5-cb4e-4386-bfcd-2ee51f8dc84f"), -1, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("0d003b98-5759-4195-8c26-66ba36e2e48b"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("db1113e5-cb4e-4386-bfcd-2ee51f8dc84f"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("52fb6ed2-7c3e-45ce-ab29-7595f0c07df6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("ce536d6d-c8ba-4fb0-97c9-4a1c54de957c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiPanelProva.Location = New System.Drawing.Point(0, 0)
        Me.uiPanelProva.Size = New System.Drawing.Size(778, 204)
        Me.uiPanelProva.Text = "Attività di Lavoro"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.gridAttivita)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(776, 180)
        '
        'gridAttivita
        '
        Me.gridAttivita.BuiltInTextsData = "<LocalizableData ID=""LocalizableStrings"" Collection=""true""><GroupByBoxInfo>Trasc" & _
            "ina qui la testata di una colonna per raggruppare per la colonna</GroupByBoxInfo>" & _
            "</LocalizableData>"
        Me.gridAttivita.ColumnAutoResize = True
        Me.gridAttivita.DataSource = Me.AttivitaBindingSource
        gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
        Me.gridAttivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.SettingsKey = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(776, 180)
        Me.gridAttivita.TabIndex = 0
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        Scheme4.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme4.Name = "Scheme0"
        Scheme4.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme4.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme4)
        '
        'chkRichiestaColli
        '
        Me.chkRichiestaColli.BackColor = System.Drawing.Color.Transparent
        Me.chkRichiestaColli.Location = New System.Drawing.Point(484, 69)
        Me.chkRichiestaColli.Name = "chkRichiestaColli"
        Me.chkRichiestaColli.Size = New System.Drawing.Size(112, 23)
        Me.chkRichiestaColli.TabIndex = 16
        Me.chkRichiestaColli.Text = " Richiedi N. Colli"
        Me.chkRichiestaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'edRepartoAttivita
        '
        Me.edRepartoAttivita.BackColor = System.Drawing.Color.White
        Me.edRepartoAttivita.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRepartoAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRepartoAttivita.Location = New System.Drawing.Point(353, 11)
        Me.edRepartoAttivita.MaxLength = 20
        Me.edRepartoAttivita.Name = "edRepartoAttivita"
        Me.edRepartoAttivita.ReadOnly = True
        Me.edRepartoAttivita.Size = New System.Drawing.Size(180, 21)
        Me.edRepartoAttivita.TabIndex = 2
        Me.edRepartoAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblReparto
        '
        Me.lblReparto.AutoSize = True
        Me.lblReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReparto.Location = New System.Drawing.Point(293, 13)
        Me.lblReparto.Name = "lblReparto"
        Me.lblReparto.Size = New System.Drawing.Size(56, 13)
        Me.lblReparto.TabIndex = 11
        Me.lblReparto.Text = "Reparto:"
        Me.lblReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteAttivita
        '
        Me.edNoteAttivita.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteAttivita.BackColor = System.Drawing.Color.White
        Me.edNoteAttivita.Location = New System.Drawing.Point(83, 101)
        Me.edNoteAttivita.MaxLength = 255
        Me.edNoteAttivita.Multiline = True
        Me.edNoteAttivita.Name = "edNoteAttivita"
        Me.edNoteAttivita.Size = New System.Drawing.Size(679, 72)
        Me.edNoteAttivita.TabIndex = 3
        Me.edNoteAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Location = New System.Drawing.Point(12, 44)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(65, 13)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Descrizione:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrAttivita
        '
        Me.edDescrAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrAttivita.BackColor = System.Drawing.Color.White
        Me.edDescrAttivita.Location = New System.Drawing.Point(83, 40)
        Me.edDescrAttivita.MaxLength = 150
        Me.edDescrAttivita.Name = "edDescrAttivita"
        Me.edDescrAttivita.Size = New System.Drawing.Size(679, 21)
        Me.edDescrAttivita.TabIndex = 1
        Me.edDescrAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodiceAttivita
        '
        Me.edCodiceAttivita.BackColor = System.Drawing.Color.White
        Me.edCodiceAttivita.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Location = New System.Drawing.Point(83, 11)
        Me.edCodiceAttivita.MaxLength = 20
        Me.edCodiceAttivita.Name = "edCodiceAttivita"
        Me.edCodiceAttivita.ReadOnly = True
        Me.edCodiceAttivita.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceAttivita.TabIndex = 0
        Me.edCodiceAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Location = New System.Drawing.Point(12, 98)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(34, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(12, 15)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(47, 13)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "Codice:"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteReparto
        '
        Me.edNoteReparto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteReparto.BackColor = System.Drawing.Color.White
        Me.edNoteReparto.Location = New System.Drawing.Point(76, 101)
        Me.edNoteReparto.MaxLength = 255
        Me.edNoteReparto.Multiline = True
        Me.edNoteReparto.Name = "edNoteReparto"
        Me.edNoteReparto.ReadOnly = True
        Me.edNoteReparto.Size = New System.Drawing.Size(690, 67)
        Me.edNoteReparto.TabIndex = 2
        Me.edNoteReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Descrizione:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrReparto
        '
        Me.edDescrReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrReparto.BackColor = System.Drawing.Color.White
        Me.edDescrReparto.Location = New System.Drawing.Point(76, 43)
        Me.edDescrReparto.MaxLength = 150
        Me.edDescrReparto.Name = "edDescrReparto"
        Me.edDescrReparto.Size = New System.Drawing.Size(690, 21)
        Me.edDescrReparto.TabIndex = 1
        Me.edDescrReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodiceReparto
        '
        Me.edCodiceReparto.BackColor = System.Drawing.Color.White
        Me.edCodiceReparto.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Location = New System.Drawing.Point(76, 13)
        Me.edCodiceReparto.MaxLength = 20
        Me.edCodiceReparto.Name = "edCodiceReparto"
        Me.edCodiceReparto.ReadOnly = True
        Me.edCodiceReparto.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceReparto.TabIndex = 3
        Me.edCodiceReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Note:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Codice:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(778, 413)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        Me.uipMain.Controls.SetChildIndex(Me.uiPanel1, 0)
        Me.uipMain.Controls.SetChildIndex(Me.uiPanelProva, 0)
        '
        'uiPanel1
        '
        Me.uiPanel1.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tab
        Me.uiPanel1.Location = New System.Drawing.Point(0, 208)
        Me.uiPanel1.Name = "uiPanel1"
        Me.uiPanel1.SelectedPanel = Me.uipAttivita
        Me.uiPanel1.Size = New System.Drawing.Size(778, 205)
        Me.uiPanel1.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Bottom
        Me.uiPanel1.TabIndex = 4
        Me.uiPanel1.Text = "Panel 1"
        '
        'uipReparto
        '
        Me.uipReparto.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipReparto.InnerContainer = Me.uipRepartoContainer
        Me.uipReparto.Location = New System.Drawing.Point(0, 19)
        Me.uipReparto.Name = "uipReparto"
        Me.uipReparto.Size = New System.Drawing.Size(778, 186)
        Me.uipReparto.TabIndex = 4
        Me.uipReparto.Text = "Reparto"
        '
        'uipRepartoContainer
        '
        Me.uipRepartoContainer.Controls.Add(Me.chkProponiSempreReparto)
        Me.uipRepartoContainer.Controls.Add(Me.updownSequenzaReparto)
        Me.uipRepartoContainer.Controls.Add(Me.Label4)
        Me.uipRepartoContainer.Controls.Add(Me.edNoteReparto)
        Me.uipRepartoContainer.Controls.Add(Me.edCodiceReparto)
        Me.uipRepartoContainer.Controls.Add(Me.Label1)
        Me.uipRepartoContainer.Controls.Add(Me.Label3)
        Me.uipRepartoContainer.Controls.Add(Me.edDescrReparto)
        Me.uipRepartoContainer.Controls.Add(Me.Label2)
        Me.uipRepartoContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipRepartoContainer.Name = "uipRepartoContainer"
        Me.uipRepartoContainer.Size = New System.Drawing.Size(776, 184)
        Me.uipRepartoContainer.TabIndex = 0
        '
        'chkProponiSempreReparto
        '
        Me.chkProponiSempreReparto.BackColor = System.Drawing.Color.Transparent
        Me.chkProponiSempreReparto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProponiSempreReparto.Location = New System.Drawing.Point(166, 70)
        Me.chkProponiSempreReparto.Name = "chkProponiSempreReparto"
        Me.chkProponiSempreReparto.Size = New System.Drawing.Size(104, 23)
        Me.chkProponiSempreReparto.TabIndex = 19
        Me.chkProponiSempreReparto.Text = "Proponi Sempre"
        Me.chkProponiSempreReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'updownSequenzaReparto
        '
        Me.updownSequenzaReparto.Location = New System.Drawing.Point(75, 71)
        Me.updownSequenzaReparto.Maximum = 10000000
        Me.updownSequenzaReparto.Minimum = -10000000
        Me.updownSequenzaReparto.Name = "updownSequenzaReparto"
        Me.updownSequenzaReparto.Size = New System.Drawing.Size(60, 21)
        Me.updownSequenzaReparto.TabIndex = 18
        Me.updownSequenzaReparto.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.updownSequenzaReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Sequenza:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipAttivita
        '
        Me.uipAttivita.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAttivita.InnerContainer = Me.uipAttivitaContainer
        Me.uipAttivita.Location = New System.Drawing.Point(0, 19)
        Me.uipAttivita.Name = "uipAttivita"
        Me.uipAttivita.Size = New System.Drawing.Size(778, 186)
        Me.uipAttivita.TabIndex = 4
        Me.uipAttivita.Text = "Attività"
        '
        'uipAttivitaContainer
        '
        Me.uipAttivitaContainer.Controls.Add(Me.chkDisabilitata)
        Me.uipAttivitaContainer.Controls.Add(Me.chkInProduzione)
        Me.uipAttivitaContainer.Controls.Add(Me.chkVerificaColli)
        Me.uipAttivitaContainer.Controls.Add(Me.SequenzaUpDown)
        Me.uipAttivitaContainer.Controls.Add(Me.Label8)
        Me.uipAttivitaContainer.Controls.Add(Me.chkProponiSempre)
        Me.uipAttivitaContainer.Controls.Add(Me.chkRichiestaColli)
        Me.uipAttivitaContainer.Controls.Add(Me.edRepartoAttivita)
        Me.uipAttivitaContainer.Controls.Add(Me.lbcIDCliente)
        Me.uipAttivitaContainer.Controls.Add(Me.lblReparto)
        Me.uipAttivitaContainer.Controls.Add(Me.lblNote)
        Me.uipAttivitaContainer.Controls.Add(Me.edNoteAttivita)
        Me.uipAttivitaContainer.Controls.Add(Me.edCodiceAttivita)
        Me.uipAttivitaContainer.Controls.Add(Me.lblDescrizione)
        Me.uipAttivitaContainer.Controls.Add(Me.edDescrAttivita)
        Me.uipAttivitaContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipAttivitaContainer.Name = "uipAttivitaContainer"
        Me.uipAttivitaContainer.Size = New System.Drawing.Size(776, 184)
        Me.uipAttivitaContainer.TabIndex = 0
        '
        'chkDisabilitata
        '
        Me.chkDisabilitata.BackColor = System.Drawing.Color.Transparent
        Me.chkDisabilitata.Location = New System.Drawing.Point(640, 11)
        Me.chkDisabilitata.Name = "chkDisabilitata"
        Me.chkDisabilitata.Size = New System.Drawing.Size(112, 23)
        Me.chkDisabilitata.TabIndex = 22
        Me.chkDisabilitata.Text = "Disabilitata"
        Me.chkDisabilitata.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkInProduzione
        '
        Me.chkInProduzione.BackColor = System.Drawing.Color.Transparent
        Me.chkInProduzione.Location = New System.Drawing.Point(328, 69)
        Me.chkInProduzione.Name = "chkInProduzione"
        Me.chkInProduzione.Size = New System.Drawing.Size(112, 23)
        Me.chkInProduzione.TabIndex = 21
        Me.chkInProduzione.Text = "In Produzione"
        Me.chkInProduzione.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkVerificaColli
        '
        Me.chkVerificaColli.BackColor = System.Drawing.Color.Transparent
        Me.chkVerificaColli.Location = New System.Drawing.Point(640, 69)
        Me.chkVerificaColli.Name = "chkVerificaColli"
        Me.chkVerificaColli.Size = New System.Drawing.Size(112, 23)
        Me.chkVerificaColli.TabIndex = 20
        Me.chkVerificaColli.Text = "Verifica Colli"
        Me.chkVerificaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'SequenzaUpDown
        '
        Me.SequenzaUpDown.Location = New System.Drawing.Point(83, 70)
        Me.SequenzaUpDown.Maximum = 10000000
        Me.SequenzaUpDown.Minimum = -10000000
        Me.SequenzaUpDown.Name = "SequenzaUpDown"
        Me.SequenzaUpDown.Size = New System.Drawing.Size(60, 21)
        Me.SequenzaUpDown.TabIndex = 18
        Me.SequenzaUpDown.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.SequenzaUpDown.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Sequenza:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkProponiSempre
        '
        Me.chkProponiSempre.BackColor = System.Drawing.Color.Transparent
        Me.chkProponiSempre.Location = New System.Drawing.Point(172, 69)
        Me.chkProponiSempre.Name = "chkProponiSempre"
        Me.chkProponiSempre.Size = New System.Drawing.Size(112, 23)
        Me.chkProponiSempre.TabIndex = 17
        Me.chkProponiSempre.Text = "Proponi Sempre"
        Me.chkProponiSempre.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanel2
        '
        Me.uiPanel2.InnerContainer = Me.uiPanel2Container
        Me.uiPanel2.Location = New System.Drawing.Point(0, 22)
        Me.uiPanel2.Name = "uiPanel2"
        Me.uiPanel2.Size = New System.Drawing.Size(778, 54)
        Me.uiPanel2.TabIndex = 4
        Me.uiPanel2.Text = "Panel 2"
        '
        'uiPanel2Container
        '
        Me.uiPanel2Container.Location = New System.Drawing.Point(0, 0)
        Me.uiPanel2Container.Name = "uiPanel2Container"
        Me.uiPanel2Container.Size = New System.Drawing.Size(778, 54)
        Me.uiPanel2Container.TabIndex = 0
        '
        'uiPanel3
        '
        Me.uiPanel3.InnerContainer = Me.uiPanel3Container
        Me.uiPanel3.Location = New System.Drawing.Point(0, 80)
        Me.uiPanel3.Name = "uiPanel3"
        Me.uiPanel3.Size = New System.Drawing.Size(778, 54)
        Me.uiPanel3.TabIndex = 4
        Me.uiPanel3.Text = "Panel 3"
        '
        'uiPanel3Container
        '
        Me.uiPanel3Container.Location = New System.Drawing.Point(0, 0)
        Me.uiPanel3Container.Name = "uiPanel3Container"
        Me.uiPanel3Container.Size = New System.Drawing.Size(778, 54)
        Me.uiPanel3Container.TabIndex = 0
        '
        'viewAttivita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipMain)
        Me.Name = "viewAttivita"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel1.ResumeLayout(False)
        CType(Me.uipReparto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipReparto.ResumeLayout(False)
        Me.uipRepartoContainer.ResumeLayout(False)
        Me.uipRepartoContainer.PerformLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttivita.ResumeLayout(False)
        Me.uipAttivitaContainer.ResumeLayout(False)
        Me.uipAttivitaContainer.PerformLayout()
        CType(Me.uiPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel2.ResumeLayout(False)
        CType(Me.uiPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
    Friend WithEvents edRepartoAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblReparto As System.Windows.Forms.Label
    Friend WithEvents edNoteAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodiceAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lbcIDCliente As System.Windows.Forms.Label
    Friend WithEvents edNoteReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents edDescrReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodiceReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkRichiestaColli As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uiPanel1 As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipAttivita As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipAttivitaContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uiPanel2 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel2Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uiPanel3 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel3Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipReparto As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipRepartoContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents chkProponiSempre As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents SequenzaUpDown As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AttivitaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents chkProponiSempreReparto As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents updownSequenzaReparto As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkVerificaColli As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkInProduzione As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkDisabilitata As Janus.Windows.EditControls.UICheckBox

End Class
