<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewReparti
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gridReparto_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewReparti))
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.gridReparto = New Janus.Windows.GridEX.GridEX
        Me.RepartoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.edNoteReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.edDescrReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edCodiceReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkRichiestaColli = New Janus.Windows.EditControls.UICheckBox
        Me.edRepartoAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblReparto = New System.Windows.Forms.Label
        Me.edNoteAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.edDescrAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edCodiceAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.lbcIDCliente = New System.Windows.Forms.Label
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipTabs = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipReparto = New Janus.Windows.UI.Dock.UIPanel
        Me.uipRepartoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.ProponiSempreCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.SequenzaUpDown = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.uipAttivita = New Janus.Windows.UI.Dock.UIPanel
        Me.uipAttivitaContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX
        Me.AttivitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        CType(Me.uipTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTabs.SuspendLayout()
        CType(Me.uipReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipReparto.SuspendLayout()
        Me.uipRepartoContainer.SuspendLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttivita.SuspendLayout()
        Me.uipAttivitaContainer.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Never
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dark
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Window
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipMain.Id = New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2")
        Me.uipMain.StaticGroup = True
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.uipMain.Panels.Add(Me.uiPanelProva)
        Me.uipTabs.Id = New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032")
        Me.uipTabs.StaticGroup = True
        Me.uipReparto.Id = New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70")
        Me.uipTabs.Panels.Add(Me.uipReparto)
        Me.uipAttivita.Id = New System.Guid("42a1ca33-67a4-4a9f-8202-b692deab4b48")
        Me.uipTabs.Panels.Add(Me.uipAttivita)
        Me.uipMain.Panels.Add(Me.uipTabs)
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(778, 413), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), 248, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, 161, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("42a1ca33-67a4-4a9f-8202-b692deab4b48"), New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), -1, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e6bed9da-b72b-4036-badf-2976ed74ffb2"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c4f44a28-9efc-4617-9458-327f3aa0d032"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2da2282f-fba6-4836-bb9c-66aafff68f70"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("4ec4dab2-2dac-4567-aa50-3876accdffca"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6954f058-60f2-4ed3-a1d6-110c47fee815"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("29e74e9f-7331-47d0-a78e-49c00598cb90"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("42a1ca33-67a4-4a9f-8202-b692deab4b48"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Location = New System.Drawing.Point(0, 0)
        Me.uiPanelProva.Size = New System.Drawing.Size(778, 248)
        Me.uiPanelProva.Text = "Reparti definiti"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.gridReparto)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(776, 224)
        '
        'gridReparto
        '
        Me.gridReparto.AutoEdit = True
        Me.gridReparto.AutomaticSort = False
        Me.gridReparto.BuiltInTextsData = "<LocalizableData ID=""LocalizableStrings"" Collection=""true""><GroupByBoxInfo>Trascina qui la testata di una colonna per raggruppare per la colonna</GroupByBoxInfo></LocalizableData>"
        Me.gridReparto.ColumnAutoResize = True
        Me.gridReparto.DataSource = Me.RepartoBindingSource
        gridReparto_DesignTimeLayout.LayoutString = resources.GetString("gridReparto_DesignTimeLayout.LayoutString")
        Me.gridReparto.DesignTimeLayout = gridReparto_DesignTimeLayout
        Me.gridReparto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridReparto.GroupByBoxVisible = False
        Me.gridReparto.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridReparto.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridReparto.Hierarchical = True
        Me.gridReparto.Location = New System.Drawing.Point(0, 0)
        Me.gridReparto.Name = "gridReparto"
        Me.gridReparto.SettingsKey = "gridReparto"
        Me.gridReparto.Size = New System.Drawing.Size(776, 224)
        Me.gridReparto.TabIndex = 0
        Me.gridReparto.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.gridReparto.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'edNoteReparto
        '
        Me.edNoteReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteReparto.BackColor = System.Drawing.Color.White
        Me.edNoteReparto.Location = New System.Drawing.Point(77, 101)
        Me.edNoteReparto.MaxLength = 255
        Me.edNoteReparto.Multiline = True
        Me.edNoteReparto.Name = "edNoteReparto"
        Me.edNoteReparto.Size = New System.Drawing.Size(690, 32)
        Me.edNoteReparto.TabIndex = 3
        Me.edNoteReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 44)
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
        Me.edDescrReparto.Location = New System.Drawing.Point(77, 41)
        Me.edDescrReparto.MaxLength = 150
        Me.edDescrReparto.Name = "edDescrReparto"
        Me.edDescrReparto.Size = New System.Drawing.Size(690, 21)
        Me.edDescrReparto.TabIndex = 0
        Me.edDescrReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodiceReparto
        '
        Me.edCodiceReparto.BackColor = System.Drawing.Color.White
        Me.edCodiceReparto.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Location = New System.Drawing.Point(77, 11)
        Me.edCodiceReparto.MaxLength = 20
        Me.edCodiceReparto.Name = "edCodiceReparto"
        Me.edCodiceReparto.ReadOnly = True
        Me.edCodiceReparto.Size = New System.Drawing.Size(195, 21)
        Me.edCodiceReparto.TabIndex = 3
        Me.edCodiceReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 102)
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
        Me.Label3.Location = New System.Drawing.Point(12, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Codice:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkRichiestaColli
        '
        Me.chkRichiestaColli.BackColor = System.Drawing.Color.Transparent
        Me.chkRichiestaColli.Location = New System.Drawing.Point(82, 72)
        Me.chkRichiestaColli.Name = "chkRichiestaColli"
        Me.chkRichiestaColli.Size = New System.Drawing.Size(177, 23)
        Me.chkRichiestaColli.TabIndex = 16
        Me.chkRichiestaColli.Text = " Richiedi N. Colli"
        '
        'edRepartoAttivita
        '
        Me.edRepartoAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edRepartoAttivita.BackColor = System.Drawing.Color.White
        Me.edRepartoAttivita.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRepartoAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRepartoAttivita.Location = New System.Drawing.Point(349, 12)
        Me.edRepartoAttivita.MaxLength = 20
        Me.edRepartoAttivita.Name = "edRepartoAttivita"
        Me.edRepartoAttivita.ReadOnly = True
        Me.edRepartoAttivita.Size = New System.Drawing.Size(180, 21)
        Me.edRepartoAttivita.TabIndex = 2
        '
        'lblReparto
        '
        Me.lblReparto.AutoSize = True
        Me.lblReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReparto.Location = New System.Drawing.Point(289, 14)
        Me.lblReparto.Name = "lblReparto"
        Me.lblReparto.Size = New System.Drawing.Size(56, 13)
        Me.lblReparto.TabIndex = 11
        Me.lblReparto.Text = "Reparto:"
        Me.lblReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteAttivita
        '
        Me.edNoteAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteAttivita.BackColor = System.Drawing.Color.White
        Me.edNoteAttivita.Location = New System.Drawing.Point(79, 101)
        Me.edNoteAttivita.MaxLength = 255
        Me.edNoteAttivita.Multiline = True
        Me.edNoteAttivita.Name = "edNoteAttivita"
        Me.edNoteAttivita.ReadOnly = True
        Me.edNoteAttivita.Size = New System.Drawing.Size(679, 32)
        Me.edNoteAttivita.TabIndex = 3
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Location = New System.Drawing.Point(8, 43)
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
        Me.edDescrAttivita.Location = New System.Drawing.Point(79, 39)
        Me.edDescrAttivita.MaxLength = 150
        Me.edDescrAttivita.Name = "edDescrAttivita"
        Me.edDescrAttivita.Size = New System.Drawing.Size(679, 20)
        Me.edDescrAttivita.TabIndex = 1
        '
        'edCodiceAttivita
        '
        Me.edCodiceAttivita.BackColor = System.Drawing.Color.White
        Me.edCodiceAttivita.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Location = New System.Drawing.Point(79, 12)
        Me.edCodiceAttivita.MaxLength = 20
        Me.edCodiceAttivita.Name = "edCodiceAttivita"
        Me.edCodiceAttivita.ReadOnly = True
        Me.edCodiceAttivita.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceAttivita.TabIndex = 0
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Location = New System.Drawing.Point(8, 101)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(8, 16)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(47, 13)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "Codice:"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(778, 413)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        Me.uipMain.Controls.SetChildIndex(Me.uipTabs, 0)
        Me.uipMain.Controls.SetChildIndex(Me.uiPanelProva, 0)
        '
        'uipTabs
        '
        Me.uipTabs.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipTabs.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tab
        Me.uipTabs.Location = New System.Drawing.Point(0, 252)
        Me.uipTabs.Name = "uipTabs"
        Me.uipTabs.SelectedPanel = Me.uipAttivita
        Me.uipTabs.Size = New System.Drawing.Size(778, 161)
        Me.uipTabs.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Top
        Me.uipTabs.TabIndex = 5
        Me.uipTabs.Text = "Panel 0"
        '
        'uipReparto
        '
        Me.uipReparto.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipReparto.InnerContainer = Me.uipRepartoContainer
        Me.uipReparto.Location = New System.Drawing.Point(0, 19)
        Me.uipReparto.Name = "uipReparto"
        Me.uipReparto.Size = New System.Drawing.Size(778, 142)
        Me.uipReparto.TabIndex = 0
        Me.uipReparto.Text = "Reparto"
        '
        'uipRepartoContainer
        '
        Me.uipRepartoContainer.Controls.Add(Me.ProponiSempreCheckBox)
        Me.uipRepartoContainer.Controls.Add(Me.SequenzaUpDown)
        Me.uipRepartoContainer.Controls.Add(Me.Label8)
        Me.uipRepartoContainer.Controls.Add(Me.edNoteReparto)
        Me.uipRepartoContainer.Controls.Add(Me.edCodiceReparto)
        Me.uipRepartoContainer.Controls.Add(Me.Label1)
        Me.uipRepartoContainer.Controls.Add(Me.Label3)
        Me.uipRepartoContainer.Controls.Add(Me.edDescrReparto)
        Me.uipRepartoContainer.Controls.Add(Me.Label2)
        Me.uipRepartoContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipRepartoContainer.Name = "uipRepartoContainer"
        Me.uipRepartoContainer.Size = New System.Drawing.Size(776, 140)
        Me.uipRepartoContainer.TabIndex = 0
        '
        'ProponiSempreCheckBox
        '
        Me.ProponiSempreCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ProponiSempreCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ProponiSempreCheckBox.Location = New System.Drawing.Point(168, 70)
        Me.ProponiSempreCheckBox.Name = "ProponiSempreCheckBox"
        Me.ProponiSempreCheckBox.Size = New System.Drawing.Size(104, 23)
        Me.ProponiSempreCheckBox.TabIndex = 2
        Me.ProponiSempreCheckBox.Text = "Proponi Sempre"
        Me.ProponiSempreCheckBox.VisualStyleManager = Me.VisualStyleManager1
        '
        'SequenzaUpDown
        '
        Me.SequenzaUpDown.Location = New System.Drawing.Point(77, 71)
        Me.SequenzaUpDown.Maximum = 10000000
        Me.SequenzaUpDown.Minimum = -10000000
        Me.SequenzaUpDown.Name = "SequenzaUpDown"
        Me.SequenzaUpDown.Size = New System.Drawing.Size(60, 21)
        Me.SequenzaUpDown.TabIndex = 1
        Me.SequenzaUpDown.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.SequenzaUpDown.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Sequenza:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipAttivita
        '
        Me.uipAttivita.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipAttivita.InnerContainer = Me.uipAttivitaContainer
        Me.uipAttivita.Location = New System.Drawing.Point(0, 19)
        Me.uipAttivita.Name = "uipAttivita"
        Me.uipAttivita.Size = New System.Drawing.Size(778, 142)
        Me.uipAttivita.TabIndex = 4
        Me.uipAttivita.Text = "Attivita"
        '
        'uipAttivitaContainer
        '
        Me.uipAttivitaContainer.Controls.Add(Me.gridAttivita)
        Me.uipAttivitaContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipAttivitaContainer.Name = "uipAttivitaContainer"
        Me.uipAttivitaContainer.Size = New System.Drawing.Size(776, 140)
        Me.uipAttivitaContainer.TabIndex = 0
        '
        'gridAttivita
        '
        Me.gridAttivita.AutoEdit = True
        Me.gridAttivita.AutomaticSort = False
        Me.gridAttivita.ColumnAutoResize = True
        Me.gridAttivita.DataSource = Me.AttivitaBindingSource
        gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
        Me.gridAttivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridAttivita.GroupByBoxVisible = False
        Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(776, 140)
        Me.gridAttivita.TabIndex = 0
        Me.gridAttivita.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'viewReparti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipMain)
        Me.Name = "viewReparti"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.gridReparto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        CType(Me.uipTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTabs.ResumeLayout(False)
        CType(Me.uipReparto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipReparto.ResumeLayout(False)
        Me.uipRepartoContainer.ResumeLayout(False)
        Me.uipRepartoContainer.PerformLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttivita.ResumeLayout(False)
        Me.uipAttivitaContainer.ResumeLayout(False)
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gridReparto As Janus.Windows.GridEX.GridEX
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
    Friend WithEvents uipTabs As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipReparto As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipRepartoContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipAttivita As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipAttivitaContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents ProponiSempreCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents SequenzaUpDown As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents AttivitaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepartoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
End Class
